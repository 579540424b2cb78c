Option Strict Off
Option Explicit On

Friend Class FmToDo
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Stays open for the life of the form, because removing an item uses it to find the ListId
	''' behind a selected description.
	''' </summary>
	Private DsToDo As New CADORecordset
	
	
	Private Sub FmToDo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim sql As String = "Select ListId, Description, ListOrder from ToDoList where Practitioner_Code = "
		
		sql = sql & Security.PractitionerCode & " order by ListOrder"
		
		DsToDo.Open(sql, DB)
		
		Do While Not DsToDo.EOF
			LBToDo.Items.Add((DsToDo.Fields("Description").Value))
			DsToDo.MoveNext()
		Loop 
		
	End Sub
	
	Private Sub PBAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAdd.Click
		
		Dim RsTemp As New CADORecordset
		Dim strToDoTask As String
		Dim intListId, intListOrder As Short
		
		'To get list id from database
		Dim sql As String = "Select Max(ListId), Max(ListOrder) from ToDoList Where Practitioner_Code = "
		
		sql = sql & Security.PractitionerCode
		
		RsTemp.Open(sql, DB)
		
		' Max returns null when the practitioner has no rows, so each counter then starts at zero;
		' otherwise, for example, a maximum ListId of 4 gives 5 here.
		If IsDBNull(RsTemp.Fields(0).Value) Then
			intListId = 0
		Else
			intListId = RsTemp.Fields(0).Value + 1
		End If
		
		If IsDBNull(RsTemp.Fields(1).Value) Then
			intListOrder = 0
		Else
			intListOrder = RsTemp.Fields(1).Value + 1
		End If
		
		RsTemp.Close()
		
		strToDoTask = InputBox("Enter Task:", Security.Title)
		
		
		' An empty entry exits the same way, so no blank task is saved.
		If strToDoTask = "" Then Exit Sub  'pressed cancel
		
		
		intListId = intListId + 1
		
		sql = "Insert into ToDoList (ListId, Practitioner_Code, Description, CreateDate, "
		sql = sql & "ListOrder) Values (" & intListId & ", " & Security.PractitionerCode 

		' Single quotes in the task are doubled so the text stays inside the SQL literal, and the
		' timestamp is wrapped in # delimiters in an explicit month-first format.
		sql = sql & ", '" & Replace(strToDoTask, "'", "''") & "', #" & Format(Now, "MM\/dd\/yyyy HH:mm:ss") & "#, "
		
		sql = sql & intListOrder & ")"
		
		DC.Execute(sql)
		
		DsToDo.Requery()
		
		LBToDo.Items.Add((strToDoTask))
		
	End Sub
	
	Private Sub PBDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDone.Click
		Me.Close()
	End Sub
	
	Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Trainer_ToDo.htm", "B")
	End Sub
	
	Private Sub PBRemove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBRemove.Click
		
		Dim index As Short
		Dim sql As String
		
		If LBToDo.SelectedIndex = - 1 Then
			
			MsgBox("Select an item from the list before it can be deleted.", MsgBoxStyle.OkOnly, Security.Title)
		Else
			If MsgBoxResult.Yes = MsgBox("Are you sure you wish to delete this item?", MsgBoxStyle.YesNo, Security.Title) Then
				index = LBToDo.SelectedIndex
				
				DsToDo.MoveFirst()
				
				' The row is matched by its description text, not by list position, and the search
				' starts from the first record.
				DsToDo.FindandMove("Description = '" & Replace(LBToDo.SelectedItem, "'", "''") & "'")
				
				sql = "Delete from ToDoList where ListId = " & DsToDo.Fields("ListId").Value
				
				sql = sql & " and Practitioner_Code = " & Security.PractitionerCode
				
				DC.Execute(sql)
				
				DsToDo.Requery()
				
				LBToDo.Items.RemoveAt(LBToDo.SelectedIndex)
				
				
				' Keeps an item selected after the delete: removing the top item selects the new
				' top item, and otherwise the item above is selected, so deleting index 3 selects
				' 2.
				If index = 0 And LBToDo.Items.Count > 0 Then
					LBToDo.SelectedIndex = index
				ElseIf LBToDo.Items.Count > 0 Then 
					LBToDo.SelectedIndex = index - 1
				End If
				
			End If
		End If
		
	End Sub
End Class
