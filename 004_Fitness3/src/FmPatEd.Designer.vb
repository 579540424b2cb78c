Partial Friend Class FmPatEd
	Inherits System.Windows.Forms.Form
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents ABSave As System.Windows.Forms.MenuItem
	Public WithEvents ABLoad As System.Windows.Forms.MenuItem
	Public WithEvents Dummy2 As System.Windows.Forms.MenuItem
	Public WithEvents ABPrint As System.Windows.Forms.MenuItem
	Public WithEvents ABExit As System.Windows.Forms.MenuItem
    Public WithEvents ABFile As System.Windows.Forms.MenuItem
	Public WithEvents ABUndo As System.Windows.Forms.MenuItem
	Public WithEvents ABRedo As System.Windows.Forms.MenuItem
	Public WithEvents Dummy3 As System.Windows.Forms.MenuItem
	Public WithEvents ABCut As System.Windows.Forms.MenuItem
	Public WithEvents ABCopy As System.Windows.Forms.MenuItem
	Public WithEvents ABPaste As System.Windows.Forms.MenuItem
	Public WithEvents ABDelete As System.Windows.Forms.MenuItem
	Public WithEvents Dummy0 As System.Windows.Forms.MenuItem
	Public WithEvents ABSearch As System.Windows.Forms.MenuItem
	Public WithEvents ABReplace As System.Windows.Forms.MenuItem
    Public WithEvents ABEdit As System.Windows.Forms.MenuItem
	Public WithEvents ABParagraphBar As System.Windows.Forms.MenuItem
	Public WithEvents ABRuler As System.Windows.Forms.MenuItem
	Public WithEvents ABStatusBar As System.Windows.Forms.MenuItem
	Public WithEvents Dummy5 As System.Windows.Forms.MenuItem
	Public WithEvents ABControlCharacters As System.Windows.Forms.MenuItem
	Public WithEvents Dummy6 As System.Windows.Forms.MenuItem
	Public WithEvents _ABZoomItem_1 As System.Windows.Forms.MenuItem
	Public WithEvents _ABZoomItem_2 As System.Windows.Forms.MenuItem
	Public WithEvents _ABZoomItem_3 As System.Windows.Forms.MenuItem
	Public WithEvents _ABZoomItem_4 As System.Windows.Forms.MenuItem
	Public WithEvents _ABZoomItem_5 As System.Windows.Forms.MenuItem
	Public WithEvents ABZoom As System.Windows.Forms.MenuItem
	Public WithEvents ABView As System.Windows.Forms.MenuItem
	Public WithEvents ABFixed As System.Windows.Forms.MenuItem
	Public WithEvents ABImage As System.Windows.Forms.MenuItem
	Public WithEvents ABCharacter As System.Windows.Forms.MenuItem
    Public WithEvents ABParagraph As System.Windows.Forms.MenuItem
	Public WithEvents ABFormat As System.Windows.Forms.MenuItem
	Public WithEvents ABHelp As System.Windows.Forms.MenuItem
	Public MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents TXButton As TXTextControl.ButtonBar
	Friend WithEvents TXRuler As TXTextControl.RulerBar
	Friend WithEvents TXStatusBar As TXTextControl.StatusBar
	Friend WithEvents TXMain As TXTextControl.TextControl
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ABRename As System.Windows.Forms.MenuItem
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me._ABZoomItem_1 = New System.Windows.Forms.MenuItem
        Me._ABZoomItem_2 = New System.Windows.Forms.MenuItem
        Me._ABZoomItem_3 = New System.Windows.Forms.MenuItem
        Me._ABZoomItem_4 = New System.Windows.Forms.MenuItem
        Me._ABZoomItem_5 = New System.Windows.Forms.MenuItem
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.ABFile = New System.Windows.Forms.MenuItem
        Me.ABSave = New System.Windows.Forms.MenuItem
        Me.ABLoad = New System.Windows.Forms.MenuItem
        Me.Dummy2 = New System.Windows.Forms.MenuItem
        Me.ABPrint = New System.Windows.Forms.MenuItem
        Me.ABExit = New System.Windows.Forms.MenuItem
        Me.ABEdit = New System.Windows.Forms.MenuItem
        Me.ABUndo = New System.Windows.Forms.MenuItem
        Me.ABRedo = New System.Windows.Forms.MenuItem
        Me.Dummy3 = New System.Windows.Forms.MenuItem
        Me.ABCut = New System.Windows.Forms.MenuItem
        Me.ABCopy = New System.Windows.Forms.MenuItem
        Me.ABPaste = New System.Windows.Forms.MenuItem
        Me.ABDelete = New System.Windows.Forms.MenuItem
        Me.Dummy0 = New System.Windows.Forms.MenuItem
        Me.ABSearch = New System.Windows.Forms.MenuItem
        Me.ABReplace = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ABRename = New System.Windows.Forms.MenuItem
        Me.ABView = New System.Windows.Forms.MenuItem
        Me.ABParagraphBar = New System.Windows.Forms.MenuItem
        Me.ABRuler = New System.Windows.Forms.MenuItem
        Me.ABStatusBar = New System.Windows.Forms.MenuItem
        Me.Dummy5 = New System.Windows.Forms.MenuItem
        Me.ABControlCharacters = New System.Windows.Forms.MenuItem
        Me.Dummy6 = New System.Windows.Forms.MenuItem
        Me.ABZoom = New System.Windows.Forms.MenuItem
        Me.ABImage = New System.Windows.Forms.MenuItem
        Me.ABFixed = New System.Windows.Forms.MenuItem
        Me.ABFormat = New System.Windows.Forms.MenuItem
        Me.ABCharacter = New System.Windows.Forms.MenuItem
        Me.ABParagraph = New System.Windows.Forms.MenuItem
        Me.ABHelp = New System.Windows.Forms.MenuItem
        Me.TXButton = New TXTextControl.ButtonBar
        Me.TXRuler = New TXTextControl.RulerBar
        Me.TXStatusBar = New TXTextControl.StatusBar
        Me.TXMain = New TXTextControl.TextControl
        Me.SuspendLayout()
        '
        '_ABZoomItem_1
        '
        Me._ABZoomItem_1.Index = 0
        Me._ABZoomItem_1.Text = "30%"
        '
        '_ABZoomItem_2
        '
        Me._ABZoomItem_2.Index = 1
        Me._ABZoomItem_2.Text = "50%"
        '
        '_ABZoomItem_3
        '
        Me._ABZoomItem_3.Index = 2
        Me._ABZoomItem_3.Text = "75%"
        '
        '_ABZoomItem_4
        '
        Me._ABZoomItem_4.Checked = True
        Me._ABZoomItem_4.Index = 3
        Me._ABZoomItem_4.Text = "100%"
        '
        '_ABZoomItem_5
        '
        Me._ABZoomItem_5.Index = 4
        Me._ABZoomItem_5.Text = "200%"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABFile, Me.ABEdit, Me.ABView, Me.ABImage, Me.ABFormat, Me.ABHelp})
        '
        'ABFile
        '
        Me.ABFile.Index = 0
        Me.ABFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABSave, Me.ABLoad, Me.Dummy2, Me.ABPrint, Me.ABExit})
        Me.ABFile.Text = "&File"
        '
        'ABSave
        '
        Me.ABSave.Index = 0
        Me.ABSave.Text = "&Save"
        '
        'ABLoad
        '
        Me.ABLoad.Index = 1
        Me.ABLoad.Text = "&Import..."
        '
        'Dummy2
        '
        Me.Dummy2.Index = 2
        Me.Dummy2.Text = "-"
        '
        'ABPrint
        '
        Me.ABPrint.Index = 3
        Me.ABPrint.Text = "&Print..."
        '
        'ABExit
        '
        Me.ABExit.Index = 4
        Me.ABExit.Text = "&Close"
        '
        'ABEdit
        '
        Me.ABEdit.Index = 1
        Me.ABEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABUndo, Me.ABRedo, Me.Dummy3, Me.ABCut, Me.ABCopy, Me.ABPaste, Me.ABDelete, Me.Dummy0, Me.ABSearch, Me.ABReplace, Me.MenuItem1, Me.ABRename})
        Me.ABEdit.Text = "&Edit"
        '
        'ABUndo
        '
        Me.ABUndo.Index = 0
        Me.ABUndo.Text = "&Undo"
        '
        'ABRedo
        '
        Me.ABRedo.Index = 1
        Me.ABRedo.Text = "&Redo"
        '
        'Dummy3
        '
        Me.Dummy3.Index = 2
        Me.Dummy3.Text = "-"
        '
        'ABCut
        '
        Me.ABCut.Index = 3
        Me.ABCut.Text = "&Cut"
        '
        'ABCopy
        '
        Me.ABCopy.Index = 4
        Me.ABCopy.Text = "C&opy"
        '
        'ABPaste
        '
        Me.ABPaste.Index = 5
        Me.ABPaste.Text = "&Paste"
        '
        'ABDelete
        '
        Me.ABDelete.Index = 6
        Me.ABDelete.Text = "&Delete"
        '
        'Dummy0
        '
        Me.Dummy0.Index = 7
        Me.Dummy0.Text = "-"
        '
        'ABSearch
        '
        Me.ABSearch.Index = 8
        Me.ABSearch.Text = "&Search"
        '
        'ABReplace
        '
        Me.ABReplace.Index = 9
        Me.ABReplace.Text = "R&eplace"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 10
        Me.MenuItem1.Text = "-"
        '
        'ABRename
        '
        Me.ABRename.Index = 11
        Me.ABRename.Text = "Re&name Form/Topic"
        '
        'ABView
        '
        Me.ABView.Index = 2
        Me.ABView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABParagraphBar, Me.ABRuler, Me.ABStatusBar, Me.Dummy5, Me.ABControlCharacters, Me.Dummy6, Me.ABZoom})
        Me.ABView.Text = "&View"
        '
        'ABParagraphBar
        '
        Me.ABParagraphBar.Checked = True
        Me.ABParagraphBar.Index = 0
        Me.ABParagraphBar.Text = "&Paragraph Bar"
        '
        'ABRuler
        '
        Me.ABRuler.Checked = True
        Me.ABRuler.Index = 1
        Me.ABRuler.Text = "&Ruler"
        '
        'ABStatusBar
        '
        Me.ABStatusBar.Checked = True
        Me.ABStatusBar.Index = 2
        Me.ABStatusBar.Text = "&Status Bar"
        '
        'Dummy5
        '
        Me.Dummy5.Index = 3
        Me.Dummy5.Text = "-"
        '
        'ABControlCharacters
        '
        Me.ABControlCharacters.Index = 4
        Me.ABControlCharacters.Text = "&Control Characters"
        '
        'Dummy6
        '
        Me.Dummy6.Index = 5
        Me.Dummy6.Text = "-"
        '
        'ABZoom
        '
        Me.ABZoom.Index = 6
        Me.ABZoom.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me._ABZoomItem_1, Me._ABZoomItem_2, Me._ABZoomItem_3, Me._ABZoomItem_4, Me._ABZoomItem_5})
        Me.ABZoom.Text = "&Zoom"
        '
        'ABImage
        '
        Me.ABImage.Index = 3
        Me.ABImage.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABFixed})
        Me.ABImage.Text = "Add &Image"
        '
        'ABFixed
        '
        Me.ABFixed.Index = 0
        Me.ABFixed.Text = "At &Fixed Position..."
        '
        'ABFormat
        '
        Me.ABFormat.Index = 4
        Me.ABFormat.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABCharacter, Me.ABParagraph})
        Me.ABFormat.Text = "F&ormat"
        '
        'ABCharacter
        '
        Me.ABCharacter.Index = 0
        Me.ABCharacter.Text = "&Character..."
        '
        'ABParagraph
        '
        Me.ABParagraph.Index = 1
        Me.ABParagraph.Text = "&Paragraph..."
        '
        'ABHelp
        '
        Me.ABHelp.Index = 5
        Me.ABHelp.Text = "&Help"
        '
        'TXButton
        '
        Me.TXButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.TXButton.Location = New System.Drawing.Point(0, 0)
        Me.TXButton.Name = "TXButton"
        Me.TXButton.Size = New System.Drawing.Size(782, 28)
        Me.TXButton.TabIndex = 0
        Me.TXButton.Text = "ButtonBar1"
        '
        'TXRuler
        '
        Me.TXRuler.Dock = System.Windows.Forms.DockStyle.Top
        Me.TXRuler.Location = New System.Drawing.Point(0, 28)
        Me.TXRuler.Name = "TXRuler"
        Me.TXRuler.Size = New System.Drawing.Size(782, 25)
        Me.TXRuler.TabIndex = 1
        Me.TXRuler.Text = "RulerBar1"
        '
        'TXStatusBar
        '
        Me.TXStatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TXStatusBar.Location = New System.Drawing.Point(0, 475)
        Me.TXStatusBar.Name = "TXStatusBar"
        Me.TXStatusBar.Size = New System.Drawing.Size(782, 20)
        Me.TXStatusBar.TabIndex = 2
        '
        'TXMain
        '
        Me.TXMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXMain.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TXMain.Location = New System.Drawing.Point(0, 53)
        Me.TXMain.Name = "TXMain"
        Me.TXMain.Size = New System.Drawing.Size(782, 422)
        Me.TXMain.TabIndex = 0
        Me.TXMain.ViewMode = TXTextControl.ViewMode.PageView
        '
        'FmPatEd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(782, 495)
        Me.Controls.Add(Me.TXMain)
        Me.Controls.Add(Me.TXRuler)
        Me.Controls.Add(Me.TXButton)
        Me.Controls.Add(Me.TXStatusBar)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(115, 165)
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(642, 500)
        Me.Name = "FmPatEd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Education Topic"
        Me.ResumeLayout(False)

    End Sub
End Class
