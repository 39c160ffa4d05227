''' <summary>
''' A math drill form that shows two random whole numbers from 1 to 9 and keeps the expected result
''' for the chosen operation in RightAnswer. Load runs the Another handler to draw the first pair.
''' Changing the operation recomputes RightAnswer for the same pair, and Check compares the typed
''' answer with it.
''' </summary>
Public Class FrmRandomNumbers

    Dim Number1 As Integer
    Dim Number2 As Integer
    Dim RightAnswer As Integer
    Dim RandomNumber As New Random

    Private Sub btnAnother_Click(sender As Object, e As EventArgs) Handles btnAnother.Click

        ' Next excludes its upper bound, so each operand is 1 to 9; subtraction can go negative,
        ' e.g. 3 - 7 = -4.
        Number1 = RandomNumber.Next(1, 10)
        Number2 = RandomNumber.Next(1, 10)

        lblNumber1.Text = Number1
        lblNumber2.Text = Number2

        ' If the combo text matches none of these cases, RightAnswer keeps its previous value.
        Select Case cboOperation.Text

            Case "Addition"

                RightAnswer = Number1 + Number2

            Case "Subtraction"

                RightAnswer = Number1 - Number2

            Case "Multiplication"

                RightAnswer = Number1 * Number2

        End Select

        txtAnswer.Clear()

    End Sub

    Private Sub FrmRandomNumbers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        btnAnother_Click(sender, e)

    End Sub

    Private Sub btnCheck_Click(sender As Object, e As EventArgs) Handles btnCheck.Click

        Dim ran As Integer

        If Not IsNumeric(txtAnswer.Text) Then

            MsgBox("Please enter a number.")
            txtAnswer.Clear()
            txtAnswer.Focus()
            Exit Sub

        End If

        ' The message index is 1 to 3 and is drawn before the comparison, so either branch picks
        ' one of its three replies.
        ran = RandomNumber.Next(1, 4)

        ' The IsNumeric check above keeps this mixed text-to-Integer comparison from failing on
        ' non-numeric input.
        If txtAnswer.Text.Trim = RightAnswer Then

            Select Case ran

                Case 1

                    MsgBox("You are correct!")

                Case 2

                    MsgBox("That's right!")

                Case 3

                    MsgBox("YES!")

            End Select

        Else

            Select Case ran

                Case 1

                    MsgBox("Sorry, that is incorrect.")

                Case 2

                    MsgBox("Wrong. Try again.")

                Case 3

                    MsgBox("Nope.")

            End Select

            txtAnswer.Focus()

        End If

    End Sub

    Private Sub cboOperation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOperation.SelectedIndexChanged

        ' Unlike the Another handler, this also sets the operator symbol and keeps the current
        ' operands.
        Select Case cboOperation.Text

            Case "Addition"

                lblSymbol.Text = "+"
                RightAnswer = Number1 + Number2

            Case "Subtraction"

                lblSymbol.Text = "-"
                RightAnswer = Number1 - Number2

            Case "Multiplication"

                lblSymbol.Text = "x"
                RightAnswer = Number1 * Number2

        End Select

        txtAnswer.Clear()

    End Sub

End Class
