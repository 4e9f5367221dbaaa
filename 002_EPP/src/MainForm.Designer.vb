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
			Static Form_Terminate_called As Boolean
			If Not Form_Terminate_called Then
				Form_Terminate_Renamed()
				Form_Terminate_called = True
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
	Public WithEvents ChangePassword As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents DisplayKey As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MaintenanceMenu As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Options As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents AboutWinEPP As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ContactInfo As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Help As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents ImageList1 As System.Windows.Forms.ImageList
	Public WithEvents _Toolbar1_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _Toolbar1_Button2 As System.Windows.Forms.ToolStripButton
	Public WithEvents _Toolbar1_Button3 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _Toolbar1_Button4 As System.Windows.Forms.ToolStripButton
	Public WithEvents _Toolbar1_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _Toolbar1_Button6 As System.Windows.Forms.ToolStripButton
	Public WithEvents _Toolbar1_Button7 As System.Windows.Forms.ToolStripButton
	Public WithEvents _Toolbar1_Button8 As System.Windows.Forms.ToolStripButton
	Public WithEvents _Toolbar1_Button9 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _Toolbar1_Button10 As System.Windows.Forms.ToolStripButton
	Public WithEvents Toolbar1 As System.Windows.Forms.ToolStrip
	Public WithEvents ExitButton As System.Windows.Forms.Button
    Public WithEvents Candidate As System.Windows.Forms.ComboBox
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents cmbNormScale As System.Windows.Forms.ComboBox
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents NewProfileButton As System.Windows.Forms.Button
    Public WithEvents DeleteButton As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents ClientLabel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.MaintenanceMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewAdministrator = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteUser = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangePassword = New System.Windows.Forms.ToolStripMenuItem
        Me.DisplayKey = New System.Windows.Forms.ToolStripMenuItem
        Me.ContactInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.Options = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutWinEPP = New System.Windows.Forms.ToolStripMenuItem
        Me.Help = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Toolbar1 = New System.Windows.Forms.ToolStrip
        Me._Toolbar1_Button1 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button2 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button3 = New System.Windows.Forms.ToolStripSeparator
        Me._Toolbar1_Button4 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button5 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button6 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button7 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button8 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button9 = New System.Windows.Forms.ToolStripSeparator
        Me._Toolbar1_Button10 = New System.Windows.Forms.ToolStripButton
        Me.ExitButton = New System.Windows.Forms.Button
        Me.Candidate = New System.Windows.Forms.ComboBox
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.Command4 = New System.Windows.Forms.Button
        Me.cmbNormScale = New System.Windows.Forms.ComboBox
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.NewProfileButton = New System.Windows.Forms.Button
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ClientLabel = New System.Windows.Forms.Label
        Me.MainMenu1.SuspendLayout()
        Me.Toolbar1.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.SuspendLayout()
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'MainMenu1
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MaintenanceMenu, Me.ContactInfo, Me.Help})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(560, 24)
        Me.MainMenu1.TabIndex = 14
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'MaintenanceMenu
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.MaintenanceMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewAdministrator, Me.DeleteUser, Me.ChangePassword, Me.DisplayKey})
        Me.MaintenanceMenu.Name = "MaintenanceMenu"
        Me.MaintenanceMenu.Size = New System.Drawing.Size(80, 20)
        Me.MaintenanceMenu.Text = "&Maintenance"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'NewAdministrator
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.NewAdministrator.Name = "NewAdministrator"
        Me.NewAdministrator.Size = New System.Drawing.Size(238, 22)
        Me.NewAdministrator.Text = "&Add New User"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'DeleteUser
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.DeleteUser.Name = "DeleteUser"
        Me.DeleteUser.Size = New System.Drawing.Size(238, 22)
        Me.DeleteUser.Text = "&Delete User"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'ChangePassword
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.ChangePassword.Name = "ChangePassword"
        Me.ChangePassword.Size = New System.Drawing.Size(238, 22)
        Me.ChangePassword.Text = "&Change Administrator Password"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'DisplayKey
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.DisplayKey.Name = "DisplayKey"
        Me.DisplayKey.Size = New System.Drawing.Size(238, 22)
        Me.DisplayKey.Text = "Release &Profile Credits"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'ContactInfo
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.ContactInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Options, Me.AboutWinEPP})
        Me.ContactInfo.Name = "ContactInfo"
        Me.ContactInfo.Size = New System.Drawing.Size(48, 20)
        Me.ContactInfo.Text = "&About"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'Options
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Options.Name = "Options"
        Me.Options.Size = New System.Drawing.Size(153, 22)
        Me.Options.Text = "&Options"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'AboutWinEPP
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.AboutWinEPP.Name = "AboutWinEPP"
        Me.AboutWinEPP.Size = New System.Drawing.Size(153, 22)
        Me.AboutWinEPP.Text = "About EPP_v6"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'Help
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(40, 20)
        Me.Help.Text = "&Help"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'ImageList1
        '''''''''''''''''''''''''''''''''''''''''''''''''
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
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'Toolbar1
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Toolbar1.ImageList = Me.ImageList1
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._Toolbar1_Button1, Me._Toolbar1_Button2, Me._Toolbar1_Button3, Me._Toolbar1_Button4, Me._Toolbar1_Button5, Me._Toolbar1_Button6, Me._Toolbar1_Button7, Me._Toolbar1_Button8, Me._Toolbar1_Button9, Me._Toolbar1_Button10})
        Me.Toolbar1.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(560, 39)
        Me.Toolbar1.TabIndex = 11
        '''''''''''''''''''''''''''''''''''''''''''''''''
        '_Toolbar1_Button1
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me._Toolbar1_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button1.ImageIndex = 0
        Me._Toolbar1_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button1.Name = "_Toolbar1_Button1"
        Me._Toolbar1_Button1.Size = New System.Drawing.Size(36, 36)
        Me._Toolbar1_Button1.Tag = "maint"
        Me._Toolbar1_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button1.ToolTipText = "Display Key-Maintenance Page"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        '_Toolbar1_Button2
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me._Toolbar1_Button2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button2.ImageIndex = 1
        Me._Toolbar1_Button2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button2.Name = "_Toolbar1_Button2"
        Me._Toolbar1_Button2.Size = New System.Drawing.Size(36, 36)
        Me._Toolbar1_Button2.Tag = "admin"
        Me._Toolbar1_Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button2.ToolTipText = "Add New Administrator"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        '_Toolbar1_Button3
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me._Toolbar1_Button3.Name = "_Toolbar1_Button3"
        Me._Toolbar1_Button3.Size = New System.Drawing.Size(6, 39)
        '''''''''''''''''''''''''''''''''''''''''''''''''
        '_Toolbar1_Button4
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me._Toolbar1_Button4.ImageIndex = 2
        Me._Toolbar1_Button4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button4.Name = "_Toolbar1_Button4"
        Me._Toolbar1_Button4.Size = New System.Drawing.Size(36, 36)
        Me._Toolbar1_Button4.Tag = "graph"
        Me._Toolbar1_Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button4.ToolTipText = "Generate Graph"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        '_Toolbar1_Button5
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me._Toolbar1_Button5.ImageIndex = 3
        Me._Toolbar1_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button5.Name = "_Toolbar1_Button5"
        Me._Toolbar1_Button5.Size = New System.Drawing.Size(36, 36)
        Me._Toolbar1_Button5.Tag = "profile"
        Me._Toolbar1_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button5.ToolTipText = "Generate Profile"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        '_Toolbar1_Button6
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me._Toolbar1_Button6.ImageIndex = 4
        Me._Toolbar1_Button6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button6.Name = "_Toolbar1_Button6"
        Me._Toolbar1_Button6.Size = New System.Drawing.Size(36, 36)
        Me._Toolbar1_Button6.Tag = "keywords"
        Me._Toolbar1_Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button6.ToolTipText = "Generate keywords for selected candidate"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        '_Toolbar1_Button7
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me._Toolbar1_Button7.ImageIndex = 5
        Me._Toolbar1_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button7.Name = "_Toolbar1_Button7"
        Me._Toolbar1_Button7.Size = New System.Drawing.Size(36, 36)
        Me._Toolbar1_Button7.Tag = "newprof"
        Me._Toolbar1_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button7.ToolTipText = "Begin New Profile"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        '_Toolbar1_Button8
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me._Toolbar1_Button8.ImageIndex = 6
        Me._Toolbar1_Button8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button8.Name = "_Toolbar1_Button8"
        Me._Toolbar1_Button8.Size = New System.Drawing.Size(36, 36)
        Me._Toolbar1_Button8.Tag = "delete"
        Me._Toolbar1_Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button8.ToolTipText = "Delete Selected Profile"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        '_Toolbar1_Button9
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me._Toolbar1_Button9.Name = "_Toolbar1_Button9"
        Me._Toolbar1_Button9.Size = New System.Drawing.Size(6, 39)
        '''''''''''''''''''''''''''''''''''''''''''''''''
        '_Toolbar1_Button10
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me._Toolbar1_Button10.ImageIndex = 7
        Me._Toolbar1_Button10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button10.Name = "_Toolbar1_Button10"
        Me._Toolbar1_Button10.Size = New System.Drawing.Size(36, 36)
        Me._Toolbar1_Button10.Tag = "help"
        Me._Toolbar1_Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button10.ToolTipText = "Help"
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'ExitButton
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExitButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExitButton.Location = New System.Drawing.Point(195, 304)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ExitButton.Size = New System.Drawing.Size(193, 44)
        Me.ExitButton.TabIndex = 2
        Me.ExitButton.Text = "E&xit"
        Me.ExitButton.UseVisualStyleBackColor = False
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'Candidate
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Candidate.BackColor = System.Drawing.SystemColors.Window
        Me.Candidate.Cursor = System.Windows.Forms.Cursors.Default
        Me.Candidate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Candidate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Candidate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Candidate.Location = New System.Drawing.Point(100, 108)
        Me.Candidate.Name = "Candidate"
        Me.Candidate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Candidate.Size = New System.Drawing.Size(368, 22)
        Me.Candidate.TabIndex = 0
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'Picture1
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.Command4)
        Me.Picture1.Controls.Add(Me.cmbNormScale)
        Me.Picture1.Controls.Add(Me.Command3)
        Me.Picture1.Controls.Add(Me.Command2)
        Me.Picture1.Controls.Add(Me.Command1)
        Me.Picture1.Controls.Add(Me.NewProfileButton)
        Me.Picture1.Controls.Add(Me.DeleteButton)
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(101, 147)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(368, 148)
        Me.Picture1.TabIndex = 3
        Me.Picture1.TabStop = True
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'Command4
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.Enabled = False
        Me.Command4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(60, 56)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(123, 23)
        Me.Command4.TabIndex = 12
        Me.Command4.Text = "&Full Analysis"
        Me.Command4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Command4.UseVisualStyleBackColor = False
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'cmbNormScale
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.cmbNormScale.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNormScale.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbNormScale.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNormScale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbNormScale.Location = New System.Drawing.Point(61, 112)
        Me.cmbNormScale.Name = "cmbNormScale"
        Me.cmbNormScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbNormScale.Size = New System.Drawing.Size(124, 22)
        Me.cmbNormScale.TabIndex = 9
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'Command3
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Enabled = False
        Me.Command3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(60, 82)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(123, 23)
        Me.Command3.TabIndex = 8
        Me.Command3.Text = "&Keywords"
        Me.Command3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Command3.UseVisualStyleBackColor = False
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'Command2
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Enabled = False
        Me.Command2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(60, 32)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(123, 23)
        Me.Command2.TabIndex = 7
        Me.Command2.Text = "&Profile"
        Me.Command2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Command2.UseVisualStyleBackColor = False
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'Command1
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(60, 6)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(123, 23)
        Me.Command1.TabIndex = 6
        Me.Command1.Text = "&Graph"
        Me.Command1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Command1.UseVisualStyleBackColor = False
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'NewProfileButton
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.NewProfileButton.BackColor = System.Drawing.SystemColors.Control
        Me.NewProfileButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.NewProfileButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewProfileButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NewProfileButton.Location = New System.Drawing.Point(202, 6)
        Me.NewProfileButton.Name = "NewProfileButton"
        Me.NewProfileButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NewProfileButton.Size = New System.Drawing.Size(113, 41)
        Me.NewProfileButton.TabIndex = 5
        Me.NewProfileButton.Text = "&New Profile"
        Me.NewProfileButton.UseVisualStyleBackColor = False
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'DeleteButton
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.DeleteButton.BackColor = System.Drawing.SystemColors.Control
        Me.DeleteButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.DeleteButton.Enabled = False
        Me.DeleteButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DeleteButton.Location = New System.Drawing.Point(201, 56)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeleteButton.Size = New System.Drawing.Size(114, 44)
        Me.DeleteButton.TabIndex = 4
        Me.DeleteButton.Text = "&Edit Profile(s)"
        Me.DeleteButton.UseVisualStyleBackColor = False
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'Label1
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(48, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Norm :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'Label3
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 360)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(537, 25)
        Me.Label3.TabIndex = 13
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'ClientLabel
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.ClientLabel.BackColor = System.Drawing.Color.Transparent
        Me.ClientLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientLabel.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientLabel.ForeColor = System.Drawing.Color.White
        Me.ClientLabel.Location = New System.Drawing.Point(207, 73)
        Me.ClientLabel.Name = "ClientLabel"
        Me.ClientLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ClientLabel.Size = New System.Drawing.Size(156, 27)
        Me.ClientLabel.TabIndex = 1
        Me.ClientLabel.Text = "Candidates"
        Me.ClientLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '''''''''''''''''''''''''''''''''''''''''''''''''
        'MainForm
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(560, 392)
        Me.Controls.Add(Me.Toolbar1)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.Candidate)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ClientLabel)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2, 34)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Eysenck Personality Profiler Software"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.Picture1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
End Class
