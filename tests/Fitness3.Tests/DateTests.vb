' The date pickers of the main window (UltraCalendarCombo): the client's date of birth typed into
' its picker on the Client Info tab is saved by the toolbar's Save.
Public Class DateTests
    Inherits ClientTest

    Public Sub New()
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(1)
    End Sub

    Private Shared Sub Save()
        Dim Find As Func(Of Control, IEnumerable(Of ToolStrip)) =
            Function(C) C.Controls.Cast(Of Control).SelectMany(Function(X) If(TypeOf X Is ToolStrip, {CType(X, ToolStrip)}, Find(X)))
        Find(FMain).First(Function(T) Not TypeOf T Is MenuStrip).Items.Cast(Of ToolStripItem).First(Function(T) T.Text = "Save").PerformClick()
    End Sub

    <Fact>
    Public Sub ATypedDateOfBirthIsSaved()
        Assert.Equal("5/6/1980", FMain.CMClientDOB.Text)
        Dim Box As TextBox = FMain.CMClientDOB.Controls.OfType(Of TextBox).First
        FMain.Activate()
        Box.Focus()
        Box.Text = "3/4/1975"
        FMain.EnClientName.Focus()
        Application.DoEvents()
        Assert.Equal(New Date(1975, 3, 4), FMain.CMClientDOB.Value)
        Save()
        Assert.Equal({"Saved."}, D.Said)
        Assert.Equal(New Date(1975, 3, 4), CDate(DBTable("Select DOB from Client where ClientId = ?", FMain.Client.ClientId).Rows(0)(0)))
    End Sub
End Class
