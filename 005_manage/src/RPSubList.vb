' Feeds an ActiveReports subreport one row per FetchData call, from a recordset opened on the
' first call. Type picks the query: "Tests" and "Exers" run SQLQ, "P" and "E" select that list
' type, and any other Type selects list type 'D' with a third value. Detail1_Format copies the
' current row into the text boxes, and ReportEnd closes the recordset so that a later run reopens
' it.
Imports DataDynamics.ActiveReports 
Imports DataDynamics.ActiveReports.Document 

Public Class RPSubList
    Public Type As String
    Public ClientId As Long
    ''' <summary>
    ''' For Type "Tests" or "Exers" (004's RPGoals): the query whose first column is listed, and
    ''' the width of the subreport it prints in.
    ''' </summary>
    Public SQLQ As String
    Public Width As Single
    Private DsItems As CADORecordset
    ''' <summary>
    ''' The first call opens the recordset and stays on its first row, and each later call moves one
    ''' row on, so EOF tells the report that no row is left.
    ''' </summary>
    Private Sub RPSubList_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport3.FetchEventArgs) Handles Me.FetchData
        If DsItems Is Nothing Then
            DsItems = New CADORecordset

            Dim sSQL As String
            If Type = "Tests" Or Type = "Exers" Then
                sSQL = SQLQ
            ElseIf Type = "P" Then
                sSQL = "Select Value1, Value2, ListId, ClientId from ClientLists where ListType = 'P' and ClientId = " & ClientId

            ElseIf Type = "E" Then
                sSQL = "Select Value1, Value2, ListId, ClientId from ClientLists where ListType = 'E' and ClientId = " & ClientId
            Else
                ' Any Type other than Tests, Exers, P or E lands here, not only "D".
                sSQL = "Select Value1, Value2, Value3, ListId, ClientId from ClientLists where ListType = 'D' and "
                sSQL = sSQL & "ClientId = " & ClientId
            End If
            DsItems.Open(sSQL, DB)

        Else
            DsItems.MoveNext()
        End If

        If DsItems.EOF Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If
    End Sub

    Private Sub RPSubList_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        If Not DsItems Is Nothing Then
            DsItems.Close()
            DsItems = Nothing
        End If
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        If DsItems.EOF = True Then Exit Sub
        If Type = "Tests" Or Type = "Exers" Then
            Me.En1.Text = DsItems.Fields(0).value & ""
            ' A Width of zero or less keeps the designed width.
            If Width > 0 Then Me.En1.Width = Width
            Me.En2.Visible = False
            Me.En3.Visible = False
            Exit Sub
        End If
        Me.En1.Text = DsItems.Fields("Value1").value
        Me.En2.Text = DsItems.Fields("Value2").value
        ' Value3 comes from the catch-all query, but En3 is set only when Type is exactly "D".
        If Me.Type = "D" Then
            Me.En3.Text = DsItems.Fields("Value3").value
        End If


    End Sub

End Class
