' Shows a list of document records of one type (forms when FormType is "F", topics otherwise) and
' lets administrators add, edit or delete them. GetForms fills the shared recordset DsForms and
' the list box in the same order by name. Delete and Edit then find the selected row again in
' DsForms by its name. Add creates a database row and a file name, then opens FmPatEd on them, and
' it removes the row again if no ".tx" file exists afterwards. Every change ends by calling
' GetForms to reload the list.
Option Strict Off
Option Explicit On
Friend Class FmForms
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the caller before the form loads, because Load uses it for the title and for the
    ''' query filter.
    ''' </summary>
    Public FormType As String
    ''' <summary>
    ''' Stays open after GetForms, so the buttons can read FormId, FormCode and FormFile for the
    ''' selected name.
    ''' </summary>
    Dim DsForms As New CADORecordset

Private Sub FmForms_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
Dim Retval As Boolean
	
	If FormType = "F" Then
		Me.Text = "View/Edit Forms"
	Else
		Me.Text = "View/Edit Topics"
	End If
	Retval = GetForms()
End Sub
	
Function GetForms() As Boolean
Dim SQL As String

	SQL = "Select FormId, FormCode, FormName, FormFile from Forms where FormType = '" & Replace(FormType, "'", "''") & "' "
	' Module checks only add conditions. Without module 17, only rows with NutFlag False are
	' listed. Without module 15, only rows with NutFlag True are listed. Without both, no row can
	' match.
	If Not Security.GetModule(12) Then
		SQL = SQL & "and Module12 = False "
	End If
	If Not Security.GetModule(17) Then
		SQL = SQL & "and NutFlag = False "
	End If
	If Not Security.GetModule(15) Then
		SQL = SQL & "and NutFlag = True "
	End If
	SQL = SQL & "order by FormName"
	DsForms.Open(SQL, DB)
	LBForms.Items.Clear()
	While Not DsForms.EOF
		LBForms.Items.Add(DsForms.Fields("FormName").Value)
		DsForms.MoveNext()
	End While
	GetForms = True
End Function

Private Sub PBAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAdd.Click
Dim RS As New CADORecordset
Dim FormFile As String
Dim FmPt As New FmPatEd
Dim SQL As String
Dim ID As Short
Dim FileNumber As String
Dim FormCode, FormName As String
	If Not Security.IsAdmin Then
		MsgBox("Only Administrative users may add documents.")
		Exit Sub
	End If
	FormName = InputBox("Please enter the name for the new document:", Security.Title)
	FormName = DeQuote(FormName, False)
	If FormName.Trim().Length = 0 Then Exit Sub
	If FormName.Trim().Length > 50 Then
		MsgBox("The name can only be 50 characters long.", , Security.Title)
		Exit Sub
	End If
	' The registry value "Master" picks the code "E"; any other value picks "U". IDs are numbered
	' separately for each code.
	FormCode = IIf(GetReg("Master", "False") = "True", "E", "U")
	
	SQL = "Select Max(FormId) from Forms where "
	SQL = SQL & "FormCode = '" & FormCode & "'"
	RS.Open(SQL, DB)
	' An empty set gives Max = Null, so numbering starts at 1. Otherwise, a max of 41 gives 42.
	If IsDBNull(RS.Fields(0).Value) Then
		ID = 1
	Else
		ID = RS.Fields(0).Value + 1
	End If
	RS.Close()
	
	' Pads to six digits: 42 becomes "00000042", which is cut to "000042", so the file name is
	' "FU000042" when the code is "U".
	FileNumber = "000000" & ID.ToString()
	FileNumber = FileNumber.Substring(FileNumber.Length - 6)

	FormFile = "F" & FormCode & FileNumber
	
	SQL = "Insert into Forms (FormId, FormCode, FormType, FormName, FormFile, NutFlag) Values ("
	SQL += ID & ", '" & FormCode & "', '" & Replace(FormType, "'", "''") & "', '" & FormName & "', '" & FormFile & "', "
	SQL += IIf(Security.GetModule(17), "True", "False") & ")"
	DC.Execute(SQL)
	
	FmPt.FileName = FormFile
	FmPt.FormId = ID
	FmPt.FormCode = FormCode
	FmPt.ShowDialog(Me)
	' If the editor closed without creating the ".tx" file in PicPath, the newly inserted row is
	' removed.
	If Dir(PicPath & FormFile & ".tx") = "" Then
		SQL = "Delete from Forms where FormType = '" & Replace(FormType, "'", "''") & "' and FormId = " & ID
		SQL = SQL & " and FormCode = '" & FormCode & "'"
		DC.Execute(SQL)
	End If
	GetForms()
End Sub

Private Sub PBDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDelete.Click
Dim SQL As String
    If Not Security.IsAdmin Then
        MsgBox("Only Administrative users may delete documents.")
        Exit Sub
    End If
	If LBForms.SelectedIndex = -1 Then
		MsgBox("Select a document in order to delete it.", , Security.Title)
		Exit Sub
	End If
	If MsgBoxResult.No = MsgBox("Are you sure you want to delete this document?", MsgBoxStyle.YesNo, Security.Title) Then
		Exit Sub
	End If
	DsForms.MoveFirst()
	' Searches from the first row by name, so when two names are the same, the first match wins.
	DsForms.FindandMove("FormName = '" & LBForms.SelectedItem & "'")
	SQL = "Delete from Forms where FormId = " & DsForms.Fields("FormId").Value.ToString & " and "
	SQL = SQL & "FormCode = '" & DsForms.Fields("FormCode").Value & "'"
	DC.Execute(SQL)
	' Deletes the row first. A missing or locked file is then ignored.
	Try
		Kill(PicPath & DsForms.Fields("FormFile").Value & ".tx")
	Catch ex As Exception
	End Try
	GetForms()
End Sub

Private Sub PBDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDone.Click
	Me.Close()
End Sub

Private Sub PBEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEdit.Click
Dim FmPt As New FmPatEd
	If Not Security.IsAdmin Then
		MsgBox("Only Administrative users may edit documents.")
		Exit Sub
	End If
	If LBForms.SelectedIndex = -1 Then
		MsgBox("Select a document to edit it.")
		Exit Sub
	End If
	DsForms.MoveFirst()
	DsForms.FindandMove("FormName = '" & LBForms.SelectedItem & "'")
	FmPt.FileName = DsForms.Fields("FormFile").value
	FmPt.FormId = DsForms.Fields("FormId").value
	FmPt.FormCode = DsForms.Fields("FormCode").value
	FmPt.ShowDialog(Me)
End Sub

Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
    If FormType = "F" Then
        AppHelp(Me, "Form_Add.htm", "F")
    Else
        AppHelp(Me, "Topic_Add.htm", "F")
    End If
End Sub
End Class
