' Stands in for the Windows Script Control, a COM component that can't be had here: Form1.eval_func
' creates it with CreateObject("ScriptControl"), and Eval computes the expressions that the keys
' build as VBScript does. Anything else raises an exception.
<Runtime.InteropServices.ProgId("ScriptControl")>
Public Class ScriptControl
    Public Property Language As String

    Private source As String
    Private pos As Integer

    Public Function Eval(Expression As String) As Object
        source = Expression
        pos = 0
        Dim value As Object = Sum()
        If pos < source.Length Then Throw New FormatException("Unexpected text: " + source.Substring(pos))
        Return value
    End Function

    Private Function Sum() As Object
        Dim value As Object = Product()
        Do
            If Take("+") Then
                value = Finite(CDbl(value) + CDbl(Product()))
            ElseIf Take("-") Then
                value = Finite(CDbl(value) - CDbl(Product()))
            Else
                Return value
            End If
        Loop
    End Function

    Private Function Product() As Object
        Dim value As Object = Signed(False)
        Do
            If Take("*") Then
                value = Finite(CDbl(value) * CDbl(Signed(False)))
            ElseIf Take("/") Then
                value = Finite(CDbl(value) / CDbl(Signed(False)))
            Else
                Return value
            End If
        Loop
    End Function

    ' Unary minus and plus bind below ^, so -2^2 is -4, but an exponent may carry its own sign.
    Private Function Signed(exponent As Boolean) As Object
        If Take("-") Then Return -CDbl(Signed(exponent))
        If Take("+") Then Return CDbl(Signed(exponent))
        If exponent Then Return Primary()
        Dim value As Object = Primary()
        Do While Take("^")
            value = Finite(CDbl(value) ^ CDbl(Signed(True)))
        Loop
        Return value
    End Function

    Private Function Primary() As Object
        If Take("(") Then Return Closed()
        Dim name As String = Scan("[A-Za-z]*")
        If name <> "" Then
            If Not Take("(") Then Throw New FormatException("Expected ( after " + name)
            Dim x As Double = CDbl(Closed())
            Select Case name.ToLowerInvariant()
                Case "sin" : Return Math.Sin(x)
                Case "cos" : Return Math.Cos(x)
                Case "tan" : Return Math.Tan(x)
                Case "atn" : Return Math.Atan(x)
                Case "sqr" : Return Finite(Math.Sqrt(x))
                Case "log" : Return Finite(Math.Log(x))
                Case "oct" : Return Oct(x)
                Case "hex" : Return Hex(x)
            End Select
            Throw New MissingMemberException("No such function: " + name)
        End If
        Dim number As String = Scan("(\d+\.?\d*|\.\d+)([Ee][+-]?\d+)?")
        If number = "" Then Throw New FormatException("Expected a number at " + pos.ToString())
        Return Val(number)
    End Function

    ' Reads the rest of a parenthesis and its closing ")".
    Private Function Closed() As Object
        Dim value As Object = Sum()
        If Not Take(")") Then Throw New FormatException("Expected )")
        Return value
    End Function

    Private Function Take(symbol As String) As Boolean
        If pos >= source.Length OrElse source(pos) <> symbol Then Return False
        pos += 1
        Return True
    End Function

    ' Reads the text at pos that the pattern matches, or "" where it matches none.
    Private Function Scan(pattern As String) As String
        Dim found As String = Text.RegularExpressions.Regex.Match(source.Substring(pos), "^" + pattern).Value
        pos += found.Length
        Return found
    End Function

    Private Shared Function Finite(x As Double) As Double
        If Double.IsNaN(x) OrElse Double.IsInfinity(x) Then Throw New OverflowException("Not a finite number")
        Return x
    End Function
End Class
