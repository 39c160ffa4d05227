''' <summary>
''' Drives the FrmRandomNumbers window as a user would, finding each control by name in
''' form.Controls to set text, pick operations and click buttons. Most tests open the form through
''' ShowForm; the first instead runs the assembly's entry point. The startup test and Check both
''' rely on a WinForms Timer ticking inside a blocking message loop (the program's own, or a
''' MsgBox's), so the handler can read the screen and close the window, letting the blocking call
''' return. Replies are matched against the message lists, since any one of them counts.
''' </summary>
Public Class FrmRandomNumbersTests

    ReadOnly RightMessages As String() = {"You are correct!", "That's right!", "YES!"}
    ReadOnly WrongMessages As String() = {"Sorry, that is incorrect.", "Wrong. Try again.", "Nope."}

    <Fact>
    Public Sub StartShowsAFirstAdditionProblemAndClosingEndsTheProgram()

        Dim shown As FrmRandomNumbers = Nothing
        Dim onScreen As String() = Nothing
        ' The first tick comes about 200 ms after start, inside the loop the entry point runs, and
        ' the form is read there while still open.
        Dim timer As New Timer With {.Interval = 200}

        AddHandler timer.Tick,
            Sub()
                ' Stopping first makes the handler run only once.
                timer.Stop()
                ' Single throws unless exactly one such form is open.
                shown = Application.OpenForms.OfType(Of FrmRandomNumbers).Single()
                onScreen = {shown.Text, shown.Controls("lblNumber1").Text, shown.Controls("lblNumber2").Text,
                            shown.Controls("cboOperation").Text, shown.Controls("lblSymbol").Text, shown.Controls("txtAnswer").Text}
                shown.Close()
            End Sub

        ' Sub Main of the application framework, as the program starts; it returns once the window closes.
        timer.Start()
        GetType(FrmRandomNumbers).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})

        Assert.Equal("Arithmetic Test", onScreen(0))
        Assert.InRange(CInt(onScreen(1)), 1, 9)
        Assert.InRange(CInt(onScreen(2)), 1, 9)
        ' Skip(3) leaves the operation, the symbol and the answer box, which should start empty.
        Assert.Equal({"Addition", "+", ""}, onScreen.Skip(3))
        Assert.True(shown.IsDisposed)

    End Sub

    <Fact>
    Public Sub AnotherProblemDrawsNumbersFrom1To9AndWorksOutTheChosenOperation()

        Dim form = ShowForm()
        Dim seen As New HashSet(Of Integer)

        For Each choice In {"Addition", "Subtraction", "Multiplication"}
            Operation(form, choice)

            For i = 1 To 100
                ' A stale answer before each click lets the next assertion show that btnAnother
                ' clears the box.
                form.Controls("txtAnswer").Text = "5"
                Click(form, "btnAnother")
                Assert.Equal("", form.Controls("txtAnswer").Text)
                seen.Add(Number(form, "lblNumber1"))
                ' Adding 10 keeps the two labels apart in one set: lblNumber1 gives 1 to 9 and
                ' lblNumber2 gives 11 to 19. A lblNumber2 of 4 is stored as 14.
                seen.Add(Number(form, "lblNumber2") + 10)
            Next

            Dim number1 = Number(form, "lblNumber1")
            Dim number2 = Number(form, "lblNumber2")
            ' Subtraction can be negative; 3 and 7 give -4.
            Dim answer = If(choice = "Addition", number1 + number2, If(choice = "Subtraction", number1 - number2, number1 * number2))
            Assert.Contains(Check(form, answer), RightMessages)
        Next

        ' Every value of both labels must have turned up over the 300 draws.
        Assert.Equal(Enumerable.Range(1, 9).Concat(Enumerable.Range(11, 9)), seen.OrderBy(Function(n) n))

        form.Close()

    End Sub

    <Fact>
    Public Sub ChoosingTheOperationChangesTheSymbolAndTheAnswerForTheSameNumbers()

        Dim form = ShowForm()
        Dim symbol = form.Controls("lblSymbol")

        ' A problem whose difference is negative.
        Do
            Click(form, "btnAnother")
        Loop Until Number(form, "lblNumber1") < Number(form, "lblNumber2")

        Dim number1 = Number(form, "lblNumber1")
        Dim number2 = Number(form, "lblNumber2")

        ' Subtraction comes first, so with number1 < number2 its expected answer is negative.
        For Each choice In {("Subtraction", "-", number1 - number2), ("Multiplication", "x", number1 * number2), ("Addition", "+", number1 + number2)}
            ' Typing an answer first shows that changing the operation clears the box.
            form.Controls("txtAnswer").Text = "1"
            Operation(form, choice.Item1)
            Assert.Equal(choice.Item2, symbol.Text)
            Assert.Equal("", form.Controls("txtAnswer").Text)
            Assert.Contains(Check(form, choice.Item3), RightMessages)
            ' Changing the operation keeps the same numbers.
            Assert.Equal(number1, Number(form, "lblNumber1"))
            Assert.Equal(number2, Number(form, "lblNumber2"))
        Next

        ' Mono paints no text in a label lower than its font's line.
        Assert.True(symbol.Height >= symbol.Font.Height, $"lblSymbol is {symbol.Height} px high, its font's line {symbol.Font.Height} px")

        form.Close()

    End Sub

    <Fact>
    Public Sub CheckTellsARightAnswerFromAWrongOne()

        Dim form = ShowForm()
        Dim answer = Number(form, "lblNumber1") + Number(form, "lblNumber2")

        ' Padding with spaces shows that a surrounding blank still reads as the number.
        Assert.Contains(Check(form, " " & answer & " "), RightMessages)

        Assert.Contains(Check(form, answer + 1), WrongMessages)
        ' A wrong answer stays in the box as typed.
        Assert.Equal(CStr(answer + 1), form.Controls("txtAnswer").Text)

        form.Close()

    End Sub

    <Fact>
    Public Sub CheckAsksForANumberAndClearsTheBox()

        Dim form = ShowForm()

        ' Both text and an empty box get the same prompt.
        For Each answer In {"seven", ""}
            Assert.Equal("Please enter a number.", Check(form, answer))
            Assert.Equal("", form.Controls("txtAnswer").Text)
        Next

        form.Close()

    End Sub

    Private Function ShowForm() As FrmRandomNumbers

        Dim form As New FrmRandomNumbers
        form.Show()
        Return form

    End Function

    Private Function Number(form As Form, label As String) As Integer

        ' CInt throws when the label holds no number.
        Return CInt(form.Controls(label).Text)

    End Function

    Private Sub Click(form As Form, button As String)

        CType(form.Controls(button), Button).PerformClick()

    End Sub

    Private Sub Operation(form As Form, name As String)

        Dim combo = CType(form.Controls("cboOperation"), ComboBox)
        ' Setting SelectedIndex raises SelectedIndexChanged as a user's choice does.
        combo.SelectedIndex = combo.Items.IndexOf(name)

    End Sub

    ' Types the answer, clicks Check and returns the text of the MsgBox that it opens, closed from a timer.
    Private Function Check(form As Form, answer As String) As String

        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 50}

        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    ' The open form with a non-public instance field named msgbox_text is taken as
                    ' the message box.
                    Dim field = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If field IsNot Nothing Then
                        timer.Stop()
                        text = field.GetValue(open)
                        open.Close()
                        Exit For
                    End If
                Next
            End Sub

        form.Controls("txtAnswer").Text = answer
        timer.Start()
        ' PerformClick returns only once the message box is closed, so text is set by then.
        Click(form, "btnCheck")
        ' Disposing stops the timer so it can't tick into a later test.
        timer.Dispose()
        Return text

    End Function

End Class
