Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Dim UltraToolbar26 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TMain")
        Dim StateButtonTool153 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Login", "")
        Dim StateButtonTool156 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Logout", "")
        Dim StateButtonTool157 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool4", "")
        Dim StateButtonTool158 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool5", "")
        Dim StateButtonTool159 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool6", "")
        Dim StateButtonTool160 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool2", "")
        Dim StateButtonTool162 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool7", "")
        Dim StateButtonTool163 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool8", "")
        Dim StateButtonTool164 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool9", "")
        Dim StateButtonTool165 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool10", "")
        Dim StateButtonTool166 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool11", "")
        Dim StateButtonTool167 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool12", "")
        Dim StateButtonTool168 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool13", "")
        Dim StateButtonTool169 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool14", "")
        Dim StateButtonTool170 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool15", "")
        Dim StateButtonTool161 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool16", "")
        Dim StateButtonTool171 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool17", "")
        Dim StateButtonTool172 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool18", "")
        Dim StateButtonTool173 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool19", "")
        Dim StateButtonTool174 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool20", "")
        Dim StateButtonTool175 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool21", "")
        Dim StateButtonTool155 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Logout", "")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool176 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool4", "")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool177 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool5", "")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool178 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool6", "")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool180 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool2", "")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool181 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool7", "")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool182 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool8", "")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool179 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool9", "")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool183 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool10", "")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool184 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool11", "")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool185 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool12", "")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool186 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool13", "")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool187 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool14", "")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool188 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool15", "")
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool189 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool16", "")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool190 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool17", "")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool191 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool18", "")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool192 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool19", "")
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool193 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool20", "")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool194 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool21", "")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool195 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Login", "")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'UltraToolbar26
        '
        UltraToolbar26.DockedColumn = 0
        UltraToolbar26.DockedRow = 0
        StateButtonTool159.InstanceProps.IsFirstInGroup = True
        StateButtonTool162.InstanceProps.IsFirstInGroup = True
        StateButtonTool164.InstanceProps.IsFirstInGroup = True
        StateButtonTool165.InstanceProps.IsFirstInGroup = True
        StateButtonTool168.InstanceProps.IsFirstInGroup = True
        StateButtonTool171.InstanceProps.IsFirstInGroup = True
        StateButtonTool173.InstanceProps.IsFirstInGroup = True
        StateButtonTool175.InstanceProps.IsFirstInGroup = True
        UltraToolbar26.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool153, StateButtonTool156, StateButtonTool157, StateButtonTool158, StateButtonTool159, StateButtonTool160, StateButtonTool162, StateButtonTool163, StateButtonTool164, StateButtonTool165, StateButtonTool166, StateButtonTool167, StateButtonTool168, StateButtonTool169, StateButtonTool170, StateButtonTool161, StateButtonTool171, StateButtonTool172, StateButtonTool173, StateButtonTool174, StateButtonTool175})
        UltraToolbar26.Text = "TMain"
        TBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar26})
        Appearance47.Image = My.Resources.Resources.icon_logoff
        StateButtonTool155.SharedPropsInternal.AppearancesSmall.Appearance = Appearance47
        StateButtonTool155.SharedPropsInternal.Caption = "Logout"
        Appearance48.Image = My.Resources.Resources.icon_save
        StateButtonTool176.SharedPropsInternal.AppearancesSmall.Appearance = Appearance48
        StateButtonTool176.SharedPropsInternal.Caption = "Save"
        Appearance49.Image = My.Resources.Resources.icon_exit
        StateButtonTool177.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49
        StateButtonTool177.SharedPropsInternal.Caption = "Exit"
        Appearance38.Image = My.Resources.Resources.icon_settings
        StateButtonTool178.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        StateButtonTool178.SharedPropsInternal.Caption = "Settings"
        Appearance39.Image = My.Resources.Resources.icon_todoolist
        StateButtonTool180.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
        StateButtonTool180.SharedPropsInternal.Caption = "To Do List"
        Appearance40.Image = My.Resources.Resources.icon_add_client
        StateButtonTool181.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
        StateButtonTool181.SharedPropsInternal.Caption = "Add Client"
        Appearance41.Image = My.Resources.Resources.icon_clientsearch
        StateButtonTool182.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        StateButtonTool182.SharedPropsInternal.Caption = "Search for Client"
        Appearance42.Image = My.Resources.Resources.icon_client_history_scroll_
        StateButtonTool179.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42
        StateButtonTool179.SharedPropsInternal.Caption = "Client History"
        Appearance43.Image = My.Resources.Resources.icon_add_edit_goal
        StateButtonTool183.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        StateButtonTool183.SharedPropsInternal.Caption = "Goals"
        Appearance44.Image = My.Resources.Resources.icon_add_edit_tests
        StateButtonTool184.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
        StateButtonTool184.SharedPropsInternal.Caption = "Tests"
        Appearance45.Image = My.Resources.Resources.icon_add_edit_exercise
        StateButtonTool185.SharedPropsInternal.AppearancesSmall.Appearance = Appearance45
        StateButtonTool185.SharedPropsInternal.Caption = "Exercises"
        Appearance46.Image = My.Resources.Resources.icon_nutri_defaults_lemon_
        StateButtonTool186.SharedPropsInternal.AppearancesSmall.Appearance = Appearance46
        StateButtonTool186.SharedPropsInternal.Caption = "Nutrition Defaults"
        Appearance54.Image = My.Resources.Resources.icon_plan
        StateButtonTool187.SharedPropsInternal.AppearancesSmall.Appearance = Appearance54
        StateButtonTool187.SharedPropsInternal.Caption = "Meal Plans"
        Appearance55.Image = My.Resources.Resources.icon_recipes_big_fork_
        StateButtonTool188.SharedPropsInternal.AppearancesSmall.Appearance = Appearance55
        StateButtonTool188.SharedPropsInternal.Caption = "Recipes"
        Appearance56.Image = My.Resources.Resources.icon_food
        StateButtonTool189.SharedPropsInternal.AppearancesSmall.Appearance = Appearance56
        StateButtonTool189.SharedPropsInternal.Caption = "Foods"
        Appearance57.Image = My.Resources.Resources.icon_add_edit_forms
        StateButtonTool190.SharedPropsInternal.AppearancesSmall.Appearance = Appearance57
        StateButtonTool190.SharedPropsInternal.Caption = "Forms"
        Appearance58.Image = My.Resources.Resources.icon_add_edit_topics
        StateButtonTool191.SharedPropsInternal.AppearancesSmall.Appearance = Appearance58
        StateButtonTool191.SharedPropsInternal.Caption = "Topics"
        Appearance59.Image = My.Resources.Resources.icon_maintainlists
        StateButtonTool192.SharedPropsInternal.AppearancesSmall.Appearance = Appearance59
        StateButtonTool192.SharedPropsInternal.Caption = "Lists"
        Appearance60.Image = My.Resources.Resources.icon_maintain_trainers
        StateButtonTool193.SharedPropsInternal.AppearancesSmall.Appearance = Appearance60
        StateButtonTool193.SharedPropsInternal.Caption = "Users"
        Appearance61.Image = My.Resources.Resources.icon_help
        StateButtonTool194.SharedPropsInternal.AppearancesSmall.Appearance = Appearance61
        StateButtonTool194.SharedPropsInternal.Caption = "Help"
        Appearance37.Image = My.Resources.Resources.icon_login
        StateButtonTool195.SharedPropsInternal.AppearancesLarge.Appearance = Appearance37
        Appearance51.Image = My.Resources.Resources.icon_login
        StateButtonTool195.SharedPropsInternal.AppearancesSmall.Appearance = Appearance51
        StateButtonTool195.SharedPropsInternal.Caption = "Login"
        TBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool155, StateButtonTool176, StateButtonTool177, StateButtonTool178, StateButtonTool180, StateButtonTool181, StateButtonTool182, StateButtonTool179, StateButtonTool183, StateButtonTool184, StateButtonTool185, StateButtonTool186, StateButtonTool187, StateButtonTool188, StateButtonTool189, StateButtonTool190, StateButtonTool191, StateButtonTool192, StateButtonTool193, StateButtonTool194, StateButtonTool195})
        '
        '_FmMain_Fill_Panel_Toolbars_Dock_Area_Right
        '
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Silver
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(787, 30)
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Right.Name = "_FmMain_Fill_Panel_Toolbars_Dock_Area_Right"
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 509)
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBar
        '
        '_FmMain_Fill_Panel_Toolbars_Dock_Area_Top
        '
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Silver
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Top.Name = "_FmMain_Fill_Panel_Toolbars_Dock_Area_Top"
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(787, 30)
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBar
        '
        '_FmMain_Fill_Panel_Toolbars_Dock_Area_Bottom
        '
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Silver
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 539)
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Bottom.Name = "_FmMain_Fill_Panel_Toolbars_Dock_Area_Bottom"
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(787, 0)
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBar
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(10, 356)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(159, 56)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Test Results:"
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(8, 16)
        Me.Button11.Name = "Button11"
        Me.Button11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button11.Size = New System.Drawing.Size(65, 34)
        Me.Button11.TabIndex = 8
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.SystemColors.Control
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(87, 16)
        Me.Button12.Name = "Button12"
        Me.Button12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button12.Size = New System.Drawing.Size(65, 34)
        Me.Button12.TabIndex = 7
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button12.UseVisualStyleBackColor = False
        '
        'TextBox4
        '
        Me.TextBox4.AcceptsReturn = True
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox4.Location = New System.Drawing.Point(328, 382)
        Me.TextBox4.MaxLength = 0
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox4.Size = New System.Drawing.Size(40, 20)
        Me.TextBox4.TabIndex = 17
        Me.TextBox4.Tag = "Client Name:"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictureBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(367, 357)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureBox1.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.Control
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(692, 376)
        Me.Button13.Name = "Button13"
        Me.Button13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button13.Size = New System.Drawing.Size(68, 37)
        Me.Button13.TabIndex = 15
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.SystemColors.Control
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(555, 376)
        Me.Button14.Name = "Button14"
        Me.Button14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button14.Size = New System.Drawing.Size(68, 37)
        Me.Button14.TabIndex = 14
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.SystemColors.Control
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.Location = New System.Drawing.Point(625, 376)
        Me.Button15.Name = "Button15"
        Me.Button15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button15.Size = New System.Drawing.Size(68, 37)
        Me.Button15.TabIndex = 13
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(172, 383)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(152, 18)
        Me.Label37.TabIndex = 22
        Me.Label37.Text = "Show all results for the previous"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(363, 383)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(48, 18)
        Me.Label38.TabIndex = 21
        Me.Label38.Text = "months."
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(385, 357)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(97, 18)
        Me.Label39.TabIndex = 20
        Me.Label39.Text = "Test goal achieved"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(499, 357)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(115, 18)
        Me.Label40.TabIndex = 19
        Me.Label40.Text = "Test goal not achieved"
        '
        '_FmMain_Toolbars_Dock_Area_Left
        '
        Me._FmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._FmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FmMain_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FmMain_Toolbars_Dock_Area_Left.Name = "_FmMain_Toolbars_Dock_Area_Left"
        Me._FmMain_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 539)
        Me._FmMain_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        '
        '_FmMain_Toolbars_Dock_Area_Right
        '
        Me._FmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._FmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FmMain_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(787, 24)
        Me._FmMain_Toolbars_Dock_Area_Right.Name = "_FmMain_Toolbars_Dock_Area_Right"
        Me._FmMain_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 539)
        Me._FmMain_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FmMain_Toolbars_Dock_Area_Top
        '
        Me._FmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._FmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FmMain_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FmMain_Toolbars_Dock_Area_Top.Name = "_FmMain_Toolbars_Dock_Area_Top"
        Me._FmMain_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(787, 0)
        Me._FmMain_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FmMain_Toolbars_Dock_Area_Bottom
        '
        Me._FmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._FmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FmMain_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 563)
        Me._FmMain_Toolbars_Dock_Area_Bottom.Name = "_FmMain_Toolbars_Dock_Area_Bottom"
        Me._FmMain_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(787, 0)
        Me._FmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(262, 245)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(310, 21)
        Me.ComboBox1.TabIndex = 280
        '
        'ComboBox2
        '
        Me.ComboBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Location = New System.Drawing.Point(262, 216)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(310, 21)
        Me.ComboBox2.TabIndex = 279
        '
        'ComboBox3
        '
        Me.ComboBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Location = New System.Drawing.Point(262, 187)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(310, 21)
        Me.ComboBox3.TabIndex = 278
        '
        'ComboBox4
        '
        Me.ComboBox4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Location = New System.Drawing.Point(262, 158)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(310, 21)
        Me.ComboBox4.TabIndex = 277
        '
        'ComboBox5
        '
        Me.ComboBox5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Location = New System.Drawing.Point(262, 129)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(310, 21)
        Me.ComboBox5.TabIndex = 276
        '
        'ComboBox6
        '
        Me.ComboBox6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Location = New System.Drawing.Point(262, 100)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(310, 21)
        Me.ComboBox6.TabIndex = 275
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(158, 246)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(98, 21)
        Me.Label57.TabIndex = 50
        Me.Label57.Text = "Category 6:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(158, 217)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(98, 21)
        Me.Label58.TabIndex = 49
        Me.Label58.Text = "Category 5:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button22
        '
        Me.Button22.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button22.BackColor = System.Drawing.Color.White
        Me.Button22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button22.Location = New System.Drawing.Point(361, 282)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(107, 34)
        Me.Button22.TabIndex = 340
        Me.Button22.Text = "Add/Edit Categories"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(158, 188)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(98, 21)
        Me.Label59.TabIndex = 48
        Me.Label59.Text = "Category 4:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(158, 159)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(98, 21)
        Me.Label60.TabIndex = 47
        Me.Label60.Text = "Category 3:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(158, 130)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub

End Class
