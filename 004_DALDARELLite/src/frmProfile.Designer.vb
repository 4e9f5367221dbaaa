<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfile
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
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents ClientData As System.Windows.Forms.ComboBox
	Public WithEvents CheckHide As System.Windows.Forms.CheckBox
	Public WithEvents FirstName As System.Windows.Forms.TextBox
	Public WithEvents Surname As System.Windows.Forms.TextBox
	Public WithEvents _Sex_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Sex_1 As System.Windows.Forms.RadioButton
	Public WithEvents txtAge As System.Windows.Forms.TextBox
	Public WithEvents txtEMNO As System.Windows.Forms.TextBox
	Public WithEvents txtReply_to As System.Windows.Forms.TextBox
	Public WithEvents txtPhone As System.Windows.Forms.TextBox
	Public WithEvents txtJobType As System.Windows.Forms.TextBox
	Public WithEvents ComboJob As System.Windows.Forms.ComboBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents FirstnameLabel As System.Windows.Forms.Label
	Public WithEvents SurnameLabel As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents Sex As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProfile))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.ClientData = New System.Windows.Forms.ComboBox
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.CheckHide = New System.Windows.Forms.CheckBox
		Me.FirstName = New System.Windows.Forms.TextBox
		Me.Surname = New System.Windows.Forms.TextBox
		Me._Sex_0 = New System.Windows.Forms.RadioButton
		Me._Sex_1 = New System.Windows.Forms.RadioButton
		Me.txtAge = New System.Windows.Forms.TextBox
		Me.txtEMNO = New System.Windows.Forms.TextBox
		Me.txtReply_to = New System.Windows.Forms.TextBox
		Me.txtPhone = New System.Windows.Forms.TextBox
		Me.txtJobType = New System.Windows.Forms.TextBox
		Me.ComboJob = New System.Windows.Forms.ComboBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.FirstnameLabel = New System.Windows.Forms.Label
		Me.SurnameLabel = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Sex = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Picture1.SuspendLayout()
		CType(Me.Sex, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(276, 314)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(132, 33)
		Me.Command2.TabIndex = 21
		Me.Command2.Text = "Update Current Profile"
		Me.Command2.UseVisualStyleBackColor = False
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(135, 314)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(132, 33)
		Me.Command1.TabIndex = 20
		Me.Command1.Text = "Delete Current Profile"
		Me.Command1.UseVisualStyleBackColor = False
		Me.ClientData.BackColor = System.Drawing.SystemColors.Window
		Me.ClientData.Cursor = System.Windows.Forms.Cursors.Default
		Me.ClientData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ClientData.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ClientData.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ClientData.Location = New System.Drawing.Point(76, 38)
		Me.ClientData.Name = "ClientData"
		Me.ClientData.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ClientData.Size = New System.Drawing.Size(385, 22)
		Me.ClientData.TabIndex = 19
		Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Controls.Add(Me.CheckHide)
		Me.Picture1.Controls.Add(Me.FirstName)
		Me.Picture1.Controls.Add(Me.Surname)
		Me.Picture1.Controls.Add(Me._Sex_0)
		Me.Picture1.Controls.Add(Me._Sex_1)
		Me.Picture1.Controls.Add(Me.txtAge)
		Me.Picture1.Controls.Add(Me.txtEMNO)
		Me.Picture1.Controls.Add(Me.txtReply_to)
		Me.Picture1.Controls.Add(Me.txtPhone)
		Me.Picture1.Controls.Add(Me.txtJobType)
		Me.Picture1.Controls.Add(Me.ComboJob)
		Me.Picture1.Controls.Add(Me.Label1)
		Me.Picture1.Controls.Add(Me.FirstnameLabel)
		Me.Picture1.Controls.Add(Me.SurnameLabel)
		Me.Picture1.Controls.Add(Me.Label2)
		Me.Picture1.Controls.Add(Me.Label3)
		Me.Picture1.Controls.Add(Me.Label4)
		Me.Picture1.Controls.Add(Me.Label5)
		Me.Picture1.Controls.Add(Me.Label6)
		Me.Picture1.Controls.Add(Me.Label7)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(80, 67)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(377, 229)
		Me.Picture1.TabIndex = 0
		Me.Picture1.TabStop = True
		Me.CheckHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.CheckHide.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckHide.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CheckHide.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckHide.Location = New System.Drawing.Point(121, 199)
		Me.CheckHide.Name = "CheckHide"
		Me.CheckHide.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CheckHide.Size = New System.Drawing.Size(19, 17)
		Me.CheckHide.TabIndex = 22
		Me.CheckHide.UseVisualStyleBackColor = False
		Me.FirstName.AcceptsReturn = True
		Me.FirstName.BackColor = System.Drawing.SystemColors.Window
		Me.FirstName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.FirstName.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FirstName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FirstName.Location = New System.Drawing.Point(96, 16)
		Me.FirstName.MaxLength = 30
		Me.FirstName.Name = "FirstName"
		Me.FirstName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FirstName.Size = New System.Drawing.Size(257, 20)
		Me.FirstName.TabIndex = 10
		Me.Surname.AcceptsReturn = True
		Me.Surname.BackColor = System.Drawing.SystemColors.Window
		Me.Surname.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Surname.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Surname.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Surname.Location = New System.Drawing.Point(96, 40)
		Me.Surname.MaxLength = 30
		Me.Surname.Name = "Surname"
		Me.Surname.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Surname.Size = New System.Drawing.Size(257, 20)
		Me.Surname.TabIndex = 9
		Me._Sex_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me._Sex_0.Checked = True
		Me._Sex_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Sex_0.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Sex_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Sex.SetIndex(Me._Sex_0, CType(0, Short))
		Me._Sex_0.Location = New System.Drawing.Point(64, 64)
		Me._Sex_0.Name = "_Sex_0"
		Me._Sex_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Sex_0.Size = New System.Drawing.Size(60, 17)
		Me._Sex_0.TabIndex = 8
		Me._Sex_0.TabStop = True
		Me._Sex_0.Text = "Male"
		Me._Sex_0.UseVisualStyleBackColor = False
		Me._Sex_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me._Sex_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Sex_1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Sex_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Sex.SetIndex(Me._Sex_1, CType(1, Short))
		Me._Sex_1.Location = New System.Drawing.Point(125, 64)
		Me._Sex_1.Name = "_Sex_1"
		Me._Sex_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Sex_1.Size = New System.Drawing.Size(81, 17)
		Me._Sex_1.TabIndex = 7
		Me._Sex_1.TabStop = True
		Me._Sex_1.Text = "Female"
		Me._Sex_1.UseVisualStyleBackColor = False
		Me.txtAge.AcceptsReturn = True
		Me.txtAge.BackColor = System.Drawing.SystemColors.Window
		Me.txtAge.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAge.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAge.Location = New System.Drawing.Point(248, 64)
		Me.txtAge.MaxLength = 2
		Me.txtAge.Name = "txtAge"
		Me.txtAge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAge.Size = New System.Drawing.Size(33, 20)
		Me.txtAge.TabIndex = 6
		Me.txtEMNO.AcceptsReturn = True
		Me.txtEMNO.BackColor = System.Drawing.SystemColors.Window
		Me.txtEMNO.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEMNO.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEMNO.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEMNO.Location = New System.Drawing.Point(96, 88)
		Me.txtEMNO.MaxLength = 50
		Me.txtEMNO.Name = "txtEMNO"
		Me.txtEMNO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEMNO.Size = New System.Drawing.Size(121, 20)
		Me.txtEMNO.TabIndex = 5
		Me.txtReply_to.AcceptsReturn = True
		Me.txtReply_to.BackColor = System.Drawing.SystemColors.Window
		Me.txtReply_to.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtReply_to.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtReply_to.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtReply_to.Location = New System.Drawing.Point(96, 112)
		Me.txtReply_to.MaxLength = 50
		Me.txtReply_to.Name = "txtReply_to"
		Me.txtReply_to.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtReply_to.Size = New System.Drawing.Size(257, 20)
		Me.txtReply_to.TabIndex = 4
		Me.txtPhone.AcceptsReturn = True
		Me.txtPhone.BackColor = System.Drawing.SystemColors.Window
		Me.txtPhone.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPhone.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPhone.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPhone.Location = New System.Drawing.Point(96, 136)
		Me.txtPhone.MaxLength = 30
		Me.txtPhone.Name = "txtPhone"
		Me.txtPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPhone.Size = New System.Drawing.Size(257, 20)
		Me.txtPhone.TabIndex = 3
		Me.txtJobType.AcceptsReturn = True
		Me.txtJobType.BackColor = System.Drawing.SystemColors.Window
		Me.txtJobType.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtJobType.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtJobType.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtJobType.Location = New System.Drawing.Point(95, 159)
		Me.txtJobType.MaxLength = 50
		Me.txtJobType.Name = "txtJobType"
		Me.txtJobType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtJobType.Size = New System.Drawing.Size(257, 20)
		Me.txtJobType.TabIndex = 2
		Me.txtJobType.Text = "e.g. Accounting"
		Me.ComboJob.BackColor = System.Drawing.SystemColors.Window
		Me.ComboJob.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboJob.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboJob.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ComboJob.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboJob.Items.AddRange(New Object() {"Worker", "School", "IndonesianBCW", "University", "USD", "USW"})
		Me.ComboJob.Location = New System.Drawing.Point(95, 160)
		Me.ComboJob.Name = "ComboJob"
		Me.ComboJob.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComboJob.Size = New System.Drawing.Size(259, 22)
		Me.ComboJob.TabIndex = 1
		Me.ComboJob.Visible = False
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 200)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(112, 17)
		Me.Label1.TabIndex = 23
		Me.Label1.Text = "Hidden Profile"
		Me.FirstnameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.FirstnameLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.FirstnameLabel.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FirstnameLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FirstnameLabel.Location = New System.Drawing.Point(8, 16)
		Me.FirstnameLabel.Name = "FirstnameLabel"
		Me.FirstnameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FirstnameLabel.Size = New System.Drawing.Size(81, 17)
		Me.FirstnameLabel.TabIndex = 18
		Me.FirstnameLabel.Text = "First Name"
		Me.SurnameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.SurnameLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.SurnameLabel.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SurnameLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SurnameLabel.Location = New System.Drawing.Point(8, 40)
		Me.SurnameLabel.Name = "SurnameLabel"
		Me.SurnameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SurnameLabel.Size = New System.Drawing.Size(73, 17)
		Me.SurnameLabel.TabIndex = 17
		Me.SurnameLabel.Text = "Surname"
		Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 64)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(73, 17)
		Me.Label2.TabIndex = 16
		Me.Label2.Text = "Sex"
		Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(208, 64)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(33, 17)
		Me.Label3.TabIndex = 15
		Me.Label3.Text = "Age"
		Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 88)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(89, 17)
		Me.Label4.TabIndex = 14
		Me.Label4.Text = "Dept./Empl.#"
		Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(8, 112)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(89, 17)
		Me.Label5.TabIndex = 13
		Me.Label5.Text = "E-mail"
		Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(8, 136)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(89, 17)
		Me.Label6.TabIndex = 12
		Me.Label6.Text = "Phone"
		Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(8, 160)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(89, 17)
		Me.Label7.TabIndex = 11
		Me.Label7.Text = "Job Type"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(528, 436)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.ClientData)
		Me.Controls.Add(Me.Picture1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmProfile"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "Profile Editor"
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.Sex, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
