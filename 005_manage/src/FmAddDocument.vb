''' <summary>
''' Adds or edits a client-communication document: DocType "E" an e-mail, kept as HTML (the body
''' CDocument.EmailDocument sends), "P" a postcard, kept as RTF (the text the postcard reports
''' print). The file lives in PicPath under FileName; its name and type are a Documents row.
''' </summary>
Public Class FmAddDocument

    Public DocType As String = "E"
    ''' <summary>The document's file in PicPath; empty for a new document.</summary>
    Public FileName As String = ""
    ''' <summary>A postcard's size: 3.5 x 5 inches when True, else 4 x 6.</summary>
    Public Postcard35 As Boolean = True

    Private Changed As Boolean

    Private Function DocFormat() As TXTextControl.StreamType
        If DocType = "E" Then Return TXTextControl.StreamType.HTMLFormat
        Return TXTextControl.StreamType.RichTextFormat
    End Function

    Private Sub FmAddDocument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = IIf(DocType = "E", "Email", "Postcard") & " - " & Security.Title
        ' Page size in hundredths of an inch, of the postcard size chosen in the settings (the one
        ' CDocument.PrintDocument prints in).
        If DocType = "P" Then TX.PageSize = IIf(Postcard35, New Size(500, 350), New Size(600, 400))

        If FileName <> "" Then
            EnName.Text = CStr(SQLCommand("Select DocName from Documents where FileName = ?", FileName).ExecuteScalar() & "")
            Try
                TX.Load(PicPath & FileName, DocFormat())
            Catch ex As Exception
                MsgBox("Unable to open " & PicPath & FileName & ". " & ex.Message, , Security.Title)
            End Try
        End If
        Changed = False
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        Dim Cmd As OleDb.OleDbCommand
        Dim DocId As Integer

        If Len(Trim(EnName.Text)) = 0 Then
            MsgBox("A Name must be entered.", , Security.Title)
            Exit Sub
        End If

        If FileName = "" Then
            DocId = Val(SQLCommand("Select Max(DocId) from Documents").ExecuteScalar() & "") + 1
            FileName = "Doc" & DocId & IIf(DocType = "E", ".htm", ".rtf")
            Cmd = SQLCommand("Insert into Documents (DocId, DocName, DocType, FileName) Values (?, ?, ?, ?)", DocId, Trim(EnName.Text), DocType, FileName)
        Else
            Cmd = SQLCommand("Update Documents Set DocName = ? where FileName = ?", Trim(EnName.Text), FileName)
        End If

        Try
            TX.Save(PicPath & FileName, DocFormat())
        Catch ex As Exception
            MsgBox("Unable to save " & PicPath & FileName & ". " & ex.Message, , Security.Title)
            Exit Sub
        End Try
        Cmd.ExecuteNonQuery()
        Changed = False
        Me.Close()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub Edited(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnName.TextChanged, TX.Changed
        Changed = True
    End Sub

    Private Sub FmAddDocument_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Changed Then
            If MsgBox("Are you sure you want to exit without saving changes?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_clientcomm.html")
    End Sub

End Class
