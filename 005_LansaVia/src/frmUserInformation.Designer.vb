<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmUserInformation
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents _cmdResponse_0 As System.Windows.Forms.Button
	Public WithEvents _cmdResponse_1 As System.Windows.Forms.Button
	Public WithEvents _txtUserInformation_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtUserInformation_4 As System.Windows.Forms.TextBox
	Public WithEvents _txtUserInformation_2 As System.Windows.Forms.TextBox
	Public WithEvents _txtUserInformation_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtUserInformation_0 As System.Windows.Forms.TextBox
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents _picUserInfo_0 As System.Windows.Forms.Panel
	Public WithEvents _chkPrivileges_3 As System.Windows.Forms.CheckBox
	Public WithEvents _chkPrivileges_2 As System.Windows.Forms.CheckBox
	Public WithEvents _chkPrivileges_0 As System.Windows.Forms.CheckBox
	Public WithEvents _chkPrivileges_1 As System.Windows.Forms.CheckBox
	Public WithEvents _Label11_1 As System.Windows.Forms.Label
	Public WithEvents _picUserInfo_1 As System.Windows.Forms.Panel
	Public WithEvents tbsUserInfo As AxComctlLib.AxTabStrip
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents lblPStatus As System.Windows.Forms.Label
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label11 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents chkPrivileges As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents cmdResponse As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents picUserInfo As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents txtUserInformation As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserInformation))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me._cmdResponse_0 = New System.Windows.Forms.Button
		Me._cmdResponse_1 = New System.Windows.Forms.Button
		Me._picUserInfo_0 = New System.Windows.Forms.Panel
		Me._txtUserInformation_3 = New System.Windows.Forms.TextBox
		Me._txtUserInformation_4 = New System.Windows.Forms.TextBox
		Me._txtUserInformation_2 = New System.Windows.Forms.TextBox
		Me._txtUserInformation_1 = New System.Windows.Forms.TextBox
		Me._txtUserInformation_0 = New System.Windows.Forms.TextBox
		Me._Label1_5 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me._picUserInfo_1 = New System.Windows.Forms.Panel
		Me._chkPrivileges_3 = New System.Windows.Forms.CheckBox
		Me._chkPrivileges_2 = New System.Windows.Forms.CheckBox
		Me._chkPrivileges_0 = New System.Windows.Forms.CheckBox
		Me._chkPrivileges_1 = New System.Windows.Forms.CheckBox
		Me._Label11_1 = New System.Windows.Forms.Label
		Me.tbsUserInfo = New AxComctlLib.AxTabStrip
		Me.Label4 = New System.Windows.Forms.Label
		Me.lblPStatus = New System.Windows.Forms.Label
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Label11 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.chkPrivileges = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(components)
		Me.cmdResponse = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.picUserInfo = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(components)
		Me.txtUserInformation = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me._picUserInfo_0.SuspendLayout()
		Me._picUserInfo_1.SuspendLayout()
		CType(Me.tbsUserInfo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkPrivileges, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmdResponse, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picUserInfo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtUserInformation, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_cmdResponse_0
		'
		Me._cmdResponse_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmdResponse_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdResponse_0.Enabled = False
		Me._cmdResponse_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdResponse_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdResponse.SetIndex(Me._cmdResponse_0, CType(0, Short))
		Me._cmdResponse_0.Location = New System.Drawing.Point(8, 256)
		Me._cmdResponse_0.Name = "_cmdResponse_0"
		Me._cmdResponse_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdResponse_0.Size = New System.Drawing.Size(73, 25)
		Me._cmdResponse_0.TabIndex = 7
		Me._cmdResponse_0.Text = "OK"
		Me._cmdResponse_0.UseVisualStyleBackColor = False
		'
		'_cmdResponse_1
		'
		Me._cmdResponse_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdResponse_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdResponse_1.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me._cmdResponse_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdResponse_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdResponse.SetIndex(Me._cmdResponse_1, CType(1, Short))
		Me._cmdResponse_1.Location = New System.Drawing.Point(8, 288)
		Me._cmdResponse_1.Name = "_cmdResponse_1"
		Me._cmdResponse_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdResponse_1.Size = New System.Drawing.Size(73, 25)
		Me._cmdResponse_1.TabIndex = 8
		Me._cmdResponse_1.Text = "Cancel"
		Me._cmdResponse_1.UseVisualStyleBackColor = False
		'
		'_picUserInfo_0
		'
		Me._picUserInfo_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._picUserInfo_0.Controls.Add(Me._txtUserInformation_3)
		Me._picUserInfo_0.Controls.Add(Me._txtUserInformation_4)
		Me._picUserInfo_0.Controls.Add(Me._txtUserInformation_2)
		Me._picUserInfo_0.Controls.Add(Me._txtUserInformation_1)
		Me._picUserInfo_0.Controls.Add(Me._txtUserInformation_0)
		Me._picUserInfo_0.Controls.Add(Me._Label1_5)
		Me._picUserInfo_0.Controls.Add(Me._Label1_6)
		Me._picUserInfo_0.Controls.Add(Me._Label1_0)
		Me._picUserInfo_0.Controls.Add(Me.Label3)
		Me._picUserInfo_0.Controls.Add(Me.Label2)
		Me._picUserInfo_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUserInfo_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._picUserInfo_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picUserInfo.SetIndex(Me._picUserInfo_0, CType(0, Short))
		Me._picUserInfo_0.Location = New System.Drawing.Point(16, 40)
		Me._picUserInfo_0.Name = "_picUserInfo_0"
		Me._picUserInfo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUserInfo_0.Size = New System.Drawing.Size(329, 145)
		Me._picUserInfo_0.TabIndex = 10
		Me._picUserInfo_0.TabStop = True
		'
		'_txtUserInformation_3
		'
		Me._txtUserInformation_3.AcceptsReturn = True
		Me._txtUserInformation_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtUserInformation_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtUserInformation_3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtUserInformation_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtUserInformation_3.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtUserInformation.SetIndex(Me._txtUserInformation_3, CType(3, Short))
		Me._txtUserInformation_3.Location = New System.Drawing.Point(104, 88)
		Me._txtUserInformation_3.MaxLength = 0
		Me._txtUserInformation_3.Name = "_txtUserInformation_3"
		Me._txtUserInformation_3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me._txtUserInformation_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtUserInformation_3.Size = New System.Drawing.Size(169, 19)
		Me._txtUserInformation_3.TabIndex = 18
		'
		'_txtUserInformation_4
		'
		Me._txtUserInformation_4.AcceptsReturn = True
		Me._txtUserInformation_4.BackColor = System.Drawing.SystemColors.Window
		Me._txtUserInformation_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtUserInformation_4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtUserInformation_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtUserInformation_4.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtUserInformation.SetIndex(Me._txtUserInformation_4, CType(4, Short))
		Me._txtUserInformation_4.Location = New System.Drawing.Point(104, 112)
		Me._txtUserInformation_4.MaxLength = 0
		Me._txtUserInformation_4.Name = "_txtUserInformation_4"
		Me._txtUserInformation_4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me._txtUserInformation_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtUserInformation_4.Size = New System.Drawing.Size(169, 19)
		Me._txtUserInformation_4.TabIndex = 17
		'
		'_txtUserInformation_2
		'
		Me._txtUserInformation_2.AcceptsReturn = True
		Me._txtUserInformation_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtUserInformation_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtUserInformation_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUserInformation.SetIndex(Me._txtUserInformation_2, CType(2, Short))
		Me._txtUserInformation_2.Location = New System.Drawing.Point(104, 56)
		Me._txtUserInformation_2.MaxLength = 25
		Me._txtUserInformation_2.Name = "_txtUserInformation_2"
		Me._txtUserInformation_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtUserInformation_2.Size = New System.Drawing.Size(169, 19)
		Me._txtUserInformation_2.TabIndex = 2
		'
		'_txtUserInformation_1
		'
		Me._txtUserInformation_1.AcceptsReturn = True
		Me._txtUserInformation_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtUserInformation_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtUserInformation_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtUserInformation_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUserInformation.SetIndex(Me._txtUserInformation_1, CType(1, Short))
		Me._txtUserInformation_1.Location = New System.Drawing.Point(104, 32)
		Me._txtUserInformation_1.MaxLength = 0
		Me._txtUserInformation_1.Name = "_txtUserInformation_1"
		Me._txtUserInformation_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtUserInformation_1.Size = New System.Drawing.Size(169, 19)
		Me._txtUserInformation_1.TabIndex = 1
		'
		'_txtUserInformation_0
		'
		Me._txtUserInformation_0.AcceptsReturn = True
		Me._txtUserInformation_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtUserInformation_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtUserInformation_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtUserInformation_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUserInformation.SetIndex(Me._txtUserInformation_0, CType(0, Short))
		Me._txtUserInformation_0.Location = New System.Drawing.Point(104, 8)
		Me._txtUserInformation_0.MaxLength = 0
		Me._txtUserInformation_0.Name = "_txtUserInformation_0"
		Me._txtUserInformation_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtUserInformation_0.Size = New System.Drawing.Size(169, 19)
		Me._txtUserInformation_0.TabIndex = 0
		'
		'_Label1_5
		'
		Me._Label1_5.AutoSize = True
		Me._Label1_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_5, CType(5, Short))
		Me._Label1_5.Location = New System.Drawing.Point(8, 112)
		Me._Label1_5.Name = "_Label1_5"
		Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_5.Size = New System.Drawing.Size(97, 14)
		Me._Label1_5.TabIndex = 20
		Me._Label1_5.Text = "Confirm Password"
		'
		'_Label1_6
		'
		Me._Label1_6.AutoSize = True
		Me._Label1_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_6, CType(6, Short))
		Me._Label1_6.Location = New System.Drawing.Point(8, 88)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(83, 14)
		Me._Label1_6.TabIndex = 19
		Me._Label1_6.Text = "User Password"
		'
		'_Label1_0
		'
		Me._Label1_0.AutoSize = True
		Me._Label1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me._Label1_0.Location = New System.Drawing.Point(8, 56)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(57, 14)
		Me._Label1_0.TabIndex = 13
		Me._Label1_0.Text = "UserName"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 32)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(58, 14)
		Me.Label3.TabIndex = 12
		Me.Label3.Text = "Last Name"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 8)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(58, 14)
		Me.Label2.TabIndex = 11
		Me.Label2.Text = "First Name"
		'
		'_picUserInfo_1
		'
		Me._picUserInfo_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._picUserInfo_1.Controls.Add(Me._chkPrivileges_3)
		Me._picUserInfo_1.Controls.Add(Me._chkPrivileges_2)
		Me._picUserInfo_1.Controls.Add(Me._chkPrivileges_0)
		Me._picUserInfo_1.Controls.Add(Me._chkPrivileges_1)
		Me._picUserInfo_1.Controls.Add(Me._Label11_1)
		Me._picUserInfo_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUserInfo_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._picUserInfo_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picUserInfo.SetIndex(Me._picUserInfo_1, CType(1, Short))
		Me._picUserInfo_1.Location = New System.Drawing.Point(16, 40)
		Me._picUserInfo_1.Name = "_picUserInfo_1"
		Me._picUserInfo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUserInfo_1.Size = New System.Drawing.Size(329, 145)
		Me._picUserInfo_1.TabIndex = 14
		Me._picUserInfo_1.TabStop = True
		'
		'_chkPrivileges_3
		'
		Me._chkPrivileges_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._chkPrivileges_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkPrivileges_3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._chkPrivileges_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPrivileges.SetIndex(Me._chkPrivileges_3, CType(3, Short))
		Me._chkPrivileges_3.Location = New System.Drawing.Point(144, 112)
		Me._chkPrivileges_3.Name = "_chkPrivileges_3"
		Me._chkPrivileges_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkPrivileges_3.Size = New System.Drawing.Size(182, 17)
		Me._chkPrivileges_3.TabIndex = 6
		Me._chkPrivileges_3.Text = "Auto Analyse"
		Me._chkPrivileges_3.UseVisualStyleBackColor = False
		'
		'_chkPrivileges_2
		'
		Me._chkPrivileges_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._chkPrivileges_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkPrivileges_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._chkPrivileges_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPrivileges.SetIndex(Me._chkPrivileges_2, CType(2, Short))
		Me._chkPrivileges_2.Location = New System.Drawing.Point(144, 72)
		Me._chkPrivileges_2.Name = "_chkPrivileges_2"
		Me._chkPrivileges_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkPrivileges_2.Size = New System.Drawing.Size(182, 41)
		Me._chkPrivileges_2.TabIndex = 5
		Me._chkPrivileges_2.Text = "Use Profile Manager And  Enable All Other Settings"
		Me._chkPrivileges_2.UseVisualStyleBackColor = False
		'
		'_chkPrivileges_0
		'
		Me._chkPrivileges_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._chkPrivileges_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkPrivileges_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._chkPrivileges_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPrivileges.SetIndex(Me._chkPrivileges_0, CType(0, Short))
		Me._chkPrivileges_0.Location = New System.Drawing.Point(144, 56)
		Me._chkPrivileges_0.Name = "_chkPrivileges_0"
		Me._chkPrivileges_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkPrivileges_0.Size = New System.Drawing.Size(182, 17)
		Me._chkPrivileges_0.TabIndex = 4
		Me._chkPrivileges_0.Text = "Print Reports / Graphs"
		Me._chkPrivileges_0.UseVisualStyleBackColor = False
		'
		'_chkPrivileges_1
		'
		Me._chkPrivileges_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._chkPrivileges_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkPrivileges_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._chkPrivileges_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPrivileges.SetIndex(Me._chkPrivileges_1, CType(1, Short))
		Me._chkPrivileges_1.Location = New System.Drawing.Point(144, 32)
		Me._chkPrivileges_1.Name = "_chkPrivileges_1"
		Me._chkPrivileges_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkPrivileges_1.Size = New System.Drawing.Size(182, 17)
		Me._chkPrivileges_1.TabIndex = 3
		Me._chkPrivileges_1.Text = "Present Profile Questionnaire"
		Me._chkPrivileges_1.UseVisualStyleBackColor = False
		'
		'_Label11_1
		'
		Me._Label11_1.AutoSize = True
		Me._Label11_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label11_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label11_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label11_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.SetIndex(Me._Label11_1, CType(1, Short))
		Me._Label11_1.Location = New System.Drawing.Point(32, 32)
		Me._Label11_1.Name = "_Label11_1"
		Me._Label11_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label11_1.Size = New System.Drawing.Size(76, 14)
		Me._Label11_1.TabIndex = 15
		Me._Label11_1.Text = "Allow User to:"
		'
		'tbsUserInfo
		'
		Me.tbsUserInfo.Location = New System.Drawing.Point(8, 8)
		Me.tbsUserInfo.Name = "tbsUserInfo"
		Me.tbsUserInfo.OcxState = CType(resources.GetObject("tbsUserInfo.OcxState"), System.Windows.Forms.AxHost.State)
		Me.tbsUserInfo.Size = New System.Drawing.Size(345, 193)
		Me.tbsUserInfo.TabIndex = 9
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(104, 256)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(249, 73)
		Me.Label4.TabIndex = 21
		Me.Label4.Text = resources.GetString("Label4.Text")
		'
		'lblPStatus
		'
		Me.lblPStatus.BackColor = System.Drawing.SystemColors.Control
		Me.lblPStatus.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPStatus.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPStatus.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPStatus.Location = New System.Drawing.Point(8, 224)
		Me.lblPStatus.Name = "lblPStatus"
		Me.lblPStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPStatus.Size = New System.Drawing.Size(345, 17)
		Me.lblPStatus.TabIndex = 16
		'
		'frmUserInformation
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me._cmdResponse_1
		Me.ClientSize = New System.Drawing.Size(361, 333)
		Me.Controls.Add(Me._cmdResponse_0)
		Me.Controls.Add(Me._cmdResponse_1)
		Me.Controls.Add(Me._picUserInfo_0)
		Me.Controls.Add(Me._picUserInfo_1)
		Me.Controls.Add(Me.tbsUserInfo)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.lblPStatus)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(257, 83)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmUserInformation"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "User Information"
		Me._picUserInfo_0.ResumeLayout(False)
		Me._picUserInfo_0.PerformLayout()
		Me._picUserInfo_1.ResumeLayout(False)
		Me._picUserInfo_1.PerformLayout()
		CType(Me.tbsUserInfo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkPrivileges, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmdResponse, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picUserInfo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtUserInformation, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
