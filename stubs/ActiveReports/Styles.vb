' Stand-in for the style sheets of DataDynamics ActiveReports (and the DDCssLib assembly's StyleSheetRule):
' CSS-like style strings ("font-size: 10pt; font-weight: bold; text-align: center; color: Blue") parsed into
' fonts, colours and alignment for the report controls.
Namespace DDCssLib
    Public Class StyleSheetRule
        Friend ReadOnly Css As String, RuleName As String, ParentName As String

        Public Sub New(ByVal cssText As String, ByVal name As String)
            Me.New(cssText, name, Nothing)
        End Sub

        Public Sub New(ByVal cssText As String, ByVal name As String, ByVal parentName As String)
            Css = cssText : RuleName = name : Me.ParentName = parentName
        End Sub
    End Class
End Namespace

Namespace DataDynamics.ActiveReports
    Public Class StyleSheet
        Private ReadOnly Rules As New Dictionary(Of String, DDCssLib.StyleSheetRule)(StringComparer.OrdinalIgnoreCase)

        Public Sub Add(ByVal rule As DDCssLib.StyleSheetRule)
            Rules(rule.RuleName) = rule
        End Sub

        ' The attributes of a named rule, its parents' first.
        Friend Function Resolve(ByVal name As String) As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim r As DDCssLib.StyleSheetRule = Nothing
            If name IsNot Nothing AndAlso Rules.TryGetValue(name, r) Then
                If r.ParentName IsNot Nothing AndAlso Not String.Equals(r.ParentName, name, StringComparison.OrdinalIgnoreCase) Then
                    For Each kv In Resolve(r.ParentName) : d(kv.Key) = kv.Value : Next
                End If
                For Each kv In StyleText.Parse(r.Css) : d(kv.Key) = kv.Value : Next
            End If
            Return d
        End Function
    End Class

    Friend NotInheritable Class StyleText
        Friend Shared Function Parse(ByVal css As String) As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            If css Is Nothing Then Return d
            For Each part In css.Split(";"c)
                Dim i = part.IndexOf(":"c)
                If i > 0 Then d(part.Substring(0, i).Trim()) = part.Substring(i + 1).Trim()
            Next
            Return d
        End Function

        Friend Shared Function ToCss(ByVal d As Dictionary(Of String, String)) As String
            Return String.Join("; ", d.Select(Function(kv) kv.Key & ": " & kv.Value))
        End Function

        Friend Shared Function ParseColor(ByVal s As String, ByVal fallback As Color) As Color
            If String.IsNullOrEmpty(s) Then Return fallback
            Try
                Return ColorTranslator.FromHtml(s.Trim())
            Catch
                Return fallback
            End Try
        End Function

        Friend Shared Function MakeFont(ByVal d As Dictionary(Of String, String)) As Font
            Dim family = "Arial", size = 10.0F, st = FontStyle.Regular, v As String = Nothing
            If d.TryGetValue("font-family", v) AndAlso v <> "" Then family = v.Split(","c)(0).Trim().Trim("'"c, """"c)
            If d.TryGetValue("font-size", v) Then
                Dim n As Single
                If Single.TryParse(v.ToLowerInvariant().Replace("pt", "").Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, n) AndAlso n > 0 Then size = n
            End If
            If d.TryGetValue("font-weight", v) AndAlso (v.ToLowerInvariant().Contains("bold") OrElse Val(v) >= 600) Then st = st Or FontStyle.Bold
            If d.TryGetValue("font-style", v) AndAlso v.ToLowerInvariant().Contains("italic") Then st = st Or FontStyle.Italic
            If d.TryGetValue("text-decoration", v) Then
                If v.ToLowerInvariant().Contains("underline") Then st = st Or FontStyle.Underline
                If v.ToLowerInvariant().Contains("line-through") Then st = st Or FontStyle.Strikeout
            End If
            Return New Font(family, size, st, GraphicsUnit.Point)
        End Function

        Friend Shared Sub PutFont(ByVal d As Dictionary(Of String, String), ByVal f As Font)
            d("font-family") = f.FontFamily.Name
            d("font-size") = f.SizeInPoints.ToString(Globalization.CultureInfo.InvariantCulture) & "pt"
            d("font-weight") = If(f.Bold, "bold", "normal")
            d("font-style") = If(f.Italic, "italic", "normal")
            d("text-decoration") = If(f.Underline, "underline", If(f.Strikeout, "line-through", "none"))
        End Sub
    End Class
End Namespace
