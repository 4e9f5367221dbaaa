Imports Microsoft.VisualBasic.Compatibility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuestionaireMainScreen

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
	Public WithEvents ExitButton As System.Windows.Forms.Button
	Public WithEvents StartButton As System.Windows.Forms.Button
	Public WithEvents ComboJob As System.Windows.Forms.ComboBox
	Public WithEvents txtJobType As System.Windows.Forms.TextBox
	Public WithEvents txtPhone As System.Windows.Forms.TextBox
	Public WithEvents txtReply_to As System.Windows.Forms.TextBox
	Public WithEvents txtEMNO As System.Windows.Forms.TextBox
	Public WithEvents txtAge As System.Windows.Forms.TextBox
	Public WithEvents _Sex_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Sex_0 As System.Windows.Forms.RadioButton
	Public WithEvents Surname As System.Windows.Forms.TextBox
	Public WithEvents FirstName As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents SurnameLabel As System.Windows.Forms.Label
	Public WithEvents FirstnameLabel As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Sex As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(QuestionaireMainScreen))

        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ExitButton = New System.Windows.Forms.Button
        Me.StartButton = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.ComboJob = New System.Windows.Forms.ComboBox
        Me.txtJobType = New System.Windows.Forms.TextBox
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.txtReply_to = New System.Windows.Forms.TextBox
        Me.txtEMNO = New System.Windows.Forms.TextBox
        Me.txtAge = New System.Windows.Forms.TextBox
        Me._Sex_1 = New System.Windows.Forms.RadioButton
        Me._Sex_0 = New System.Windows.Forms.RadioButton
        Me.Surname = New System.Windows.Forms.TextBox
        Me.FirstName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SurnameLabel = New System.Windows.Forms.Label
        Me.FirstnameLabel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Sex = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Picture1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        CType(Me.Sex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "New Profile"
        Me.ClientSize = New System.Drawing.Size(393, 373)
        Me.Location = New System.Drawing.Point(2, 18)
        Me.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "QuestionaireMainScreen"
        '
        'ExitButton
        '
        Me.ExitButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExitButton.Text = "E&XIT"
        Me.ExitButton.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.Size = New System.Drawing.Size(105, 25)
        Me.ExitButton.Location = New System.Drawing.Point(144, 344)
        Me.ExitButton.TabIndex = 10
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.CausesValidation = True
        Me.ExitButton.Enabled = True
        Me.ExitButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExitButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExitButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ExitButton.TabStop = True
        Me.ExitButton.Name = "ExitButton"
        '
        'StartButton
        '
        Me.StartButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.StartButton.Text = "&START"
        Me.StartButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartButton.Size = New System.Drawing.Size(129, 41)
        Me.StartButton.Location = New System.Drawing.Point(128, 288)
        Me.StartButton.TabIndex = 9
        Me.StartButton.BackColor = System.Drawing.SystemColors.Control
        Me.StartButton.CausesValidation = True
        Me.StartButton.Enabled = True
        Me.StartButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StartButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.StartButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartButton.TabStop = True
        Me.StartButton.Name = "StartButton"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromARGB(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Picture1.Size = New System.Drawing.Size(377, 201)
        Me.Picture1.Location = New System.Drawing.Point(8, 16)
        Me.Picture1.TabIndex = 16
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.None
        Me.Picture1.CausesValidation = True
        Me.Picture1.Enabled = True
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.TabStop = True
        Me.Picture1.Visible = True
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Name = "Picture1"
        '
        'ComboJob
        '
        Me.ComboJob.Size = New System.Drawing.Size(259, 21)
        Me.ComboJob.Location = New System.Drawing.Point(95, 178)
        Me.ComboJob.Items.AddRange(New Object(){"Worker", "School", "IndonesianBCW", "University", "USD", "USW"})
        Me.ComboJob.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboJob.TabIndex = 21
        Me.ComboJob.Visible = False
        Me.ComboJob.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboJob.BackColor = System.Drawing.SystemColors.Window
        Me.ComboJob.CausesValidation = True
        Me.ComboJob.Enabled = True
        Me.ComboJob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboJob.IntegralHeight = True
        Me.ComboJob.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboJob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboJob.Sorted = False
        Me.ComboJob.TabStop = True
        Me.ComboJob.Name = "ComboJob"
        '
        'txtJobType
        '
        Me.txtJobType.AutoSize = False
        Me.txtJobType.Size = New System.Drawing.Size(257, 20)
        Me.txtJobType.Location = New System.Drawing.Point(96, 160)
        Me.txtJobType.MaxLength = 50
        Me.txtJobType.TabIndex = 8
        Me.txtJobType.Text = "e.g. Accounting"
        Me.txtJobType.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJobType.AcceptsReturn = True
        Me.txtJobType.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtJobType.BackColor = System.Drawing.SystemColors.Window
        Me.txtJobType.CausesValidation = True
        Me.txtJobType.Enabled = True
        Me.txtJobType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJobType.HideSelection = True
        Me.txtJobType.ReadOnly = False
        Me.txtJobType.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJobType.MultiLine = False
        Me.txtJobType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJobType.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtJobType.TabStop = True
        Me.txtJobType.Visible = True
        Me.txtJobType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtJobType.Name = "txtJobType"
        '
        'txtPhone
        '
        Me.txtPhone.AutoSize = False
        Me.txtPhone.Size = New System.Drawing.Size(257, 20)
        Me.txtPhone.Location = New System.Drawing.Point(96, 136)
        Me.txtPhone.MaxLength = 30
        Me.txtPhone.TabIndex = 7
        Me.txtPhone.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.AcceptsReturn = True
        Me.txtPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPhone.BackColor = System.Drawing.SystemColors.Window
        Me.txtPhone.CausesValidation = True
        Me.txtPhone.Enabled = True
        Me.txtPhone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPhone.HideSelection = True
        Me.txtPhone.ReadOnly = False
        Me.txtPhone.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPhone.MultiLine = False
        Me.txtPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPhone.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPhone.TabStop = True
        Me.txtPhone.Visible = True
        Me.txtPhone.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPhone.Name = "txtPhone"
        '
        'txtReply_to
        '
        Me.txtReply_to.AutoSize = False
        Me.txtReply_to.Size = New System.Drawing.Size(257, 20)
        Me.txtReply_to.Location = New System.Drawing.Point(96, 112)
        Me.txtReply_to.MaxLength = 50
        Me.txtReply_to.TabIndex = 6
        Me.txtReply_to.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReply_to.AcceptsReturn = True
        Me.txtReply_to.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtReply_to.BackColor = System.Drawing.SystemColors.Window
        Me.txtReply_to.CausesValidation = True
        Me.txtReply_to.Enabled = True
        Me.txtReply_to.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReply_to.HideSelection = True
        Me.txtReply_to.ReadOnly = False
        Me.txtReply_to.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReply_to.MultiLine = False
        Me.txtReply_to.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReply_to.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtReply_to.TabStop = True
        Me.txtReply_to.Visible = True
        Me.txtReply_to.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtReply_to.Name = "txtReply_to"
        '
        'txtEMNO
        '
        Me.txtEMNO.AutoSize = False
        Me.txtEMNO.Size = New System.Drawing.Size(121, 20)
        Me.txtEMNO.Location = New System.Drawing.Point(96, 88)
        Me.txtEMNO.MaxLength = 50
        Me.txtEMNO.TabIndex = 5
        Me.txtEMNO.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMNO.AcceptsReturn = True
        Me.txtEMNO.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtEMNO.BackColor = System.Drawing.SystemColors.Window
        Me.txtEMNO.CausesValidation = True
        Me.txtEMNO.Enabled = True
        Me.txtEMNO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEMNO.HideSelection = True
        Me.txtEMNO.ReadOnly = False
        Me.txtEMNO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEMNO.MultiLine = False
        Me.txtEMNO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEMNO.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtEMNO.TabStop = True
        Me.txtEMNO.Visible = True
        Me.txtEMNO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEMNO.Name = "txtEMNO"
        '
        'txtAge
        '
        Me.txtAge.AutoSize = False
        Me.txtAge.Size = New System.Drawing.Size(33, 20)
        Me.txtAge.Location = New System.Drawing.Point(248, 64)
        Me.txtAge.MaxLength = 2
        Me.txtAge.TabIndex = 4
        Me.txtAge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAge.AcceptsReturn = True
        Me.txtAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtAge.BackColor = System.Drawing.SystemColors.Window
        Me.txtAge.CausesValidation = True
        Me.txtAge.Enabled = True
        Me.txtAge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAge.HideSelection = True
        Me.txtAge.ReadOnly = False
        Me.txtAge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAge.MultiLine = False
        Me.txtAge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAge.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtAge.TabStop = True
        Me.txtAge.Visible = True
        Me.txtAge.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAge.Name = "txtAge"
        '
        '_Sex_1
        '
        Me._Sex_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Sex_1.BackColor = System.Drawing.Color.FromARGB(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Sex_1.Text = "Female"
        Me._Sex_1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Sex_1.Size = New System.Drawing.Size(81, 17)
        Me._Sex_1.Location = New System.Drawing.Point(120, 64)
        Me._Sex_1.TabIndex = 3
        Me._Sex_1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Sex_1.CausesValidation = True
        Me._Sex_1.Enabled = True
        Me._Sex_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Sex_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Sex_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Sex_1.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Sex_1.TabStop = True
        Me._Sex_1.Checked = False
        Me._Sex_1.Visible = True
        Me._Sex_1.Name = "_Sex_1"
        '
        '_Sex_0
        '
        Me._Sex_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Sex_0.BackColor = System.Drawing.Color.FromARGB(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Sex_0.Text = "Male"
        Me._Sex_0.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Sex_0.Size = New System.Drawing.Size(81, 17)
        Me._Sex_0.Location = New System.Drawing.Point(64, 64)
        Me._Sex_0.TabIndex = 2
        Me._Sex_0.Checked = True
        Me._Sex_0.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Sex_0.CausesValidation = True
        Me._Sex_0.Enabled = True
        Me._Sex_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Sex_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Sex_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Sex_0.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Sex_0.TabStop = True
        Me._Sex_0.Visible = True
        Me._Sex_0.Name = "_Sex_0"
        '
        'Surname
        '
        Me.Surname.AutoSize = False
        Me.Surname.Size = New System.Drawing.Size(257, 20)
        Me.Surname.Location = New System.Drawing.Point(96, 40)
        Me.Surname.MaxLength = 30
        Me.Surname.TabIndex = 1
        Me.Surname.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Surname.AcceptsReturn = True
        Me.Surname.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Surname.BackColor = System.Drawing.SystemColors.Window
        Me.Surname.CausesValidation = True
        Me.Surname.Enabled = True
        Me.Surname.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Surname.HideSelection = True
        Me.Surname.ReadOnly = False
        Me.Surname.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Surname.MultiLine = False
        Me.Surname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Surname.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Surname.TabStop = True
        Me.Surname.Visible = True
        Me.Surname.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Surname.Name = "Surname"
        '
        'FirstName
        '
        Me.FirstName.AutoSize = False
        Me.FirstName.Size = New System.Drawing.Size(257, 20)
        Me.FirstName.Location = New System.Drawing.Point(96, 16)
        Me.FirstName.MaxLength = 30
        Me.FirstName.TabIndex = 0
        Me.FirstName.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstName.AcceptsReturn = True
        Me.FirstName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.FirstName.BackColor = System.Drawing.SystemColors.Window
        Me.FirstName.CausesValidation = True
        Me.FirstName.Enabled = True
        Me.FirstName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FirstName.HideSelection = True
        Me.FirstName.ReadOnly = False
        Me.FirstName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FirstName.MultiLine = False
        Me.FirstName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FirstName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FirstName.TabStop = True
        Me.FirstName.Visible = True
        Me.FirstName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FirstName.Name = "FirstName"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromARGB(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label7.Text = "Job Type"
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Size = New System.Drawing.Size(89, 17)
        Me.Label7.Location = New System.Drawing.Point(8, 160)
        Me.Label7.TabIndex = 14
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label7.Enabled = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.UseMnemonic = True
        Me.Label7.Visible = True
        Me.Label7.AutoSize = False
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromARGB(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Text = "Phone"
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Size = New System.Drawing.Size(89, 17)
        Me.Label6.Location = New System.Drawing.Point(8, 136)
        Me.Label6.TabIndex = 13
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.Enabled = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.UseMnemonic = True
        Me.Label6.Visible = True
        Me.Label6.AutoSize = False
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromARGB(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Text = "E-mail"
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Size = New System.Drawing.Size(89, 17)
        Me.Label5.Location = New System.Drawing.Point(8, 112)
        Me.Label5.TabIndex = 12
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.Enabled = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.UseMnemonic = True
        Me.Label5.Visible = True
        Me.Label5.AutoSize = False
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromARGB(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Text = "Dept./Empl.#"
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Size = New System.Drawing.Size(89, 17)
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.TabIndex = 11
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.Enabled = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = False
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromARGB(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Text = "Age"
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Size = New System.Drawing.Size(33, 17)
        Me.Label3.Location = New System.Drawing.Point(208, 64)
        Me.Label3.TabIndex = 20
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.Enabled = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromARGB(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Text = "Sex"
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Size = New System.Drawing.Size(73, 17)
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.TabIndex = 19
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        '
        'SurnameLabel
        '
        Me.SurnameLabel.BackColor = System.Drawing.Color.FromARGB(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SurnameLabel.Text = "Surname"
        Me.SurnameLabel.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SurnameLabel.Size = New System.Drawing.Size(73, 17)
        Me.SurnameLabel.Location = New System.Drawing.Point(8, 40)
        Me.SurnameLabel.TabIndex = 18
        Me.SurnameLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SurnameLabel.Enabled = True
        Me.SurnameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SurnameLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SurnameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SurnameLabel.UseMnemonic = True
        Me.SurnameLabel.Visible = True
        Me.SurnameLabel.AutoSize = False
        Me.SurnameLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SurnameLabel.Name = "SurnameLabel"
        '
        'FirstnameLabel
        '
        Me.FirstnameLabel.BackColor = System.Drawing.Color.FromARGB(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FirstnameLabel.Text = "First Name"
        Me.FirstnameLabel.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstnameLabel.Size = New System.Drawing.Size(81, 17)
        Me.FirstnameLabel.Location = New System.Drawing.Point(8, 16)
        Me.FirstnameLabel.TabIndex = 17
        Me.FirstnameLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FirstnameLabel.Enabled = True
        Me.FirstnameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FirstnameLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FirstnameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FirstnameLabel.UseMnemonic = True
        Me.FirstnameLabel.Visible = True
        Me.FirstnameLabel.AutoSize = False
        Me.FirstnameLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FirstnameLabel.Name = "FirstnameLabel"
        '
        'Label1
        '
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Text = "Clicking the 'START' button below will begin a questionnaire consisting of 75 qu" & _
        "estions about the individual described above.  You must complete the questionnai" & _
        "re fully before being returned to the main screen."
        Me.Label1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Size = New System.Drawing.Size(321, 57)
        Me.Label1.Location = New System.Drawing.Point(40, 224)
        Me.Label1.TabIndex = 15
        Me.Label1.Enabled = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        '
        'QuestionaireMainScreen
        '
        Me.Controls.Add(ExitButton)
        Me.Controls.Add(StartButton)
        Me.Controls.Add(Picture1)
        Me.Controls.Add(Label1)
        Me.Picture1.Controls.Add(ComboJob)
        Me.Picture1.Controls.Add(txtJobType)
        Me.Picture1.Controls.Add(txtPhone)
        Me.Picture1.Controls.Add(txtReply_to)
        Me.Picture1.Controls.Add(txtEMNO)
        Me.Picture1.Controls.Add(txtAge)
        Me.Picture1.Controls.Add(_Sex_1)
        Me.Picture1.Controls.Add(_Sex_0)
        Me.Picture1.Controls.Add(Surname)
        Me.Picture1.Controls.Add(FirstName)
        Me.Picture1.Controls.Add(Label7)
        Me.Picture1.Controls.Add(Label6)
        Me.Picture1.Controls.Add(Label5)
        Me.Picture1.Controls.Add(Label4)
        Me.Picture1.Controls.Add(Label3)
        Me.Picture1.Controls.Add(Label2)
        Me.Picture1.Controls.Add(SurnameLabel)
        Me.Picture1.Controls.Add(FirstnameLabel)
        Me.Sex.SetIndex(_Sex_1, CType(1, Short))
        Me.Sex.SetIndex(_Sex_0, CType(0, Short))
        CType(Me.Sex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
