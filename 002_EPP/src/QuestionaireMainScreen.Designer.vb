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
	Public WithEvents FirstName As System.Windows.Forms.TextBox
	Public WithEvents Surname As System.Windows.Forms.TextBox
	Public WithEvents txtReplyTo As System.Windows.Forms.TextBox
	Public WithEvents txtAge As System.Windows.Forms.TextBox
	Public WithEvents txtOccupation As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents FirstnameLabel As System.Windows.Forms.Label
	Public WithEvents SurnameLabel As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ExitButton = New System.Windows.Forms.Button
		Me.StartButton = New System.Windows.Forms.Button
		Me.FirstName = New System.Windows.Forms.TextBox
		Me.Surname = New System.Windows.Forms.TextBox
		Me.txtReplyTo = New System.Windows.Forms.TextBox
		Me.txtAge = New System.Windows.Forms.TextBox
		Me.txtOccupation = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.FirstnameLabel = New System.Windows.Forms.Label
		Me.SurnameLabel = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.Label1.Text = "Candidate details - all fields are mandatory"
		Me.Label1.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(24, 16)
		Me.Label1.Size = New System.Drawing.Size(440, 24)
		Me.Label1.Name = "Label1"
		Me.FirstnameLabel.Text = "First name:"
		Me.FirstnameLabel.Location = New System.Drawing.Point(24, 56)
		Me.FirstnameLabel.Size = New System.Drawing.Size(120, 20)
		Me.FirstnameLabel.Name = "FirstnameLabel"
		Me.FirstName.Location = New System.Drawing.Point(152, 56)
		Me.FirstName.Size = New System.Drawing.Size(300, 20)
		Me.FirstName.MaxLength = 30
		Me.FirstName.TabIndex = 0
		Me.FirstName.Name = "FirstName"
		Me.SurnameLabel.Text = "Surname:"
		Me.SurnameLabel.Location = New System.Drawing.Point(24, 88)
		Me.SurnameLabel.Size = New System.Drawing.Size(120, 20)
		Me.SurnameLabel.Name = "SurnameLabel"
		Me.Surname.Location = New System.Drawing.Point(152, 88)
		Me.Surname.Size = New System.Drawing.Size(300, 20)
		Me.Surname.MaxLength = 30
		Me.Surname.TabIndex = 1
		Me.Surname.Name = "Surname"
		Me.Label2.Text = "E-mail:"
		Me.Label2.Location = New System.Drawing.Point(24, 120)
		Me.Label2.Size = New System.Drawing.Size(120, 20)
		Me.Label2.Name = "Label2"
		Me.txtReplyTo.Location = New System.Drawing.Point(152, 120)
		Me.txtReplyTo.Size = New System.Drawing.Size(300, 20)
		Me.txtReplyTo.MaxLength = 45
		Me.txtReplyTo.TabIndex = 2
		Me.txtReplyTo.Name = "txtReplyTo"
		Me.Label3.Text = "Age:"
		Me.Label3.Location = New System.Drawing.Point(24, 152)
		Me.Label3.Size = New System.Drawing.Size(120, 20)
		Me.Label3.Name = "Label3"
		Me.txtAge.Location = New System.Drawing.Point(152, 152)
		Me.txtAge.Size = New System.Drawing.Size(40, 20)
		Me.txtAge.MaxLength = 3
		Me.txtAge.TabIndex = 3
		Me.txtAge.Name = "txtAge"
		Me.Label4.Text = "Occupation:"
		Me.Label4.Location = New System.Drawing.Point(24, 184)
		Me.Label4.Size = New System.Drawing.Size(120, 20)
		Me.Label4.Name = "Label4"
		Me.txtOccupation.Location = New System.Drawing.Point(152, 184)
		Me.txtOccupation.Size = New System.Drawing.Size(300, 20)
		Me.txtOccupation.MaxLength = 50
		Me.txtOccupation.TabIndex = 4
		Me.txtOccupation.Name = "txtOccupation"
		Me.StartButton.Text = "&START"
		Me.StartButton.Location = New System.Drawing.Point(152, 224)
		Me.StartButton.Size = New System.Drawing.Size(140, 32)
		Me.StartButton.TabIndex = 5
		Me.StartButton.Name = "StartButton"
		Me.ExitButton.Text = "E&xit"
		Me.ExitButton.Location = New System.Drawing.Point(312, 224)
		Me.ExitButton.Size = New System.Drawing.Size(140, 32)
		Me.ExitButton.TabIndex = 6
		Me.ExitButton.Name = "ExitButton"
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(480, 280)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "EPP - New Profile"
		Me.Name = "QuestionaireMainScreen"
		Me.Controls.Add(Label1)
		Me.Controls.Add(FirstnameLabel)
		Me.Controls.Add(FirstName)
		Me.Controls.Add(SurnameLabel)
		Me.Controls.Add(Surname)
		Me.Controls.Add(Label2)
		Me.Controls.Add(txtReplyTo)
		Me.Controls.Add(Label3)
		Me.Controls.Add(txtAge)
		Me.Controls.Add(Label4)
		Me.Controls.Add(txtOccupation)
		Me.Controls.Add(StartButton)
		Me.Controls.Add(ExitButton)
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
