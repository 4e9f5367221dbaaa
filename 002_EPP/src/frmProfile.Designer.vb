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
    Public WithEvents txtOccupation As System.Windows.Forms.TextBox
    Public WithEvents txtReply_to As System.Windows.Forms.TextBox
    Public WithEvents txtEthnicity As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents FirstnameLabel As System.Windows.Forms.Label
    Public WithEvents SurnameLabel As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Sex As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.txtOccupation = New System.Windows.Forms.TextBox
        Me.txtReply_to = New System.Windows.Forms.TextBox
        Me.txtEthnicity = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.FirstnameLabel = New System.Windows.Forms.Label
        Me.SurnameLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Sex = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Picture1.SuspendLayout()
        CType(Me.Sex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(276, 314)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(132, 33)
        Me.Command2.TabIndex = 18
        Me.Command2.Text = "Update Current Profile"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(135, 314)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(132, 33)
        Me.Command1.TabIndex = 17
        Me.Command1.Text = "Delete Current Profile"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'ClientData
        '
        Me.ClientData.BackColor = System.Drawing.SystemColors.Window
        Me.ClientData.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClientData.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientData.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ClientData.Location = New System.Drawing.Point(76, 38)
        Me.ClientData.Name = "ClientData"
        Me.ClientData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ClientData.Size = New System.Drawing.Size(385, 22)
        Me.ClientData.TabIndex = 16
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.CheckHide)
        Me.Picture1.Controls.Add(Me.FirstName)
        Me.Picture1.Controls.Add(Me.Surname)
        Me.Picture1.Controls.Add(Me._Sex_0)
        Me.Picture1.Controls.Add(Me._Sex_1)
        Me.Picture1.Controls.Add(Me.txtAge)
        Me.Picture1.Controls.Add(Me.txtOccupation)
        Me.Picture1.Controls.Add(Me.txtReply_to)
        Me.Picture1.Controls.Add(Me.txtEthnicity)
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Controls.Add(Me.FirstnameLabel)
        Me.Picture1.Controls.Add(Me.SurnameLabel)
        Me.Picture1.Controls.Add(Me.Label2)
        Me.Picture1.Controls.Add(Me.Label3)
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Controls.Add(Me.Label5)
        Me.Picture1.Controls.Add(Me.Label6)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(80, 67)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(377, 229)
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = True
        '
        'CheckHide
        '
        Me.CheckHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckHide.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckHide.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckHide.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckHide.Location = New System.Drawing.Point(121, 199)
        Me.CheckHide.Name = "CheckHide"
        Me.CheckHide.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckHide.Size = New System.Drawing.Size(19, 17)
        Me.CheckHide.TabIndex = 19
        Me.CheckHide.UseVisualStyleBackColor = False
        '
        'FirstName
        '
        Me.FirstName.AcceptsReturn = True
        Me.FirstName.BackColor = System.Drawing.SystemColors.Window
        Me.FirstName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FirstName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FirstName.Location = New System.Drawing.Point(102, 16)
        Me.FirstName.MaxLength = 30
        Me.FirstName.Name = "FirstName"
        Me.FirstName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FirstName.Size = New System.Drawing.Size(257, 20)
        Me.FirstName.TabIndex = 8
        '
        'Surname
        '
        Me.Surname.AcceptsReturn = True
        Me.Surname.BackColor = System.Drawing.SystemColors.Window
        Me.Surname.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Surname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Surname.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Surname.Location = New System.Drawing.Point(102, 40)
        Me.Surname.MaxLength = 30
        Me.Surname.Name = "Surname"
        Me.Surname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Surname.Size = New System.Drawing.Size(257, 20)
        Me.Surname.TabIndex = 7
        '
        '_Sex_0
        '
        Me._Sex_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Sex_0.Checked = True
        Me._Sex_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Sex_0.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Sex_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Sex.SetIndex(Me._Sex_0, CType(0, Short))
        Me._Sex_0.Location = New System.Drawing.Point(68, 64)
        Me._Sex_0.Name = "_Sex_0"
        Me._Sex_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Sex_0.Size = New System.Drawing.Size(60, 17)
        Me._Sex_0.TabIndex = 6
        Me._Sex_0.TabStop = True
        Me._Sex_0.Text = "Male"
        Me._Sex_0.UseVisualStyleBackColor = False
        '
        '_Sex_1
        '
        Me._Sex_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Sex_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Sex_1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Sex_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Sex.SetIndex(Me._Sex_1, CType(1, Short))
        Me._Sex_1.Location = New System.Drawing.Point(129, 64)
        Me._Sex_1.Name = "_Sex_1"
        Me._Sex_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Sex_1.Size = New System.Drawing.Size(81, 17)
        Me._Sex_1.TabIndex = 5
        Me._Sex_1.TabStop = True
        Me._Sex_1.Text = "Female"
        Me._Sex_1.UseVisualStyleBackColor = False
        '
        'txtAge
        '
        Me.txtAge.AcceptsReturn = True
        Me.txtAge.BackColor = System.Drawing.SystemColors.Window
        Me.txtAge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAge.Location = New System.Drawing.Point(266, 64)
        Me.txtAge.MaxLength = 2
        Me.txtAge.Name = "txtAge"
        Me.txtAge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAge.Size = New System.Drawing.Size(33, 20)
        Me.txtAge.TabIndex = 4
        '
        'txtOccupation
        '
        Me.txtOccupation.AcceptsReturn = True
        Me.txtOccupation.BackColor = System.Drawing.SystemColors.Window
        Me.txtOccupation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOccupation.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOccupation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOccupation.Location = New System.Drawing.Point(102, 88)
        Me.txtOccupation.MaxLength = 50
        Me.txtOccupation.Name = "txtOccupation"
        Me.txtOccupation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOccupation.Size = New System.Drawing.Size(256, 20)
        Me.txtOccupation.TabIndex = 3
        '
        'txtReply_to
        '
        Me.txtReply_to.AcceptsReturn = True
        Me.txtReply_to.BackColor = System.Drawing.SystemColors.Window
        Me.txtReply_to.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReply_to.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReply_to.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReply_to.Location = New System.Drawing.Point(102, 112)
        Me.txtReply_to.MaxLength = 50
        Me.txtReply_to.Name = "txtReply_to"
        Me.txtReply_to.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReply_to.Size = New System.Drawing.Size(257, 20)
        Me.txtReply_to.TabIndex = 2
        '
        'txtEthnicity
        '
        Me.txtEthnicity.AcceptsReturn = True
        Me.txtEthnicity.BackColor = System.Drawing.SystemColors.Window
        Me.txtEthnicity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEthnicity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEthnicity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEthnicity.Location = New System.Drawing.Point(102, 136)
        Me.txtEthnicity.MaxLength = 30
        Me.txtEthnicity.Name = "txtEthnicity"
        Me.txtEthnicity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEthnicity.Size = New System.Drawing.Size(257, 20)
        Me.txtEthnicity.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 200)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(112, 17)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Hidden Profile"
        '
        'FirstnameLabel
        '
        Me.FirstnameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FirstnameLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FirstnameLabel.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstnameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FirstnameLabel.Location = New System.Drawing.Point(8, 16)
        Me.FirstnameLabel.Name = "FirstnameLabel"
        Me.FirstnameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FirstnameLabel.Size = New System.Drawing.Size(91, 17)
        Me.FirstnameLabel.TabIndex = 15
        Me.FirstnameLabel.Text = "First Name"
        '
        'SurnameLabel
        '
        Me.SurnameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SurnameLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SurnameLabel.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SurnameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SurnameLabel.Location = New System.Drawing.Point(8, 40)
        Me.SurnameLabel.Name = "SurnameLabel"
        Me.SurnameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SurnameLabel.Size = New System.Drawing.Size(91, 17)
        Me.SurnameLabel.TabIndex = 14
        Me.SurnameLabel.Text = "Surname"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(73, 17)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Sex"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(223, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(42, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Age"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(91, 17)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Occupation"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(91, 17)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "E-mail"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(91, 17)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Ethnicity"
        '
        'frmProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(528, 436)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.ClientData)
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmProfile"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Edit Profiles"
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.Sex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
