Imports System.IO
Imports Keyoti.RapidSpell
''' <summary>
''' Edits one formatted text document in a TX Text Control editor, with optional button, ruler and
''' status bars, a spell checker and a rename command for the record behind it. On Load, the bars
''' and spell checker are wired up and the document is read from PicPath plus FileName plus ".tx".
''' Edit events raise the Changed counter, and loading and saving reset it. Closing asks SaveEd
''' whether to save and can cancel the close. Printing goes through CTopic and then closes the form,
''' which runs the same save prompt.
''' </summary>
Friend Class FmPatEd

    Public FileName As String
    Public FormId As Short
    Public FormCode As String
    Private Spell As New RapidSpellAsYouType
    ''' <summary>
    ''' Counts unsaved edits. Edit and image events raise it, ImageCreated lowers it, Load and
    ''' SavePE set it to 0, and SaveEd treats any value above 0 as unsaved.
    ''' </summary>
    Private Changed As Integer

	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
    Public Sub ABCharacter_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABCharacter.Click
        TXMain.FontDialog()

    End Sub
	
    Public Sub ABControlCharacters_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABControlCharacters.Click

        ' Flips the display of control characters, and the menu check mark follows the control's
        ' new state.
        TXMain.ControlChars = Not TXMain.ControlChars
        ABControlCharacters.Checked = TXMain.ControlChars

    End Sub
	
    Public Sub ABCopy_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABCopy.Click

        TXMain.Copy()

    End Sub
	
    Public Sub ABCut_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABCut.Click

        TXMain.Cut()

    End Sub
	
    Public Sub ABDelete_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABDelete.Click

        ' Replaces the current selection with an empty string, which removes the selected text.
        TXMain.Selection.Text = ""

    End Sub
	
    Public Sub ABExit_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABExit.Click

        Me.Close()

    End Sub
	
    Public Sub ABFixed_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABFixed.Click
		Dim iDP As Point
		Dim iImageCtrl As TXTextControl.Image
		
		' The image is inserted at the caret with this fixed Point as its size argument.
		iDP = New Point(1450, 1450)
		
		iImageCtrl = New TXTextControl.Image
		iImageCtrl.SaveMode = TXTextControl.ImageSaveMode.Reference
		
		TXMain.Images.Add(iImageCtrl, iDP, TXTextControl.ImageInsertionMode.AtInsertionPoint)
        ' ImageCreated subtracts one when the control raises it, so the net change of an insertion
        ' depends on which events fire.
        Changed = Changed + 1
    End Sub
	
    Public Sub ABHelp_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABHelp.Click

        AppHelp(Me, "Forms.htm", "F")

    End Sub
	
    Public Sub ABLoad_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABLoad.Click
        Dim reply As Integer
        Dim LSettings As TXTextControl.LoadSettings = New TXTextControl.LoadSettings()

        ' The warning appears only when the document holds non-blank text; an empty or
        ' whitespace-only document is replaced without asking.
        If Len(Trim(TXMain.Text)) > 0 Then
            reply = MsgBox("By importing a file you will lose your current document.  Are you sure you want to do this?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Security.Title)
            If reply = MsgBoxResult.No Then Exit Sub
        End If

        Try
            TXMain.Load(TXTextControl.StreamType.MSWord Or TXTextControl.StreamType.RichTextFormat, LSettings)
        Catch ex As Exception
            MsgBox("Unable to load document. Error: " + ex.Message)
            Exit Sub
        End Try

        ' Page margins and size are copied only when LoadSettings reports a loaded file name. The
        ' counter below is raised either way.
        If Not (LSettings.LoadedFile = "") Then
            TXMain.PageMargins = LSettings.PageMargins
            TXMain.PageSize = LSettings.PageSize
        End If
        Changed = Changed + 1
    End Sub
	
    Public Sub ABParagraph_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABParagraph.Click

        TXMain.ParagraphFormatDialog()

    End Sub
	
    Public Sub ABParagraphBar_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABParagraphBar.Click

        ' Toggles the bar and shrinks or grows the editor by the bar's height, so the space they
        ' use together stays the same.
        TXButton.Visible = Not TXButton.Visible
        ABParagraphBar.Checked = TXButton.Visible
        If TXButton.Visible Then
            TXMain.Height = TXMain.Height - TXButton.Height
        Else
            TXMain.Height = TXMain.Height + TXButton.Height
        End If

        TXButton.Top = 0

    End Sub
	
    Public Sub ABPaste_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABPaste.Click

        TXMain.Paste()

    End Sub
	
    Public Sub ABPrint_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABPrint.Click
        Dim Cmenu As MenuItem
		Dim Ich As Short
        Dim ChkCh As Boolean

        Ich = 0
        ChkCh = (Me.Changed <> 0)

        ' Demo mode blocks printing and shows a supplier name and phone read from the registry,
        ' with built-in defaults.
        If Security.Demo Then
            MsgBox("Handouts may not be printed while running the demo. Please call " & GetReg("Supplier", "Northwind Health Supply") & " at " & GetReg("SupplierPhone", "1-800-555-0100") & " to order program.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        For Each Cmenu In MainMenu1.MenuItems(2).MenuItems
            If Cmenu.Checked Then Exit For
            Ich = Ich + 1
        Next Cmenu

        Dim CP As New CTopic(Me.FormId, Me.FormCode)
        CP.Print(True, TXMain, "")

        Me.Changed = If(ChkCh, 1, 0)
        Cursor.Current = Cursors.Default
        ' Closing here raises the Closing event, which runs the SaveEd prompt.
        Me.Close()

    End Sub
	
    Public Sub ABRedo_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABRedo.Click

        TXMain.Redo()

    End Sub
	
    Public Sub ABReplace_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABReplace.Click

        TXMain.Replace()

    End Sub
	
    Public Sub ABRuler_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABRuler.Click

        TXRuler.Visible = Not TXRuler.Visible
        ABRuler.Checked = TXRuler.Visible
        If TXRuler.Visible Then
            TXMain.Height = TXMain.Height - TXRuler.Height
        Else
            TXMain.Height = TXMain.Height + TXRuler.Height
        End If

        TXRuler.Top = 0

    End Sub
	
    Public Sub ABSave_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABSave.Click

        Me.SavePE()

    End Sub
	
    Public Sub ABSearch_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABSearch.Click
        TXMain.Find()
    End Sub
	
    Public Sub ABStatusBar_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABStatusBar.Click

        TXStatusBar.Visible = Not TXStatusBar.Visible
        ABStatusBar.Checked = TXStatusBar.Visible
        If TXStatusBar.Visible Then
            TXMain.Height = TXMain.Height - TXStatusBar.Height
        Else
            TXMain.Height = TXMain.Height + TXStatusBar.Height
        End If

    End Sub
	
    Public Sub ABUndo_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ABUndo.Click

        TXMain.Undo()

    End Sub
	
    Public Sub ABZoomItem_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _ABZoomItem_1.Click, _ABZoomItem_2.Click, _ABZoomItem_3.Click, _ABZoomItem_4.Click, _ABZoomItem_5.Click
		Dim NZoom As Short
		Dim Ich As Short
		
		' Val reads the leading number of the clicked item's text, e.g. "150%" gives 150, which
		' becomes the zoom. The loop then unchecks all five zoom items before checking the clicked
		' one.
		NZoom = Val(eventSender.Text)
		TXMain.ZoomFactor = NZoom
		
		For Ich = 0 To 4
			Me.MainMenu1.MenuItems(2).MenuItems(6).MenuItems(Ich).Checked = False
		Next Ich
		eventSender.Checked = True
	End Sub
	
    Private Sub FmPatEd_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Icon = FMain.Icon
        Me.Changed = 0
        TXMain.ButtonBar = TXButton
        TXMain.RulerBar = TXRuler
        TXMain.StatusBar = TXStatusBar

        Spell.UserDictionaryFile = PicPath & "CustomDic.Dic"
        Spell.TextComponent = New TXTextControlAdapter(TXMain)

        ' FileName arrives as a bare name and is turned into a full path, e.g. "Diet" becomes
        ' PicPath & "Diet.tx". The form must therefore be loaded only once per instance.
        Me.FileName = PicPath + Me.FileName + ".tx"

        ' If the load fails for an existing file, the user is warned and saving is disabled. If
        ' the file is missing, the form simply starts with an empty new document.
        Try
            TXMain.Load(Me.FileName, TXTextControl.StreamType.InternalUnicodeFormat)
        Catch ex As Exception
            If File.Exists(Me.FileName) Then
                MsgBox("Unable to load document. Error: " + ex.Message, MsgBoxStyle.OkOnly, Security.Title)
                ABSave.Enabled = False
            End If
        End Try

        Me.MainMenu1.MenuItems(2).MenuItems(0).Checked = True
        Spell.ForceCheckAll()
        TXMain.Focus()
        ' Reset again because loading and the full spell check can raise change events.
        Me.Changed = 0
    End Sub
	
    ''' <summary>
    ''' Refuses to save blank or whitespace-only text and returns False. Otherwise it writes to the
    ''' full FileName path and clears the counter.
    ''' </summary>
    Public Function SavePE() As Boolean
        If Len(Trim(TXMain.Text)) < 1 Then
            MsgBox("You must enter text in order to save.", MsgBoxStyle.OkOnly, Security.Title)
            SavePE = False
            Exit Function
        End If
        TXMain.Save(FileName, TXTextControl.StreamType.InternalUnicodeFormat)
        Changed = 0
        SavePE = True
    End Function

    ''' <summary>
    ''' Returns False to stop the form closing. If saving is disabled, OK discards the edits and
    ''' Cancel keeps the form open. Otherwise the style flags add up to 2 + 1 = 3, which is
    ''' YesNoCancel. Cancel keeps the form open, Yes saves and stays open if SavePE refuses, and No
    ''' closes without saving.
    ''' </summary>
    Public Function SaveEd() As Boolean
        Dim reply As Short
		Dim reply2 As Short
        SaveEd = True
        If Changed > 0 Then

            If Not Me.ABSave.Enabled Then
                reply = MsgBox("Unable to save changes in Original Education Topic. Only Topics created by the user may be changed.", MsgBoxStyle.OkCancel, Security.Title)
                If reply = MsgBoxResult.Cancel Then SaveEd = False
            Else
                reply2 = MsgBox("The text has been changed. Do you wish to save the changes?", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Security.Title)
                If reply2 = MsgBoxResult.Cancel Then
                    SaveEd = False
                ElseIf reply2 = MsgBoxResult.Yes Then
                    If Not SavePE() Then SaveEd = False
                End If
            End If
        End If

    End Function

    Private Sub FmPatEd_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Not SaveEd() Then e.Cancel = True
    End Sub

    Private Sub TXMain_ImageCreated(ByVal sender As Object, ByVal e As TXTextControl.ImageEventArgs) Handles TXMain.ImageCreated

        ' Any error, including an empty FileName where Mid is called with position 0, jumps to L0
        ' and skips the rest.
        On Error GoTo L0
        Dim Ct As String

        Dim TH As String = ""
        Dim FD As String = e.Image.FileName
        Dim ich As Short = FD.Length

        ' Scans backward from the last character and keeps characters until a "\" or "/" is found,
        ' leaving only the file name. For example, "C:\img\a.png" gives "a.png", and the image is
        ' then pointed at PicPath & "a.png".
        Do
            Ct = Mid(FD, ich, 1)
            If Not (Ct = "\" Or Ct = "/") Then TH = Ct & TH
            ich -= 1
        Loop While Not (ich = 0 Or Ct = "\" Or Ct = "/")

        e.Image.FileName = PicPath + TH

        ' Offsets one change event, so creating the image does not count as an edit by itself.
        Changed -= 1

L0:
    End Sub

    Private Sub TXMain_ImageMoved(ByVal sender As Object, ByVal e As TXTextControl.ImageEventArgs) Handles TXMain.ImageMoved
        Changed += 1
    End Sub

    Private Sub TXMain_ImageDeleted(ByVal sender As Object, ByVal e As TXTextControl.ImageEventArgs) Handles TXMain.ImageDeleted
        Changed += 1
    End Sub

    Private Sub TXMain_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXMain.Changed
        Me.Changed += 1
    End Sub

    Private Sub ABRename_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABRename.Click
        Dim resp As String
        Dim SQL As String
        Dim FMd As New CTopic(Me.FormId, Me.FormCode)

        ' The prompt is pre-filled with the current description. Cancelling or entering blank text
        ' yields "", and nothing is updated.
        resp = InputBox("Please enter the new name for the Form/Topic:", "Rename Form/Topic", FMd.Description)
        resp = Common.DeQuote(resp.Trim, False)
        If resp = "" Then Exit Sub
        ' Updates only the Forms row that matches both this FormId and this FormCode.
        SQL = "Update Forms Set FormName = '" & resp & "' where FormId = " & Me.FormId.ToString
        SQL += " and FormCode = '" & Me.FormCode & "' "
        Module1.DC.Execute(SQL)

    End Sub

End Class
