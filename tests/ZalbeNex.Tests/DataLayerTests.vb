' The data layer 001 runs on (CADORecordset, CADOCommand, CFields and the OleDb classes compiled
' into it from stubs/OleDb) over a fresh expro4.mdb per test: Jet SQL forms, result types, error
' codes, booleans and dates.
Imports System.Data.Common
Imports Xunit

Public Class DataLayerTests
    Implements IDisposable

    Private ReadOnly Env As New TestEnv
    ''' <summary>
    ''' Field initializers run in order, so Env exists before Connect opens its database. The
    ''' connection is made for the assembly that holds CADORecordset.
    ''' </summary>
    Private ReadOnly DB As DbConnection = Env.Connect(GetType(CADORecordset))

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The connection is closed before the environment is disposed, so the database file is no
        ' longer in use by then.
        DB.Close()
        Env.Dispose()
    End Sub

    ''' <summary>
    ''' Runs a statement through CADOCommand on the given connection, or on the test's own
    ''' connection when conn is Nothing.
    ''' </summary>
    Private Sub Exec(ByVal sql As String, Optional ByVal conn As DbConnection = Nothing)
        Dim c As New CADOCommand(If(conn, DB))
        c.Execute(sql)
    End Sub

    Private Function Open(ByVal sql As String) As CADORecordset
        Dim rs As New CADORecordset
        rs.Open(sql, DB)
        Return rs
    End Function

    ''' <summary>
    ''' Returns the first field of the first row; callers compare it with a typed expected value.
    ''' </summary>
    Private Function Value(ByVal sql As String) As Object
        Return Open(sql).Fields(0).Value
    End Function

    ' What FmUpgrade.ReplaceTable sends: the source file named by a Windows path in other case.
    Private Function Run(ByVal sql As String, ByVal tr As DbTransaction) As Integer
        ' Sends the statement on a plain command with the transaction attached and returns the
        ' number of rows affected.
        Dim c = DB.CreateCommand()
        c.CommandText = sql
        c.Transaction = tr
        Return c.ExecuteNonQuery()
    End Function

    Private Function External(ByVal dir As String, ByVal table As String) As String
        ' Builds a Jet external-table reference: slashes become backslashes, the result is
        ' upper-cased and prefixed with C:. For example, "/tmp/x/Src/" gives
        ' C:\TMP\X\SRC\expro4.mdb, so dir must end with a separator.
        Return "[MS Access;DATABASE=C:" & dir.Replace("/", "\").ToUpper() & "expro4.mdb;].[" & table & "]"
    End Function

    <Fact>
    Public Sub MergeCopiesATableFromAnotherFileAndRebuildsItOnErrorCodes()
        Dim srcDir = Env.Folder & "Src/"
        ' The source gets two payments and a table OnlySrc; the target's payment 9 is removed by
        ' the delete below.
        TestEnv.MakeDatabase(srcDir)
        Dim src = Env.Connect(GetType(CADORecordset), srcDir)
        Exec("Insert into Payments (PaymentId, ClientId, PaymentDate, Amount, PaymentCode) Values (5, 1, #12/31/2020#, 12.5, 'C')", src)
        Exec("Insert into Payments (PaymentId, ClientId, PaymentDate, Amount, PaymentCode) Values (6, 1, #01/02/2021#, 3, 'K')", src)
        Exec("Insert into Payments (PaymentId, ClientId, Amount) Values (9, 1, 1)")
        Exec("Create Table OnlySrc (Id Int)", src)
        Exec("Insert into OnlySrc (Id) Values (1)", src)

        Dim tr = DB.BeginTransaction()
        Exec("Delete From Payments")
        ' Both source payments are copied in, so two rows are affected.
        Assert.Equal(2, Run("INSERT INTO Payments SELECT * FROM " & External(srcDir, "Payments"), tr))
        Dim e = Assert.ThrowsAny(Of DbException)(Sub() Run("INSERT INTO Missing SELECT * FROM " & External(srcDir, "Missing"), tr))
        ' A table that neither file holds fails with this code.
        Assert.Equal(-2147217865, e.ErrorCode)
        ' A table only the other file holds is missing here too: neither emptied nor copied into itself.
        e = Assert.ThrowsAny(Of DbException)(Sub() Run("Delete From OnlySrc", tr))
        Assert.Equal(-2147217865, e.ErrorCode)
        e = Assert.ThrowsAny(Of DbException)(Sub() Run("INSERT INTO OnlySrc SELECT * FROM " & External(srcDir, "OnlySrc"), tr))
        Assert.Equal(-2147217865, e.ErrorCode)
        ' The transaction is still usable after the failed statements and commits. The source
        ' keeps its one OnlySrc row.
        tr.Commit()
        Dim kept As New CADORecordset
        kept.Open("Select * from OnlySrc", src)
        Assert.Equal(1, kept.RecordCount)
        ' A source column the target lacks: ReplaceTable drops the table and rebuilds it with SELECT INTO.
        Exec("Alter Table Payments ADD Extra Int", src)
        tr = DB.BeginTransaction()
        ' Once the source has a column the target lacks, the plain copy fails with a different
        ' code, the one that leads to the rebuild.
        e = Assert.ThrowsAny(Of DbException)(Sub() Run("INSERT INTO Payments SELECT * FROM " & External(srcDir, "Payments"), tr))
        Assert.Equal(-2147217900, e.ErrorCode)
        Dim cmd As New CADOCommand(DB)
        ' The drop goes through CADOCommand with the transaction; the rebuild goes through the
        ' plain command.
        cmd.Execute("Drop Table Payments", tr)
        Run("SELECT * INTO Payments FROM " & External(srcDir, "Payments"), tr)
        tr.Commit()
        src.Close()

        Dim rs = Open("Select PaymentId, PaymentDate, Extra from Payments order by PaymentId")
        Assert.Equal(2, rs.RecordCount)
        ' SELECT INTO carries the source's column types, so PaymentId and the new Extra read as
        ' Integer. Payment 9 is gone.
        Assert.Equal(GetType(Integer), rs.Fields("PaymentId").FieldType)
        Assert.Equal(New Date(2020, 12, 31), rs.Fields("PaymentDate").Value)
        Assert.Equal(GetType(Integer), rs.Fields("Extra").FieldType)
        ' A missing file is an error, not a new empty database.
        Assert.ThrowsAny(Of DbException)(Sub() Run("INSERT INTO Payments SELECT * FROM " & External(Env.Folder & "none/", "Payments"), Nothing))
        ' A reference to a missing folder must not create that folder.
        Assert.False(IO.Directory.Exists(Env.Folder & "none"))
    End Sub

    <Fact>
    Public Sub ColumnsComeBackAsJetTypesAndCFieldsWritesThemBack()
        ' Doubling the quote puts a single apostrophe inside the Jet string literal.
        Exec("Insert into Client (ClientId, Name, Height, DOB, DoNotContact, HeightUnitsCode) Values (7, 'O''Brien', 1.5, #03/04/1970#, True, 2)")
        Dim rs = Open("Select ClientId, Name, Height, DOB, DoNotContact, HeightUnitsCode, ClientFee from Client where ClientId = 7")
        ' Expected types in select order; HeightUnitsCode reads as Short and ClientFee as Decimal.
        Dim types = {GetType(Integer), GetType(String), GetType(Double), GetType(Date), GetType(Boolean), GetType(Short), GetType(Decimal)}
        For i = 0 To types.Length - 1
            Assert.Equal(types(i), rs.Fields(i).FieldType)
        Next
        ' AppendTable rebuilds each row from CFields.ValueType literals.
        Dim sql = "Insert into Client (ClientId, Name, Height, DOB, DoNotContact, HeightUnitsCode) Values (8"
        ' Fields 1 to 5 are appended after the new key 8, and the reads below check that each
        ' value, including O'Brien's apostrophe, round-trips.
        For i = 1 To 5
            sql &= ", " & rs.Fields(i).ValueType
        Next
        Exec(sql & ")")
        rs = Open("Select Name, Height, DOB, DoNotContact, HeightUnitsCode from Client where ClientId = 8")
        Assert.Equal("O'Brien", rs.Fields("Name").Value)
        Assert.Equal(1.5, rs.Fields("Height").Value)
        Assert.Equal(New Date(1970, 3, 4), rs.Fields("DOB").Value)
        Assert.Equal(True, rs.Fields("DoNotContact").Value)
        Assert.Equal(2S, rs.Fields("HeightUnitsCode").Value)
        ' Counters read as Int32, @@IDENTITY gives the last one; expressions take their values' type.
        Exec("Insert into Appointments (Subject, OwnerKey, DataKey) Values ('a', '1', '7')")
        Exec("Insert into Appointments (Subject, OwnerKey, DataKey) Values ('b', '1', '12')")
        ' The table starts empty here, so the second counter value is 2.
        Assert.Equal(2, Value("SELECT @@IDENTITY"))
        Assert.Equal(GetType(Integer), Open("Select [Key] from Appointments").Fields(0).FieldType)
        ' cint turns the text keys into numbers, so Max gives 12; compared as text, "7" would rank
        ' above "12".
        Assert.Equal(12, Value("Select Max(cint(DataKey)) from Appointments"))
        Assert.Equal(2, Value("Select Count(*) from Appointments"))
        Assert.Equal(New Date(1970, 3, 4), Value("Select Max(DOB) from Client"))
    End Sub

    <Fact>
    Public Sub YesNoIsStoredMinusOneAndZero()
        Exec("Insert into ExerciseAlternative (GroupId, Exercise_Counter, Exercise_Code, Primary) Values (1, 5, 'E', True)")
        Exec("Insert into ExerciseAlternative (GroupId, Exercise_Counter, Exercise_Code, Primary) Values (1, 6, 'E', False)")
        ' The minimum over True and False is -1, the stored form of True.
        Assert.Equal(-1, Value("Select Min(ExerciseAlternative.Primary) as PrimaryMin from ExerciseAlternative"))
        ' The -1 and True literals both match the one True row.
        Assert.Equal(1, Value("Select Count(*) from ExerciseAlternative where Primary = -1"))
        Assert.Equal(1, Value("Select Count(*) from ExerciseAlternative where Primary = True"))
        Assert.Equal(1, Value("Select Count(*) from ExerciseAlternative where Primary = false"))
        ' A Yes/No column reads back as Boolean True, not -1.
        Assert.Equal(True, Value("Select Primary from ExerciseAlternative where Exercise_Counter = 5"))
        ' The literal text "True" stays text.
        Exec("Update Client Set Notes = 'True' where ClientId = 1")
        Assert.Equal("True", Value("Select Notes from Client where ClientId = 1"))
    End Sub

    <Fact>
    Public Sub DatesInEveryFormTheCodeWritesCompareAsDates()
        Dim d As New Date(2020, 3, 4, 13, 5, 6)
        ' The same instant is written four ways: a US literal with AM/PM, the default date string
        ' inside #…#, and a quoted string in both an insert and an update.
        Exec("Insert into ClientHistory (ClientId, CreateDate, Description) Values (1, " & Format(d, "\#MM\/dd\/yyyy hh\:mm\:ss tt\#") & ", 'a')")
        Exec("Insert into ClientHistory (ClientId, CreateDate, Description) Values (1, #" & d.AddDays(1) & "#, 'b')")
        Exec("Insert into ClientHistory (ClientId, CreateDate, Description) Values (1, '" & d.AddDays(2) & "', 'c')")
        Exec("Update ClientHistory Set CreateDate = '" & d.AddDays(3) & "' where Description = 'c'")
        ' StartHour is written as a time on year 1 inside #…#, and EndHour as a bare time literal.
        Exec("Insert into PractitionerHours (PractitionerCode, HourId, WorkDay, StartHour, EndHour) Values (2, 1, 1, #" & New Date(1, 1, 1, 9, 0, 0) & "#, #5:30:00 PM#)")

        Dim rs = Open("Select CreateDate from ClientHistory order by CreateDate")
        Assert.Equal(d, rs.Fields(0).Value)
        rs.MoveLast()
        Assert.Equal(d.AddDays(3), rs.Fields(0).Value)
        ' The range from midnight on d to 11:59:59 PM the next day holds rows a and b; the update
        ' moved c to d plus three days.
        Assert.Equal(2, Value("Select Count(*) from ClientHistory where CreateDate >= #" & d.ToString("MM/dd/yyyy", Globalization.CultureInfo.GetCultureInfo("en-US")) & "# and CreateDate <= " & Format(d.AddDays(1), "\#MM\/dd\/yyyy") & " 11:59:59 PM#"))
        ' Datevalue drops the time, so only row a matches d's date.
        Assert.Equal(1, Value("Select Count(*) from ClientHistory where Datevalue(CreateDate) = " & Format(d, "\#MM\/dd\/yyyy\#")))
        ' int truncates the day's fraction, and CDate turns the result back into midnight on d.
        Assert.Equal(d.Date, Value("Select Distinct CDate(int(CreateDate)) from ClientHistory where Description = 'a'"))
        Assert.Equal(Format(d, "short date"), Value("Select distinct(format(CreateDate,'short date')) from ClientHistory where Description = 'a'"))
        ' Client 1's DOB falls in 1970, so the year difference equals the current year minus 1970.
        Assert.Equal(Now.Year - 1970, Value("Select (DatePart('yyyy',now()) - DatePart('yyyy',DOB)) from Client where ClientId = 1"))
        rs = Open("Select StartHour, EndHour from PractitionerHours where StartHour = #9:00:00 AM#")
        ' Both times read back on Jet's zero date, carrying only the hour and minutes.
        Assert.Equal(New Date(1899, 12, 30, 9, 0, 0), rs.Fields(0).Value)
        Assert.Equal(New Date(1899, 12, 30, 17, 30, 0), rs.Fields(1).Value)
    End Sub

    <Fact>
    Public Sub JetOperatorsFunctionsAndReservedNamesWork()
        ' These rows use column names that Jet reserves, such as Value, Percent, Set, Key and
        ' Default. They are bracketed where the statement needs it.
        Exec("Insert into Tests (TestId, TestCode, Description, UnitId) Values (72, 'U', 'Grip', 3)")
        Exec("Insert into TestProtocolTests (ProtocolId, TestId, TestCode) Values (1, 72, 'U')")
        Exec("Insert into ClientTests (ClientId, TestId, TestCode, [Key], [Value], Goal) Values (1, 72, 'U', 1, 72.0, 80)")
        Exec("Insert into TestNorms (TestId, TestCode, StartAge, EndAge, Percent, MaleValue) Values (72, 'U', 0, 99, 50, 70)")
        Exec("Insert into Pyramids (History_Key, Exercise_Counter, Exercise_Code, Set, Repetitions) Values (1, 1, 'E', 2, 10)")
        ' Composite keys are built by concatenation: 'U' + cstr(72) gives "U72" on both sides of
        ' the in.
        Assert.Equal(72S, Value("Select distinct TestId from ClientTests where TestCode + cstr(TestId) in (Select TestCode + cstr(TestId) from TestProtocolTests where ProtocolId = 1)"))
        ' str() keeps a leading space for the sign, so the result is "U 72".
        Assert.Equal("U 72", Value("Select TestCode + str(TestId) from Tests where TestId = 72"))
        Assert.Equal("72", Value("Select cstr(ClientTests.Value) as [Value] from ClientTests"))
        ' iif returns the goal as text only when it has a length.
        Assert.Equal("80", Value("Select iif(Len(ClientTests.Goal)>0,cstr(ClientTests.Goal),'') as [Goal] from ClientTests"))
        ' Mid(Description, 2, 2) of "Grip" is "ri", and the first three letters upper-cased give
        ' "GRI".
        Assert.Equal("GRI", Value("Select UCase(Left(Description,3)) from Tests where Mid(Description, 2, 2) = 'ri'"))
        Assert.Equal(50S, Value("Select Percent from TestNorms where Percent >= 50"))
        Assert.Equal(10S, Value("Select Repetitions from Pyramids where History_Key = 1 and Set = 2"))
        Assert.Equal("lbs", Value("Select Description from ListCode where ListCode = 14 and Default = True"))
        Assert.Equal(1, Value("Select Count([ListCode.Code]) from ListCode where ListCode = 14 and Code = 1"))
        Assert.Equal("Weight", Value("Select First(Description) from Tests where TestCode = 'E' group by TestCode"))
        ' The Jet form "Delete *" is accepted and empties the table.
        Exec("Delete * from Pyramids")
        Assert.Equal(0, Value("Select Count(*) from Pyramids"))
    End Sub

    <Fact>
    Public Sub ColumnsOfTheSameNameAreNamedTableDotColumn()
        ' Columns that share a name come back named with their table or alias; alias A stands for
        ' the second ListCode.
        Dim rs = Open("Select Tests.Description, ListCode.Description, A.Description from Tests, ListCode, ListCode A where Tests.TestId = 2 and ListCode.ListCode = 2 and ListCode.Code = Tests.UnitId and A.ListCode = 0 and A.Code = 2")
        Assert.Equal("Weight", rs.Fields("Tests.Description").Value)
        Assert.Equal("lbs", rs.Fields("ListCode.Description").Value)
        Assert.Equal("Test Units", rs.Fields("A.Description").Value)
        ' An alias written with AS and one written without both name their fields.
        rs = Open("Select T.TestId, T1.TestId from Tests T, Tests AS T1 where T.TestId = 2 and T1.TestId = 53")
        Assert.Equal(53S, rs.Fields("T1.TestId").Value)
        Assert.Equal(2S, rs.Fields("T.TestId").Value)
    End Sub

    <Fact>
    Public Sub RecordsetInsertUpdateDeleteThroughTheCommandBuilder()
        Dim rs As New CADORecordset
        Assert.True(rs.Exists("Select * from ListCode where ListCode = 37", DB))
        Dim row = rs.NewRow()
        row("ListCode") = 37 : row("Code") = 1 : row("LanguageCode") = 0 : row("Description") = "Runners" : row("Default") = True
        ' Insert writes the new row to ListCode; Default is then found as -1, the stored form of
        ' True.
        rs.Insert(row, "ListCode")
        Assert.Equal("Runners", Value("Select Description from ListCode where ListCode = 37 and [Default] = -1"))
        ' GetRow gives the current row. Its edited Description is written by Update, and Delete
        ' then removes the row.
        rs.GetRow()("Description") = "Walkers"
        rs.Update(rs.GetRow(), "ListCode")
        Assert.Equal("Walkers", Value("Select Description from ListCode where ListCode = 37"))
        rs.Delete()
        Assert.Equal(0, Value("Select Count(*) from ListCode where ListCode = 37"))
    End Sub

    <Fact>
    Public Sub AFailedWriteReachesTheCallerButAMissingTableIsOnlyReported()
        ' AppendTable ends the merge on a failed insert rather than commit without the row.
        Assert.ThrowsAny(Of DbException)(Sub() Exec("Insert into Client (ClientId, Name) Values (1, 'Twin')"))
        ' ReplaceTable empties and drops a table the target lacks before it copies the source's.
        Exec("Delete From Missing")
        ' Emptying and dropping a table that does not exist must both complete without an
        ' exception.
        Exec("Drop Table Missing")
    End Sub

    <Fact>
    Public Sub AFailedQueryReachesTheCallerButAMissingTableReadsAsNoRows()
        ' AppendTable ends the merge on a failed read rather than append nothing and report success.
        Assert.ThrowsAny(Of DbException)(Sub() Open("Select * from Client where ClientId > "))
        Dim rs As New CADORecordset, tr = DB.BeginTransaction()
        ' A syntax error inside a transaction throws as well; the rollback then ends the
        ' transaction.
        Assert.ThrowsAny(Of DbException)(Sub() rs.Open("Select Max(ClientId from Client", DB, tr))
        tr.Rollback()
        ' A table a product's database lacks reads as no rows, as the merge has always taken it.
        Assert.True(Open("Select * from Missing where Id > 1").EOF)
    End Sub

    <Fact>
    Public Sub ACommittedTransactionHandedToACommandIsNotUsed()
        Dim tr = DB.BeginTransaction()
        Dim cmd As New CADOCommand(DB)
        ' The first update runs inside the transaction, which then commits.
        cmd.Execute("Update ListCode Set Description = 'A' where ListCode = 32 and Code = 0", tr)
        tr.Commit()
        ' FmUsers runs after UpdateDB's commit with the same transaction.
        cmd.Execute("Update ListCode Set Description = 'B' where ListCode = 32 and Code = 0", tr)
        ' Reopening the connection shows B was stored, so the update after the commit ran without
        ' the ended transaction.
        DB.Close()
        DB.Open()
        Assert.Equal("B", Value("Select Description From ListCode where ListCode = 32 and Code = 0 "))
        tr = DB.BeginTransaction()
        ' A live transaction is used, so the rollback undoes C.
        cmd.Execute("Update ListCode Set Description = 'C' where ListCode = 32 and Code = 0", tr)
        tr.Rollback()
        Assert.Equal("B", Value("Select Description From ListCode where ListCode = 32 and Code = 0 "))
    End Sub

End Class
