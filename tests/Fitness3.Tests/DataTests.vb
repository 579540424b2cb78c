' What the start and the main window read their data through: INI files (kernel32's profile calls
' with managed bodies) and the recordset's columns by name, position and default member.
Public Class DataTests
    Implements IDisposable
    Private ReadOnly Env As New TestEnv

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
        Env.Dispose()
    End Sub

    <Fact>
    Public Sub IniKeysAreWrittenReplacedAndRead()
        Dim Ini As String = Env.Folder & "ElteTo.ini"
        Assert.Equal("", GetIni("Maker", "SerialMealPlan", Ini))
        SetIni("ElteTo", "Convert3", Ini, "True")
        SetIni("Maker", "SerialMealPlan", Ini, "(0A1B)")
        SetIni("ElteTo", "Convert3", Ini, "False")
        Assert.Equal("False", GetIni("elteto", "CONVERT3", Ini))
        Assert.Equal("(0A1B)", GetIni("Maker", "SerialMealPlan", Ini))
        Assert.Equal({"[ElteTo]", "Convert3=False", "[Maker]", "SerialMealPlan=(0A1B)"}, IO.File.ReadAllLines(Ini))
    End Sub

    <Fact>
    Public Sub RecordsetColumnsByNamePositionAndDefaultMember()
        Licensed(15)
        DB.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Env.Folder & "expro4.mdb;"
        DB.Open()
        Dim Rs As New CADORecordset
        Rs.Open("Select ClientId, Name from Client where ClientId = 1", DB)
        Assert.Equal("Sample Client", Rs.Fields.Item("Name").Value)
        Assert.Equal(1, Rs.Fields.Item(0).Value)
        Assert.Equal("Sample Client", Rs("Name").Value)
    End Sub
End Class
