Option Strict On
Option Explicit On
Imports System.Globalization
''' <summary>
''' Evaluates a calculator formula (Calculator.MFormula / FFormula) over named variables, which
''' FmCalculator sets to its inputs F0 to F20, FSub0 and FSub1. A formula has numbers (a "." for
''' decimals), variables, + - * / and ^ (power), comparisons (= &lt;&gt; &lt; &gt; &lt;= &gt;=, giving 1 or 0),
''' parentheses and the functions ABS, SQRT, EXP, LN, LOG (base 10), INT, ROUND(x[, digits]),
''' MIN, MAX and IIF(condition, then, else). Names are not case-sensitive.
''' For example "495 / (1.0970 - 0.00046971 * F0 + 0.00000056 * F0 ^ 2 - 0.00012828 * F1) - 450".
''' </summary>
Public Class CEvaluator

    Public ReadOnly Variables As New Dictionary(Of String, Double)(StringComparer.OrdinalIgnoreCase)

    Private Text As String
    Private Pos As Integer

    ''' <summary>
    ''' The value of the formula. Throws an ArgumentException naming the fault for a formula it
    ''' cannot read or an unknown name.
    ''' </summary>
    Public Function Evaluate(ByVal Formula As String) As Double
        Text = Formula
        Pos = 0
        Evaluate = Comparison()
        SkipSpaces()
        If Pos < Text.Length Then Throw New ArgumentException("Unexpected """ & Text.Substring(Pos) & """ in the formula.")
    End Function

    Private Sub SkipSpaces()
        While Pos < Text.Length AndAlso Char.IsWhiteSpace(Text(Pos))
            Pos += 1
        End While
    End Sub

    ''' <summary>
    ''' The next operator when it is one of Ops (longest first), which it then passes.
    ''' </summary>
    Private Function NextOp(ByVal ParamArray Ops() As String) As String
        SkipSpaces()
        For Each O As String In Ops
            If String.CompareOrdinal(Text, Pos, O, 0, O.Length) = 0 Then
                Pos += O.Length
                Return O
            End If
        Next
        Return Nothing
    End Function

    Private Function Comparison() As Double
        Dim L As Double = Sum()
        Do
            Dim O As String = NextOp("<=", ">=", "<>", "<", ">", "=")
            If O Is Nothing Then Return L
            Dim R As Double = Sum()
            Select Case O
                Case "<=" : L = If(L <= R, 1, 0)
                Case ">=" : L = If(L >= R, 1, 0)
                Case "<>" : L = If(L <> R, 1, 0)
                Case "<" : L = If(L < R, 1, 0)
                Case ">" : L = If(L > R, 1, 0)
                Case Else : L = If(L = R, 1, 0)
            End Select
        Loop
    End Function

    Private Function Sum() As Double
        Dim L As Double = Product()
        Do
            Select Case NextOp("+", "-")
                Case "+" : L += Product()
                Case "-" : L -= Product()
                Case Else : Return L
            End Select
        Loop
    End Function

    Private Function Product() As Double
        Dim L As Double = Unary()
        Do
            Select Case NextOp("*", "/")
                Case "*" : L *= Unary()
                Case "/" : L /= Unary()
                Case Else : Return L
            End Select
        Loop
    End Function

    ''' <summary>
    ''' A sign binds less tightly than ^, so -2 ^ 2 is -4.
    ''' </summary>
    Private Function Unary() As Double
        Select Case NextOp("-", "+")
            Case "-" : Return -Unary()
            Case "+" : Return Unary()
        End Select
        Return Power()
    End Function

    ''' <summary>
    ''' ^ groups from the right: 2 ^ 3 ^ 2 is 2 ^ 9.
    ''' </summary>
    Private Function Power() As Double
        Dim B As Double = Primary()
        If NextOp("^") IsNot Nothing Then Return Math.Pow(B, Unary())
        Return B
    End Function

    Private Function Primary() As Double
        SkipSpaces()
        If Pos >= Text.Length Then Throw New ArgumentException("The formula ends too soon.")
        Dim Start As Integer = Pos
        If NextOp("(") IsNot Nothing Then
            Primary = Comparison()
            If NextOp(")") Is Nothing Then Throw New ArgumentException("A "")"" is missing in the formula.")
        ElseIf Char.IsDigit(Text(Pos)) OrElse Text(Pos) = "."c Then
            While Pos < Text.Length AndAlso (Char.IsDigit(Text(Pos)) OrElse Text(Pos) = "."c)
                Pos += 1
            End While
            ' An exponent: 5.6E-7.
            If Pos < Text.Length AndAlso Char.ToUpperInvariant(Text(Pos)) = "E"c Then
                Dim E As Integer = Pos + 1
                If E < Text.Length AndAlso (Text(E) = "+"c OrElse Text(E) = "-"c) Then E += 1
                If E < Text.Length AndAlso Char.IsDigit(Text(E)) Then
                    Pos = E
                    While Pos < Text.Length AndAlso Char.IsDigit(Text(Pos))
                        Pos += 1
                    End While
                End If
            End If
            If Not Double.TryParse(Text.Substring(Start, Pos - Start), NumberStyles.Float, CultureInfo.InvariantCulture, Primary) Then
                Throw New ArgumentException("""" & Text.Substring(Start, Pos - Start) & """ is not a number.")
            End If
        ElseIf Char.IsLetter(Text(Pos)) OrElse Text(Pos) = "_"c Then
            While Pos < Text.Length AndAlso (Char.IsLetterOrDigit(Text(Pos)) OrElse Text(Pos) = "_"c)
                Pos += 1
            End While
            Dim Name As String = Text.Substring(Start, Pos - Start)
            If NextOp("(") IsNot Nothing Then Return Call_(Name.ToUpperInvariant())
            If Not Variables.TryGetValue(Name, Primary) Then Throw New ArgumentException("""" & Name & """ has no value.")
        Else
            Throw New ArgumentException("Unexpected """ & Text.Substring(Pos) & """ in the formula.")
        End If
    End Function

    ''' <summary>
    ''' A function call whose "(" has been read.
    ''' </summary>
    Private Function Call_(ByVal Name As String) As Double
        Dim Args As New List(Of Double)
        If NextOp(")") Is Nothing Then
            Do
                Args.Add(Comparison())
            Loop While NextOp(",") IsNot Nothing
            If NextOp(")") Is Nothing Then Throw New ArgumentException("A "")"" is missing after the arguments of " & Name & ".")
        End If
        Dim Counts As Integer() = Nothing
        Select Case Name
            Case "ABS", "SQRT", "EXP", "LN", "LOG", "INT" : Counts = {1}
            Case "ROUND" : Counts = {1, 2}
            Case "MIN", "MAX" : Counts = {2, Integer.MaxValue}
            Case "IIF" : Counts = {3}
            Case Else : Throw New ArgumentException("The function " & Name & " is unknown.")
        End Select
        If Args.Count < Counts(0) OrElse Args.Count > Counts(Counts.Length - 1) Then Throw New ArgumentException(Name & " has the wrong number of arguments.")
        Select Case Name
            Case "ABS" : Return Math.Abs(Args(0))
            Case "SQRT" : Return Math.Sqrt(Args(0))
            Case "EXP" : Return Math.Exp(Args(0))
            Case "LN" : Return Math.Log(Args(0))
            Case "LOG" : Return Math.Log10(Args(0))
            Case "INT" : Return Math.Floor(Args(0))
            Case "ROUND" : Return Math.Round(Args(0), If(Args.Count = 2, CInt(Args(1)), 0), MidpointRounding.AwayFromZero)
            Case "MIN" : Return Args.Min()
            Case "MAX" : Return Args.Max()
            Case Else : Return If(Args(0) <> 0, Args(1), Args(2))
        End Select
    End Function

End Class
