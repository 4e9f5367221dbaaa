<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class LoginForm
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
	Public WithEvents LoginButton As System.Windows.Forms.Button
	Public WithEvents PasswordText As System.Windows.Forms.TextBox
	Public WithEvents MainScreenLabel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ExitButton = New System.Windows.Forms.Button
		Me.LoginButton = New System.Windows.Forms.Button
		Me.PasswordText = New System.Windows.Forms.TextBox
		Me.MainScreenLabel = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
		Me.ExitButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.ExitButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExitButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ExitButton.Location = New System.Drawing.Point(129, 208)
		Me.ExitButton.Name = "ExitButton"
		Me.ExitButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ExitButton.Size = New System.Drawing.Size(105, 25)
		Me.ExitButton.TabIndex = 3
		Me.ExitButton.Text = "Exit"
		Me.ExitButton.UseVisualStyleBackColor = False
		Me.LoginButton.BackColor = System.Drawing.SystemColors.Control
		Me.LoginButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.LoginButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LoginButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LoginButton.Location = New System.Drawing.Point(130, 171)
		Me.LoginButton.Name = "LoginButton"
		Me.LoginButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LoginButton.Size = New System.Drawing.Size(105, 25)
		Me.LoginButton.TabIndex = 2
		Me.LoginButton.Text = "LOGIN"
		Me.LoginButton.UseVisualStyleBackColor = False
		Me.PasswordText.AcceptsReturn = True
		Me.PasswordText.BackColor = System.Drawing.SystemColors.Window
		Me.PasswordText.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.PasswordText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PasswordText.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PasswordText.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.PasswordText.Location = New System.Drawing.Point(74, 139)
		Me.PasswordText.MaxLength = 10
		Me.PasswordText.Name = "PasswordText"
		Me.PasswordText.UseSystemPasswordChar = True
		Me.PasswordText.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PasswordText.Size = New System.Drawing.Size(217, 20)
		Me.PasswordText.TabIndex = 1
		Me.MainScreenLabel.BackColor = System.Drawing.Color.Transparent
		Me.MainScreenLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.MainScreenLabel.Font = New System.Drawing.Font("Arial", 16.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MainScreenLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MainScreenLabel.Location = New System.Drawing.Point(72, 8)
		Me.MainScreenLabel.Name = "MainScreenLabel"
		Me.MainScreenLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MainScreenLabel.Size = New System.Drawing.Size(217, 126)
		Me.MainScreenLabel.TabIndex = 0
		Me.MainScreenLabel.Text = "Eysenck Personality Profiler: ADMINISTRATOR LOGIN"
		Me.MainScreenLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(0, 128, 128)
		Me.ClientSize = New System.Drawing.Size(350, 238)
		Me.ControlBox = False
		Me.Controls.Add(ExitButton)
		Me.Controls.Add(LoginButton)
		Me.Controls.Add(PasswordText)
		Me.Controls.Add(MainScreenLabel)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(2, 18)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "LoginForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Eysenck Personality Profiler - Login Screen"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
