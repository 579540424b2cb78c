Imports System.Net

Public Class FmDownloadProgress
    Public Source, Target As String
    ''' <summary>
    ''' The download runs on this client in the background. Its completion handler sets
    ''' DownloadDone, and the timer checks that flag to close the form.
    ''' </summary>
    Private WithEvents myWebClient As New WebClient()
    Private DownloadDone As Boolean = False

    ''' <summary>
    ''' On error or cancel, the partial file at Target is deleted, and a failed delete is ignored.
    ''' The dialog result becomes Abort so the caller can detect the failure. DownloadDone is set in
    ''' every case.
    ''' </summary>
    Private Sub myWebClient_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles myWebClient.DownloadFileCompleted
        If e.Error IsNot Nothing OrElse e.Cancelled Then
            Try
                IO.File.Delete(Target)
            Catch
            End Try
            Me.DialogResult = DialogResult.Abort
        End If
        DownloadDone = True
    End Sub


    Private Sub FmDownloadProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myWebClient.DownloadFileAsync(New Uri(Source), Target)
        LStatus.Text = "Downloading upgrade patch. After downloading " + Security.Title + " will close and the patch will be run."
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The bar only cycles to show activity and wraps to 0 at Maximum. It does not show real
        ' download progress.
        PBar.Value += 1
        If (PBar.Value = PBar.Maximum) Then
            PBar.Value = 0
        End If
        If myWebClient.IsBusy = False AndAlso DownloadDone Then
            Me.Close()
        End If
    End Sub
End Class
