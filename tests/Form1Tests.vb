' Drives the real Form1 as a user does: it is shown, its keys are clicked, and its display is read.
Public Class Form1Tests
    Implements IDisposable

    Const Invalid As String = "Not a valid math formula for a double."
    Private ReadOnly form As New Calculator.Form1()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ' Clicks the keys named by their captions, separated by spaces, and returns the display's last line.
    Private Function Press(keys As String) As String
        ' Single throws if no button, or more than one, has the caption, so each key name must
        ' match exactly one button.
        For Each key In keys.Split(" "c)
            form.Controls.OfType(Of Button)().Single(Function(b) b.Text = key).PerformClick()
        Next
        ' TrimEnd drops a trailing line break, so Last returns the final text line and not an
        ' empty string.
        Return form.Controls("TextBox1").Text.TrimEnd().Split({vbNewLine}, StringSplitOptions.None).Last()
    End Function

    ' Clicks the keys and returns the text of the message box that they open, which a timer closes.
    Private Function Message(keys As String) As String
        Dim shown As String = Nothing
        ' This Timer ticks on the UI thread even while the modal message box runs its own loop.
        ' Press stays blocked inside PerformClick until the tick closes the box.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    ' ToList copies the forms first, because closing a box changes OpenForms
                    ' during the loop.
                    For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(f) f IsNot form).ToList()
                        ' Mono's message box keeps its text in this field.
                        shown = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                        box.Close()
                    Next
                End Sub
            timer.Start()
            Press(keys)
        End Using
        ' This stays Nothing when no box opened, so the caller's Assert.Equal against the message
        ' fails.
        Return shown
    End Function

    <Fact>
    Public Sub WindowOpensWithItsKeys()
        Assert.Equal("Calculator 1.0", form.Text)
        Assert.Equal(40, form.Controls.OfType(Of Button)().Count())
    End Sub

    <Theory>
    <InlineData("F F Dec", "255")>
    <InlineData("1 A Dec", "26")>
    Public Sub DecShowsTheDecimalValue(keys As String, expected As String)
        Assert.Equal(expected, Press(keys))
    End Sub

    <Theory>
    <InlineData("6 Bin", "110")>
    <InlineData("F F Dec Bin", "11111111")>
    <InlineData("0 Bin", "0")>
    Public Sub BinShowsTheBinaryDigitsOfTheEntry(keys As String, expected As String)
        Assert.Equal(expected, Press(keys))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheDisplayAndTheEntry()
        Assert.Equal("", Press("1 Clear"))
        Assert.Equal("2", Press("2 Dec"))
    End Sub

    <Theory>
    <InlineData("Dec", "2")>
    <InlineData("1 + Dec", "3")>
    Public Sub DecOnAnEntryThatIsNoHexShowsTheMessageAndKeepsTheEntry(keys As String, expected As String)
        Assert.Equal(Invalid, Message(keys))
        ' Each kept entry is completed with 2. For example, "1 + Dec" leaves "1 +", and "2 Enter"
        ' evaluates 1+2 to 3.
        Assert.Equal(expected, Press("2 Enter"))
    End Sub

    <Theory>
    <InlineData("( 1 + 2 ) X 3 Enter", "9")>
    <InlineData("7 / 2 Enter", "3.5")>
    <InlineData("2 Exp 3 Enter", "8")>
    Public Sub EnterShowsTheResultOnTheNextLine(keys As String, expected As String)
        Assert.Equal(expected, Press(keys))
    End Sub

    <Theory>
    <InlineData("Sqr 1 6 ) Enter", "4")>
    <InlineData("Cos pi ) Enter", "-1")>
    <InlineData("Oct 8 ) Enter", "10")>
    Public Sub FunctionKeysApplyTheirFunction(keys As String, expected As String)
        Assert.Equal(expected, Press(keys))
    End Sub

    <Fact>
    Public Sub AnsRecallsTheLastResultEvenAfterClear()
        Assert.Equal("10", Press("2 + 3 Enter Ans X 2 Enter"))
        ' Clear empties the display, but the last result stays available for Ans.
        Assert.Equal("10", Press("Clear Ans Enter"))
    End Sub

    <Fact>
    Public Sub NegateGoesBeforeTheWholeEntry()
        ' The negation covers the whole entry, giving -(2+3)? No: the result is 1, so "2 + 3 (-)"
        ' evaluates as -2+3.
        Assert.Equal("1", Press("2 + 3 (-) Enter"))
    End Sub

    <Fact>
    Public Sub HexShowsTheHexDigitsWhichDecAndBinTakeBack()
        Assert.Equal("FF", Press("2 5 5 Hex"))
        Assert.Equal("255", Press("Dec"))
        Assert.Equal("11111111", Press("Bin"))
    End Sub

    <Theory>
    <InlineData("1 + 2 X 3 Enter", "7")>
    <InlineData("2 Exp 2 (-) Enter", "-4")>
    <InlineData("2 Exp - 1 Enter", "0.5")>
    <InlineData("2 Exp 3 Exp 2 Enter", "64")>
    <InlineData("1 0 Exp 2 0 Enter Ans X 2 Enter", "2E+20")>
    Public Sub EnterFollowsTheOperatorRules(keys As String, expected As String)
        ' These follow ScriptControl's Signed. -2^2 gives -4 because unary minus binds below ^. An
        ' exponent may carry its own sign, so 2^-1 gives 0.5. ^ folds from the left, so 2^3^2 is
        ' (2^3)^2, which is 64.
        Assert.Equal(expected, Press(keys))
    End Sub

    <Theory>
    <InlineData("1 / 0 Enter")>
    <InlineData("Enter")>
    <InlineData("( 1 Enter")>
    <InlineData("A ( 1 ) Enter")>
    <InlineData("Oct 8 , 2 ) Enter")>
    <InlineData("Log 0 ) Enter")>
    <InlineData("Sqr - 1 ) Enter")>
    Public Sub EnterOnAnInvalidEntryShowsTheMessageAndGoesOn(keys As String)
        ' In ScriptControl these either fail to parse or reach Finite. 1/0 gives infinity, Log 0
        ' gives negative infinity, and Sqr of -1 gives NaN.
        Assert.Equal(Invalid, Message(keys))
        ' The form must stay usable after the message.
        Assert.Equal("2", Press("1 + 1 Enter"))
    End Sub
End Class
