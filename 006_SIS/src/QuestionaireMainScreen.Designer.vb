Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class QuestionaireMainScreen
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
	Public WithEvents ExitButton As System.Windows.Forms.Button
	Public WithEvents StartButton As System.Windows.Forms.Button
	Public WithEvents txtPhone As System.Windows.Forms.TextBox
	Public WithEvents txtReplyTo As System.Windows.Forms.TextBox
	Public WithEvents txtComp As System.Windows.Forms.TextBox
	Public WithEvents txtAge As System.Windows.Forms.TextBox
	Public WithEvents _Sex_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Sex_0 As System.Windows.Forms.RadioButton
	Public WithEvents _CSOption_2 As System.Windows.Forms.RadioButton
	Public WithEvents _CSOption_1 As System.Windows.Forms.RadioButton
	Public WithEvents _CSOption_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Surname As System.Windows.Forms.TextBox
	Public WithEvents FirstName As System.Windows.Forms.TextBox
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
	Public WithEvents CSOption As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ExitButton = New System.Windows.Forms.Button
		Me.StartButton = New System.Windows.Forms.Button
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.txtPhone = New System.Windows.Forms.TextBox
		Me.txtReplyTo = New System.Windows.Forms.TextBox
		Me.txtComp = New System.Windows.Forms.TextBox
		Me.txtAge = New System.Windows.Forms.TextBox
		Me._Sex_1 = New System.Windows.Forms.RadioButton
		Me._Sex_0 = New System.Windows.Forms.RadioButton
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me._CSOption_2 = New System.Windows.Forms.RadioButton
		Me._CSOption_1 = New System.Windows.Forms.RadioButton
		Me._CSOption_0 = New System.Windows.Forms.RadioButton
		Me.Surname = New System.Windows.Forms.TextBox
		Me.FirstName = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.SurnameLabel = New System.Windows.Forms.Label
		Me.FirstnameLabel = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Sex = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.CSOption = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.Picture1.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.Sex, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CSOption, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
		Me.ExitButton.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExitButton.Location = New System.Drawing.Point(144, 348)
		Me.ExitButton.Name = "ExitButton"
		Me.ExitButton.Size = New System.Drawing.Size(105, 25)
		Me.ExitButton.TabIndex = 11
		Me.ExitButton.Text = "E&XIT"
		Me.StartButton.BackColor = System.Drawing.SystemColors.Control
		Me.StartButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StartButton.Location = New System.Drawing.Point(128, 296)
		Me.StartButton.Name = "StartButton"
		Me.StartButton.Size = New System.Drawing.Size(129, 41)
		Me.StartButton.TabIndex = 10
		Me.StartButton.Text = "&START"
		Me.Picture1.BackColor = System.Drawing.Color.FromARGB(224, 224, 224)
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Controls.Add(Me.FirstnameLabel)
		Me.Picture1.Controls.Add(Me.FirstName)
		Me.Picture1.Controls.Add(Me.SurnameLabel)
		Me.Picture1.Controls.Add(Me.Surname)
		Me.Picture1.Controls.Add(Me.Label2)
		Me.Picture1.Controls.Add(Me._Sex_0)
		Me.Picture1.Controls.Add(Me._Sex_1)
		Me.Picture1.Controls.Add(Me.Label3)
		Me.Picture1.Controls.Add(Me.txtAge)
		Me.Picture1.Controls.Add(Me.Frame1)
		Me.Picture1.Controls.Add(Me.Label4)
		Me.Picture1.Controls.Add(Me.txtComp)
		Me.Picture1.Controls.Add(Me.Label5)
		Me.Picture1.Controls.Add(Me.txtReplyTo)
		Me.Picture1.Controls.Add(Me.Label6)
		Me.Picture1.Controls.Add(Me.txtPhone)
		Me.Picture1.Location = New System.Drawing.Point(8, 16)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(377, 209)
		Me.Picture1.TabIndex = 12
		Me.FirstnameLabel.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FirstnameLabel.Location = New System.Drawing.Point(8, 16)
		Me.FirstnameLabel.Name = "FirstnameLabel"
		Me.FirstnameLabel.Size = New System.Drawing.Size(85, 17)
		Me.FirstnameLabel.Text = "First Name"
		Me.FirstName.Location = New System.Drawing.Point(96, 16)
		Me.FirstName.MaxLength = 30
		Me.FirstName.Name = "FirstName"
		Me.FirstName.Size = New System.Drawing.Size(257, 20)
		Me.FirstName.TabIndex = 0
		Me.SurnameLabel.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SurnameLabel.Location = New System.Drawing.Point(8, 40)
		Me.SurnameLabel.Name = "SurnameLabel"
		Me.SurnameLabel.Size = New System.Drawing.Size(85, 17)
		Me.SurnameLabel.Text = "Surname"
		Me.Surname.Location = New System.Drawing.Point(96, 40)
		Me.Surname.MaxLength = 30
		Me.Surname.Name = "Surname"
		Me.Surname.Size = New System.Drawing.Size(257, 20)
		Me.Surname.TabIndex = 1
		Me.Label2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(8, 64)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(50, 17)
		Me.Label2.Text = "Sex"
		Me._Sex_0.Checked = True
		Me._Sex_0.Location = New System.Drawing.Point(64, 64)
		Me._Sex_0.Name = "_Sex_0"
		Me._Sex_0.Size = New System.Drawing.Size(60, 17)
		Me._Sex_0.TabIndex = 2
		Me._Sex_0.TabStop = True
		Me._Sex_0.Text = "Male"
		Me._Sex_1.Location = New System.Drawing.Point(128, 64)
		Me._Sex_1.Name = "_Sex_1"
		Me._Sex_1.Size = New System.Drawing.Size(70, 17)
		Me._Sex_1.TabIndex = 3
		Me._Sex_1.Text = "Female"
		Me.Label3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(208, 64)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(36, 17)
		Me.Label3.Text = "Age"
		Me.txtAge.Location = New System.Drawing.Point(248, 64)
		Me.txtAge.MaxLength = 2
		Me.txtAge.Name = "txtAge"
		Me.txtAge.Size = New System.Drawing.Size(33, 20)
		Me.txtAge.TabIndex = 4
		Me.Frame1.Controls.Add(Me._CSOption_0)
		Me.Frame1.Controls.Add(Me._CSOption_1)
		Me.Frame1.Controls.Add(Me._CSOption_2)
		Me.Frame1.Location = New System.Drawing.Point(8, 86)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(345, 40)
		Me.Frame1.TabIndex = 5
		Me.Frame1.Text = "Profile of a"
		Me._CSOption_0.Checked = True
		Me._CSOption_0.Location = New System.Drawing.Point(16, 16)
		Me._CSOption_0.Name = "_CSOption_0"
		Me._CSOption_0.Size = New System.Drawing.Size(90, 17)
		Me._CSOption_0.TabIndex = 0
		Me._CSOption_0.TabStop = True
		Me._CSOption_0.Text = "Client"
		Me._CSOption_1.Location = New System.Drawing.Point(120, 16)
		Me._CSOption_1.Name = "_CSOption_1"
		Me._CSOption_1.Size = New System.Drawing.Size(90, 17)
		Me._CSOption_1.TabIndex = 1
		Me._CSOption_1.Text = "Seller"
		Me._CSOption_2.Location = New System.Drawing.Point(224, 16)
		Me._CSOption_2.Name = "_CSOption_2"
		Me._CSOption_2.Size = New System.Drawing.Size(110, 17)
		Me._CSOption_2.TabIndex = 2
		Me._CSOption_2.Text = "Both"
		Me.Label4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(8, 134)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(85, 17)
		Me.Label4.Text = "Company"
		Me.txtComp.Location = New System.Drawing.Point(96, 134)
		Me.txtComp.MaxLength = 50
		Me.txtComp.Name = "txtComp"
		Me.txtComp.Size = New System.Drawing.Size(257, 20)
		Me.txtComp.TabIndex = 6
		Me.Label5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(8, 158)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(85, 17)
		Me.Label5.Text = "E-mail"
		Me.txtReplyTo.Location = New System.Drawing.Point(96, 158)
		Me.txtReplyTo.MaxLength = 50
		Me.txtReplyTo.Name = "txtReplyTo"
		Me.txtReplyTo.Size = New System.Drawing.Size(257, 20)
		Me.txtReplyTo.TabIndex = 7
		Me.Label6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(8, 182)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(85, 17)
		Me.Label6.Text = "Phone"
		Me.txtPhone.Location = New System.Drawing.Point(96, 182)
		Me.txtPhone.MaxLength = 30
		Me.txtPhone.Name = "txtPhone"
		Me.txtPhone.Size = New System.Drawing.Size(257, 20)
		Me.txtPhone.TabIndex = 8
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(40, 232)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(321, 57)
		Me.Label1.Text = "Clicking the 'START' button below will begin a questionnaire consisting of 28 qu" & _
		"estions about the individual described above.  You must complete the questionnai" & _
		"re fully before being returned to the main screen."
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Sex.SetIndex(Me._Sex_1, CType(1, Short))
		Me.Sex.SetIndex(Me._Sex_0, CType(0, Short))
		Me.CSOption.SetIndex(Me._CSOption_2, CType(2, Short))
		Me.CSOption.SetIndex(Me._CSOption_1, CType(1, Short))
		Me.CSOption.SetIndex(Me._CSOption_0, CType(0, Short))
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromARGB(0, 128, 128)
		Me.ClientSize = New System.Drawing.Size(393, 381)
		Me.Controls.Add(Me.ExitButton)
		Me.Controls.Add(Me.StartButton)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Label1)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "QuestionaireMainScreen"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "New Profile"
		CType(Me.CSOption, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Sex, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame1.ResumeLayout(False)
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
