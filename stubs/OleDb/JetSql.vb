' Stands in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0) of System.Data.OleDb: turns the
' Jet SQL the programs send into SQLite's, token by token (strings stay untouched).
Option Strict On
Imports System.Globalization
Imports System.Text

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql

        Friend Enum K
            Ws
            Str
            DStr
            DateLit
            Bracket
            Ident
            Num
            Param
            Op
        End Enum

        Friend Class Tok
            Public Kind As K
            Public Text As String
            Public Sub New(ByVal kind As K, ByVal text As String)
                Me.Kind = kind
                Me.Text = text
            End Sub
            Public Function Upper() As String
                Return Text.ToUpperInvariant()
            End Function
        End Class

        ''' <summary>
        ''' UCASE maps to SQLite's built-in upper(), which folds only ASCII letters, whereas Jet's
        ''' UCase upper-cases accented and other non-ASCII letters as well.
        ''' </summary>
        Private Shared ReadOnly Functions As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"CSTR", "jet_cstr"}, {"STR", "jet_str"}, {"CINT", "jet_cint"}, {"INT", "jet_int"},
            {"CDATE", "jet_cdate"}, {"DATEVALUE", "jet_datevalue"}, {"DATEPART", "jet_datepart"},
            {"FORMAT", "jet_format"}, {"FIRST", "jet_first"}, {"NOW", "jet_now"}, {"UCASE", "upper"},
            {"LEN", "length"}, {"LEFT", "jet_left"}, {"MID", "substr"}}
        Private Shared ReadOnly StringFunctions As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "CSTR", "STR", "UCASE", "LEFT", "MID", "FORMAT"}
        Private Shared ReadOnly Comparisons As New HashSet(Of String) From {"=", "<>", "<", ">", "<=", ">=", ",", ")"}

        ' The statement as SQLite reads it, and what the command must do around it.
        Public Toks As List(Of Tok)
        Public Attach As New List(Of String)            ' schema names of the other files named
        Public ParamCount As Integer
        Public InsertTable As String                    ' INSERT INTO T SELECT * FROM S
        Public IntoTable As String                      ' SELECT * INTO T FROM S
        Public SourceSchema As String = "main"
        Public SourceTable As String
        Public DateValues As New List(Of KeyValuePair(Of String, Integer)) ' column, token of a quoted value or "?"
        Public ValuesTable As String
        Public IsDdl As Boolean
        Private Orig As List(Of Tok)
        Private AttachFile As Func(Of String, String)
        Private Shadowed As HashSet(Of String)

        Public Function Sql() As String
            Dim sb As New StringBuilder
            For i = 0 To Toks.Count - 1
                sb.Append(Toks(i).Text)
                ' Jet reads "46and" as a number and a word; SQLite needs the space.
                If Toks(i).Kind = K.Num AndAlso i + 1 < Toks.Count AndAlso Toks(i + 1).Kind = K.Ident Then sb.Append(" ")
            Next
            Return sb.ToString()
        End Function

        Friend Shared Function Tokenize(ByVal s As String) As List(Of Tok)
            Dim l As New List(Of Tok)
            Dim i = 0
            While i < s.Length
                Dim c = s(i)
                Dim j = i + 1
                Dim kind As K
                If Char.IsWhiteSpace(c) Then
                    While j < s.Length AndAlso Char.IsWhiteSpace(s(j)) : j += 1 : End While
                    kind = K.Ws
                ElseIf c = "'"c OrElse c = """"c Then
                    While j < s.Length
                        If s(j) = c Then
                            If j + 1 < s.Length AndAlso s(j + 1) = c Then j += 1 Else Exit While
                        End If
                        j += 1
                    End While
                    j = Math.Min(j + 1, s.Length)
                    kind = If(c = "'"c, K.Str, K.DStr)
                ElseIf c = "#"c AndAlso s.IndexOf("#"c, j) > 0 Then
                    j = s.IndexOf("#"c, j) + 1
                    kind = K.DateLit
                ElseIf c = "["c Then
                    j = s.IndexOf("]"c, j)
                    j = If(j < 0, s.Length, j + 1)
                    kind = K.Bracket
                ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c Then
                    ' A word such as @name stays an identifier here and is never counted in
                    ' ParamCount, so SQLite sees an unbound parameter that reads as NULL; Jet
                    ' instead takes such an unknown name as a parameter that needs a value.
                    While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c OrElse s(j) = "@"c) : j += 1 : End While
                    kind = K.Ident
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso j < s.Length AndAlso Char.IsDigit(s(j))) Then
                    While j < s.Length AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                    If j + 1 < s.Length AndAlso (s(j) = "e"c OrElse s(j) = "E"c) AndAlso (Char.IsDigit(s(j + 1)) OrElse s(j + 1) = "-"c OrElse s(j + 1) = "+"c) Then
                        j += 2
                        While j < s.Length AndAlso Char.IsDigit(s(j)) : j += 1 : End While
                    End If
                    kind = K.Num
                ElseIf c = "?"c Then
                    kind = K.Param
                Else
                    If j < s.Length AndAlso "<>=!|".IndexOf(c) >= 0 AndAlso "<>=|".IndexOf(s(j)) >= 0 Then j += 1
                    kind = K.Op
                End If
                l.Add(New Tok(kind, s.Substring(i, j - i)))
                i = j
            End While
            Return l
        End Function

        Private Function NextSig(ByVal i As Integer) As Integer
            i += 1
            While i < Orig.Count AndAlso Orig(i).Kind = K.Ws : i += 1 : End While
            Return i
        End Function

        Private Function PrevSig(ByVal i As Integer) As Integer
            i -= 1
            While i >= 0 AndAlso Orig(i).Kind = K.Ws : i -= 1 : End While
            Return i
        End Function

        Private Function OrigAt(ByVal i As Integer) As String
            If i < 0 OrElse i >= Orig.Count Then Return ""
            Return Orig(i).Upper()
        End Function

        ' True when the operand beside a "+" is text, so Jet joins the two strings.
        Private Function IsText(ByVal i As Integer, ByVal leftSide As Boolean) As Boolean
            If i < 0 OrElse i >= Orig.Count Then Return False
            If Orig(i).Kind = K.Str Then Return True
            If Not leftSide Then Return Orig(i).Kind = K.Ident AndAlso StringFunctions.Contains(Orig(i).Text) AndAlso OrigAt(NextSig(i)) = "("
            If Orig(i).Text <> ")" Then Return False
            Dim depth = 0
            For j = i To 0 Step -1
                If Orig(j).Text = ")" Then depth += 1
                If Orig(j).Text = "(" Then depth -= 1
                If depth = 0 Then
                    Dim f = PrevSig(j)
                    Return f >= 0 AndAlso StringFunctions.Contains(Orig(f).Text)
                End If
            Next
            Return False
        End Function

        ' attach gives the schema name under which another file is open on the connection.
        ' shadowed: tables of the attached files that the main file lacks, named as main.[T].
        Friend Shared Function Translate(ByVal sql As String, ByVal attach As Func(Of String, String), Optional ByVal shadowed As HashSet(Of String) = Nothing) As JetSql
            Dim r As New JetSql
            r.AttachFile = attach
            r.Shadowed = shadowed
            r.Orig = Tokenize(sql)
            r.Run()
            Return r
        End Function

        Private Sub Run()
            Toks = New List(Of Tok)
            Dim skip As New HashSet(Of Integer)
            For i = 0 To Orig.Count - 1
                If skip.Contains(i) Then Toks.Add(New Tok(K.Ws, "")) : Continue For
                Dim t = Orig(i)
                Dim u = t.Upper()
                Dim o As String = t.Text
                If Shadowed IsNot Nothing AndAlso (t.Kind = K.Ident OrElse t.Kind = K.Bracket) AndAlso OrigAt(PrevSig(i)) <> "." AndAlso OrigAt(NextSig(i)) <> "." AndAlso Shadowed.Contains(Unbracket(t.Text).ToUpperInvariant()) Then
                    Toks.Add(New Tok(t.Kind, "main.[" & Unbracket(t.Text) & "]"))
                    Continue For
                End If
                Select Case t.Kind
                    Case K.DateLit
                        Dim d As DateTime
                        If ParseDate(t.Text.Substring(1, t.Text.Length - 2), d) Then o = "'" & IsoDate(d) & "'"
                    Case K.Bracket
                        If u.StartsWith("[MS ACCESS;") Then
                            Dim p = u.IndexOf("DATABASE=")
                            Dim path = t.Text.Substring(p + 9).TrimEnd("]"c).TrimEnd(";"c)
                            If path.IndexOf(";"c) >= 0 Then path = path.Substring(0, path.IndexOf(";"c))
                            o = AttachFile(OleDbConnection.MapPath(path))
                            Attach.Add(o)
                        ElseIf t.Text.IndexOf("."c) > 0 Then
                            o = t.Text.Replace(".", "].[")
                        End If
                    Case K.Ident
                        Dim nx = OrigAt(NextSig(i))
                        Dim pv = OrigAt(PrevSig(i))
                        If nx = "(" AndAlso pv <> "." AndAlso Functions.ContainsKey(u) Then
                            o = Functions(u)
                        ElseIf u = "DEFAULT" OrElse u = "PRIMARY" OrElse (u = "SET" AndAlso (pv = "." OrElse Comparisons.Contains(nx))) Then
                            o = "[" & t.Text & "]"
                        ElseIf pv = "." Then            ' a column after its table keeps its name
                        ElseIf u = "TRUE" Then
                            o = "-1"
                        ElseIf u = "FALSE" Then
                            o = "0"
                        ElseIf u = "@@IDENTITY" Then
                            o = "last_insert_rowid()"
                        ElseIf u = "DELETE" AndAlso nx = "*" Then
                            skip.Add(NextSig(i))
                        End If
                    Case K.Param
                        o = "@p" & ParamCount
                        ParamCount += 1
                    Case K.Op
                        ' Only a quoted string or one of the StringFunctions beside the "+" makes
                        ' it "||". Jet joins any two text operands, so two text columns added here
                        ' stay a numeric "+" in SQLite.
                        If t.Text = "+" AndAlso (IsText(PrevSig(i), True) OrElse IsText(NextSig(i), False)) Then o = "||"
                End Select
                Toks.Add(New Tok(t.Kind, o))
            Next
            Statement()
        End Sub

        ' Statement forms the command handles around the SQL: SELECT INTO, INSERT INTO T SELECT *,
        ' and quoted values written to columns (checked for dates by the command).
        Private Sub Statement()
            Dim sig As New List(Of Integer)
            For i = 0 To Orig.Count - 1
                If Orig(i).Kind <> K.Ws Then sig.Add(i)
            Next
            If sig.Count < 3 Then Return
            Dim w = Function(n As Integer) If(n < sig.Count, Orig(sig(n)).Upper(), "")
            Dim first = w(0)
            IsDdl = first = "ALTER" OrElse first = "DROP" OrElse first = "CREATE"
            If first = "SELECT" Then
                Dim depth = 0, into = -1, from = -1, item = If(w(1) = "DISTINCT" OrElse w(1) = "DISTINCTROW", 2, 1), expr = 1000
                If w(item) = "TOP" Then item += If(w(item + 2) = "PERCENT", 3, 2)
                For n = 0 To sig.Count
                    Dim x = w(n)
                    If x = "(" Then depth += 1
                    If x = ")" Then depth -= 1
                    ' Jet names each select-list expression without an alias Expr1000, Expr1001, ... in order.
                    If depth = 0 AndAlso into < 0 AndAlso n > item AndAlso (x = "," OrElse x = "INTO" OrElse x = "FROM" OrElse x = "") Then
                        If Not Named(sig, item, n) Then Toks(sig(n - 1)).Text &= " AS Expr" & expr : expr += 1
                        item = n + 1
                    End If
                    If depth = 0 AndAlso x = "INTO" AndAlso into < 0 Then into = n
                    If depth = 0 AndAlso x = "FROM" Then from = n : Exit For
                Next
                If into < 0 OrElse from <> into + 2 Then Return
                IsDdl = True
                IntoTable = Unbracket(Orig(sig(into + 1)).Text)
                Toks(sig(into)).Text = ""
                Toks(sig(into + 1)).Text = ""
                Toks(sig(0)).Text = "CREATE TABLE [" & IntoTable & "] AS " & Toks(sig(0)).Text
                If into = 2 AndAlso w(1) = "*" Then SourceFrom(sig, from + 1)
            ElseIf first = "INSERT" AndAlso w(1) = "INTO" Then
                ValuesTable = Unbracket(Orig(sig(2)).Text)
                If w(3) = "SELECT" AndAlso w(4) = "*" AndAlso w(5) = "FROM" Then
                    InsertTable = ValuesTable
                    SourceFrom(sig, 6)
                ElseIf w(3) = "(" Then
                    Dim cols As New List(Of String)
                    Dim n = 4
                    While n < sig.Count AndAlso w(n) <> ")"
                        If w(n) <> "," Then cols.Add(Unbracket(Orig(sig(n)).Text))
                        n += 1
                    End While
                    If w(n + 1) <> "VALUES" OrElse w(n + 2) <> "(" Then Return
                    n += 3
                    For Each c In cols
                        If n + 1 < sig.Count AndAlso IsValue(sig(n)) AndAlso (w(n + 1) = "," OrElse w(n + 1) = ")") Then
                            DateValues.Add(New KeyValuePair(Of String, Integer)(c, sig(n)))
                        End If
                        Dim depth = 0
                        While n < sig.Count AndAlso Not (depth = 0 AndAlso (w(n) = "," OrElse w(n) = ")"))
                            If w(n) = "(" Then depth += 1
                            If w(n) = ")" Then depth -= 1
                            n += 1
                        End While
                        n += 1
                    Next
                End If
            ElseIf first = "UPDATE" AndAlso w(2) = "SET" Then
                ValuesTable = Unbracket(Orig(sig(1)).Text)
                For n = 3 To sig.Count - 3
                    If w(n + 1) = "=" AndAlso (w(n - 1) = "SET" OrElse w(n - 1) = ",") AndAlso IsValue(sig(n + 2)) Then
                        If n + 3 >= sig.Count OrElse w(n + 3) = "," OrElse w(n + 3) = "WHERE" Then
                            DateValues.Add(New KeyValuePair(Of String, Integer)(Unbracket(Orig(sig(n)).Text), sig(n + 2)))
                        End If
                    End If
                    If w(n) = "WHERE" Then Exit For
                Next
            End If
        End Sub

        ' A select-list item (tokens a to b-1) Jet names by itself: a column, T.Column, * or one with an alias.
        Private Function Named(ByVal sig As List(Of Integer), ByVal a As Integer, ByVal b As Integer) As Boolean
            Dim name = Function(i As Integer) Orig(sig(i)).Kind = K.Ident OrElse Orig(sig(i)).Kind = K.Bracket OrElse Orig(sig(i)).Text = "*"
            If b - a = 1 Then Return name(a)
            If b - a = 3 AndAlso Orig(sig(a + 1)).Text = "." Then Return name(a) AndAlso name(a + 2)
            Return b - a > 2 AndAlso Orig(sig(b - 2)).Upper() = "AS"
        End Function

        Private Function IsValue(ByVal i As Integer) As Boolean
            Return Orig(i).Kind = K.Str OrElse Orig(i).Kind = K.Param
        End Function

        ' A lone table after FROM: [MS Access;...].[T] (attached as srcN) or T.
        Private Sub SourceFrom(ByVal sig As List(Of Integer), ByVal n As Integer)
            If n = sig.Count - 1 Then
                SourceTable = Unbracket(Orig(sig(n)).Text)
            ElseIf n + 2 = sig.Count - 1 AndAlso Orig(sig(n + 1)).Text = "." AndAlso Attach.Count = 1 Then
                SourceSchema = Attach(0)
                SourceTable = Unbracket(Orig(sig(n + 2)).Text)
            End If
        End Sub

        Friend Shared Function Unbracket(ByVal s As String) As String
            If s.StartsWith("[") Then Return s.Trim("["c, "]"c)
            Return s
        End Function

        ' Tables of the FROM clause in order, each with the name Jet gives its columns (the tableAlias
        ' when it has one).
        Friend Function FromTables() As List(Of KeyValuePair(Of String, String))
            Dim l As New List(Of KeyValuePair(Of String, String))
            Dim inFrom = False
            Dim stops As New HashSet(Of String) From {"WHERE", "GROUP", "ORDER", "HAVING", "UNION"}
            Dim words As New HashSet(Of String) From {"INNER", "LEFT", "RIGHT", "OUTER", "JOIN", "ON", "AS", "CROSS", "SELECT"}
            For i = 0 To Orig.Count - 1
                Dim u = Orig(i).Upper()
                If Orig(i).Kind = K.Ws Then Continue For
                If u = "FROM" Then inFrom = True : Continue For
                If Not inFrom Then Continue For
                If stops.Contains(u) Then Exit For
                If Orig(i).Kind <> K.Ident AndAlso Orig(i).Kind <> K.Bracket Then Continue For
                Dim pv = OrigAt(PrevSig(i))
                If Not (pv = "FROM" OrElse pv = "JOIN" OrElse pv = "," OrElse pv = "(") OrElse words.Contains(u) Then Continue For
                Dim nx = NextSig(i)
                If OrigAt(nx) = "." Then Continue For
                Dim name = Unbracket(Orig(i).Text)
                Dim tableAlias = name
                If OrigAt(nx) = "AS" Then nx = NextSig(nx)
                If nx < Orig.Count AndAlso (Orig(nx).Kind = K.Ident OrElse Orig(nx).Kind = K.Bracket) AndAlso Not words.Contains(OrigAt(nx)) AndAlso Not stops.Contains(OrigAt(nx)) Then
                    tableAlias = Unbracket(Orig(nx).Text)
                End If
                l.Add(New KeyValuePair(Of String, String)(name, tableAlias))
            Next
            Return l
        End Function

        ' Jet reads #...# and date strings month first; a time alone lies on 1899-12-30.
        Friend Shared Function ParseDate(ByVal s As String, ByRef d As DateTime) As Boolean
            Dim st = DateTimeStyles.AllowWhiteSpaces Or DateTimeStyles.NoCurrentDateDefault
            s = s.Trim()
            If s.Length = 0 Then Return False
            If Not (DateTime.TryParseExact(s, {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.FFFFFFF"}, CultureInfo.InvariantCulture, st, d) _
                OrElse DateTime.TryParse(s, CultureInfo.GetCultureInfo("en-US"), st, d) _
                OrElse DateTime.TryParse(s, CultureInfo.CurrentCulture, st, d)) Then Return False
            d = JetDate(d)
            Return True
        End Function

        Friend Shared Function JetDate(ByVal d As DateTime) As DateTime
            If d.Year = 1 AndAlso d.DayOfYear = 1 Then Return New DateTime(1899, 12, 30).Add(d.TimeOfDay)
            Return DateTime.SpecifyKind(New DateTime(d.Ticks - d.Ticks Mod TimeSpan.TicksPerSecond), DateTimeKind.Unspecified)
        End Function

        ' Dates are stored as ISO text, so they sort and compare as dates.
        Friend Shared Function IsoDate(ByVal d As DateTime) As String
            Return JetDate(d).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace
