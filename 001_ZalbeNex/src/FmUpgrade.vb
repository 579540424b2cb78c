' Merges the databases of the suite's separately installed Manage, Maker and Exercise programs
' into one hub database, then points each program's settings and ini file at that hub.
' Timer1_Elapsed drives the whole run: GetPaths reads the installed programs from the registry,
' AppsRunning waits until none of them is running, and UpdateDB is called once per program to be
' merged. UpdateDB opens DBSource and DBTarget, begins the shared Trans on the target, copies
' whole tables with ReplaceTable, and then appends clients and practitioners with AppendTable.
' AppendTable gives the appended rows new keys and repoints their child rows. After the commit,
' UpdateLicense reconciles the stored licence counts.
Imports System.Data.OleDb

Public Class FmUpgrade

    ''' <summary>
    ''' The database folders found by GetPaths. UpdateDB appends the file name straight onto them,
    ''' so a stored path must end with a separator. GetPaths sets MakerDBPath only when MakerDB3Path
    ''' stays empty, so at most one of the two is non-empty.
    ''' </summary>
    Dim MakerDBPath As String = ""
    Dim MakerDB3Path As String = ""
    Dim ManageDBPath As String = ""
    Dim ExerciseDBPath As String = ""
    Dim MakerPicPath As String = ""
    Dim ManagePicPath As String = ""
    Dim ExercisePicPath As String = ""
    ''' <summary>
    ''' Registry program and section names of the chosen installs, used by GetSetting and
    ''' SaveSetting. UpdateDB reads the last two characters of ExerciseProgram to tell the V5 and V6
    ''' Exercise products apart.
    ''' </summary>
    Dim MakerProgram As String = ""
    Dim MakerSection As String = ""
    Dim ExerciseProgram As String = ""
    Dim ExerciseSection As String = ""
    ''' <summary>
    ''' Install folders of the chosen programs; Timer1_Elapsed writes the ini settings there.
    ''' </summary>
    Dim MakerExePath As String = ""
    Dim ExerciseExePath As String = ""
    Dim ManageExePath As String = ""
    Dim ManageProgram As String = ""
    Dim ManageSection As String = ""
    ''' <summary>
    ''' Serial prefixes kept by GetPaths: four characters for older Maker installs, five for V3
    ''' Maker and for Manage. UpdateLicense uses them to decode and encode licence counts.
    ''' </summary>
    Dim MakerSerial As String = ""
    Dim ManageSerial As String = ""
    ''' <summary>
    ''' The database merged from. UpdateDB closes and reopens it for every merge, so one connection
    ''' object serves all calls.
    ''' </summary>
    Dim DBSource As New OleDbConnection
    ''' <summary>
    ''' The hub database written to. Every write in this class goes through it inside Trans.
    ''' </summary>
    Dim DBTarget As New OleDbConnection
    ''' <summary>
    ''' Begun by UpdateDB on DBTarget and shared by every write helper. Each command built on
    ''' DBTarget must be enlisted in it.
    ''' </summary>
    Dim Trans As OleDbTransaction
    ' The first ClientId appended by the current UpdateDB: the practitioner remap touches only the
    ' clients appended from the source, not the target's own.
    Dim NewClients As Int32
    ' The Manage tables whose rows name a client.
    ReadOnly ManageClientTables() As String = {"AppointmentClients", "AppointmentStatus", "Invoices", "Payments", "Purchases"}

    ' Points the target rows of T whose column C holds Old at NewValue, inside Trans.
    Private Sub Repoint(ByVal T As String, ByVal C As String, ByVal NewValue As Object, ByVal Old As Object)
        ' Only the values are passed as parameters; the table and column names are concatenated
        ' into the SQL. OleDb binds "?" placeholders by position and ignores the parameter names,
        ' so NewValue must be added before Old.
        Dim Cmd As New OleDbCommand("Update " & T & " Set " & C & " = ? where " & C & " = ?", DBTarget, Trans)
        Cmd.Parameters.AddWithValue(C, NewValue)
        Cmd.Parameters.AddWithValue("Old", Old)
        Cmd.ExecuteNonQuery()
    End Sub
    ' Mono runs each of the suite's programs as process "mono": they are found by the assembly named
    ' on the command line (/proc/<id>/cmdline) as well as by process name.
    Private Function GetProcessesByName(ByVal Name As String) As Process()
        ' The list starts with the matches by process name. A process can then be added a second
        ' time through its command line, which does no harm because callers only test the length.
        Dim Found As New List(Of Process)(Process.GetProcessesByName(Name))
        For Each P As Process In Process.GetProcesses()
            Try
                ' Where /proc does not exist, or a process has exited or cannot be read, the read
                ' throws. The empty Catch skips only that process. The command line's arguments
                ' are separated by NUL characters.
                For Each A As String In IO.File.ReadAllText("/proc/" & P.Id & "/cmdline").Split(ChrW(0))
                    ' Only the file-name part of each argument is compared, case-insensitively,
                    ' with the name plus ".exe", so any folder prefix on the assembly path is
                    ' ignored.
                    If String.Compare(IO.Path.GetFileName(A), Name & ".exe", True) = 0 Then Found.Add(P)
                Next
            Catch
            End Try
        Next
        Return Found.ToArray
    End Function
    ''' <summary>
    ''' Returns True as soon as any of the suite's programs is found under one of the checked names.
    ''' </summary>
    Private Function AppsRunning() As Boolean
        Try
            Dim P() As Process

            ' The checks run in order and stop at the first hit; adding another program means
            ' adding another name here.
            P = GetProcessesByName("Manage")
            If P.Length > 0 Then
                Return True
            End If

            P = GetProcessesByName("Expro4")
            If P.Length > 0 Then
                Return True
            End If

            P = GetProcessesByName("Fitness")
            If P.Length > 0 Then
                Return True
            End If

            P = GetProcessesByName("Fitness3")
            If P.Length > 0 Then
                Return True
            End If

            P = GetProcessesByName("Expro5")
            If P.Length > 0 Then
                Return True
            End If

            P = GetProcessesByName("Expro6")
            If P.Length > 0 Then
                Return True
            End If
        Catch
        End Try

        ' Reached when none of the names matched, and also when listing processes threw: an error
        ' counts as "nothing running", and the merge goes ahead.
        Return False
    End Function
    ''' <summary>
    ''' Replaces every row of table T in the target with the rows of the same table in the
    ''' expro4.mdb file under SPath, inside Trans. Any failure shows a message and ends the program
    ''' with End, before UpdateDB reaches its Commit.
    ''' </summary>
    Private Sub ReplaceTable(ByVal T As String, ByVal SPath As String)
        Dim DBCmd As New CADOCommand(DBTarget)
        Dim SCmd As String = "Delete From " & T
        Dim Cmd As OleDbCommand

        ' The delete runs first, so the insert below lands in an empty table. If the insert then
        ' fails, the later branches must still fill the table or end the run.
        DBCmd.Execute(SCmd, Trans)
        Try
            ' Jet's bracketed external-database syntax reads the source table straight from the
            ' other file, so no rows pass through this program. It only works when the target has
            ' columns matching the source's.
            SCmd = "INSERT INTO " & T & " SELECT * FROM [MS Access;DATABASE=" & SPath & "expro4.mdb;].[" & T & "]"
            Cmd = New OleDbCommand(SCmd, DBTarget, Trans)
            Cmd.ExecuteNonQuery()
        Catch myException As OleDb.OleDbException
            ' For these two error codes only, the target table is dropped and rebuilt from the
            ' source. Any other OleDb error ends the program.
            If myException.ErrorCode = -2147217900 Or myException.ErrorCode = -2147217865 Then
                Try
                    SCmd = "Drop Table " & T
                    DBCmd.Execute(SCmd, Trans)

                    ' SELECT INTO creates the table with the source's columns and copies its rows
                    ' in one statement.
                    SCmd = "SELECT * INTO " & T & " FROM [MS Access;DATABASE=" & SPath & "expro4.mdb;].[" & T & "]"
                    Cmd = New OleDbCommand(SCmd, DBTarget, Trans)
                    Cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Replace Table: " & T & " Failed. " & ex.Message & "error2: ")
                    End
                End Try
            Else
                MsgBox("Replace Table: " & T & " Failed. " & myException.Message & "error1: " & myException.ErrorCode)
                End
            End If
        Catch ex As Exception
            MsgBox("Replace Table: " & T & " Failed. " & ex.Message & "error: ")
            End
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds part of ListCode in the target from the source: the header rows (ListCode 0) for a
    ''' fixed set of codes, then all entry rows of those same lists. The parameters are not used in
    ''' the body; UpdateDB calls it only for V5 and V6 Exercise sources.
    ''' </summary>
    Private Sub UpdateTable(ByVal T As String, ByVal Key1 As String, Optional ByVal Key2 As String = "", Optional ByVal Key3 As String = "")
        Dim RS As New CADORecordset
        Dim DBCmd As New CADOCommand(DBTarget)
        Dim Index As Integer
        Dim TCmd As String

        ' Adds a ListOrder column when Exists reports that the query on it does not run against
        ' the target, so that inserts that carry this column from the source have somewhere to go.
        If Not RS.Exists("Select ListOrder from ListCode", DBTarget) Then
            Try
                DBCmd.Execute("Alter Table ListCode ADD ListOrder Int", Trans)
            Catch ex As Exception
                MsgBox("Unable to alter table for ListCode. Error: " & ex.Message)
                End
            End Try
        End If

        ' The target's header rows are deleted before the source's are inserted, so a code found
        ' in both ends up with only the source row and no duplicate.
        TCmd = "Delete from ListCode where ListCode = 0 and Code in (6,7,8,9,10,11,12,33,34,35,36)"
        DBCmd.Execute(TCmd, Trans)

        TCmd = "Select * from ListCode where ListCode = 0 and Code in (6,7,8,9,10,11,12,33,34,35,36)"
        RS.Open(TCmd, DBSource)
        While Not RS.EOF
            TCmd = "Insert into ListCode ("
            ' The column list and the value list are built from the source row's fields, so the
            ' target must have a column of each name. The brackets allow names that are reserved
            ' words.
            For Index = 0 To RS.Fields.Count - 1
                TCmd = TCmd & "[" & RS.Fields(Index).Name & "], "
            Next
            ' Removes the trailing ", " left by the loop. A row with no fields would break this,
            ' but a SELECT * always returns at least one.
            TCmd = TCmd.Substring(0, TCmd.Length - 2)
            TCmd = TCmd & ") Values ("
            For Index = 0 To RS.Fields.Count - 1
                TCmd = TCmd & RS.Fields(Index).ValueType & ", "
            Next
            TCmd = TCmd.Substring(0, TCmd.Length - 2)
            TCmd = TCmd & ")"
            Try
                DBCmd.Execute(TCmd, Trans)
            Catch ex As Exception
                MsgBox("Unable to insert records for ListCode. Error: " & ex.Message)
                End
            End Try
            RS.MoveNext()
        End While
        RS.Close()

        ' Second pass: the entries of lists 6 to 12 and 33 to 36 are replaced in the same
        ' delete-then-copy way as their headers.
        TCmd = "Delete from ListCode where ListCode in (6,7,8,9,10,11,12,33,34,35,36)"
        DBCmd.Execute(TCmd, Trans)
        TCmd = "Select * from ListCode where ListCode in (6,7,8,9,10,11,12,33,34,35,36)"
        RS.Open(TCmd, DBSource)
        While Not RS.EOF
            TCmd = "Insert into ListCode ("
            For Index = 0 To RS.Fields.Count - 1
                TCmd = TCmd & "[" & RS.Fields(Index).Name & "], "
            Next
            TCmd = TCmd.Substring(0, TCmd.Length - 2)
            TCmd = TCmd & ") Values ("
            For Index = 0 To RS.Fields.Count - 1
                TCmd = TCmd & RS.Fields(Index).ValueType & ", "
            Next
            TCmd = TCmd.Substring(0, TCmd.Length - 2)
            TCmd = TCmd & ")"
            Try
                DBCmd.Execute(TCmd, Trans)
            Catch ex As Exception
                MsgBox("Unable to insert records for ListCode 2. Error: " & ex.Message)
                End
            End Try
            RS.MoveNext()
        End While
        RS.Close()

    End Sub
    ''' <summary>
    ''' Appends the source rows of T to the target with fresh keys in Key1, then points the child
    ''' rows at the new keys. V3 True applies the rules for merging Manage into a V3 Maker database:
    ''' the duplicate-client check, ClientLists copy and Manage client-table updates for clients, and
    ''' the AppointmentStaff, PractitionerHours and Appointments owner updates for practitioners.
    ''' </summary>
    Private Sub AppendTable(ByVal T As String, ByVal Key1 As String, Optional ByVal Key2 As String = "", Optional ByVal Key3 As String = "", Optional ByVal V3 As Boolean = False)
        ' The next free key in the target. It is advanced once per inserted row, so after an
        ' insert NewKey - 1 is that row's new key.
        Dim NewKey As Int32
        Dim RS As New CADORecordset
        Dim RSDup As New CADORecordset
        Dim DBCmd As New CADOCommand(DBTarget)
        Dim Index As Integer
        Dim TCmd As String

        Try
            ' New keys continue from the target's current maximum. For example, a max of 57 gives
            ' 58 for the first appended row. If the max cannot be read, the program ends.
            TCmd = "Select Max(" & Key1 & ") from " & T
            RS.Open(TCmd, DBTarget, Trans)
            NewKey = RS.Fields(0).Value + 1
            ' Recorded so that a later Practitioner append in the same UpdateDB repoints only the
            ' clients appended here, whose keys start at this value.
            If T.ToUpper = "CLIENT" Then NewClients = NewKey
            RS.Close()
        Catch ex As Exception
            MsgBox("Unable to get max key for " & T & " Error: " & ex.Message)
            End
        End Try
        Try
            ' Rows with a key of 0 or 1 are never appended, so those keys stay the target's own.
            TCmd = "Select * from " & T & " where " & Key1 & " > 1"
            RS.Open(TCmd, DBSource)
        Catch ex As Exception
            MsgBox("Unable to get append records for " & T & " Error: " & ex.Message)
            End
        End Try
        While Not RS.EOF

            ' When merging Manage into a V3 Maker database, a source client is skipped when the
            ' target already has a client with the same ClientId, Name and Height.
            If T.ToUpper = "CLIENT" And V3 Then
                Try
                    TCmd = "Select ClientId from Client where ClientId = " & RS.Fields("ClientId").Value.ToString()
                    ' Quotes in the name are doubled so the SQL literal stays intact. A null name
                    ' becomes an empty string through the concatenation with "", a null height Null,
                    ' which matches no row.
                    TCmd += " and Name = '" & Replace(RS.Fields("Name").Value & "", "'", "''") & "' and Height = "
                    TCmd = TCmd + RS.Fields("Height").ValueType
                    RSDup.Open(TCmd, DBTarget, Trans)
                Catch ex As Exception
                    MsgBox("Unable to get Duplicate Clients. Error: " & ex.Message)
                End Try
                ' A skipped client consumes no new key, and its child rows keep their source
                ' ClientId.
                If Not RSDup.EOF Then GoTo MoveNext
            End If

            ' The INSERT copies every source column by name; only the Key1 column is replaced.
            TCmd = "Insert into " & T & " ("
            For Index = 0 To RS.Fields.Count - 1
                TCmd = TCmd & "[" & RS.Fields(Index).Name & "], "
            Next
            TCmd = TCmd.Substring(0, TCmd.Length - 2)
            TCmd = TCmd & ") Values ("
            For Index = 0 To RS.Fields.Count - 1
                ' The key column is matched by name, ignoring case. Every other value goes in as
                ' its ValueType text, which carries its own quoting.
                If RS.Fields(Index).Name.ToUpper = Key1.ToUpper Then
                    TCmd = TCmd & NewKey & ", "
                    NewKey = NewKey + 1
                Else
                    TCmd = TCmd & RS.Fields(Index).ValueType & ", "
                End If
            Next
            TCmd = TCmd.Substring(0, TCmd.Length - 2)
            TCmd = TCmd & ")"
            Try
                DBCmd.Execute(TCmd, Trans)
            Catch ex As Exception
                MsgBox("Unable to insert records for " & T & " Error: " & ex.Message)
                End
            End Try

            ' V3 merge: ClientLists rows are read from the source and inserted with the new key
            ' directly. Other tables that name a client were filled by ReplaceTable and are
            ' repointed below.
            If T.ToUpper = "CLIENT" And V3 Then

                ' ClientLists rows come from the source with their client.
                TCmd = "Select * from ClientLists where ClientId = " & RS.Fields("ClientId").Value.ToString()
                RSDup.Open(TCmd, DBSource)
                While Not RSDup.EOF
                    TCmd = "Insert into ClientLists ("
                    For Index = 0 To RSDup.Fields.Count - 1
                        TCmd = TCmd & "[" & RSDup.Fields(Index).Name & "], "
                    Next
                    TCmd = TCmd.Substring(0, TCmd.Length - 2)
                    TCmd = TCmd & ") Values ("
                    For Index = 0 To RSDup.Fields.Count - 1
                        If RSDup.Fields(Index).Name.ToUpper = "CLIENTID" Then
                            ' NewKey was already advanced by the client insert, so NewKey - 1 is
                            ' this client's new key.
                            TCmd = TCmd & NewKey - 1 & ", "
                        Else
                            TCmd = TCmd & RSDup.Fields(Index).ValueType & ", "
                        End If
                    Next
                    TCmd = TCmd.Substring(0, TCmd.Length - 2)
                    TCmd = TCmd & ")"
                    Try
                        DBCmd.Execute(TCmd, Trans)
                    Catch ex As Exception
                        MsgBox("Unable to insert records for ClientLists Error: " & ex.Message)
                        End
                    End Try
                    RSDup.MoveNext()
                End While
                RSDup.Close()
                ' The Manage rows ReplaceTable copied still carry the source's ClientId: they follow
                ' their client to its new key, negated until the loop ends as below.
                Try
                    For Each C As String In ManageClientTables
                        ' Negated, for example -58, so that a later source client whose old id
                        ' equals 58 does not catch rows already moved. The loop after the While
                        ' turns them positive.
                        Repoint(C, "ClientId", (NewKey - 1) * -1, RS.Fields("ClientId").Value)
                    Next
                Catch ex As Exception
                    MsgBox("Unable to update sub records for " & T & " Error: " & ex.Message)
                    End
                End Try
            ElseIf T.ToUpper = "CLIENT" Then
                Try
                    TCmd = "Update ClientForms Set ClientId = " & (NewKey - 1) * -1 & " where ClientId = "
                    TCmd = TCmd & RS.Fields("ClientId").Value.ToString()
                    DBCmd.Execute(TCmd, Trans)
                    TCmd = "Update ClientGoals Set ClientId = " & (NewKey - 1) * -1 & " where ClientId = "
                    TCmd = TCmd & RS.Fields("ClientId").Value.ToString()
                    DBCmd.Execute(TCmd, Trans)
                    TCmd = "Update ClientHistory Set ClientId = " & (NewKey - 1) * -1 & " where ClientId = "
                    TCmd = TCmd & RS.Fields("ClientId").Value.ToString()
                    DBCmd.Execute(TCmd, Trans)
                    TCmd = "Update ClientLists Set ClientId = " & (NewKey - 1) * -1 & " where ClientId = "
                    TCmd = TCmd & RS.Fields("ClientId").Value.ToString()
                    DBCmd.Execute(TCmd, Trans)
                    TCmd = "Update ClientTests Set ClientId = " & (NewKey - 1) * -1 & " where ClientId = "
                    TCmd = TCmd & RS.Fields("ClientId").Value.ToString()
                    DBCmd.Execute(TCmd, Trans)
                    TCmd = "Update History Set ClientId = " & (NewKey - 1) * -1 & " where ClientId = "
                    TCmd = TCmd & RS.Fields("ClientId").Value.ToString()
                    DBCmd.Execute(TCmd, Trans)
                    TCmd = "Update Plan Set ClientId = " & (NewKey - 1) * -1 & " where ClientId = "
                    TCmd = TCmd & RS.Fields("ClientId").Value.ToString()
                    DBCmd.Execute(TCmd, Trans)
                    TCmd = "Update MedicalHistory Set ClientId = " & (NewKey - 1) * -1 & " where ClientId = "
                    TCmd = TCmd & RS.Fields("ClientId").Value.ToString()
                    DBCmd.Execute(TCmd, Trans)
                    TCmd = "Update PlanFood Set ClientId = " & (NewKey - 1) * -1 & " where ClientId = "
                    TCmd = TCmd & RS.Fields("ClientId").Value.ToString()
                    DBCmd.Execute(TCmd, Trans)
                Catch ex As Exception
                    MsgBox("Unable to update sub records for " & T & " Error: " & ex.Message)
                    End
                End Try
            ElseIf T.ToUpper = "PRACTITIONER" Then
                Try
                    ' Appended client rows that point at the source practitioner code are moved to
                    ' the negated new code. This is the same negate-then-flip scheme used for clients.
                    TCmd = "Update Client Set Practitioner_Code = " & (NewKey - 1) * -1 & " where ClientId >= " & NewClients & " and Practitioner_Code = "
                    TCmd = TCmd & RS.Fields("Practitioner_Code").Value.ToString()
                    DBCmd.Execute(TCmd, Trans)
                    ' These tables were copied from the Manage source by ReplaceTable, so they
                    ' hold source practitioner codes and follow the same negate-then-flip scheme.
                    If V3 Then
                        TCmd = "Update AppointmentStaff Set Practitioner_Code = " & (NewKey - 1) * -1 & " where Practitioner_Code = "
                        TCmd = TCmd & RS.Fields("Practitioner_Code").Value.ToString()
                        DBCmd.Execute(TCmd, Trans)
                        TCmd = "Update PractitionerHours Set PractitionerCode = " & (NewKey - 1) * -1 & " where PractitionerCode = "
                        TCmd = TCmd & RS.Fields("Practitioner_Code").Value.ToString()
                        DBCmd.Execute(TCmd, Trans)
                        ' OwnerKey holds text, so both the new and the old code are passed as
                        ' strings. The negative value becomes a string with a leading minus sign.
                        Repoint("Appointments", "OwnerKey", CStr((NewKey - 1) * -1), RS.Fields("Practitioner_Code").Value.ToString())
                    End If
                Catch ex As Exception
                    MsgBox("Unable to update sub records for " & T & " Error: " & ex.Message)
                    End
                End Try
            End If
MoveNext:
            RS.MoveNext()
        End While
        ' Flips every negative ClientId back to positive once all clients are appended. This
        ' assumes no negative ids existed in these tables before.
        If T.ToUpper = "CLIENT" And Not V3 Then
            Try
                TCmd = "Update ClientForms Set ClientId = ClientId * -1 where ClientId < 0 "
                DBCmd.Execute(TCmd, Trans)
                TCmd = "Update ClientGoals Set ClientId = ClientId * -1 where ClientId < 0 "
                DBCmd.Execute(TCmd, Trans)
                TCmd = "Update ClientHistory Set ClientId = ClientId * -1 where ClientId < 0 "
                DBCmd.Execute(TCmd, Trans)
                TCmd = "Update ClientLists Set ClientId = ClientId * -1 where ClientId < 0 "
                DBCmd.Execute(TCmd, Trans)
                TCmd = "Update ClientTests Set ClientId = ClientId * -1 where ClientId < 0 "
                DBCmd.Execute(TCmd, Trans)
                TCmd = "Update History Set ClientId = ClientId * -1 where ClientId < 0 "
                DBCmd.Execute(TCmd, Trans)
                TCmd = "Update Plan Set ClientId = ClientId * -1 where ClientId < 0 "
                DBCmd.Execute(TCmd, Trans)
                TCmd = "Update MedicalHistory Set ClientId = ClientId * -1 where ClientId < 0 "
                DBCmd.Execute(TCmd, Trans)
                TCmd = "Update PlanFood Set ClientId = ClientId * -1 where ClientId < 0 "
                DBCmd.Execute(TCmd, Trans)
            Catch ex As Exception
                MsgBox("Unable to update sub records for " & T & " Error: " & ex.Message)
                End
            End Try
        ElseIf T.ToUpper = "CLIENT" Then
            ' V3 counterpart of the flip above, over the Manage tables that Repoint touched.
            For Each C As String In ManageClientTables
                DBCmd.Execute("Update " & C & " Set ClientId = ClientId * -1 where ClientId < 0 ", Trans)
            Next
        ElseIf T.ToUpper = "PRACTITIONER" Then
            Try
                ' New codes are at least 2, because they continue from a max, so negated they are
                ' at most -2. The test "< -1" flips only those and leaves a stored -1 untouched.
                TCmd = "Update Client Set Practitioner_Code = Practitioner_Code * -1 where Practitioner_Code < -1"
                DBCmd.Execute(TCmd, Trans)
                If V3 Then
                    TCmd = "Update AppointmentStaff Set Practitioner_Code = Practitioner_Code * -1 where Practitioner_Code < -1"
                    DBCmd.Execute(TCmd, Trans)
                    TCmd = "Update PractitionerHours Set PractitionerCode = PractitionerCode * -1 where PractitionerCode < -1"
                    DBCmd.Execute(TCmd, Trans)
                    ' Mid from position 2 drops the leading minus. Text keys of "-1" are excluded,
                    ' matching the numeric tables.
                    DBCmd.Execute("Update Appointments Set OwnerKey = Mid(OwnerKey, 2) where OwnerKey Like '-%' and OwnerKey <> '-1'", Trans)
                End If
            Catch ex As Exception
                MsgBox("Unable to update sub records for " & T & " Error: " & ex.Message)
                End
            End Try

        End If
        RS.Close()

    End Sub
    ''' <summary>
    ''' Reconciles the licence count stored in ListCode 32, code 0 between the Maker side and the
    ''' Manage side and keeps the larger one in the target. It then merges practitioners that share
    ''' a login and asks the user to trim users when more are active than the licence allows. V3
    ''' True means that Maker is the target and Manage the source; False means the reverse.
    ''' </summary>
    Private Sub UpdateLicense(ByVal V3 As Boolean)
        Dim RS As New CADORecordset
        Dim RSDup As New CADORecordset
        Dim MCnt As String
        Dim MLic As Int16
        Dim TCmd As String = "Select Description From ListCode where ListCode = 32 and Code = 0 "
        Dim MCmd As CADOCommand
        Dim UFrm As FmUsers
        Dim MTotal As String
        Dim MTConvert As Int16

        ' IIf picks the Maker-side database: the target in a V3 merge, otherwise the source.
        RS.Open(TCmd, IIf(V3, DBTarget, DBSource))
        If RS.EOF Then
            ' With no stored row, the count comes from the Maker program's registry setting; when
            ' that setting is missing too, the count is 1.
            MCnt = GetSetting(MakerProgram, MakerSection, "Trainers", "")
            If MCnt = "" Then
                MLic = 1
            Else
                MLic = DecryptNetwork(MCnt, MakerSerial)
            End If
            ' The count is encoded back into the stored form with the Maker serial, so MCnt can be
            ' written as the row's Description below.
            MCnt = Crypt(MakerSerial & "N" & MLic.ToString.Trim)
            MCnt = BinHex(MCnt)
        Else
            MCnt = RS.Fields(0).Value
            MLic = DecryptNetwork(MCnt, MakerSerial)
        End If
        RS.Close()

        ' The Manage side's row is read without an EOF check and decoded with the Manage serial.
        RS.Open(TCmd, IIf(V3, DBSource, DBTarget))
        MTotal = RS.Fields(0).Value
        MTConvert = DecryptNetwork(MTotal, ManageSerial)
        RS.Close()

        ' The larger count wins and both variables end equal to it. For example, Maker 3 and
        ' Manage 5 in a V3 merge write the Manage text into the target and set MLic to 5. In a
        ' non-V3 merge with Maker 5 and Manage 3, the Maker text is written and MTConvert becomes
        ' 5.
        If V3 And MTConvert > MLic Then
            MCmd = New CADOCommand(DBTarget)
            TCmd = "Update ListCode Set Description = '" & MTotal & "' where ListCode = 32 and Code = 0 "
            MCmd.Execute(TCmd, Trans)
            MLic = MTConvert
        ElseIf MLic > MTConvert Then
            MCmd = New CADOCommand(DBTarget)
            TCmd = "Update ListCode Set Description = '" & MCnt & "' where ListCode = 32 and Code = 0 "
            MCmd.Execute(TCmd, Trans)
            MTConvert = MLic
        End If

' Scans the active practitioners (code above 1, not deleted, with a type) for another one that has
' the same login.
Merge:
        TCmd = "Select Practitioner_Code, PractitionerLogin from Practitioner where "
        TCmd = TCmd & "Practitioner_Code > 1 and DeleteFlag = "
        TCmd = TCmd & "False and not PractitionerType is Null order by Practitioner_Code "
        RS.Open(TCmd, DBTarget)
        While Not RS.EOF
            TCmd = "Select Practitioner_Code from Practitioner where Practitioner_Code > 1 and "
            TCmd = TCmd & "DeleteFlag = False and not PractitionerType is Null and Practitioner_Code <> "
            TCmd = TCmd & RS.Fields("Practitioner_Code").Value.ToString & " and PractitionerLogin = '"
            TCmd += Replace(RS.Fields("PractitionerLogin").Value & "", "'", "''") & "' "
            RSDup.Open(TCmd, DBTarget)
            If Not RSDup.EOF Then
                ' MergeUsers receives the duplicate's code first and the current row's code
                ' second, on the target inside Trans.
                MergeUsers(RSDup.Fields("Practitioner_Code").Value, RS.Fields("Practitioner_Code").Value, DBTarget, Trans)
                RSDup.Close()
                Exit While
            End If
            RS.MoveNext()
        End While
        ' After a merge the scan restarts from the top, because the table has changed. It ends
        ' only after a full pass with no duplicate login, when RS is at EOF.
        If Not RS.EOF Then GoTo Merge
        TCmd = "Select Practitioner_Code from Practitioner where Practitioner_Code > 1 "
        TCmd = TCmd & "and DeleteFlag = False and not PractitionerType is Null and FrontOfficeFlag = False "
        RS.Open(TCmd, DBTarget)

        ' Only active practitioners that are not front-office users are counted against the
        ' licence. When there are more, the FmUsers dialog gets the connection, the transaction,
        ' the licence count and both serials.
        If RS.RecordCount > MTConvert Then
            UFrm = New FmUsers
            UFrm.DB = DBTarget
            UFrm.Trans = Trans
            UFrm.LicCount = MTConvert
            UFrm.MakerSerial = MakerSerial
            UFrm.ManageSerial = ManageSerial
            UFrm.ShowDialog(Me)
        End If
        RS.Close()
    End Sub
    ''' <summary>
    ''' Merges one program's database under path S into the hub under path T, all inside one
    ''' transaction. ConvertVal "N" copies the Manage tables, "M" the Maker tables, and any other
    ''' value the Exercise tables. Client rows are appended last, after the tables that refer to
    ''' them.
    ''' </summary>
    Private Sub UpdateDB(ByVal S As String, ByVal T As String, ByVal ConvertVal As String)
        ' Reset before each merge, so a Practitioner append repoints no clients unless a Client
        ' append ran earlier in this same call.
        NewClients = Int32.MaxValue

        Try
            DBSource.Close()
            ' The file name is appended straight to the folder, so S and T must end with a
            ' separator.
            DBSource.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & S & "expro4.mdb;"
            DBSource.Open()

            DBTarget.Close()
            DBTarget.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & T & "expro4.mdb;"
            DBTarget.Open()
        Catch
            MsgBox("Unable to open databases.")
            End
        End Try
        ' Everything up to the Commit below shares this transaction. A failing helper ends the
        ' program with End before the Commit is reached.
        Trans = DBTarget.BeginTransaction()

        ' Manage merge into the V3 Maker hub. The Manage tables are replaced first so that
        ' AppendTable can repoint their ClientId values.
        If ConvertVal = "N" Then
            LText1.Text = "Moving Management Tables"
            PBar.Maximum = 16
            PBar.Value = 0
            LText2.Text = "Updating Appointment Clients"
            Application.DoEvents()
            ReplaceTable("AppointmentClients", S)
            PBar.Value = 1
            LText2.Text = "Updating Appointment Data"
            Application.DoEvents()
            ReplaceTable("AppointmentData", S)
            PBar.Value = 2
            LText2.Text = "Updating Appointments"
            Application.DoEvents()
            ReplaceTable("Appointments", S)
            PBar.Value = 3
            LText2.Text = "Updating Appointment Staff"
            Application.DoEvents()
            ReplaceTable("AppointmentStaff", S)
            PBar.Value = 4
            LText2.Text = "Updating Appointment Status"
            Application.DoEvents()
            ReplaceTable("AppointmentStatus", S)
            PBar.Value = 5
            LText2.Text = "Updating Documents"
            Application.DoEvents()
            ReplaceTable("Documents", S)
            PBar.Value = 6
            LText2.Text = "Updating Invoices"
            Application.DoEvents()
            ReplaceTable("Invoices", S)
            PBar.Value = 7
            LText2.Text = "Updating Item Prices"
            Application.DoEvents()
            ReplaceTable("ItemPrices", S)
            PBar.Value = 8
            LText2.Text = "Updating Items"
            Application.DoEvents()
            ReplaceTable("Items", S)
            PBar.Value = 9
            LText2.Text = "Updating Network"
            Application.DoEvents()
            ReplaceTable("ManageNetwork", S)
            PBar.Value = 10
            LText2.Text = "Updating Payments"
            Application.DoEvents()
            ReplaceTable("Payments", S)
            PBar.Value = 11
            LText2.Text = "Updating Practitioner Hours"
            Application.DoEvents()
            ReplaceTable("PractitionerHours", S)
            PBar.Value = 12
            LText2.Text = "Updating Purchases"
            Application.DoEvents()
            ReplaceTable("Purchases", S)
            PBar.Value = 13
            LText2.Text = "Updating Clients"
            Application.DoEvents()
            ' V3 True turns on the duplicate-client check and the Manage-table repointing in
            ' AppendTable.
            AppendTable("Client", "ClientId", , , True)
        ElseIf ConvertVal = "M" Then
            LText1.Text = "Moving Maker Tables"
            PBar.Maximum = 29
            PBar.Value = 0
            LText2.Text = "Updating Client Forms"
            Application.DoEvents()
            ReplaceTable("ClientForms", S)
            PBar.Value = 1
            LText2.Text = "Updating Client Goals"
            Application.DoEvents()
            ReplaceTable("ClientGoals", S)
            PBar.Value = 2
            LText2.Text = "Updating Client History"
            Application.DoEvents()
            ReplaceTable("ClientHistory", S)
            PBar.Value = 3
            LText2.Text = "Updating Client Lists"
            Application.DoEvents()
            ReplaceTable("ClientLists", S)
            PBar.Value = 4
            LText2.Text = "Updating Client Tests"
            Application.DoEvents()
            ReplaceTable("ClientTests", S)
            PBar.Value = 5
            LText2.Text = "Exercise Alternatives"
            Application.DoEvents()
            ReplaceTable("ExerciseAlternative", S)
            PBar.Value = 6
            LText2.Text = "Updating Exercise Groups"
            Application.DoEvents()
            ReplaceTable("ExerciseGroups", S)
            PBar.Value = 7
            LText2.Text = "Updating Food"
            Application.DoEvents()
            ReplaceTable("Food", S)
            PBar.Value = 8
            LText2.Text = "Updating Nutritional Values"
            Application.DoEvents()
            ReplaceTable("FoodNutDef", S)
            PBar.Value = 9
            LText2.Text = "Updating Food Weights"
            Application.DoEvents()
            ReplaceTable("FoodWeight", S)
            PBar.Value = 10
            LText2.Text = "Updating Forms"
            Application.DoEvents()
            ReplaceTable("Forms", S)
            PBar.Value = 11
            LText2.Text = "Goals"
            Application.DoEvents()
            ReplaceTable("Goals", S)
            PBar.Value = 12
            LText2.Text = "Updating Test associated with goals"
            Application.DoEvents()
            ReplaceTable("GoalTests", S)
            PBar.Value = 13
            LText2.Text = "Updating Network"
            Application.DoEvents()
            ReplaceTable("MakerNetwork", S)
            PBar.Value = 14
            LText2.Text = "Updating Meals"
            Application.DoEvents()
            ReplaceTable("Meal", S)
            PBar.Value = 15
            LText2.Text = "Updating Medical History"
            Application.DoEvents()
            ReplaceTable("MedicalHistory", S)
            PBar.Value = 16
            LText2.Text = "Updating Nutritional Values"
            Application.DoEvents()
            ReplaceTable("NutDef", S)
            PBar.Value = 17
            LText2.Text = "Updating Nutritional Parameters"
            Application.DoEvents()
            ReplaceTable("NutParams", S)
            PBar.Value = 18
            LText2.Text = "Updating Plans"
            Application.DoEvents()
            ReplaceTable("Plan", S)
            PBar.Value = 19
            LText2.Text = "Updating Plan Foods"
            Application.DoEvents()
            ReplaceTable("PlanFood", S)
            PBar.Value = 20
            LText2.Text = "Updating Test Norms"
            Application.DoEvents()
            ReplaceTable("TestNorms", S)
            PBar.Value = 21
            LText2.Text = "Updating Tests"
            Application.DoEvents()
            ReplaceTable("Tests", S)
            PBar.Value = 22
            LText2.Text = "Updating To Do List"
            Application.DoEvents()
            ReplaceTable("ToDoList", S)
            PBar.Value = 23
            LText2.Text = "Updating History"
            Application.DoEvents()
            ReplaceTable("History", S)
            PBar.Value = 24
            LText2.Text = "Updating History Detail"
            Application.DoEvents()
            ReplaceTable("History_Detail", S)
            PBar.Value = 25
            LText2.Text = "Updating Clients"
            Application.DoEvents()
            ' Appended without V3, so the nine Maker client tables are repointed.
            AppendTable("Client", "ClientId")
        Else
            LText1.Text = "Moving Exercise Tables"
            PBar.Maximum = 25
            PBar.Value = 0
            LText2.Text = "Updating Exercises"
            Application.DoEvents()
            ReplaceTable("Exercise", S)
            PBar.Value = 1
            LText2.Text = "Updating Exercise Text"
            Application.DoEvents()
            ReplaceTable("Exercise_Text", S)
            PBar.Value = 2
            LText2.Text = "Updating Exercise Criteria"
            Application.DoEvents()
            ReplaceTable("ExerciseCriteria", S)
            PBar.Value = 3
            LText2.Text = "Updating Exercise Links"
            Application.DoEvents()
            ReplaceTable("ExerciseCriteriaLink", S)
            PBar.Value = 4
            LText2.Text = "Updating MCLink"
            Application.DoEvents()
            ReplaceTable("MCLink", S)
            PBar.Value = 5
            LText2.Text = "Updating MELink"
            Application.DoEvents()
            ReplaceTable("MELink", S)
            PBar.Value = 6
            LText2.Text = "Updating Network"
            Application.DoEvents()
            ReplaceTable("Network", S)
            PBar.Value = 7
            LText2.Text = "Updating Picture"
            Application.DoEvents()
            ReplaceTable("Picture", S)
            PBar.Value = 8
            LText2.Text = "Updating Protocols"
            Application.DoEvents()
            ReplaceTable("Protocol", S)
            PBar.Value = 9
            LText2.Text = "Updating Pyramids"
            Application.DoEvents()
            ReplaceTable("Pyramids", S)
            PBar.Value = 10
            LText2.Text = "Updating Education Topics"
            Application.DoEvents()
            ReplaceTable("Standard_Text", S)
            PBar.Value = 11
            LText2.Text = "Updating Stock"
            Application.DoEvents()
            ReplaceTable("Stock", S)
            PBar.Value = 12
            LText2.Text = "Updating Stock Comments"
            Application.DoEvents()
            ReplaceTable("StockComments", S)
            PBar.Value = 13
            LText2.Text = "Updating Tab Criteria"
            Application.DoEvents()
            ReplaceTable("TabCriteria", S)
            PBar.Value = 14
            LText2.Text = "Updating Tab Exercise Criteria"
            Application.DoEvents()
            ReplaceTable("TabExerciseCriteria", S)
            PBar.Value = 15
            LText2.Text = "Updating Tabs"
            Application.DoEvents()
            ReplaceTable("Tabs", S)
            PBar.Value = 16
            LText2.Text = "Updating History"
            Application.DoEvents()
            ReplaceTable("History", S)
            PBar.Value = 17
            LText2.Text = "Updating History Detail"
            Application.DoEvents()
            ReplaceTable("History_Detail", S)
            PBar.Value = 18
            LText2.Text = "Updating Search Categories"
            Application.DoEvents()
            ReplaceTable("SearchCategory", S)
            PBar.Value = 19
            LText2.Text = "Updating Search Criteria"
            Application.DoEvents()
            ReplaceTable("SearchCriteria", S)
            ' Only sources whose program name ends in "V5" or "V6" have these tables; for them the
            ' ListCode lists are also rebuilt.
            If ExerciseProgram.Substring(ExerciseProgram.Length - 2, 2) = "V5" Or ExerciseProgram.Substring(ExerciseProgram.Length - 2, 2) = "V6" Then
                PBar.Value = 20
                LText2.Text = "Updating Favorites"
                Application.DoEvents()
                ReplaceTable("Favorites", S)
                PBar.Value = 21
                LText2.Text = "Updating Users"
                Application.DoEvents()
                ReplaceTable("ProUser", S)
                PBar.Value = 22
                LText2.Text = "Updating List Codes"
                Application.DoEvents()
                UpdateTable("ListCode", "ListCode", "Code", "LanguageCode")
            End If
        End If
        ' Practitioners are appended only when the Manage database is separate from both Maker
        ' databases. V3 handling of the Appointment tables applies only to the Manage merge.
        If ManageDBPath <> MakerDBPath And ManageDBPath <> MakerDB3Path Then
            PBar.Value += 1
            LText2.Text = "Updating Practitioners"
            Application.DoEvents()
            AppendTable("Practitioner", "Practitioner_Code", , , ConvertVal = "N")
        End If
        ' The table merges are committed here, before the licence step runs.
        Trans.Commit()
        ' The licence step runs only when a Manage database takes part. In an "M" merge it is the
        ' target; in an "N" merge the V3 Maker database is the target.
        If ConvertVal = "M" And ManageDBPath.Length > 0 Then
            PBar.Value += 1
            LText2.Text = "Updating License Information"
            UpdateLicense(False)
        ElseIf ConvertVal = "N" And MakerDB3Path.Length > 0 Then
            PBar.Value += 1
            LText2.Text = "Updating License Information"
            UpdateLicense(True)
        End If
        PBar.Value += 1
        LText2.Text = "Updating configuration files"
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Runs the whole upgrade once, then ends the program.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        ' Stopped first, so that the event does not fire again while the long merge runs.
        Timer1.Stop()
        LText1.Text = "Getting Path Information"
        Application.DoEvents()
        GetPaths()
        ' Repeats until no suite program is running; Cancel ends the program without changing
        ' anything.
        While AppsRunning()
            If MsgBox("Please close all ElteTo Applications.", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                End
            End If
        End While

        ' The hub database is chosen in this order: V3 Maker, then Manage, then Exercise. The
        ' other products are merged into it, and their DBMPath setting and ElteTo.ini are
        ' pointed at it.
        If MakerDB3Path.Length > 0 Then
            ' The Exercise database is merged in only when it is a different path from the hub. An
            ' empty or equal path skips the merge and the repointing.
            If ExerciseDBPath.Length > 0 And ExerciseDBPath <> MakerDB3Path Then 'if exercise exists -> make sure nothing gets lost
                UpdateDB(ExerciseDBPath, MakerDB3Path, "E")
                SaveSetting(ExerciseProgram, ExerciseSection, "DBMPath", MakerDB3Path)
                WritePrivateProfileString("ElteTo", "DBMPath", MakerDB3Path, ExerciseExePath + "ElteTo.ini")
            End If
            If ManageDBPath.Length > 0 And MakerDB3Path <> ManageDBPath Then
                UpdateDB(ManageDBPath, MakerDB3Path, "N")
                SaveSetting(ManageProgram, ManageSection, "DBMPath", MakerDB3Path)
                WritePrivateProfileString("ElteTo", "DBMPath", MakerDB3Path, ManageExePath + "ElteTo.ini")
            End If
            ' The link setting is turned off for both programs whenever they are installed,
            ' whether or not they were merged above.
            If ExerciseDBPath.Length > 0 Then 'If exercise exists -> turn link feature off (no backwards link)
                SaveSetting(ExerciseProgram, ExerciseSection, "LinkPrograms", "False")
            End If
            If ManageDBPath.Length > 0 Then
                SaveSetting(ManageProgram, ManageSection, "LinkPrograms", "False")
            End If
        ElseIf ManageDBPath.Length > 0 Then
            If ExerciseDBPath.Length > 0 And ExerciseDBPath <> ManageDBPath Then
                UpdateDB(ExerciseDBPath, ManageDBPath, "E")
                SaveSetting(ExerciseProgram, ExerciseSection, "DBMPath", ManageDBPath)
                WritePrivateProfileString("ElteTo", "DBMPath", ManageDBPath, ExerciseExePath + "ElteTo.ini")
            End If
            If MakerDBPath.Length > 0 And MakerDBPath <> ManageDBPath Then
                UpdateDB(MakerDBPath, ManageDBPath, "M")
                SaveSetting(MakerProgram, MakerSection, "DBMPath", ManageDBPath)
                WritePrivateProfileString("ElteTo", "DBMPath", ManageDBPath, MakerExePath + "ElteTo.ini")
            End If
        Else 'From Excercise and Maker Database merge makers into exercise
            If ExerciseDBPath.Length > 0 And MakerDBPath.Length > 0 And MakerDBPath <> ExerciseDBPath Then 'if both exists -> make sure nothing gets lost
                UpdateDB(MakerDBPath, ExerciseDBPath, "M")
                SaveSetting(MakerProgram, MakerSection, "DBMPath", ExerciseDBPath)
                WritePrivateProfileString("ElteTo", "DBMPath", ExerciseDBPath, MakerExePath + "ElteTo.ini")
            End If
        End If

        ' When Maker and Exercise use different databases, Maker stores the Exercise folder as its
        ' link and Exercise stores True.
        If MakerDB3Path.Length > 0 And ExerciseDBPath.Length > 0 And MakerDB3Path <> ExerciseDBPath Then 'if both exists -> link apps
            SaveSetting(MakerProgram, MakerSection, "Link", ExerciseExePath)
            WritePrivateProfileString("ElteTo", "Link", ExerciseExePath, MakerExePath + "\ElteTo.ini")
            SaveSetting(ExerciseProgram, ExerciseSection, "Link", "True")
        ElseIf MakerDBPath.Length > 0 And ExerciseDBPath.Length > 0 And MakerDBPath <> ExerciseDBPath Then
            SaveSetting(MakerProgram, MakerSection, "Link", ExerciseExePath)
            WritePrivateProfileString("ElteTo", "Link", ExerciseExePath, MakerExePath + "\ElteTo.ini")
            SaveSetting(ExerciseProgram, ExerciseSection, "Link", "True")
        End If

        ' Manage always gets its ini link turned on when it is installed.
        If ManageDBPath.Length > 0 Then
            WritePrivateProfileString("ElteTo", "Link", "True", ManageExePath + "\ElteTo.ini")
        End If


        LText1.Text = "Done."
        LText2.Text = ""
        ' The program ends after this message.
        MsgBox("Done Updating.")
        End
    End Sub
    ''' <summary>
    ''' Returns True, meaning the install is skipped, for an empty decrypted serial or one with the
    ''' given 4-character prefix. Callers use it for the older Exercise products; a serial shorter
    ''' than four characters is not checked for.
    ''' </summary>
    Private Function GetExerciseDemo(ByVal Code As String) As Boolean
        If Code = "" Then
            Return True
        ElseIf Code.Substring(0, 4) = "40A0" Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Same test as GetExerciseDemo, but with the prefix used for V5 products.
    ''' </summary>
    Private Function GetExerciseDemo5(ByVal Code As String) As Boolean
        If Code = "" Then
            Return True
        ElseIf Code.Substring(0, 4) = "50A0" Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Same test as GetExerciseDemo, but with the prefix used for V6 products.
    ''' </summary>
    Private Function GetExerciseDemo6(ByVal Code As String) As Boolean
        If Code = "" Then
            Return True
        ElseIf Code.Substring(0, 4) = "60A0" Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Beyond the test, a non-demo serial stores its first four characters in MakerSerial, which
    ''' UpdateLicense later uses.
    ''' </summary>
    Private Function GetMakerDemo(ByVal Code As String) As Boolean
        If Code = "" Then
            Return True
        ElseIf Code.Substring(0, 4) = "AAAA" Then
            Return True
        Else
            MakerSerial = Code.Substring(0, 4)
            Return False
        End If
    End Function
    ''' <summary>
    ''' Like GetMakerDemo, but for V3 serials: it checks five characters and keeps five in
    ''' MakerSerial.
    ''' </summary>
    Private Function GetMaker3Demo(ByVal Code As String) As Boolean
        If Code = "" Then
            Return True
        ElseIf Code.Substring(0, 5) = "AAAAA" Then
            Return True
        Else
            MakerSerial = Code.Substring(0, 5)
            Return False
        End If
    End Function
    ''' <summary>
    ''' Fills the path, program and section fields from the registry, choosing one install each for
    ''' Exercise, Maker and Manage. Within each group, products are tried in a fixed order, and most
    ''' checks are skipped once a database path has been found. An install whose decrypted serial
    ''' tests as a demo is ignored.
    ''' </summary>
    Private Sub GetPaths()
        Dim SN As String
        'Starting with Exercise
        ExerciseDBPath = ""
        ' Later V5 and Active Care checks test that ExerciseDBPath is still empty, so the first
        ' licensed install whose DBMPath is non-empty wins among those.
        SN = Decrypt(GetSetting("Total PT Fitness Exercise V6", "OBVETRAExercise", "SerialNumber", ""))
        If Not GetExerciseDemo6(SN) Then
            ExerciseDBPath = GetSetting("Total PT Fitness Exercise V6", "OBVETRAExercise", "DBMPath", "")
            ExercisePicPath = GetSetting("Total PT Fitness Exercise V6", "OBVETRAExercise", "PicPath", "")
            ExerciseProgram = "Total PT Fitness Exercise V6"
            ExerciseSection = "OBVETRAExercise"
            ExerciseExePath = GetSetting("Total PT Fitness Exercise V6", "OBVETRAExercise", "ExePath", "")
        End If
        ' This check has no empty-path test, so when both V6 products above are licensed, this one
        ' replaces the values of the first.
        SN = Decrypt(GetSetting("Exercise Pro V6", "ExercisePro", "SerialNumber", ""))
        If Not GetExerciseDemo6(SN) Then
            ExerciseDBPath = GetSetting("Exercise Pro V6", "ExercisePro", "DBMPath", "")
            ExercisePicPath = GetSetting("Exercise Pro V6", "ExercisePro", "PicPath", "")
            ExerciseProgram = "Exercise Pro V6"
            ExerciseSection = "ExercisePro"
            ExerciseExePath = GetSetting("Exercise Pro V6", "ExercisePro", "ExePath", "")
        End If
        SN = Decrypt(GetSetting("Exercise Pro V5", "ExercisePro", "SerialNumber", ""))
        If Not GetExerciseDemo5(SN) AndAlso ExerciseDBPath = "" Then
            ExerciseDBPath = GetSetting("Exercise Pro V5", "ExercisePro", "DBMPath", "")
            ExercisePicPath = GetSetting("Exercise Pro V5", "ExercisePro", "PicPath", "")
            ExerciseProgram = "Exercise Pro V5"
            ExerciseSection = "ExercisePro"
            ExerciseExePath = GetSetting("Exercise Pro V5", "ExercisePro", "ExePath", "")
        End If
        SN = Decrypt(GetSetting("Exercise Pro - Active Care V6", "ActiveCare", "SerialNumber", ""))
        If Not GetExerciseDemo6(SN) AndAlso ExerciseDBPath = "" Then
            ExerciseDBPath = GetSetting("Exercise Pro - Active Care V6", "ActiveCare", "DBMPath", "")
            ExercisePicPath = GetSetting("Exercise Pro - Active Care V6", "ActiveCare", "PicPath", "")
            ExerciseProgram = "Exercise Pro - Active Care V6"
            ExerciseSection = "ActiveCare"
            ExerciseExePath = GetSetting("Exercise Pro - Active Care V6", "ActiveCare", "ExePath", "")
        End If
        SN = Decrypt(GetSetting("Exercise Pro - Active Care V5", "ActiveCare", "SerialNumber", ""))
        If Not GetExerciseDemo5(SN) AndAlso ExerciseDBPath = "" Then
            ExerciseDBPath = GetSetting("Exercise Pro - Active Care V5", "ActiveCare", "DBMPath", "")
            ExercisePicPath = GetSetting("Exercise Pro - Active Care V5", "ActiveCare", "PicPath", "")
            ExerciseProgram = "Exercise Pro - Active Care V5"
            ExerciseSection = "ActiveCare"
            ExerciseExePath = GetSetting("Exercise Pro - Active Care V5", "ActiveCare", "ExePath", "")
        End If

        SN = Decrypt(GetSetting("Exercise Expert V6", "ExerciseExpert", "SerialNumber", ""))
        If Not GetExerciseDemo6(SN) AndAlso ExerciseDBPath = "" Then
            ExerciseDBPath = GetSetting("Exercise Expert V6", "ExerciseExpert", "DBMPath", "")
            ExercisePicPath = GetSetting("Exercise Expert V6", "ExerciseExpert", "PicPath", "")
            ExerciseProgram = "Exercise Expert V6"
            ExerciseSection = "ExerciseExpert"
            ExerciseExePath = GetSetting("Exercise Expert V6", "ExerciseExpert", "ExePath", "")
        End If
        SN = Decrypt(GetSetting("Exercise Expert V5", "ExerciseExpert", "SerialNumber", ""))
        If Not GetExerciseDemo5(SN) AndAlso ExerciseDBPath = "" Then
            ExerciseDBPath = GetSetting("Exercise Expert V5", "ExerciseExpert", "DBMPath", "")
            ExercisePicPath = GetSetting("Exercise Expert V5", "ExerciseExpert", "PicPath", "")
            ExerciseProgram = "Exercise Expert V5"
            ExerciseSection = "ExerciseExpert"
            ExerciseExePath = GetSetting("Exercise Expert V5", "ExerciseExpert", "ExePath", "")
        End If
        SN = Decrypt(GetSetting("Exercise Expert Thera-Band® Collection V5", "ExerciseExpertTheraband", "SerialNumber", ""))
        If Not GetExerciseDemo5(SN) AndAlso ExerciseDBPath = "" Then
            ExerciseDBPath = GetSetting("Exercise Expert Thera-Band® Collection V5", "ExerciseExpertTheraband", "DBMPath", "")
            ExercisePicPath = GetSetting("Exercise Expert Thera-Band® Collection V5", "ExerciseExpertTheraband", "PicPath", "")
            ExerciseProgram = "Exercise Expert Thera-Band® Collection V5"
            ExerciseSection = "ExerciseExpertTheraband"
            ExerciseExePath = GetSetting("Exercise Expert Thera-Band® Collection V5", "ExerciseExpertTheraband", "ExePath", "")
        End If
        SN = Decrypt(GetSetting("Thera-Band® Exercise Software V5", "ExerciseExpertTheraband2", "SerialNumber", ""))
        If Not GetExerciseDemo5(SN) AndAlso ExerciseDBPath = "" Then
            ExerciseDBPath = GetSetting("Thera-Band® Exercise Software V5", "ExerciseExpertTheraband2", "DBMPath", "")
            ExercisePicPath = GetSetting("Thera-Band® Exercise Software V5", "ExerciseExpertTheraband2", "PicPath", "")
            ExerciseProgram = "Thera-Band® Exercise Software V5"
            ExerciseSection = "ExerciseExpertTheraband2"
            ExerciseExePath = GetSetting("Thera-Band® Exercise Software V5", "ExerciseExpertTheraband2", "ExePath", "")
        End If

        ' Unversioned Exercise products are tried only when no V5 or V6 install gave a path.
        If ExerciseDBPath = "" Then
            SN = Decrypt(GetSetting("Exercise Pro", "ExercisePro", "SerialNumber", ""))
            If Not GetExerciseDemo(SN) Then
                ExerciseDBPath = GetSetting("Exercise Pro", "ExercisePro", "DBMPath", "")
                ExercisePicPath = GetSetting("Exercise Pro", "ExercisePro", "PicPath", "")
                ExerciseProgram = "Exercise Pro"
                ExerciseSection = "ExercisePro"
                ExerciseExePath = GetSetting("Exercise Pro", "ExercisePro", "ExePath", "")
            End If
            SN = Decrypt(GetSetting("Exercise Pro - Active Care", "ActiveCare", "SerialNumber", ""))
            If Not GetExerciseDemo(SN) AndAlso ExerciseDBPath = "" Then
                ExerciseDBPath = GetSetting("Exercise Pro - Active Care", "ActiveCare", "DBMPath", "")
                ExercisePicPath = GetSetting("Exercise Pro - Active Care", "ActiveCare", "PicPath", "")
                ExerciseProgram = "Exercise Pro - Active Care"
                ExerciseSection = "ActiveCare"
                ExerciseExePath = GetSetting("Exercise Pro - Active Care", "ActiveCare", "ExePath", "")
            End If
            SN = Decrypt(GetSetting("Exercise Expert", "ExerciseExpert", "SerialNumber", ""))
            If Not GetExerciseDemo(SN) AndAlso ExerciseDBPath = "" Then
                ExerciseDBPath = GetSetting("Exercise Expert", "ExerciseExpert", "DBMPath", "")
                ExercisePicPath = GetSetting("Exercise Expert", "ExerciseExpert", "PicPath", "")
                ExerciseProgram = "Exercise Expert"
                ExerciseSection = "ExerciseExpert"
                ExerciseExePath = GetSetting("Exercise Expert", "ExerciseExpert", "ExePath", "")
            End If
            SN = Decrypt(GetSetting("Exercise Expert Thera-Band® Collection", "ExerciseExpertTheraband", "SerialNumber", ""))
            If Not GetExerciseDemo(SN) AndAlso ExerciseDBPath = "" Then
                ExerciseDBPath = GetSetting("Exercise Expert Thera-Band® Collection", "ExerciseExpertTheraband", "DBMPath", "")
                ExercisePicPath = GetSetting("Exercise Expert Thera-Band® Collection", "ExerciseExpertTheraband", "PicPath", "")
                ExerciseProgram = "Exercise Expert Thera-Band® Collection"
                ExerciseSection = "ExerciseExpertTheraband"
                ExerciseExePath = GetSetting("Exercise Expert Thera-Band® Collection", "ExerciseExpertTheraband", "ExePath", "")
            End If
            SN = Decrypt(GetSetting("Thera-Band® Exercise Software", "ExerciseExpertTheraband2", "SerialNumber", ""))
            If Not GetExerciseDemo(SN) AndAlso ExerciseDBPath = "" Then
                ExerciseDBPath = GetSetting("Thera-Band® Exercise Software", "ExerciseExpertTheraband2", "DBMPath", "")
                ExercisePicPath = GetSetting("Thera-Band® Exercise Software", "ExerciseExpertTheraband2", "PicPath", "")
                ExerciseProgram = "Thera-Band® Exercise Software"
                ExerciseSection = "ExerciseExpertTheraband2"
                ExerciseExePath = GetSetting("Thera-Band® Exercise Software", "ExerciseExpertTheraband2", "ExePath", "")
            End If
        End If

        ' V3 Maker products fill MakerDB3Path. The older ones below are tried only when it stays
        ' empty, which keeps at most one of the two Maker paths set.
        SN = Decrypt(GetSetting("Total PT Fitness Assessment V3", "FitnessMaker", "SerialNumber", ""))
        If Not GetMaker3Demo(SN) Then
            MakerDB3Path = GetSetting("Total PT Fitness Assessment V3", "FitnessMaker", "DBMPath", "")
            MakerPicPath = GetSetting("Total PT Fitness Assessment V3", "FitnessMaker", "PicPath", "")
            MakerProgram = "Total PT Fitness Assessment V3"
            MakerSection = "FitnessMaker"
            MakerExePath = GetSetting("Total PT Fitness Assessment V3", "FitnessMaker", "ExePath", "")
        End If
        If MakerDB3Path = "" Then
            SN = Decrypt(GetSetting("Total PT Fitness Nutrition V3", "FitnessMaker", "SerialNumber", ""))
            If Not GetMaker3Demo(SN) Then
                MakerDB3Path = GetSetting("Total PT Fitness Nutrition V3", "FitnessMaker", "DBMPath", "")
                MakerPicPath = GetSetting("Total PT Fitness Nutrition V3", "FitnessMaker", "PicPath", "")
                MakerProgram = "Total PT Fitness Nutrition V3"
                MakerSection = "FitnessMaker"
                MakerExePath = GetSetting("Total PT Fitness Nutrition V3", "FitnessMaker", "ExePath", "")
            End If
        End If
        If MakerDB3Path = "" Then
            SN = Decrypt(GetSetting("Total PT Fitness Nutrition/Assessment V3", "FitnessMaker", "SerialNumber", ""))
            If Not GetMaker3Demo(SN) Then
                MakerDB3Path = GetSetting("Total PT Fitness Nutrition/Assessment V3", "FitnessMaker", "DBMPath", "")
                MakerPicPath = GetSetting("Total PT Fitness Nutrition/Assessment V3", "FitnessMaker", "PicPath", "")
                MakerProgram = "Total PT Fitness Nutrition/Assessment V3"
                MakerSection = "FitnessMaker"
                MakerExePath = GetSetting("Total PT Fitness Nutrition/Assessment V3", "FitnessMaker", "ExePath", "")
            End If
        End If
        If MakerDB3Path = "" Then
            SN = Decrypt(GetSetting("Nutrition Maker Plus V3", "FitnessMaker", "SerialNumber", ""))
            If Not GetMaker3Demo(SN) Then
                MakerDB3Path = GetSetting("Nutrition Maker Plus V3", "FitnessMaker", "DBMPath", "")
                MakerPicPath = GetSetting("Nutrition Maker Plus V3", "FitnessMaker", "PicPath", "")
                MakerProgram = "Nutrition Maker Plus V3"
                MakerSection = "FitnessMaker"
                MakerExePath = GetSetting("Nutrition Maker Plus V3", "FitnessMaker", "ExePath", "")
            End If
        End If
        If MakerDB3Path = "" Then
            SN = Decrypt(GetSetting("Nutrition Maker Focus V3", "FitnessMaker", "SerialNumber", ""))
            If Not GetMaker3Demo(SN) Then
                MakerDB3Path = GetSetting("Nutrition Maker Focus V3", "FitnessMaker", "DBMPath", "")
                MakerPicPath = GetSetting("Nutrition Maker Focus V3", "FitnessMaker", "PicPath", "")
                MakerProgram = "Nutrition Maker Focus V3"
                MakerSection = "FitnessMaker"
                MakerExePath = GetSetting("Nutrition Maker Focus V3", "FitnessMaker", "ExePath", "")
            End If
        End If
        If MakerDB3Path = "" Then
            SN = Decrypt(GetSetting("Fitness Maker Professional V3", "FitnessMaker", "SerialNumber", ""))
            If Not GetMaker3Demo(SN) Then
                MakerDB3Path = GetSetting("Fitness Maker Professional V3", "FitnessMaker", "DBMPath", "")
                MakerPicPath = GetSetting("Fitness Maker Professional V3", "FitnessMaker", "PicPath", "")
                MakerProgram = "Fitness Maker Professional V3"
                MakerSection = "FitnessMaker"
                MakerExePath = GetSetting("Fitness Maker Professional V3", "FitnessMaker", "ExePath", "")
            End If
        End If
        If MakerDB3Path = "" Then
            SN = Decrypt(GetSetting("Nutrition Maker V3", "FitnessMaker", "SerialNumber", ""))
            If Not GetMaker3Demo(SN) Then
                MakerDB3Path = GetSetting("Nutrition Maker V3", "FitnessMaker", "DBMPath", "")
                MakerPicPath = GetSetting("Nutrition Maker V3", "FitnessMaker", "PicPath", "")
                MakerProgram = "Nutrition Maker V3"
                MakerSection = "FitnessMaker"
                MakerExePath = GetSetting("Nutrition Maker V3", "FitnessMaker", "ExePath", "")
            End If
        End If
        If MakerDB3Path = "" Then
            SN = Decrypt(GetSetting("Fitness Maker V3", "FitnessMaker", "SerialNumber", ""))
            If Not GetMaker3Demo(SN) Then
                MakerDB3Path = GetSetting("Fitness Maker V3", "FitnessMaker", "DBMPath", "")
                MakerPicPath = GetSetting("Fitness Maker V3", "FitnessMaker", "PicPath", "")
                MakerProgram = "Fitness Maker V3"
                MakerSection = "FitnessMaker"
                MakerExePath = GetSetting("Fitness Maker V3", "FitnessMaker", "ExePath", "")
            End If
        End If

        ' Older Maker products keep their serial under the value name "Serial", not
        ' "SerialNumber".
        If MakerDB3Path = "" Then
            SN = Decrypt(GetSetting("Nutrition Maker Plus", "FitnessMaker", "Serial", ""))
            If Not GetMakerDemo(SN) Then
                MakerDBPath = GetSetting("Nutrition Maker Plus", "FitnessMaker", "DBMPath", "")
                MakerPicPath = GetSetting("Nutrition Maker Plus", "FitnessMaker", "PicPath", "")
                MakerProgram = "Nutrition Maker Plus"
                MakerSection = "FitnessMaker"
                MakerExePath = GetSetting("Nutrition Maker Plus", "FitnessMaker", "ExePath", "")
            End If
            If MakerDBPath = "" Then
                SN = Decrypt(GetSetting("Nutrition Maker Focus", "FitnessMaker", "Serial", ""))
                If Not GetMakerDemo(SN) Then
                    MakerDBPath = GetSetting("Nutrition Maker Focus", "FitnessMaker", "DBMPath", "")
                    MakerPicPath = GetSetting("Nutrition Maker Focus", "FitnessMaker", "PicPath", "")
                    MakerProgram = "Nutrition Maker Focus"
                    MakerSection = "FitnessMaker"
                    MakerExePath = GetSetting("Nutrition Maker Focus", "FitnessMaker", "ExePath", "")
                End If
            End If
            If MakerDBPath = "" Then
                SN = Decrypt(GetSetting("Fitness Maker Professional", "FitnessMaker", "Serial", ""))
                If Not GetMakerDemo(SN) Then
                    MakerDBPath = GetSetting("Fitness Maker Professional", "FitnessMaker", "DBMPath", "")
                    MakerPicPath = GetSetting("Fitness Maker Professional", "FitnessMaker", "PicPath", "")
                    MakerProgram = "Fitness Maker Professional"
                    MakerSection = "FitnessMaker"
                    MakerExePath = GetSetting("Fitness Maker Professional", "FitnessMaker", "ExePath", "")
                End If
            End If
            If MakerDBPath = "" Then
                SN = Decrypt(GetSetting("Nutrition Maker", "FitnessMaker", "Serial", ""))
                If Not GetMakerDemo(SN) Then
                    MakerDBPath = GetSetting("Nutrition Maker", "FitnessMaker", "DBMPath", "")
                    MakerPicPath = GetSetting("Nutrition Maker", "FitnessMaker", "PicPath", "")
                    MakerProgram = "Nutrition Maker"
                    MakerSection = "FitnessMaker"
                    MakerExePath = GetSetting("Nutrition Maker", "FitnessMaker", "ExePath", "")
                End If
            End If
            If MakerDBPath = "" Then
                SN = Decrypt(GetSetting("Fitness Maker", "FitnessMaker", "Serial", ""))
                If Not GetMakerDemo(SN) Then
                    MakerDBPath = GetSetting("Fitness Maker", "FitnessMaker", "DBMPath", "")
                    MakerPicPath = GetSetting("Fitness Maker", "FitnessMaker", "PicPath", "")
                    MakerProgram = "Fitness Maker"
                    MakerSection = "FitnessMaker"
                    MakerExePath = GetSetting("Fitness Maker", "FitnessMaker", "ExePath", "")
                End If
            End If
        End If


        ' Manage installs are checked inline. An empty serial or one with the five-character
        ' prefix is skipped, and the first five characters of the serial are kept in ManageSerial.
        SN = Decrypt(GetSetting("Total PT Fitness Office", "ManagementMaker", "SerialNumber", ""))
        If SN <> "" AndAlso SN.Substring(0, 5) <> "AAAAA" Then
            ManageSerial = SN.Substring(0, 5)
            ManageDBPath = GetSetting("Total PT Fitness Office", "ManagementMaker", "DBMPath", "")
            ManagePicPath = GetSetting("Total PT Fitness Office", "ManagementMaker", "PicPath", "")
            ManageExePath = GetSetting("Total PT Fitness Office", "ManagementMaker", "ExePath", "")
            ManageProgram = "Total PT Fitness Office"
            ManageSection = "ManagementMaker"
        End If
        If ManageDBPath = "" Then
            SN = Decrypt(GetSetting("Management Maker", "ManagementMaker", "SerialNumber", ""))
            If SN <> "" AndAlso SN.Substring(0, 5) <> "AAAAA" Then
                ManageSerial = SN.Substring(0, 5)
                ManageDBPath = GetSetting("Management Maker", "ManagementMaker", "DBMPath", "")
                ManagePicPath = GetSetting("Management Maker", "ManagementMaker", "PicPath", "")
                ManageExePath = GetSetting("Management Maker", "ManagementMaker", "ExePath", "")
                ManageProgram = "Management Maker"
                ManageSection = "ManagementMaker"
            End If
        End If
        ' Upper-cased so the path comparisons in Timer1_Elapsed and UpdateDB ignore case, where the
        ' file system does (Windows); elsewhere case tells folders apart and the paths stay as found.
        If IO.Path.DirectorySeparatorChar = "\"c Then
            ManageDBPath = ManageDBPath.ToUpper
            MakerDBPath = MakerDBPath.ToUpper
            MakerDB3Path = MakerDB3Path.ToUpper
            ExerciseDBPath = ExerciseDBPath.ToUpper
        End If
    End Sub
End Class
