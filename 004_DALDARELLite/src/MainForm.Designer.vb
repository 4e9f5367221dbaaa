<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MainForm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not terminated Then
                Form_Terminate_Renamed()
				terminated = True
			End If
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents NewAdministrator As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents DeleteUser As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ChangeAdministrator As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents DisplayKey As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MaintenanceMenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents OptionsMenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents AboutWinDALDAREL As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents FindVideo As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ContactInfo As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Help As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents tbMaint As System.Windows.Forms.ToolStripButton
	Public WithEvents tbAdmin As System.Windows.Forms.ToolStripButton
	Public WithEvents _Toolbar1_Button3 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents tbGraph As System.Windows.Forms.ToolStripButton
	Public WithEvents tbReport As System.Windows.Forms.ToolStripButton
	Public WithEvents tblBoth As System.Windows.Forms.ToolStripButton
	Public WithEvents tbNew As System.Windows.Forms.ToolStripButton
	Public WithEvents tbDelete As System.Windows.Forms.ToolStripButton
	Public WithEvents _Toolbar1_Button9 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents tbHelp As System.Windows.Forms.ToolStripButton
	Public WithEvents Toolbar1 As System.Windows.Forms.ToolStrip
	Public WithEvents ImageList1 As System.Windows.Forms.ImageList
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents ExitButton As System.Windows.Forms.Button
	Public WithEvents DeleteButton As System.Windows.Forms.Button
	Public WithEvents NewProfileButton As System.Windows.Forms.Button
	Public WithEvents ClientData As System.Windows.Forms.ComboBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents ClientLabel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.MaintenanceMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewAdministrator = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeAdministrator = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplayKey = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutWinDALDAREL = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindVideo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Toolbar1 = New System.Windows.Forms.ToolStrip()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tbMaint = New System.Windows.Forms.ToolStripButton()
        Me.tbAdmin = New System.Windows.Forms.ToolStripButton()
        Me._Toolbar1_Button3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbGraph = New System.Windows.Forms.ToolStripButton()
        Me.tbReport = New System.Windows.Forms.ToolStripButton()
        Me.tblBoth = New System.Windows.Forms.ToolStripButton()
        Me.tbNew = New System.Windows.Forms.ToolStripButton()
        Me.tbDelete = New System.Windows.Forms.ToolStripButton()
        Me._Toolbar1_Button9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbHelp = New System.Windows.Forms.ToolStripButton()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.NewProfileButton = New System.Windows.Forms.Button()
        Me.ClientData = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ClientLabel = New System.Windows.Forms.Label()
        Me.MainMenu1.SuspendLayout()
        Me.Toolbar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MaintenanceMenu, Me.ContactInfo, Me.Help})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(549, 24)
        Me.MainMenu1.TabIndex = 10
        '
        'MaintenanceMenu
        '
        Me.MaintenanceMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewAdministrator, Me.DeleteUser, Me.ChangeAdministrator, Me.DisplayKey})
        Me.MaintenanceMenu.Name = "MaintenanceMenu"
        Me.MaintenanceMenu.Size = New System.Drawing.Size(80, 20)
        Me.MaintenanceMenu.Text = "&Maintenance"
        '
        'NewAdministrator
        '
        Me.NewAdministrator.Name = "NewAdministrator"
        Me.NewAdministrator.Size = New System.Drawing.Size(238, 22)
        Me.NewAdministrator.Text = "&Add New User"
        '
        'DeleteUser
        '
        Me.DeleteUser.Name = "DeleteUser"
        Me.DeleteUser.Size = New System.Drawing.Size(238, 22)
        Me.DeleteUser.Text = "&Delete User"
        '
        'ChangeAdministrator
        '
        Me.ChangeAdministrator.Name = "ChangeAdministrator"
        Me.ChangeAdministrator.Size = New System.Drawing.Size(238, 22)
        Me.ChangeAdministrator.Text = "&Change Administrator Password"
        '
        'DisplayKey
        '
        Me.DisplayKey.Name = "DisplayKey"
        Me.DisplayKey.Size = New System.Drawing.Size(238, 22)
        Me.DisplayKey.Text = "&Key and Profiles Credits"
        '
        'ContactInfo
        '
        Me.ContactInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsMenu, Me.AboutWinDALDAREL, Me.FindVideo})
        Me.ContactInfo.Name = "ContactInfo"
        Me.ContactInfo.Size = New System.Drawing.Size(48, 20)
        Me.ContactInfo.Text = "&About"
        '
        'OptionsMenu
        '
        Me.OptionsMenu.Name = "OptionsMenu"
        Me.OptionsMenu.Size = New System.Drawing.Size(157, 22)
        Me.OptionsMenu.Text = "&Options"
        '
        'AboutWinDALDAREL
        '
        Me.AboutWinDALDAREL.Name = "AboutWinDALDAREL"
        Me.AboutWinDALDAREL.Size = New System.Drawing.Size(157, 22)
        Me.AboutWinDALDAREL.Text = "About DALDAREL_Lite"
        '
        'FindVideo
        '
        Me.FindVideo.Name = "FindVideo"
        Me.FindVideo.Size = New System.Drawing.Size(157, 22)
        Me.FindVideo.Text = "Find DALDAREL Video"
        '
        'Help
        '
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(40, 20)
        Me.Help.Text = "&Help"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Image = CType(resources.GetObject("Command1.Image"), System.Drawing.Image)
        Me.Command1.Location = New System.Drawing.Point(208, 162)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(143, 41)
        Me.Command1.TabIndex = 8
        Me.Command1.Text = "Graph and Report"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Toolbar1
        '
        Me.Toolbar1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Toolbar1.ImageList = Me.ImageList1
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbMaint, Me.tbAdmin, Me._Toolbar1_Button3, Me.tbGraph, Me.tbReport, Me.tblBoth, Me.tbNew, Me.tbDelete, Me._Toolbar1_Button9, Me.tbHelp})
        Me.Toolbar1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.Toolbar1.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(549, 39)
        Me.Toolbar1.TabIndex = 7
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        '
        'tbMaint
        '
        Me.tbMaint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbMaint.ImageIndex = 0
        Me.tbMaint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbMaint.Name = "tbMaint"
        Me.tbMaint.Size = New System.Drawing.Size(36, 36)
        Me.tbMaint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbMaint.ToolTipText = "Display Maintenance Page"
        '
        'tbAdmin
        '
        Me.tbAdmin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbAdmin.ImageIndex = 1
        Me.tbAdmin.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbAdmin.Name = "tbAdmin"
        Me.tbAdmin.Size = New System.Drawing.Size(36, 36)
        Me.tbAdmin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbAdmin.ToolTipText = "Add New Administrator"
        '
        '_Toolbar1_Button3
        '
        Me._Toolbar1_Button3.Name = "_Toolbar1_Button3"
        Me._Toolbar1_Button3.Size = New System.Drawing.Size(6, 29)
        '
        'tbGraph
        '
        Me.tbGraph.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbGraph.ImageIndex = 2
        Me.tbGraph.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbGraph.Name = "tbGraph"
        Me.tbGraph.Size = New System.Drawing.Size(36, 36)
        Me.tbGraph.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbGraph.ToolTipText = "Generate Graphical Profile"
        '
        'tbReport
        '
        Me.tbReport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbReport.ImageIndex = 3
        Me.tbReport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbReport.Name = "tbReport"
        Me.tbReport.Size = New System.Drawing.Size(36, 36)
        Me.tbReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbReport.ToolTipText = "Generate Long Report"
        '
        'tblBoth
        '
        Me.tblBoth.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblBoth.ImageIndex = 4
        Me.tblBoth.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tblBoth.Name = "tblBoth"
        Me.tblBoth.Size = New System.Drawing.Size(36, 36)
        Me.tblBoth.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tblBoth.ToolTipText = "Generate Graph and Report"
        '
        'tbNew
        '
        Me.tbNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbNew.ImageIndex = 5
        Me.tbNew.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbNew.Name = "tbNew"
        Me.tbNew.Size = New System.Drawing.Size(36, 36)
        Me.tbNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbNew.ToolTipText = "Administer Questionnaire"
        '
        'tbDelete
        '
        Me.tbDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbDelete.ImageIndex = 6
        Me.tbDelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbDelete.Name = "tbDelete"
        Me.tbDelete.Size = New System.Drawing.Size(36, 36)
        Me.tbDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbDelete.ToolTipText = "Edit Profile(s)"
        '
        '_Toolbar1_Button9
        '
        Me._Toolbar1_Button9.Name = "_Toolbar1_Button9"
        Me._Toolbar1_Button9.Size = New System.Drawing.Size(6, 29)
        '
        'tbHelp
        '
        Me.tbHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbHelp.ImageIndex = 7
        Me.tbHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Size = New System.Drawing.Size(36, 36)
        Me.tbHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbHelp.ToolTipText = "Help"
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Image = CType(resources.GetObject("Command3.Image"), System.Drawing.Image)
        Me.Command3.Location = New System.Drawing.Point(358, 163)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(92, 41)
        Me.Command3.TabIndex = 6
        Me.Command3.Text = "&Report"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Image = CType(resources.GetObject("Command2.Image"), System.Drawing.Image)
        Me.Command2.Location = New System.Drawing.Point(107, 163)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(92, 41)
        Me.Command2.TabIndex = 5
        Me.Command2.Text = "&Graph"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExitButton.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExitButton.Image = CType(resources.GetObject("ExitButton.Image"), System.Drawing.Image)
        Me.ExitButton.Location = New System.Drawing.Point(196, 338)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ExitButton.Size = New System.Drawing.Size(167, 44)
        Me.ExitButton.TabIndex = 4
        Me.ExitButton.Text = "&EXIT"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'DeleteButton
        '
        Me.DeleteButton.BackColor = System.Drawing.SystemColors.Control
        Me.DeleteButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.DeleteButton.Enabled = False
        Me.DeleteButton.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DeleteButton.Image = CType(resources.GetObject("DeleteButton.Image"), System.Drawing.Image)
        Me.DeleteButton.Location = New System.Drawing.Point(196, 258)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeleteButton.Size = New System.Drawing.Size(167, 44)
        Me.DeleteButton.TabIndex = 3
        Me.DeleteButton.Text = "&Edit Profiles"
        Me.DeleteButton.UseVisualStyleBackColor = False
        '
        'NewProfileButton
        '
        Me.NewProfileButton.BackColor = System.Drawing.SystemColors.Control
        Me.NewProfileButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.NewProfileButton.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewProfileButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NewProfileButton.Image = CType(resources.GetObject("NewProfileButton.Image"), System.Drawing.Image)
        Me.NewProfileButton.Location = New System.Drawing.Point(196, 210)
        Me.NewProfileButton.Name = "NewProfileButton"
        Me.NewProfileButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NewProfileButton.Size = New System.Drawing.Size(167, 41)
        Me.NewProfileButton.TabIndex = 2
        Me.NewProfileButton.Text = "Administer &Questionnaire"
        Me.NewProfileButton.UseVisualStyleBackColor = False
        '
        'ClientData
        '
        Me.ClientData.BackColor = System.Drawing.SystemColors.Window
        Me.ClientData.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClientData.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientData.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ClientData.Location = New System.Drawing.Point(88, 106)
        Me.ClientData.Name = "ClientData"
        Me.ClientData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ClientData.Size = New System.Drawing.Size(385, 22)
        Me.ClientData.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(16, 408)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(425, 25)
        Me.Label3.TabIndex = 9
        '
        'ClientLabel
        '
        Me.ClientLabel.BackColor = System.Drawing.Color.Transparent
        Me.ClientLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientLabel.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientLabel.ForeColor = System.Drawing.Color.White
        Me.ClientLabel.Location = New System.Drawing.Point(152, 77)
        Me.ClientLabel.Name = "ClientLabel"
        Me.ClientLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ClientLabel.Size = New System.Drawing.Size(252, 25)
        Me.ClientLabel.TabIndex = 1
        Me.ClientLabel.Text = "Candidate List"
        Me.ClientLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(549, 437)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Toolbar1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.NewProfileButton)
        Me.Controls.Add(Me.ClientData)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ClientLabel)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2, 34)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Learning Styles Lite"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
