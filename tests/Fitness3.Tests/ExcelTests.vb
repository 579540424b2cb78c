Imports System.IO
' The clients exported to an Excel workbook from the main window's menu, and imported again.
Public Class ExcelTests
    Inherits ClientTest

    <Fact>
    Public Sub ClientsAreExportedAndImportedAgain()
        Dim Xls As String = Env.Folder & "clients.xls"
        ' Queued before the click, because the export's modal window is handed the next drive
        ' while PerformClick runs.
        D.Drive.Enqueue(SaveAs(Xls))
        FMain.ABExport.PerformClick()
        Dim Book As Infragistics.Excel.Workbook = Infragistics.Excel.Workbook.Load(Xls)
        Assert.Equal("Name", Book.Worksheets(0).Rows(0).Cells(2).Value)
        Assert.Equal("Ann Smith", Book.Worksheets(0).Rows(1).Cells(2).Value)

        D.Drive.Enqueue(SaveAs(Xls))
        FMain.ABImport.PerformClick()
        Assert.Equal({"Done with Import"}, D.Said)
        ' The import adds the client again beside the existing Ann Smith, so two rows carry the
        ' name.
        Assert.Equal(2, DBTable("Select ClientId from Client where Name = ?", "Ann Smith").Rows.Count)
    End Sub
End Class
