' Edits the free-text explanation stored in NutDef for one nutrient. The caller sets NutId and
' Description before showing the form. Load reads the explanation into EnText and clears Changed,
' and edits set it again. Closing with unsaved edits asks whether to save, discard or stay.
Option Strict Off
Option Explicit On

Friend Class FmNutDescription
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set by any edit to EnText and cleared after loading or saving. FormClosing prompts only
	''' while it is true.
	''' </summary>
	Dim Changed As Boolean
	Public NutId As Short
	Public Description As String
	
	Private Sub EnText_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnText.TextChanged
        Changed = True

    End Sub

    Private Sub FmNutDescription_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim RsLoc As CADORecordset = New CADORecordset
        Dim SQL As String

        Me.Text = "Edit Description for " & Description

        SQL = "Select Explanation from NutDef where NutId = "
        SQL = SQL & CStr(NutId)
        RsLoc.Open(SQL, DB)
        ' A null Explanation is shown as empty text.
        EnText.Text = IIf(IsDBNull(RsLoc.Fields(0).Value), "", RsLoc.Fields(0).Value)
        RsLoc.Close()
        ' Reset here because filling EnText raises TextChanged, which would otherwise mark the
        ' freshly loaded text as edited.
        Changed = False

    End Sub
	
	Private Sub FmNutDescription_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim answer As Microsoft.VisualBasic.MsgBoxResult
		
		If Changed Then
			answer = MsgBox("Do you wish to save before exiting?", MsgBoxStyle.YesNoCancel, Security.Title)
			If answer = MsgBoxResult.Cancel Then
				' Cancel keeps the form open, and No closes it without saving.
				eventArgs.Cancel = True
			ElseIf answer = MsgBoxResult.Yes Then 
				SaveScreen()
			End If
		End If
	End Sub
	
	Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
		Me.Close()
	End Sub
	
	Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Edit_Description.htm", "N")
    End Sub
	
	Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
		' SaveScreen clears Changed, so the Close that follows raises FormClosing without a
		' prompt.
		SaveScreen()
		Me.Close()
	End Sub

	Private Function SaveScreen() As Boolean
		Dim Text As String
		Dim SQL As String
		'Save the current screen
		Text = DeQuote(EnText.Text, False)
		' An empty entry is stored as a single space.
		If Len(Text) = 0 Then Text = " "
		SQL = "Update NutDef Set Explanation = '" & Text & "' where NutId = "
		SQL = SQL & CStr(NutId)
		DC.Execute(SQL)
		Changed = False
		SaveScreen = True

	End Function

End Class
