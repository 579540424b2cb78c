''' <summary>
''' Adds Client to an upcoming class chosen from the appointments held by FMain.DInfo. Client and
''' FMain must be assigned before the form loads. Load wraps each appointment in a CAppointment and
''' keeps only future, non-variance classes. On OK, the client is added, the appointment is saved,
''' and then the purchase is checked. The form stays open if that check fails.
''' </summary>
Public Class FmClasses

    Public Client As CClient
    Public FMain As FmMain

    Private Sub FmClasses_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsTemp As New CADORecordset
        Dim Appt As Infragistics.Win.UltraWinSchedule.Appointment
        Dim Cappt As CAppointment

        For Each Appt In FMain.DInfo.Appointments
            Cappt = New CAppointment(Appt, DialogStatus.UNKNOWN)
            ' Variances are left out, so the list shows only the base class appointments.
            If Cappt.HasDateInFuture And Cappt.IsClass And Not Cappt.IsVariance Then
                LBClass.Items.Add(Cappt)
            End If
        Next

    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        'make sure an item is selected.
        If LBClass.SelectedIndex = -1 Then
            MsgBox("A class must be selected in order to add the client to it.", _
                    MsgBoxStyle.OkOnly, Security.Title)
        Else
            Dim Ap As CAppointment = LBClass.SelectedItem
            ' This stops the same client from being added to a class twice.
            If (Ap.ClientIsInAppointment(Client.ClientId)) Then
                MsgBox("The client is already scheduled for this class.", MsgBoxStyle.OkOnly, Security.Title)
            Else
                Ap.AddClient(Client)
                Ap.SaveAppointment()
                ' The appointment has already been saved at this point. If the purchase check
                ' fails, the client stays booked and only the closing of the form is skipped.
                If Not Ap.CheckIfPurchased(Client, True) Then
                    Exit Sub
                End If
                Me.Close()
            End If
        End If
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_schedule_manage.html#edit")
    End Sub
End Class
