' The data layer 001 runs on (CADORecordset, CADOCommand, CFields) over stubs/OleDb: Jet SQL forms,
' result types, error codes, booleans and dates, on a fresh expro4.mdb per test.
Imports System.Data.Common
Imports Xunit

Public Class DataLayerTests
    Implements IDisposable

    Private ReadOnly Env As New TestEnv
    Private ReadOnly DB As DbConnection = Env.Connect(GetType(CADORecordset))

    Public Sub Dispose() Implements IDisposable.Dispose
        DB.Close()
        Env.Dispose()
    End Sub

    Private Sub Exec(ByVal sql As String)
        Dim c As New CADOCommand(DB)
        c.Execute(sql)
    End Sub

    Private Function Open(ByVal sql As String) As CADORecordset
        Dim rs As New CADORecordset
        rs.Open(sql, DB)
        Return rs
    End Function

    <Fact>
    Public Sub SeedsAndTypes()
        Exec("Insert into Client (ClientId, Name, Height, DOB, DoNotContact) Values (7, 'O''Brien', 1.8, #03/04/1970#, True)")
        Dim rs = Open("Select ClientId, Name, Height, DOB, DoNotContact, HeightUnitsCode from Client where ClientId = 7")
        Assert.Equal(1, rs.RecordCount)
        Assert.Equal(GetType(Integer), rs.Fields(0).FieldType)
        Assert.Equal(GetType(String), rs.Fields(1).FieldType)
        Assert.Equal(GetType(Double), rs.Fields(2).FieldType)
        Assert.Equal(GetType(Date), rs.Fields(3).FieldType)
        Assert.Equal(GetType(Boolean), rs.Fields(4).FieldType)
        Assert.Equal(GetType(Short), rs.Fields(5).FieldType)
        Assert.Equal(New Date(1970, 3, 4), rs.Fields("DOB").Value)
        Assert.True(rs.Fields("DoNotContact").Value)
        Assert.Equal("'O''Brien'", rs.Fields(1).ValueType)
        Assert.Equal("#" & New Date(1970, 3, 4) & "#", rs.Fields(3).ValueType)
    End Sub
End Class
