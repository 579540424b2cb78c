''' <summary>
''' Lists one client's weight test entries, each with its goal and unit label. The first FetchData
''' call runs the query and later calls advance one row, so each Detail1 Format reads the current
''' row. ReportEnd closes the recordset and clears it so the next run queries again.
''' </summary>
Public Class RPSubNutWeight

    Public ClientId As Long                 'The requested client for this report
    Dim DsWeight As CADORecordset           'Recordset containing the data


    Private Sub RPSubNutWeight_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' Only the first call opens the recordset, which is already on its first row, so MoveNext
        ' runs only on later calls.
        If DsWeight Is Nothing Then
            Dim Sql As String

            Sql = "SELECT ClientTests.Value, ClientTests.Goal, CreateDate, ListCode.Description, Key from "
            Sql = Sql & "ClientTests, ListCode where TestId = 2 and TestCode = 'E' and "
            ' ClientId must be set before the report runs, because it is appended straight into
            ' the query text.
            Sql = Sql & "ListCode = 14 and ListCode.Code = ClientTests.TestUnitsCode and ClientId = " & ClientId.ToString()
            Sql = Sql & " order by CreateDate "
            DsWeight = New CADORecordset
            DsWeight.Open(Sql, DB)
        Else
            DsWeight.MoveNext()
        End If
        ' An empty result sets EOF on the first fetch, so no detail rows print.
        eArgs.EOF = DsWeight.EOF
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        EnDate.Text = Format(DsWeight.Fields("CreateDate").value, "short date")
        ' The value and the goal share the same unit description, for example "80 kg" and "75 kg".
        EnWeight.Text = DsWeight.Fields("Value").value & " " & DsWeight.Fields("Description").value
        EnTarget.Text = DsWeight.Fields("Goal").value & " " & DsWeight.Fields("Description").value
    End Sub

    Private Sub RPSubNutWeight_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        If Not DsWeight Is Nothing Then
            DsWeight.Close()
            DsWeight = Nothing
        End If
    End Sub


End Class
