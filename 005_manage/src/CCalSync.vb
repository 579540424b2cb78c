' Polls the Appointments table on a background thread and raises RemoteModify for each row that
' was added, changed or removed in the database compared with the shared DataTable DT. SpinUp
' starts the thread running StartSync. Each pass reads every appointment into a scratch table and
' matches it with DT by Key. It then starts the one-shot timer and blocks on Paused until
' TTimer_Tick sets it. SpinDown stops the timer and aborts the thread. RemoteModify handlers run
' on the polling thread, and their exceptions are swallowed so one failing handler does not end a
' pass.
Option Explicit On 

Imports System.Data.OleDb
Public Class CCalSync
    Private T As Threading.Thread
    Private TLock As New Threading.ReaderWriterLock
    Private TDB As OleDbConnection
    Public DT As DataTable
    ''' <summary>
    ''' Manual-reset gate between passes: only the timer tick sets it, and StartSync resets it after
    ''' each wait so the next WaitOne blocks again.
    ''' </summary>
    Private Paused As New Threading.ManualResetEvent(False)
    ''' <summary>
    ''' Used as a one-shot: it is started after a pass and stopped in its own Elapsed handler, so
    ''' passes never overlap.
    ''' </summary>
    Private WithEvents TTimer As New Timers.Timer

    Public Event RemoteModify(ByVal R As DataRow, ByVal Action As String)

    ''' <summary>
    ''' Keeps the connection used for every query and the table that database rows are compared
    ''' against; the timer stays stopped until the first pass finishes.
    ''' </summary>
    Public Sub New(ByVal TDataB As OleDbConnection, ByRef DataT As DataTable)
        TDB = TDataB
        DT = DataT
        TTimer.Stop()
        ' 60000 ms is counted from the end of a pass, so passes start about 60 s plus the pass's
        ' own run time apart.
        TTimer.Interval = 60000.0      'Sync every 60 seconds
    End Sub

    Public Sub SpinUp()
        Dim O As New Threading.ThreadStart(AddressOf StartSync)
        T = New Threading.Thread(O)
        ' A background thread lets the process exit while this thread is blocked in
        ' Paused.WaitOne.
        T.IsBackground = True
        T.Start()
    End Sub

    ''' <summary>
    ''' Ends the polling thread, when the window it reports to closes.
    ''' </summary>
    Public Sub SpinDown()
        TTimer.Stop()
        ' Abort raises ThreadAbortException in StartSync; its catch filter lets that exception
        ' through, so the loop ends instead of waiting for another pass.
        If T IsNot Nothing Then T.Abort()
    End Sub

    ''' <summary>
    ''' Elapsed runs on a thread-pool thread; stopping the timer first keeps it from firing again
    ''' before the next pass restarts it.
    ''' </summary>
    Private Sub TTimer_Tick(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles TTimer.Elapsed
        TTimer.Stop()
        Paused.Set()
    End Sub

    Private Sub StartSync()
        Dim Adapter As OleDbDataAdapter
        Dim DBT As DataTable, RStuff As New CADORecordset
        Dim I As Integer, J As Long, Flag As Boolean
        Dim Q As Long, ChangeFlag As Boolean
        Dim S As String

        ' One scratch table serves every pass and is cleared before each fill.
        DBT = New DataTable
        ' An exception outside the event handlers ends only the pass; the next one runs after the timer.
tag0:
        Try
tag:
            S = "Select [Key], Subject, Description, StartDateTime, EndDateTime, AllDayEvent, "
            S += "ReminderEnabled, ReminderInterval, ReminderUnits, OwnerKey, RecurrenceId, "
            S += "Recurrence, OriginalStartDateTime, AllProperties, DataKey from Appointments"
            Adapter = New OleDbDataAdapter(S, TDB)
            DBT.Clear()
            Adapter.Fill(DBT)
            ' The loop bound is fixed when the loop starts; the guard below stops the loop if the
            ' row count drops below it mid-loop.
            For J = 0 To DBT.Rows.Count - 1  'New records & modifications
                If J >= DBT.Rows.Count Then Exit For
                ' Fields of a Deleted row cannot be read, so such rows are skipped.
                If DBT.Rows(CInt(J)).RowState = DataRowState.Deleted Then GoTo tag1
                Flag = False
                For Q = 0 To DT.Rows.Count - 1
                    If Q >= DT.Rows.Count Then Exit For
                    ' A DT row not saved yet has a null Key and matches no database row.
                    If DT.Rows(CInt(Q)).RowState = DataRowState.Deleted OrElse IsDBNull(DT.Rows(CInt(Q))("Key")) Then GoTo tag3
                    ' Keys compare as late-bound Objects; the first DT row with the same Key ends
                    ' the search.
                    If DBT.Rows(CInt(J))("Key") = DT.Rows(CInt(Q))("Key") Then
                        'Check modify
                        Flag = True
                        ChangeFlag = False
                        ' Every DBT column name must also exist in DT, or the lookup throws and
                        ' the pass ends in the outer Catch.
                        For I = 0 To DBT.Columns.Count - 1
                            ' A byte array's ToString gives its type name, and its contents are
                            ' compared as hex text because Equals on arrays compares references.
                            If DBT.Rows(CInt(J)).Item(I).ToString = "System.Byte[]" Then
                                If BitConverter.ToString(CType(DBT.Rows(CInt(J)).Item(I), Byte())) <> BitConverter.ToString(CType(DT.Rows(CInt(Q)).Item(DBT.Columns.Item(I).ColumnName), Byte())) Then
                                    ChangeFlag = True
                                End If
                            Else
                                ' Boxed Equals needs matching type and value; two DBNull values
                                ' count as equal.
                                If Not DBT.Rows(CInt(J)).Item(I).Equals(DT.Rows(CInt(Q)).Item(DBT.Columns.Item(I).ColumnName)) Then
                                    ChangeFlag = True
                                End If
                            End If    'Check if update
                            ' The first differing column raises a single "U" event for the row,
                            ' and the column scan stops there.
                            If ChangeFlag Then
                                Try
                                    RaiseEvent RemoteModify(DBT.Rows(CInt(J)), "U")
                                Catch ex As Exception

                                End Try
                                Exit For
                            End If
                        Next
                        Exit For
                    End If
tag3:
                Next
                ' No DT row had this Key, so the row is taken as added; the single-row query
                ' confirms it still exists before "A" is raised.
                If Not Flag Then
                    'New record added--to force add event
                    S = "Select [Key] from Appointments where [Key] = " & DBT.Rows(CInt(J)).Item("Key").ToString
                    RStuff.Open(S, TDB)
                    If RStuff.EOF = False Then
                        Try
                            RaiseEvent RemoteModify(DBT.Rows(CInt(J)), "A")
                        Catch ex As Exception

                        End Try
                    End If
                End If
tag1:
            Next
            ' Second sweep: each live DT row is looked up by Key in the fresh snapshot.
            For J = 0 To DT.Rows.Count - 1  'Look for Deletes
                Flag = False
                If J >= DT.Rows.Count Then GoTo tag2
                If DT.Rows(CInt(J)).RowState = DataRowState.Deleted Then GoTo tag4
                For Q = 0 To DBT.Rows.Count - 1
                    If Q >= DBT.Rows.Count Then Exit For
                    If DBT.Rows(CInt(Q)).RowState = DataRowState.Deleted Then GoTo tag6
                    ' A DT row with a null Key counts as found, so unsaved rows are not reported
                    ' deleted.
                    If IsDBNull(DT.Rows(CInt(J))("Key")) Then
                        Flag = True
                        Exit For
                    End If
                    If DT.Rows(CInt(J))("Key") = DBT.Rows(CInt(Q))("Key") Then
                        Flag = True
                        Exit For
                    End If
tag6:
                Next
                ' Example: DT holds Keys 3 and 7 and the snapshot only 3; Key 7 is re-queried and,
                ' if nothing comes back, "D" is raised with DT's row.
                If Not Flag Then
                    'Verify record is not on database...
                    S = "Select [Key] from Appointments where [Key] = " & DT.Rows(CInt(J)).Item("Key").ToString
                    RStuff.Open(S, TDB)
                    If RStuff.EOF Then
                        'Record deleted
                        Try
                            RaiseEvent RemoteModify(DT.Rows(CInt(J)), "D")
                        Catch ex As Exception

                        End Try
                    End If
                    RStuff.Close()
                End If
tag4:
            Next
tag2:
            ' Blocks here until the tick sets Paused, then starts a new pass from the query.
            TTimer.Start()
            Paused.WaitOne()
            ' Resetting re-arms the gate so the next wait blocks until the following tick.
            Paused.Reset()
            GoTo tag
        Catch ex As Exception When Not TypeOf ex Is Threading.ThreadAbortException
            ' A failed pass, such as on a database error, waits for the timer like any other.
            TTimer.Start()
            Paused.WaitOne()
            Paused.Reset()
            ' Jumps back ahead of the Try, so the next pass runs under the same handler.
            GoTo tag0
        End Try
    End Sub
End Class
