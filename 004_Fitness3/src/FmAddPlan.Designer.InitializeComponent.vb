Partial Class FmAddPlan
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim appearance2 As Infragistics.Win.Appearance
		Dim appearance3 As Infragistics.Win.Appearance
		Dim appearance4 As Infragistics.Win.Appearance
		Dim appearance5 As Infragistics.Win.Appearance
		Dim appearance6 As Infragistics.Win.Appearance
		Dim appearance7 As Infragistics.Win.Appearance
		Dim appearance8 As Infragistics.Win.Appearance
		Dim appearance9 As Infragistics.Win.Appearance
		Dim appearance10 As Infragistics.Win.Appearance
		Dim appearance11 As Infragistics.Win.Appearance
		Dim appearance12 As Infragistics.Win.Appearance
		Dim appearance13 As Infragistics.Win.Appearance
		Dim appearance14 As Infragistics.Win.Appearance
		Dim appearance15 As Infragistics.Win.Appearance
		Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
		Dim ultraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DietHistory", -1)
		appearance2 = New Infragistics.Win.Appearance
		appearance3 = New Infragistics.Win.Appearance
		appearance4 = New Infragistics.Win.Appearance
		appearance5 = New Infragistics.Win.Appearance
		appearance6 = New Infragistics.Win.Appearance
		appearance7 = New Infragistics.Win.Appearance
		appearance8 = New Infragistics.Win.Appearance
		appearance9 = New Infragistics.Win.Appearance
		appearance10 = New Infragistics.Win.Appearance
		appearance11 = New Infragistics.Win.Appearance
		appearance12 = New Infragistics.Win.Appearance
		appearance13 = New Infragistics.Win.Appearance
		appearance14 = New Infragistics.Win.Appearance
		appearance15 = New Infragistics.Win.Appearance
		Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		DateButton1 = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
		Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.UltraTabPageControl20 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.LBDishes = New System.Windows.Forms.ListBox
		Me.CMSearch = New System.Windows.Forms.ComboBox
		Me.PBPrint = New System.Windows.Forms.Button
		Me.PBView = New System.Windows.Forms.Button
		Me.PBSave = New System.Windows.Forms.Button
		Me.LWarning = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.PBOk = New System.Windows.Forms.Button
		Me.PBRemoveDay = New System.Windows.Forms.Button
		Me.PBAddDay = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		Me.GEdit = New System.Windows.Forms.GroupBox
		Me.PBAdd = New System.Windows.Forms.Button
		Me.PBEdit = New System.Windows.Forms.Button
		Me.PBDelete = New System.Windows.Forms.Button
		Me.LBFoods = New System.Windows.Forms.ListBox
		Me.PBExplanation = New System.Windows.Forms.Button
		Me.RBFood = New System.Windows.Forms.RadioButton
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.RBDish = New System.Windows.Forms.RadioButton
		Me.PBSelect = New System.Windows.Forms.Button
		Me.EnFood = New System.Windows.Forms.TextBox
		Me.PBSearch = New System.Windows.Forms.Button
		Me.LDate = New System.Windows.Forms.Label
		Me.EnPlan = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.GRPlan = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.ABPopup = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.ABViewEdit = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
		Me.ABAlternatives = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
		Me.ABFavorite = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
		Me.ABMoveUp = New System.Windows.Forms.ToolStripMenuItem
		Me.ABMoveDown = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
		Me.ABCut = New System.Windows.Forms.ToolStripMenuItem
		Me.ABCopy = New System.Windows.Forms.ToolStripMenuItem
		Me.ABPaste = New System.Windows.Forms.ToolStripMenuItem
		Me.ABRemove = New System.Windows.Forms.ToolStripMenuItem
		Me.TBDays = New Infragistics.Win.UltraWinTabControl.UltraTabControl
		Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
		Me._Frame_13 = New System.Windows.Forms.Panel
		Me.PBViewDetails = New System.Windows.Forms.Button
		Me.RBPlanFood = New System.Windows.Forms.RadioButton
		Me.RBMeal = New System.Windows.Forms.RadioButton
		Me.RBDay = New System.Windows.Forms.RadioButton
		Me.RBPlan = New System.Windows.Forms.RadioButton
		Me._Label_72 = New System.Windows.Forms.Label
		Me._Label_73 = New System.Windows.Forms.Label
		Me._Label_75 = New System.Windows.Forms.Label
		Me._Label_76 = New System.Windows.Forms.Label
		Me._Label_85 = New System.Windows.Forms.Label
		Me._Label_86 = New System.Windows.Forms.Label
		Me._Label_87 = New System.Windows.Forms.Label
		Me.LChol = New System.Windows.Forms.Label
		Me.LFiber = New System.Windows.Forms.Label
		Me.LCal = New System.Windows.Forms.Label
		Me.LFat = New System.Windows.Forms.Label
		Me.LCarb = New System.Windows.Forms.Label
		Me.LProtein = New System.Windows.Forms.Label
		Me.LSatFat = New System.Windows.Forms.Label
		Me.LSodium = New System.Windows.Forms.Label
		Me._Label_42 = New System.Windows.Forms.Label
		Me.EnDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
		Me.LId = New System.Windows.Forms.Label
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.LSearch = New System.Windows.Forms.Label
		Me.LDescription = New System.Windows.Forms.Label
		Me.LDatabase = New System.Windows.Forms.Label
		Me.CmDatabase = New Infragistics.Win.UltraWinEditors.UltraComboEditor
		Me.LCategory = New System.Windows.Forms.Label
		Me.CmCategory = New System.Windows.Forms.ComboBox
		Me.PBCopyDay = New System.Windows.Forms.Button
		Me.PBRandomize = New System.Windows.Forms.Button
		Me.PBTemplate = New System.Windows.Forms.Button
		Me.GEdit.SuspendLayout()
		Me.Frame2.SuspendLayout()
		CType(Me.GRPlan, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ABPopup.SuspendLayout()
		CType(Me.TBDays, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TBDays.SuspendLayout()
		Me._Frame_13.SuspendLayout()
		CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CmDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'UltraTabPageControl18
		'
		Me.UltraTabPageControl18.Location = New System.Drawing.Point(2, 21)
		Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
		Me.UltraTabPageControl18.Size = New System.Drawing.Size(463, 0)
		'
		'UltraTabPageControl19
		'
		Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
		Me.UltraTabPageControl19.Size = New System.Drawing.Size(463, 0)
		'
		'UltraTabPageControl20
		'
		Me.UltraTabPageControl20.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl20.Name = "UltraTabPageControl20"
		Me.UltraTabPageControl20.Size = New System.Drawing.Size(463, 0)
		'
		'LBDishes
		'
		Me.LBDishes.BackColor = System.Drawing.SystemColors.Window
		Me.LBDishes.Cursor = System.Windows.Forms.Cursors.Default
		Me.LBDishes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LBDishes.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LBDishes.ItemHeight = 14
		Me.LBDishes.Location = New System.Drawing.Point(4, 84)
		Me.LBDishes.Name = "LBDishes"
		Me.LBDishes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LBDishes.Size = New System.Drawing.Size(309, 340)
		Me.LBDishes.Sorted = True
		Me.LBDishes.TabIndex = 75
		'
		'CMSearch
		'
		Me.CMSearch.BackColor = System.Drawing.SystemColors.Window
		Me.CMSearch.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CMSearch.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMSearch.Items.AddRange(New Object() {"Contains All Words", "Begins With", "Contains Phrase"})
		Me.CMSearch.Location = New System.Drawing.Point(84, 135)
		Me.CMSearch.Name = "CMSearch"
		Me.CMSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMSearch.Size = New System.Drawing.Size(133, 22)
		Me.CMSearch.TabIndex = 5
		Me.CMSearch.Visible = False
		'
		'PBPrint
		'
		Me.PBPrint.BackColor = System.Drawing.SystemColors.Control
		Me.PBPrint.BackgroundImage = Global.Fitness3.My.Resources.Resources.print_D
		Me.PBPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBPrint.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBPrint.Location = New System.Drawing.Point(650, 466)
		Me.PBPrint.Name = "PBPrint"
		Me.PBPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBPrint.Size = New System.Drawing.Size(63, 32)
		Me.PBPrint.TabIndex = 19
		Me.PBPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBPrint.UseVisualStyleBackColor = False
		'
		'PBView
		'
		Me.PBView.BackColor = System.Drawing.SystemColors.Control
		Me.PBView.BackgroundImage = Global.Fitness3.My.Resources.Resources.view_D
		Me.PBView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBView.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBView.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBView.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBView.Location = New System.Drawing.Point(720, 466)
		Me.PBView.Name = "PBView"
		Me.PBView.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBView.Size = New System.Drawing.Size(63, 32)
		Me.PBView.TabIndex = 20
		Me.PBView.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBView.UseVisualStyleBackColor = False
		'
		'PBSave
		'
		Me.PBSave.BackColor = System.Drawing.SystemColors.Control
		Me.PBSave.BackgroundImage = Global.Fitness3.My.Resources.Resources.save_program_custom
		Me.PBSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBSave.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBSave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBSave.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBSave.Location = New System.Drawing.Point(316, 502)
		Me.PBSave.Name = "PBSave"
		Me.PBSave.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBSave.Size = New System.Drawing.Size(78, 38)
		Me.PBSave.TabIndex = 22
		Me.PBSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBSave.UseVisualStyleBackColor = False
		'
		'LWarning
		'
		Me.LWarning.BackColor = System.Drawing.Color.Transparent
		Me.LWarning.Cursor = System.Windows.Forms.Cursors.Default
		Me.LWarning.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LWarning.ForeColor = System.Drawing.Color.Red
		Me.LWarning.Location = New System.Drawing.Point(277, 429)
		Me.LWarning.Name = "LWarning"
		Me.LWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LWarning.Size = New System.Drawing.Size(108, 28)
		Me.LWarning.TabIndex = 78
		Me.LWarning.Text = "This plan does not have a description."
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(238, 469)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(138, 29)
		Me.Label1.TabIndex = 77
		Me.Label1.Text = "Right-click on recipe or food to view or delete it."
		'
		'PBOk
		'
		Me.PBOk.BackColor = System.Drawing.SystemColors.Control
		Me.PBOk.BackgroundImage = Global.Fitness3.My.Resources.Resources.save_exit_check
		Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBOk.Location = New System.Drawing.Point(238, 502)
		Me.PBOk.Name = "PBOk"
		Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBOk.Size = New System.Drawing.Size(66, 38)
		Me.PBOk.TabIndex = 21
		Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBOk.UseVisualStyleBackColor = False
		'
		'PBRemoveDay
		'
		Me.PBRemoveDay.BackColor = System.Drawing.SystemColors.Control
		Me.PBRemoveDay.BackgroundImage = Global.Fitness3.My.Resources.Resources.remove_day
		Me.PBRemoveDay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBRemoveDay.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBRemoveDay.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBRemoveDay.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBRemoveDay.Location = New System.Drawing.Point(443, 466)
		Me.PBRemoveDay.Name = "PBRemoveDay"
		Me.PBRemoveDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBRemoveDay.Size = New System.Drawing.Size(63, 32)
		Me.PBRemoveDay.TabIndex = 16
		Me.PBRemoveDay.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBRemoveDay.UseVisualStyleBackColor = False
		'
		'PBAddDay
		'
		Me.PBAddDay.BackColor = System.Drawing.SystemColors.Control
		Me.PBAddDay.BackgroundImage = Global.Fitness3.My.Resources.Resources.add_day
		Me.PBAddDay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAddDay.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBAddDay.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBAddDay.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBAddDay.Location = New System.Drawing.Point(376, 466)
		Me.PBAddDay.Name = "PBAddDay"
		Me.PBAddDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBAddDay.Size = New System.Drawing.Size(63, 32)
		Me.PBAddDay.TabIndex = 15
		Me.PBAddDay.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBAddDay.UseVisualStyleBackColor = False
		'
		'PBCancel
		'
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = Global.Fitness3.My.Resources.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBCancel.Location = New System.Drawing.Point(407, 502)
		Me.PBCancel.Name = "PBCancel"
		Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBCancel.Size = New System.Drawing.Size(66, 38)
		Me.PBCancel.TabIndex = 23
		Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBCancel.UseVisualStyleBackColor = False
		'
		'PBHelp
		'
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = Global.Fitness3.My.Resources.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBHelp.Location = New System.Drawing.Point(485, 502)
		Me.PBHelp.Name = "PBHelp"
		Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBHelp.Size = New System.Drawing.Size(66, 38)
		Me.PBHelp.TabIndex = 24
		Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBHelp.UseVisualStyleBackColor = False
		'
		'GEdit
		'
		Me.GEdit.BackColor = System.Drawing.Color.Transparent
		Me.GEdit.Controls.Add(Me.PBAdd)
		Me.GEdit.Controls.Add(Me.PBEdit)
		Me.GEdit.Controls.Add(Me.PBDelete)
		Me.GEdit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GEdit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GEdit.Location = New System.Drawing.Point(5, 475)
		Me.GEdit.Name = "GEdit"
		Me.GEdit.Padding = New System.Windows.Forms.Padding(0)
		Me.GEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GEdit.Size = New System.Drawing.Size(227, 65)
		Me.GEdit.TabIndex = 10
		Me.GEdit.TabStop = False
		Me.GEdit.Text = "Foods:"
		'
		'PBAdd
		'
		Me.PBAdd.BackColor = System.Drawing.SystemColors.Control
		Me.PBAdd.BackgroundImage = Global.Fitness3.My.Resources.Resources.add_A
		Me.PBAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBAdd.Location = New System.Drawing.Point(8, 16)
		Me.PBAdd.Name = "PBAdd"
		Me.PBAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBAdd.Size = New System.Drawing.Size(66, 38)
		Me.PBAdd.TabIndex = 0
		Me.PBAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBAdd.UseVisualStyleBackColor = False
		'
		'PBEdit
		'
		Me.PBEdit.BackColor = System.Drawing.SystemColors.Control
		Me.PBEdit.BackgroundImage = Global.Fitness3.My.Resources.Resources.edit_A
		Me.PBEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBEdit.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBEdit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBEdit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBEdit.Location = New System.Drawing.Point(78, 16)
		Me.PBEdit.Name = "PBEdit"
		Me.PBEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBEdit.Size = New System.Drawing.Size(66, 38)
		Me.PBEdit.TabIndex = 1
		Me.PBEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBEdit.UseVisualStyleBackColor = False
		'
		'PBDelete
		'
		Me.PBDelete.BackColor = System.Drawing.SystemColors.Control
		Me.PBDelete.BackgroundImage = Global.Fitness3.My.Resources.Resources.delete_A
		Me.PBDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDelete.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBDelete.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBDelete.Location = New System.Drawing.Point(148, 16)
		Me.PBDelete.Name = "PBDelete"
		Me.PBDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBDelete.Size = New System.Drawing.Size(66, 38)
		Me.PBDelete.TabIndex = 2
		Me.PBDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBDelete.UseVisualStyleBackColor = False
		'
		'LBFoods
		'
		Me.LBFoods.BackColor = System.Drawing.SystemColors.Window
		Me.LBFoods.Cursor = System.Windows.Forms.Cursors.Default
		Me.LBFoods.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LBFoods.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LBFoods.ItemHeight = 14
		Me.LBFoods.Location = New System.Drawing.Point(4, 187)
		Me.LBFoods.Name = "LBFoods"
		Me.LBFoods.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LBFoods.Size = New System.Drawing.Size(309, 242)
		Me.LBFoods.Sorted = True
		Me.LBFoods.TabIndex = 8
		Me.LBFoods.Visible = False
		'
		'PBExplanation
		'
		Me.PBExplanation.BackColor = System.Drawing.SystemColors.Control
		Me.PBExplanation.BackgroundImage = Global.Fitness3.My.Resources.Resources.add_description
		Me.PBExplanation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBExplanation.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBExplanation.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBExplanation.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBExplanation.Location = New System.Drawing.Point(319, 388)
		Me.PBExplanation.Name = "PBExplanation"
		Me.PBExplanation.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBExplanation.Size = New System.Drawing.Size(66, 38)
		Me.PBExplanation.TabIndex = 14
		Me.PBExplanation.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBExplanation.UseVisualStyleBackColor = False
		'
		'RBFood
		'
		Me.RBFood.BackColor = System.Drawing.Color.Transparent
		Me.RBFood.Checked = True
		Me.RBFood.Cursor = System.Windows.Forms.Cursors.Default
		Me.RBFood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBFood.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RBFood.Location = New System.Drawing.Point(82, 14)
		Me.RBFood.Name = "RBFood"
		Me.RBFood.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RBFood.Size = New System.Drawing.Size(65, 19)
		Me.RBFood.TabIndex = 1
		Me.RBFood.TabStop = True
		Me.RBFood.Text = "Foods"
		Me.RBFood.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.Color.Transparent
		Me.Frame2.Controls.Add(Me.RBDish)
		Me.Frame2.Controls.Add(Me.RBFood)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(9, 30)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(160, 36)
		Me.Frame2.TabIndex = 2
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Search for:"
		'
		'RBDish
		'
		Me.RBDish.BackColor = System.Drawing.Color.Transparent
		Me.RBDish.Cursor = System.Windows.Forms.Cursors.Default
		Me.RBDish.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBDish.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RBDish.Location = New System.Drawing.Point(10, 14)
		Me.RBDish.Name = "RBDish"
		Me.RBDish.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RBDish.Size = New System.Drawing.Size(69, 19)
		Me.RBDish.TabIndex = 0
		Me.RBDish.TabStop = True
		Me.RBDish.Text = "Recipes"
		Me.RBDish.UseVisualStyleBackColor = False
		'
		'PBSelect
		'
		Me.PBSelect.BackColor = System.Drawing.SystemColors.Control
		Me.PBSelect.BackgroundImage = Global.Fitness3.My.Resources.Resources.select_food
		Me.PBSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBSelect.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBSelect.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBSelect.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBSelect.Location = New System.Drawing.Point(103, 435)
		Me.PBSelect.Name = "PBSelect"
		Me.PBSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBSelect.Size = New System.Drawing.Size(66, 38)
		Me.PBSelect.TabIndex = 9
		Me.PBSelect.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBSelect.UseVisualStyleBackColor = False
		'
		'EnFood
		'
		Me.EnFood.AcceptsReturn = True
		Me.EnFood.BackColor = System.Drawing.SystemColors.Window
		Me.EnFood.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnFood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnFood.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnFood.Location = New System.Drawing.Point(3, 160)
		Me.EnFood.MaxLength = 0
		Me.EnFood.Name = "EnFood"
		Me.EnFood.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnFood.Size = New System.Drawing.Size(214, 20)
		Me.EnFood.TabIndex = 6
		'
		'PBSearch
		'
		Me.PBSearch.BackColor = System.Drawing.SystemColors.Control
		Me.PBSearch.BackgroundImage = Global.Fitness3.My.Resources.Resources.search
		Me.PBSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBSearch.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBSearch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBSearch.Location = New System.Drawing.Point(224, 149)
		Me.PBSearch.Name = "PBSearch"
		Me.PBSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBSearch.Size = New System.Drawing.Size(63, 32)
		Me.PBSearch.TabIndex = 7
		Me.PBSearch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBSearch.UseVisualStyleBackColor = False
		'
		'LDate
		'
		Me.LDate.BackColor = System.Drawing.Color.Transparent
		Me.LDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.LDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LDate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LDate.Location = New System.Drawing.Point(570, 11)
		Me.LDate.Name = "LDate"
		Me.LDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LDate.Size = New System.Drawing.Size(84, 11)
		Me.LDate.TabIndex = 76
		Me.LDate.Text = "Plan Start Date:"
		'
		'EnPlan
		'
		Me.EnPlan.AcceptsReturn = True
		Me.EnPlan.BackColor = System.Drawing.SystemColors.Window
		Me.EnPlan.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnPlan.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnPlan.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnPlan.Location = New System.Drawing.Point(72, 6)
		Me.EnPlan.MaxLength = 0
		Me.EnPlan.Name = "EnPlan"
		Me.EnPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnPlan.Size = New System.Drawing.Size(492, 20)
		Me.EnPlan.TabIndex = 0
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(6, 12)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(60, 15)
		Me.Label2.TabIndex = 84
		Me.Label2.Text = "Plan Name:"
		'
		'GRPlan
		'
		Me.GRPlan.AllowDrop = True
		Me.GRPlan.ContextMenuStrip = Me.ABPopup
		appearance1.BackColor = System.Drawing.SystemColors.Window
		appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.GRPlan.DisplayLayout.Appearance = appearance1
		Me.GRPlan.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
		ultraGridBand1.HeaderVisible = True
		Me.GRPlan.DisplayLayout.BandsSerializer.Add(ultraGridBand1)
		Me.GRPlan.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.GRPlan.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
		appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
		appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		appearance2.BorderColor = System.Drawing.SystemColors.Window
		Me.GRPlan.DisplayLayout.GroupByBox.Appearance = appearance2
		appearance3.ForeColor = System.Drawing.SystemColors.GrayText
		Me.GRPlan.DisplayLayout.GroupByBox.BandLabelAppearance = appearance3
		Me.GRPlan.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
		appearance4.BackColor2 = System.Drawing.SystemColors.Control
		appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		appearance4.ForeColor = System.Drawing.SystemColors.GrayText
		Me.GRPlan.DisplayLayout.GroupByBox.PromptAppearance = appearance4
		Me.GRPlan.DisplayLayout.MaxBandDepth = 5
		Me.GRPlan.DisplayLayout.MaxColScrollRegions = 1
		Me.GRPlan.DisplayLayout.MaxRowScrollRegions = 1
		appearance5.BackColor = System.Drawing.SystemColors.Window
		appearance5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GRPlan.DisplayLayout.Override.ActiveCellAppearance = appearance5
		appearance6.BackColor = System.Drawing.SystemColors.Highlight
		appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.GRPlan.DisplayLayout.Override.ActiveRowAppearance = appearance6
		Me.GRPlan.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
		Me.GRPlan.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.GRPlan.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		appearance7.BackColor = System.Drawing.SystemColors.Window
		Me.GRPlan.DisplayLayout.Override.CardAreaAppearance = appearance7
		appearance8.BorderColor = System.Drawing.Color.Silver
		appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.GRPlan.DisplayLayout.Override.CellAppearance = appearance8
		Me.GRPlan.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.GRPlan.DisplayLayout.Override.CellPadding = 0
		appearance9.BackColor = System.Drawing.SystemColors.Control
		appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
		appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		appearance9.BorderColor = System.Drawing.SystemColors.Window
		Me.GRPlan.DisplayLayout.Override.GroupByRowAppearance = appearance9
		appearance10.TextHAlignAsString = "Left"
		Me.GRPlan.DisplayLayout.Override.HeaderAppearance = appearance10
		Me.GRPlan.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.GRPlan.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		appearance11.BackColor = System.Drawing.SystemColors.Window
		appearance11.BorderColor = System.Drawing.Color.Silver
		Me.GRPlan.DisplayLayout.Override.RowAppearance = appearance11
		Me.GRPlan.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
		appearance12.BackColor = System.Drawing.SystemColors.ControlLight
		Me.GRPlan.DisplayLayout.Override.TemplateAddRowAppearance = appearance12
		Me.GRPlan.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.GRPlan.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.GRPlan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GRPlan.Location = New System.Drawing.Point(319, 55)
		Me.GRPlan.Name = "GRPlan"
		Me.GRPlan.Size = New System.Drawing.Size(467, 310)
		Me.GRPlan.TabIndex = 12
		Me.GRPlan.Text = "UltraGrid1"
		Me.GRPlan.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
		'
		'ABPopup
		'
		Me.ABPopup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABViewEdit, Me.ToolStripMenuItem1, Me.ABAlternatives, Me.ToolStripMenuItem4, Me.ABFavorite, Me.ToolStripMenuItem2, Me.ABMoveUp, Me.ABMoveDown, Me.ToolStripMenuItem3, Me.ABCut, Me.ABCopy, Me.ABPaste, Me.ABRemove})
		Me.ABPopup.Name = "ABPlan"
		Me.ABPopup.Size = New System.Drawing.Size(199, 226)
		'
		'ABViewEdit
		'
		Me.ABViewEdit.Name = "ABViewEdit"
		Me.ABViewEdit.Size = New System.Drawing.Size(198, 22)
		Me.ABViewEdit.Text = "&View/Edit"
		'
		'ToolStripMenuItem1
		'
		Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
		Me.ToolStripMenuItem1.Size = New System.Drawing.Size(195, 6)
		'
		'ABAlternatives
		'
		Me.ABAlternatives.Name = "ABAlternatives"
		Me.ABAlternatives.Size = New System.Drawing.Size(198, 22)
		Me.ABAlternatives.Text = "&Show Alternative Foods"
		'
		'ToolStripMenuItem4
		'
		Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
		Me.ToolStripMenuItem4.Size = New System.Drawing.Size(195, 6)
		'
		'ABFavorite
		'
		Me.ABFavorite.Name = "ABFavorite"
		Me.ABFavorite.Size = New System.Drawing.Size(198, 22)
		Me.ABFavorite.Text = "Add to &Favorites"
		'
		'ToolStripMenuItem2
		'
		Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
		Me.ToolStripMenuItem2.Size = New System.Drawing.Size(195, 6)
		'
		'ABMoveUp
		'
		Me.ABMoveUp.Name = "ABMoveUp"
		Me.ABMoveUp.Size = New System.Drawing.Size(198, 22)
		Me.ABMoveUp.Text = "Move &Up"
		'
		'ABMoveDown
		'
		Me.ABMoveDown.Name = "ABMoveDown"
		Me.ABMoveDown.Size = New System.Drawing.Size(198, 22)
		Me.ABMoveDown.Text = "Move &Down"
		'
		'ToolStripMenuItem3
		'
		Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
		Me.ToolStripMenuItem3.Size = New System.Drawing.Size(195, 6)
		'
		'ABCut
		'
		Me.ABCut.Name = "ABCut"
		Me.ABCut.Size = New System.Drawing.Size(198, 22)
		Me.ABCut.Text = "Cu&t"
		'
		'ABCopy
		'
		Me.ABCopy.Name = "ABCopy"
		Me.ABCopy.Size = New System.Drawing.Size(198, 22)
		Me.ABCopy.Text = "&Copy"
		'
		'ABPaste
		'
		Me.ABPaste.Name = "ABPaste"
		Me.ABPaste.Size = New System.Drawing.Size(198, 22)
		Me.ABPaste.Text = "&Paste"
		'
		'ABRemove
		'
		Me.ABRemove.Name = "ABRemove"
		Me.ABRemove.Size = New System.Drawing.Size(198, 22)
		Me.ABRemove.Text = "&Remove"
		'
		'TBDays
		'
		appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer))
		Me.TBDays.Appearance = appearance13
		Me.TBDays.Controls.Add(Me.UltraTabSharedControlsPage3)
		Me.TBDays.Controls.Add(Me.UltraTabPageControl18)
		Me.TBDays.Controls.Add(Me.UltraTabPageControl19)
		Me.TBDays.Controls.Add(Me.UltraTabPageControl20)
		Me.TBDays.Location = New System.Drawing.Point(319, 33)
		Me.TBDays.Name = "TBDays"
		appearance14.BackColor = System.Drawing.Color.Silver
		appearance14.BackColor2 = System.Drawing.Color.Silver
		Me.TBDays.SelectedTabAppearance = appearance14
		Me.TBDays.SharedControlsPage = Me.UltraTabSharedControlsPage3
		Me.TBDays.Size = New System.Drawing.Size(467, 21)
		Me.TBDays.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Excel
		appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.TBDays.TabHeaderAreaAppearance = appearance15
		Me.TBDays.TabIndex = 11
		UltraTab1.TabPage = Me.UltraTabPageControl18
		UltraTab1.Text = "Day 1"
		UltraTab3.TabPage = Me.UltraTabPageControl19
		UltraTab3.Text = "Day 2"
		UltraTab5.TabPage = Me.UltraTabPageControl20
		UltraTab5.Text = "Day 3"
		Me.TBDays.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab3, UltraTab5})
		'
		'UltraTabSharedControlsPage3
		'
		Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
		Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(463, 0)
		'
		'_Frame_13
		'
		Me._Frame_13.BackColor = System.Drawing.Color.Transparent
		Me._Frame_13.Controls.Add(Me.PBViewDetails)
		Me._Frame_13.Controls.Add(Me.RBPlanFood)
		Me._Frame_13.Controls.Add(Me.RBMeal)
		Me._Frame_13.Controls.Add(Me.RBDay)
		Me._Frame_13.Controls.Add(Me.RBPlan)
		Me._Frame_13.Controls.Add(Me._Label_72)
		Me._Frame_13.Controls.Add(Me._Label_73)
		Me._Frame_13.Controls.Add(Me._Label_75)
		Me._Frame_13.Controls.Add(Me._Label_76)
		Me._Frame_13.Controls.Add(Me._Label_85)
		Me._Frame_13.Controls.Add(Me._Label_86)
		Me._Frame_13.Controls.Add(Me._Label_87)
		Me._Frame_13.Controls.Add(Me.LChol)
		Me._Frame_13.Controls.Add(Me.LFiber)
		Me._Frame_13.Controls.Add(Me.LCal)
		Me._Frame_13.Controls.Add(Me.LFat)
		Me._Frame_13.Controls.Add(Me.LCarb)
		Me._Frame_13.Controls.Add(Me.LProtein)
		Me._Frame_13.Controls.Add(Me.LSatFat)
		Me._Frame_13.Controls.Add(Me.LSodium)
		Me._Frame_13.Controls.Add(Me._Label_42)
		Me._Frame_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Frame_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame_13.Location = New System.Drawing.Point(391, 371)
		Me._Frame_13.Name = "_Frame_13"
		Me._Frame_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame_13.Size = New System.Drawing.Size(395, 92)
		Me._Frame_13.TabIndex = 13
		Me._Frame_13.Text = "Frame22"
		'
		'PBViewDetails
		'
		Me.PBViewDetails.BackColor = System.Drawing.SystemColors.Control
		Me.PBViewDetails.BackgroundImage = Global.Fitness3.My.Resources.Resources.addl_details
		Me.PBViewDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBViewDetails.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBViewDetails.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBViewDetails.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBViewDetails.Location = New System.Drawing.Point(320, 3)
		Me.PBViewDetails.Name = "PBViewDetails"
		Me.PBViewDetails.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBViewDetails.Size = New System.Drawing.Size(72, 22)
		Me.PBViewDetails.TabIndex = 4
		Me.PBViewDetails.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBViewDetails.UseVisualStyleBackColor = False
		'
		'RBPlanFood
		'
		Me.RBPlanFood.BackColor = System.Drawing.Color.Transparent
		Me.RBPlanFood.Cursor = System.Windows.Forms.Cursors.Default
		Me.RBPlanFood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBPlanFood.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RBPlanFood.Location = New System.Drawing.Point(263, 2)
		Me.RBPlanFood.Name = "RBPlanFood"
		Me.RBPlanFood.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RBPlanFood.Size = New System.Drawing.Size(61, 18)
		Me.RBPlanFood.TabIndex = 3
		Me.RBPlanFood.Text = "Food"
		Me.RBPlanFood.UseVisualStyleBackColor = False
		'
		'RBMeal
		'
		Me.RBMeal.BackColor = System.Drawing.Color.Transparent
		Me.RBMeal.Cursor = System.Windows.Forms.Cursors.Default
		Me.RBMeal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBMeal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RBMeal.Location = New System.Drawing.Point(185, 2)
		Me.RBMeal.Name = "RBMeal"
		Me.RBMeal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RBMeal.Size = New System.Drawing.Size(77, 18)
		Me.RBMeal.TabIndex = 2
		Me.RBMeal.Text = "Breakfast"
		Me.RBMeal.UseVisualStyleBackColor = False
		'
		'RBDay
		'
		Me.RBDay.BackColor = System.Drawing.Color.Transparent
		Me.RBDay.Checked = True
		Me.RBDay.Cursor = System.Windows.Forms.Cursors.Default
		Me.RBDay.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBDay.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RBDay.Location = New System.Drawing.Point(139, 2)
		Me.RBDay.Name = "RBDay"
		Me.RBDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RBDay.Size = New System.Drawing.Size(45, 18)
		Me.RBDay.TabIndex = 1
		Me.RBDay.TabStop = True
		Me.RBDay.Text = "Day"
		Me.RBDay.UseVisualStyleBackColor = False
		'
		'RBPlan
		'
		Me.RBPlan.BackColor = System.Drawing.Color.Transparent
		Me.RBPlan.Cursor = System.Windows.Forms.Cursors.Default
		Me.RBPlan.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBPlan.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RBPlan.Location = New System.Drawing.Point(11, 2)
		Me.RBPlan.Name = "RBPlan"
		Me.RBPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RBPlan.Size = New System.Drawing.Size(127, 18)
		Me.RBPlan.TabIndex = 0
		Me.RBPlan.TabStop = True
		Me.RBPlan.Text = "Plan (Daily Average)"
		Me.RBPlan.UseVisualStyleBackColor = False
		'
		'_Label_72
		'
		Me._Label_72.BackColor = System.Drawing.Color.Transparent
		Me._Label_72.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label_72.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label_72.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label_72.Location = New System.Drawing.Point(216, 71)
		Me._Label_72.Name = "_Label_72"
		Me._Label_72.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label_72.Size = New System.Drawing.Size(56, 15)
		Me._Label_72.TabIndex = 33
		Me._Label_72.Text = "Sodium:"
		Me._Label_72.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label_73
		'
		Me._Label_73.BackColor = System.Drawing.Color.Transparent
		Me._Label_73.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label_73.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label_73.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label_73.Location = New System.Drawing.Point(200, 56)
		Me._Label_73.Name = "_Label_73"
		Me._Label_73.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label_73.Size = New System.Drawing.Size(72, 15)
		Me._Label_73.TabIndex = 32
		Me._Label_73.Text = "Fiber:"
		Me._Label_73.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label_75
		'
		Me._Label_75.BackColor = System.Drawing.Color.Transparent
		Me._Label_75.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label_75.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label_75.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label_75.Location = New System.Drawing.Point(213, 25)
		Me._Label_75.Name = "_Label_75"
		Me._Label_75.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label_75.Size = New System.Drawing.Size(59, 15)
		Me._Label_75.TabIndex = 31
		Me._Label_75.Text = "Sat. Fat:"
		Me._Label_75.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label_76
		'
		Me._Label_76.BackColor = System.Drawing.Color.Transparent
		Me._Label_76.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label_76.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label_76.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label_76.Location = New System.Drawing.Point(50, 71)
		Me._Label_76.Name = "_Label_76"
		Me._Label_76.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label_76.Size = New System.Drawing.Size(56, 15)
		Me._Label_76.TabIndex = 30
		Me._Label_76.Text = "Protein:"
		Me._Label_76.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label_85
		'
		Me._Label_85.BackColor = System.Drawing.Color.Transparent
		Me._Label_85.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label_85.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label_85.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label_85.Location = New System.Drawing.Point(21, 56)
		Me._Label_85.Name = "_Label_85"
		Me._Label_85.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label_85.Size = New System.Drawing.Size(85, 15)
		Me._Label_85.TabIndex = 29
		Me._Label_85.Text = "Carbohydrates:"
		Me._Label_85.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label_86
		'
		Me._Label_86.BackColor = System.Drawing.Color.Transparent
		Me._Label_86.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label_86.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label_86.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label_86.Location = New System.Drawing.Point(69, 41)
		Me._Label_86.Name = "_Label_86"
		Me._Label_86.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label_86.Size = New System.Drawing.Size(37, 15)
		Me._Label_86.TabIndex = 28
		Me._Label_86.Text = "Fat:"
		Me._Label_86.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label_87
		'
		Me._Label_87.BackColor = System.Drawing.Color.Transparent
		Me._Label_87.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label_87.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label_87.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label_87.Location = New System.Drawing.Point(32, 26)
		Me._Label_87.Name = "_Label_87"
		Me._Label_87.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label_87.Size = New System.Drawing.Size(74, 15)
		Me._Label_87.TabIndex = 27
		Me._Label_87.Text = "Calories:"
		Me._Label_87.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LChol
		'
		Me.LChol.BackColor = System.Drawing.Color.Transparent
		Me.LChol.Cursor = System.Windows.Forms.Cursors.Default
		Me.LChol.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LChol.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LChol.Location = New System.Drawing.Point(278, 41)
		Me.LChol.Name = "LChol"
		Me.LChol.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LChol.Size = New System.Drawing.Size(90, 14)
		Me.LChol.TabIndex = 26
		'
		'LFiber
		'
		Me.LFiber.BackColor = System.Drawing.Color.Transparent
		Me.LFiber.Cursor = System.Windows.Forms.Cursors.Default
		Me.LFiber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LFiber.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LFiber.Location = New System.Drawing.Point(278, 56)
		Me.LFiber.Name = "LFiber"
		Me.LFiber.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LFiber.Size = New System.Drawing.Size(90, 14)
		Me.LFiber.TabIndex = 25
		'
		'LCal
		'
		Me.LCal.BackColor = System.Drawing.Color.Transparent
		Me.LCal.Cursor = System.Windows.Forms.Cursors.Default
		Me.LCal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LCal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LCal.Location = New System.Drawing.Point(105, 26)
		Me.LCal.Name = "LCal"
		Me.LCal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LCal.Size = New System.Drawing.Size(90, 14)
		Me.LCal.TabIndex = 24
		'
		'LFat
		'
		Me.LFat.BackColor = System.Drawing.Color.Transparent
		Me.LFat.Cursor = System.Windows.Forms.Cursors.Default
		Me.LFat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LFat.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LFat.Location = New System.Drawing.Point(105, 41)
		Me.LFat.Name = "LFat"
		Me.LFat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LFat.Size = New System.Drawing.Size(90, 14)
		Me.LFat.TabIndex = 23
		'
		'LCarb
		'
		Me.LCarb.BackColor = System.Drawing.Color.Transparent
		Me.LCarb.Cursor = System.Windows.Forms.Cursors.Default
		Me.LCarb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LCarb.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LCarb.Location = New System.Drawing.Point(105, 56)
		Me.LCarb.Name = "LCarb"
		Me.LCarb.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LCarb.Size = New System.Drawing.Size(90, 14)
		Me.LCarb.TabIndex = 22
		'
		'LProtein
		'
		Me.LProtein.BackColor = System.Drawing.Color.Transparent
		Me.LProtein.Cursor = System.Windows.Forms.Cursors.Default
		Me.LProtein.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LProtein.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LProtein.Location = New System.Drawing.Point(105, 72)
		Me.LProtein.Name = "LProtein"
		Me.LProtein.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LProtein.Size = New System.Drawing.Size(90, 14)
		Me.LProtein.TabIndex = 21
		'
		'LSatFat
		'
		Me.LSatFat.BackColor = System.Drawing.Color.Transparent
		Me.LSatFat.Cursor = System.Windows.Forms.Cursors.Default
		Me.LSatFat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LSatFat.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LSatFat.Location = New System.Drawing.Point(278, 25)
		Me.LSatFat.Name = "LSatFat"
		Me.LSatFat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LSatFat.Size = New System.Drawing.Size(90, 14)
		Me.LSatFat.TabIndex = 20
		'
		'LSodium
		'
		Me.LSodium.BackColor = System.Drawing.Color.Transparent
		Me.LSodium.Cursor = System.Windows.Forms.Cursors.Default
		Me.LSodium.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LSodium.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LSodium.Location = New System.Drawing.Point(278, 71)
		Me.LSodium.Name = "LSodium"
		Me.LSodium.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LSodium.Size = New System.Drawing.Size(90, 14)
		Me.LSodium.TabIndex = 19
		'
		'_Label_42
		'
		Me._Label_42.BackColor = System.Drawing.Color.Transparent
		Me._Label_42.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label_42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label_42.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label_42.Location = New System.Drawing.Point(201, 41)
		Me._Label_42.Name = "_Label_42"
		Me._Label_42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label_42.Size = New System.Drawing.Size(71, 15)
		Me._Label_42.TabIndex = 18
		Me._Label_42.Text = "Cholesterol:"
		Me._Label_42.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EnDate
		'
		Me.EnDate.DateButtons.Add(DateButton1)
		Me.EnDate.Location = New System.Drawing.Point(650, 6)
		Me.EnDate.Name = "EnDate"
		Me.EnDate.NonAutoSizeHeight = 21
		Me.EnDate.Size = New System.Drawing.Size(107, 21)
		Me.EnDate.TabIndex = 1
		Me.EnDate.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
		'
		'LId
		'
		Me.LId.BackColor = System.Drawing.Color.Transparent
		Me.LId.Cursor = System.Windows.Forms.Cursors.Default
		Me.LId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LId.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LId.Location = New System.Drawing.Point(705, 520)
		Me.LId.Name = "LId"
		Me.LId.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LId.Size = New System.Drawing.Size(72, 18)
		Me.LId.TabIndex = 267
		Me.LId.Text = "0-3E"
		Me.LId.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LSearch
		'
		Me.LSearch.BackColor = System.Drawing.Color.Transparent
		Me.LSearch.Cursor = System.Windows.Forms.Cursors.Default
		Me.LSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LSearch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LSearch.Location = New System.Drawing.Point(16, 139)
		Me.LSearch.Name = "LSearch"
		Me.LSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LSearch.Size = New System.Drawing.Size(70, 18)
		Me.LSearch.TabIndex = 268
		Me.LSearch.Text = "Food Name:"
		Me.LSearch.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LDescription
		'
		Me.LDescription.BackColor = System.Drawing.Color.Transparent
		Me.LDescription.Cursor = System.Windows.Forms.Cursors.Default
		Me.LDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LDescription.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LDescription.Location = New System.Drawing.Point(-2, 69)
		Me.LDescription.Name = "LDescription"
		Me.LDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LDescription.Size = New System.Drawing.Size(314, 18)
		Me.LDescription.TabIndex = 269
		Me.LDescription.Text = "Select the food and drag it to the selected meal."
		'
		'LDatabase
		'
		Me.LDatabase.BackColor = System.Drawing.Color.Transparent
		Me.LDatabase.Cursor = System.Windows.Forms.Cursors.Default
		Me.LDatabase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LDatabase.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LDatabase.Location = New System.Drawing.Point(-2, 91)
		Me.LDatabase.Name = "LDatabase"
		Me.LDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LDatabase.Size = New System.Drawing.Size(88, 18)
		Me.LDatabase.TabIndex = 270
		Me.LDatabase.Text = "Food Database:"
		Me.LDatabase.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'CmDatabase
		'
		Me.CmDatabase.AutoSize = False
		Me.CmDatabase.CheckedListSettings.CheckBoxStyle = Infragistics.Win.CheckStyle.CheckBox
		Me.CmDatabase.CheckedListSettings.EditorValueSource = Infragistics.Win.EditorWithComboValueSource.CheckedItems
		Me.CmDatabase.CheckedListSettings.ListSeparator = ","
		Me.CmDatabase.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		Me.CmDatabase.Location = New System.Drawing.Point(84, 87)
		Me.CmDatabase.Name = "CmDatabase"
		Me.CmDatabase.Size = New System.Drawing.Size(229, 21)
		Me.CmDatabase.TabIndex = 3
		Me.CmDatabase.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
		Me.CmDatabase.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'LCategory
		'
		Me.LCategory.BackColor = System.Drawing.Color.Transparent
		Me.LCategory.Cursor = System.Windows.Forms.Cursors.Default
		Me.LCategory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LCategory.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LCategory.Location = New System.Drawing.Point(-14, 114)
		Me.LCategory.Name = "LCategory"
		Me.LCategory.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LCategory.Size = New System.Drawing.Size(100, 18)
		Me.LCategory.TabIndex = 272
		Me.LCategory.Text = "Food Category:"
		Me.LCategory.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'CmCategory
		'
		Me.CmCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmCategory.FormattingEnabled = True
		Me.CmCategory.Location = New System.Drawing.Point(84, 111)
		Me.CmCategory.Name = "CmCategory"
		Me.CmCategory.Size = New System.Drawing.Size(228, 21)
		Me.CmCategory.TabIndex = 4
		'
		'PBCopyDay
		'
		Me.PBCopyDay.BackColor = System.Drawing.SystemColors.Control
		Me.PBCopyDay.BackgroundImage = Global.Fitness3.My.Resources.Resources.copyday_60x29
		Me.PBCopyDay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCopyDay.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBCopyDay.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBCopyDay.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBCopyDay.Location = New System.Drawing.Point(512, 466)
		Me.PBCopyDay.Name = "PBCopyDay"
		Me.PBCopyDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBCopyDay.Size = New System.Drawing.Size(63, 32)
		Me.PBCopyDay.TabIndex = 17
		Me.PBCopyDay.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBCopyDay.UseVisualStyleBackColor = False
		'
		'PBRandomize
		'
		Me.PBRandomize.BackColor = System.Drawing.SystemColors.Control
		Me.PBRandomize.BackgroundImage = Global.Fitness3.My.Resources.Resources.randomizedays_60x29
		Me.PBRandomize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBRandomize.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBRandomize.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBRandomize.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBRandomize.Location = New System.Drawing.Point(581, 466)
		Me.PBRandomize.Name = "PBRandomize"
		Me.PBRandomize.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBRandomize.Size = New System.Drawing.Size(63, 32)
		Me.PBRandomize.TabIndex = 18
		Me.PBRandomize.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBRandomize.UseVisualStyleBackColor = False
		'
		'PBTemplate
		'
		Me.PBTemplate.BackColor = System.Drawing.SystemColors.Control
		Me.PBTemplate.BackgroundImage = Global.Fitness3.My.Resources.Resources.copyplantotemplate_91x29
		Me.PBTemplate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBTemplate.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBTemplate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBTemplate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBTemplate.Location = New System.Drawing.Point(628, 504)
		Me.PBTemplate.Name = "PBTemplate"
		Me.PBTemplate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBTemplate.Size = New System.Drawing.Size(94, 32)
		Me.PBTemplate.TabIndex = 25
		Me.PBTemplate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBTemplate.UseVisualStyleBackColor = False
		'
		'FmAddPlan
		'
		Me.AcceptButton = Me.PBOk
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(789, 547)
		Me.Controls.Add(Me.PBTemplate)
		Me.Controls.Add(Me.PBRandomize)
		Me.Controls.Add(Me.PBSelect)
		Me.Controls.Add(Me.PBCopyDay)
		Me.Controls.Add(Me.CMSearch)
		Me.Controls.Add(Me.CmCategory)
		Me.Controls.Add(Me.LCategory)
		Me.Controls.Add(Me.CmDatabase)
		Me.Controls.Add(Me.LDatabase)
		Me.Controls.Add(Me.LDescription)
		Me.Controls.Add(Me.LId)
		Me.Controls.Add(Me.LSearch)
		Me.Controls.Add(Me.EnDate)
		Me.Controls.Add(Me.GRPlan)
		Me.Controls.Add(Me.TBDays)
		Me.Controls.Add(Me._Frame_13)
		Me.Controls.Add(Me.EnPlan)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.PBPrint)
		Me.Controls.Add(Me.PBSave)
		Me.Controls.Add(Me.PBView)
		Me.Controls.Add(Me.LWarning)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.PBOk)
		Me.Controls.Add(Me.PBCancel)
		Me.Controls.Add(Me.PBRemoveDay)
		Me.Controls.Add(Me.PBAddDay)
		Me.Controls.Add(Me.PBHelp)
		Me.Controls.Add(Me.GEdit)
		Me.Controls.Add(Me.LBFoods)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.PBExplanation)
		Me.Controls.Add(Me.LDate)
		Me.Controls.Add(Me.EnFood)
		Me.Controls.Add(Me.PBSearch)
		Me.Controls.Add(Me.LBDishes)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmAddPlan"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Edit Meal Plan"
		Me.GEdit.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		CType(Me.GRPlan, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ABPopup.ResumeLayout(False)
		CType(Me.TBDays, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TBDays.ResumeLayout(False)
		Me._Frame_13.ResumeLayout(False)
		CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CmDatabase, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
