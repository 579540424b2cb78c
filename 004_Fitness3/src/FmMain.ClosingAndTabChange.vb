' Handles the main form's closing and its tab switching. Leaving a tab first goes through
' ChangeTab, which saves or confirms that tab's pending data and can veto the move. Only after
' that does TBMain_ActiveTabChanging load the newly chosen tab. The close handler, the Add and
' Search buttons and the medical sub-tabs all call ChangeTab in the same way before they replace
' the current view. On close the form also stores its bounds and releases the open client. Once
' the stored backup date has passed, it copies expro4.mdb into a rotating set of three backups or
' to a one-off path.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win


Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closing is cancelled when the active tab refuses to be left, so unsaved data keeps the form
    ''' open. Otherwise the form stores its settings, releases the client and may run a backup. It
    ''' then ends the process unless this close is a logout.
    ''' </summary>
    Private Sub FmMain_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim LastBackup As Date
        Dim FirstBackup As Date
        Dim OldestBackupName As String = ""

        If Not ChangeTab(CShort(TBMain.ActiveTab.Index)) Then
            eventArgs.Cancel = True
        Else
            PBSearch.Focus()
            SetReg("X", Me.Left.ToString)
            SetReg("Y", Me.Top.ToString)
            SetReg("Width", Me.Width.ToString)
            SetReg("Height", Me.Height.ToString)

            If Not Client Is Nothing Then
                ' Clears the open flag for the current client so the record is not left marked as
                ' open after exit.
                DC.Execute("Update Client Set OpenClient = False where ClientId = " & Client.ClientId)
            End If
            ' Removes this workstation's row, keyed by the stored network code. Single quotes are
            ' doubled so a quote in the code cannot end the SQL string.
            DC.Execute("Delete From MakerNetwork where NetworkCode = '" & GetReg("NetworkCode", "").Replace("'", "''") & "'")


            ' An unreadable stored date falls back to the current time.
            Try
                LastBackup = CDate(GetReg("Backup", Now))
            Catch ex As Exception
                LastBackup = Now
            End Try

            ' The stored value is the date the next backup is due, which is written at the end of
            ' this block. It is not the date of the last backup.
            If Now >= LastBackup Then

                'Backup Database
                Cursor.Current = Cursors.WaitCursor
                ' The connection is closed before the .mdb file is copied, so the copy is taken
                ' from a closed database.
                DB.Close()
                Dim msg As New FmProgressMsg
                msg.Msg = "Backing up data."
                msg.Show()
                msg.Refresh()
                ' The short pause gives the progress window time to appear before the copy runs on
                ' the same thread.
                System.Threading.Thread.Sleep(500)

                Dim BackupPath As String
                ' Dir returns an empty string when the folder is missing. The default backup
                ' folder is therefore created even when another folder is configured.
                If Dir(DBMPath & "backup", FileAttribute.Directory) = "" Then
                    IO.Directory.CreateDirectory(DBMPath & "backup")
                End If
                ' A non-empty BackupDir is a one-off target path, used by the Else branch and
                ' cleared after use. Otherwise the rotating backups go to BackupDirectory, or to
                ' the default folder.
                If GetReg("BackupDir", "") = "" Then
                    If GetReg("BackupDirectory", "") = "" Then
                        BackupPath = DBMPath & "backup\"
                    Else
                        BackupPath = GetReg("BackupDirectory", "")
                    End If

                    'determine oldest backup file and if last 3 backups have been made
                    FirstBackup = CDate("1/1/2100")
                    ' FirstBackup starts far in the future, so the first matching file always
                    ' becomes the oldest candidate. Only names containing backup1, backup2 or
                    ' backup3 .mdb are counted.
                    Dim FileCount As Int16 = 0
                    Dim fille As String
                    Dim Files() As String = System.IO.Directory.GetFiles(BackupPath, "Backup*.mdb")
                    For Each fille In Files
                        If fille.ToUpper.Contains("BACKUP1.MDB") Or fille.ToUpper.Contains("BACKUP2.MDB") Or fille.ToUpper.Contains("BACKUP3.MDB") Then
                            Dim lastchanged As Date
                            lastchanged = IO.File.GetLastWriteTime(fille)
                            FileCount = FileCount + 1
                            If lastchanged < FirstBackup Then
                                OldestBackupName = fille
                                FirstBackup = lastchanged
                            End If
                        End If
                    Next
                    'if 3 full backups have happened then replace the oldest backup file with the new backup
                    If FileCount < 3 Then
                        ' Example: with backup1.mdb and backup2.mdb present, FileCount is 2 and
                        ' the copy goes to backup3.mdb. With all three present, the file with the
                        ' earliest last write time is overwritten.
                        FileCopy(DBMPath & "expro4.mdb", BackupPath & "backup" & CStr(FileCount + 1) & ".mdb")
                    Else
                        FileCopy(DBMPath & "expro4.mdb", OldestBackupName)
                    End If
                Else
                    FileCopy(DBMPath & "expro4.mdb", GetReg("BackupDir", ""))
                    ' Clearing BackupDir sends the next due backup back to the rotating set.
                    SetReg("BackupDir", "")
                End If
                ' Schedules the next backup BackupDays days ahead, or 14 days when that setting is
                ' unset; a backup taken now with the default falls due again two weeks out.
                SetReg("Backup", DateAdd("d", CInt(GetReg("BackupDays", "14")), Now))
                msg.Close()
                Cursor.Current = Cursors.Default
            End If
            ' When not logging out, the connection is closed and End terminates the application at
            ' once. On logout the handler simply returns.
            If Not Logout Then
                If Not DB.State = ConnectionState.Closed Then DB.Close()
                End
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the form to the no-client state. It releases the open client in the database, sets
    ''' Client to Nothing and NoClient to True, and empties each tab through the tabs' own clear
    ''' routines. It saves nothing, so the callers in this file run ChangeTab first.
    ''' </summary>
    Public Sub ClearMain()
        TBMain.SelectedTab = TBMain.Tabs(0)
        If Not Client Is Nothing Then DC.Execute("Update Client Set OpenClient = False where Clientid = " & Client.ClientId)
        Client = Nothing
        NoClient = True
        LClient.Text = ""
        LAge.Text = ""
        LCategories.Text = ""
        LMedical.Text = ""
        'Medical
        TBMedical.SelectedTab = TBMedical.Tabs(0)
        TBNutrInfo.SelectedTab = TBNutrInfo.Tabs(0)
        ' The clear buttons' handlers are reused to reset the questionnaires and are passed
        ' Nothing for their event arguments.
        PBPARQClear_Click(Me, Nothing)
        PBHRQClear_Click(Me, Nothing)
        PBCustomClear_Click(Me, Nothing)
        EnMedications.Text = ""
        EnAilments.Text = ""
        EnSurgeries.Text = ""
        EnAllergies.Text = ""
        EnOtherNotes.Text = ""
        'Goals
        PlanHistory = Nothing
        ' PlanHistory and Plan are set to Nothing before their refreshes, so those refreshes run
        ' with no data.
        RefreshHistoryInfo()
        Plan = Nothing
        GRPlan.DataSource = Nothing
        RefreshNutParams()
        'Diet Plan
        TBPlanDays.Tabs.Clear()
        TBTests.SelectedTab = TBTests.Tabs(0)
        TRSelected.Nodes.Clear()
        ClearExerciseProgram()
        PBClearReport_Click(Me, Nothing)

    End Sub

    Private Sub SplitContainer1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer1.Resize
        ' Pins the left pane at 178 pixels on every resize. Add and Search restore the same width.
        SplitContainer1.SplitterDistance = 178
    End Sub

    ''' <summary>
    ''' Validates and saves the tab being left and returns False to keep the user on it. T is the
    ''' TBMain tab index, and the Select works on T-1, so tab 1 (Demographic) is case 0. Tab 0 and
    ''' tab 13 match no case and always pass.
    ''' </summary>
    Public Function ChangeTab(ByRef T As Int16, Optional ByRef F As Int16 = 0) As Boolean
        Dim MsgResult As Int16
        ChangeTab = True
        ' Example: leaving the Tests tab, index 7, selects case 6.
        Select Case T - 1
            Case Is = 0 'Demographic
                ' Demographic data is marked unchanged only when the client saves. A failed save
                ' blocks the switch.
                If Client.Save(Me) Then
                    Changed = False
                Else : ChangeTab = False
                End If
            Case Is = 1 'Medical
                SaveClientMedical()
                Changed = False
            Case Is = 2 'Goals
            Case Is = 3 'Weight
                ' Weight is saved without resetting Changed, unlike the medical case.
                SaveClientWeight()
            Case Is = 4 'Diet Hx
            Case Is = 5 'Diet Plan
            Case Is = 6 'Tests
                'check for selected tests
                If TRSelected.Nodes.Count > 0 Then

                    MsgResult = MsgBox("Are you sure you wish to leave this screen without performing the selected tests? Selected Tests will not be saved.", MsgBoxStyle.YesNoCancel, Security.Title)
                    If MsgResult = vbNo Or MsgResult = vbCancel Then
                        ChangeTab = False
                        Exit Function
                    End If
                End If
            Case Is = 7 'Test Results
            Case Is = 8 'Exercises
            Case Is = 9 'Exercise Prog
                If Not Exercises Is Nothing Then
                    If Exercises.Count > 0 Then
                        ' Yes saves the program and No clears it, and both reset Changed. Cancel
                        ' keeps the tab.
                        MsgResult = MsgBox("Do you want to save the exercise details before leaving this screen? Click Save Program to save the exercise program.", MsgBoxStyle.YesNoCancel, Security.Title)
                        If MsgResult = vbCancel Then
                            ChangeTab = False
                            Exit Function
                        Else
                            If MsgResult = vbYes Then
                                SaveExerciseProgram()
                                Changed = False
                            Else
                                ClearExerciseProgram()
                                Changed = False
                            End If

                        End If
                    End If
                End If
            Case Is = 10 'Exercise Results
                ' The user is asked only when something changed. Yes saves against the active
                ' exercise node, but only after ValidExerciseResults passes, and an invalid result
                ' keeps the tab. No discards by resetting Changed, and Cancel stays.
                If Changed Then
                    MsgResult = MsgBox("Do you wish to save the Exercise Results before leaving this screen?", MsgBoxStyle.YesNoCancel, Security.Title)
                    If MsgResult = vbYes Then
                        If ValidExerciseResults() Then
                            SaveExerciseResults(TRRExercise.ActiveNode)
                        Else
                            ChangeTab = False
                            Exit Function
                        End If
                    Else
                        If MsgResult = vbCancel Then
                            ChangeTab = False
                            Exit Function
                        Else
                            Changed = False
                        End If
                    End If
                End If
            Case Is = 11 'reports
        End Select
    End Function

    ''' <summary>
    ''' Runs before TBMain switches. Without a client the user cannot leave tab 0. With no client or
    ''' no selected tab, the switch is allowed without saving. Otherwise the old tab must pass
    ''' ChangeTab before the target tab is loaded.
    ''' </summary>
    Private Sub TBMain_ActiveTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TBMain.ActiveTabChanging
        If NoClient = True And (Not TBMain.SelectedTab Is Nothing) AndAlso TBMain.SelectedTab.Index = 0 Then
            MsgBox("Either search for an existing Client or add a new Client to continue.", MsgBoxStyle.OkOnly Or MsgBoxStyle.OkOnly, Security.Title)
            e.Cancel = True
            Exit Sub
        End If

        ' Search and Add set NoClient to True around their switch to tab 0, so this return skips
        ' the ChangeTab they have already run.
        If NoClient = True Or TBMain.SelectedTab Is Nothing Then
            Exit Sub
        End If

        If Not ChangeTab(CShort(TBMain.SelectedTab.Index)) Then
            e.Cancel = True
        Else
            'Setup Next Tab
            Select Case e.Tab.Index
                Case Is = 1 'Demographic
                    GetClientDemo()
                Case Is = 2 'Medical
                    GetClientMedical()
                Case Is = 3 'Goals
                    GetClientGoals()
                Case Is = 4 'Weight
                    GetClientWeight()
                Case 5 'Diet Hx
                    GetClientDietHistory()
                Case Is = 6 'Diet Plans
                    GetDietPlans()
                Case Is = 7 'Tests
                    RBTestsGoals.Checked = True
                    GetClientTests(1)
                    GetClientProtocols()
                Case Is = 8 'Test Results
                    GetClientTestResults()
                Case Is = 9 'Exercises
                    GetClientExercises()
                Case Is = 10 'Exercise Program
                    ' The program grid is filled only from the exercises already held in
                    ' Exercises.
                    If Not Exercises Is Nothing Then
                        Exercises.PopulateGR(GRExercises)
                    End If
                Case Is = 11 'Exercise Results
                    GetClientExerciseResults()
                Case Is = 12 'Reports
                    PopulateReports()
                Case Is = 13 'Forms
                    GetClientForms()
                    GetClientHandouts()
            End Select
        End If
    End Sub
   
    Private Sub TBMedical_ActiveTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TBMedical.ActiveTabChanging
        ' ChangeTab(2) maps to the Medical case, so each sub-tab change saves the medical data.
        ' That case never returns False, so this handler does not block the change.
        If Not ChangeTab(2) Then
            e.Cancel = True

        End If

    End Sub

    Private Sub PBAdd_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles PBAdd.Click
        Dim ClientCount As New CADORecordset
        Dim Add As New FmAddClient
        'Exit if Demo and client count >= 2

        If Security.Demo Then
            ' Demo copies stop at two clients with practitioner code 1. The recordset is closed on
            ' both paths.
            ClientCount.Open("Select Count(*) from Client where Practitioner_Code = 1", DB)
            If ClientCount.Fields(0).Value >= 2 Then
                MsgBox("Only two clients are allowed in the demonstration copy. Please work with the two clients or purchase the software.", MsgBoxStyle.OkOnly, Security.Title)
                ClientCount.Close()
                Exit Sub
            End If
            ClientCount.Close()
        End If

        ' The current tab is saved first, as for a search.
        If Not ChangeTab(CShort(TBMain.ActiveTab.Index)) Then Exit Sub
        ClearMain()
        SplitContainer1.SplitterDistance = 178
        Add.ShowDialog(Me)

        ' ClearMain set NoClient to True, so a False value here means the dialog made a new client
        ' current.
        If Not NoClient Then
            NoClient = True
            ' Setting NoClient to True for the switch lets the tab-changing handler allow it
            ' without saving again.
            TBMain.SelectedTab = TBMain.Tabs(0)
            NoClient = False
            GetClientDemo()
            UpdateMedicalStatus()
        End If

    End Sub

    Private Sub PBSearch_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles PBSearch.Click
        Dim Search As New FmSearch
        ' The current tab is saved before the search opens. A cancelled search, or one with no
        ' chosen client, leaves the form as it was.
        If Not ChangeTab(CShort(TBMain.ActiveTab.Index)) Then Exit Sub
        Search.ShowDialog(Me)
        If Not Search.CancelFlag AndAlso Not Search.Client Is Nothing Then
            NoClient = True
            TBMain.SelectedTab = TBMain.Tabs(0)
            NoClient = False
            ' ClearMain releases the previous client and sets NoClient back to True, so NoClient
            ' is set False again once the new client is loaded.
            ClearMain()
            Client = Search.Client
            GetClientDemo()
            GetClientWeight()
            GetClientMedical()
            UpdatePARQStatus()
            UpdateHRQStatus()
            GetClientWeightCalc()
            RefreshClientWeight()
            NoClient = False
            SplitContainer1.SplitterDistance = 178

            ' The freshly loaded tabs start unchanged, so leaving them does not prompt.
            Changed = False
        Else
        End If



    End Sub

End Class
