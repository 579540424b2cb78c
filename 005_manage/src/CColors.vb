''' <summary>
''' Chooses calendar colors so that practitioners and items each get a distinct one. The constructor
''' loads every stored CalendarColor from both tables into the inherited list as ARGB integers.
''' GetNextColor then walks a fixed palette and returns the first entry that is not in that list.
''' IsColorInUse queries the database directly, so it also sees changes made after construction.
''' </summary>
Public Class CColors
    Inherits CollectionBase
    Private CS() As System.Drawing.Color = {Color.Blue, Color.Yellow, Color.Red, Color.Green, Color.Aquamarine, Color.Goldenrod, Color.Khaki, Color.Purple, Color.Olive, Color.Orange, _
    Color.Orchid, Color.SlateBlue, Color.Tan, Color.Thistle, Color.Turquoise, Color.Violet, Color.YellowGreen, Color.SlateGray, Color.Brown, Color.DarkSeaGreen, _
    Color.Tomato, Color.Chartreuse, Color.BlueViolet, Color.Crimson, Color.Chocolate, Color.CornflowerBlue, Color.DarkMagenta, Color.BurlyWood, Color.LemonChiffon, Color.DeepPink, Color.Silver}
    Public Sub New()
        'get practitioner and item
        Dim Rs As New CADORecordset
        Dim Sql As String
        Sql = "Select CalendarColor from Practitioner"
        Rs.Open(Sql, DB)
        While Not Rs.EOF
            List.Add(Rs.Fields(0).Value)
            Rs.MoveNext()
        End While
        Rs.Close()
        Sql = "Select CalendarColor from Items"
        Rs.Open(Sql, DB)
        While Not Rs.EOF
            List.Add(Rs.Fields(0).Value)
            Rs.MoveNext()
        End While
        Rs.Close()
    End Sub
    Public Function GetNextColor() As System.Drawing.Color
        Dim i As Integer
        For i = 0 To CS.Length - 1
            ' The list holds the stored ARGB integers, so each palette color is compared through
            ' ToArgb. If every palette color is taken, Blue is handed out again.
            If Not List.Contains(CS(i).ToArgb) Then
                Return CS(i)
            End If
        Next
        Return Color.Blue
    End Function
    Public Function IsColorInUse(ByVal C As System.Drawing.Color, ByVal Id As Long, ByVal ListType As String) As Boolean
        'make sure this color is not in the list
        Dim Rs As New CADORecordset
        Dim Sql As String
        'do practitioners
        Sql = "Select CalendarColor from Practitioner Where CalendarColor = "
        Sql &= C.ToArgb.ToString
        If ListType = "P" Then Sql &= " and Practitioner_Code <> " & Id.ToString
        Sql &= " union all Select CalendarColor from "
        Sql &= "Items where CalendarColor = " & C.ToArgb.ToString
        If ListType = "I" Then Sql &= " and ItemId <> " & Id.ToString

        Rs.Open(Sql, DB)
        ' A row from either half of the union means some other record already uses the color.
        If Rs.EOF Then
            IsColorInUse = False
        Else
            IsColorInUse = True
        End If
        Rs.Close()
    End Function
End Class
