''' <summary>
''' Builds an arithmetic expression from button clicks in two parallel strings: the text shown in
''' TextBox1 and the script text in r, which the equals handler passes through eval_func to a
''' VBScript ScriptControl. Most handlers append one token to both, with v holding the last shown
''' token, but some tokens differ between the two, such as "x" shown against "*" evaluated, and Ans
''' shows its name while appending the stored result from las. The conversion handlers replace both
''' r and the display with a hexadecimal, decimal or binary rendering of the current r, so a
''' following equals evaluates that rendering. Clear empties r, v and the display but keeps las.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Last token appended to the display; the sign handler prefixes it with a minus.
    ''' </summary>
    Dim v As String = ""
    ''' <summary>
    ''' Expression text that eval_func receives; it can differ from what TextBox1 shows.
    ''' </summary>
    Dim r As String = ""
    ''' <summary>
    ''' Last non-Nothing result of equals, appended to r by the Ans handler.
    ''' </summary>
    Dim las As String = ""
    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        ' Each token handler sets v, appends the script form to r and appends v to the display, so
        ' the display and r grow in step.
        v = "1"
        r = r + "1"
        TextBox1.AppendText(v)
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        v = "0"
        r = r + "0"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        v = "2"
        r = r + "2"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        v = "3"
        r = r + "3"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        v = "4"
        r = r + "4"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        v = "5"
        r = r + "5"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        v = "6"
        r = r + "6"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        v = "7"
        r = r + "7"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        v = "8"
        r = r + "8"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        v = "9"
        r = r + "9"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        v = "+"
        r = r + "+"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        v = "-"
        r = r + "-"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        ' The display shows "x", but r gets "*", the multiplication operator that VBScript
        ' evaluates.
        v = "x"
        r = r + "*"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        v = "/"
        r = r + "/"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        v = "Sin("
        ' The display and r differ only in letter case here; VBScript names are case-insensitive,
        ' so both refer to the same function.
        r = r + "sin("
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        v = "Cos("
        r = r + "cos("
        TextBox1.AppendText(v)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        v = "Tan("
        r = r + "tan("
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        ' Only r is evaluated, so the display text never affects the result.
        Dim st As String = eval_func(r)
        If st IsNot Nothing Then las = st
        ' When st is Nothing, concatenating it with vbNewLine adds only a line break.
        TextBox1.AppendText(vbNewLine + st)
        TextBox1.AppendText(vbNewLine)
        ' r is emptied whether or not evaluation succeeded, and las keeps the last result for Ans.
        r = ""

    End Sub

    Function eval_func(Formula As String) As String

        ' A new late-bound COM object is created on every call, and its Language must be set
        ' before Eval.
        Dim sc As Object = CreateObject("ScriptControl")
        sc.Language = "VBSCRIPT"
        Dim st As String

        ' evaluate
        Try
            ' The Eval result is converted to String, so "2^3" gives "8"; on failure st stays
            ' Nothing, which callers check.
            st = sc.Eval(Formula)
        Catch ex As Exception
            MessageBox.Show("Not a valid math formula for a double.")
        End Try

        Return st
    End Function

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        v = "("
        r = r + "("
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        v = ")"
        r = r + ")"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        v = "^"
        r = r + "^"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        v = ""
        ' las is left untouched, so Ans still works after clearing.
        r = ""
        TextBox1.Clear()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        v = "Atn("
        r = r + "Atn("
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        v = "A"
        ' Letters show in upper case, while r gets lower-case a to e but an upper-case F.
        r = r + "a"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        v = "B"
        r = r + "b"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        v = "C"
        r = r + "c"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        v = "D"
        r = r + "d"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        v = "E"
        r = r + "e"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        v = "F"
        r = r + "F"
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        v = "Ans"
        ' Ans appends the value, not the word: after a result of "8", the display gets "Ans" and r
        ' gets "8". If las is empty, r is unchanged.
        r = r + las
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        v = "Sqr("
        r = r + "sqr("
        TextBox1.AppendText(v)

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        v = "Log("
        r = r + "log("
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        v = "Oct("
        r = r + "Oct("
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        v = ","
        r = r + ","
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        Try
            ' Wraps the whole of r in VBScript Hex(), so an r of "255" becomes "FF".
            v = eval_func("Hex(" + r + ")")
        Catch ex As Exception
            MessageBox.Show("Not a valid math formula for a double.")
        End Try
        ' eval_func has shown the message and returns Nothing when the expression fails; the entry stays.
        If v Is Nothing Then Exit Sub

        ' The hex text replaces the expression, so the next tokens are appended to it.
        r = v
        TextBox1.Text = v + vbNewLine
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        Try
            ' Parses r as base 16 into an Int64, so "FF" becomes "255". On failure, r and the
            ' display are left unchanged.
            v = Convert.ToInt64(r, 16).ToString
        Catch ex As Exception
            MessageBox.Show("Not a valid math formula for a double.")
            Exit Sub
        End Try

        r = v
        TextBox1.Text = v + vbNewLine
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        Dim decNum As ULong
        Dim residue As Integer
        Dim binNum As String
        Try
            ' r must be a non-negative integer string that fits a UInt64; otherwise the handler
            ' shows the message and exits.
            decNum = Convert.ToUInt64(r)
        Catch ex As Exception
            MessageBox.Show("Not a valid math formula for a double.")
            Exit Sub
        End Try

        ' The loop body runs before the test, so 0 still produces "0". Tracing 6: remainder 0
        ' gives "0" and 3; remainder 1 gives "10" and 1; remainder 1 gives "110" and 0, which ends
        ' the loop.
        Do
            If (decNum Mod 2) = 0 Then
                residue = 0
            Else
                residue = 1
            End If
            decNum = decNum \ 2
            Try
                binNum = Convert.ToString(residue) & binNum
            Catch ex As Exception
                MessageBox.Show("Not a valid math formula for a double.")
            End Try
        Loop While (decNum <> 0)
        ' The binary digits become the new expression, so a later equals reads "110" as the
        ' decimal number one hundred ten.
        r = binNum
        v = r
        TextBox1.Text = v + vbNewLine
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        ' Pi is appended as literal digits to both the display and r.
        v = "3.141592653589793"
        r = r + v
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        v = "."
        r = r + "."
        TextBox1.AppendText(v)

    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        ' The minus is prefixed to the whole expression, not just to the last number: an r of
        ' "2+3" becomes "-2+3". A second press gives "--".
        v = "-" + v
        r = "-" + r
        TextBox1.Text = "-" + TextBox1.Text

    End Sub

End Class
