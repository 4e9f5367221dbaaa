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
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(LoginForm))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ExitButton = New System.Windows.Forms.Button()
		Me.LoginButton = New System.Windows.Forms.Button()
		Me.PasswordText = New System.Windows.Forms.TextBox()
		Me.MainScreenLabel = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.BackColor = System.Drawing.Color.FromARGB(0, 128, 128)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Text = "Login Screen"
		Me.ClientSize = New System.Drawing.Size(350, 238)
		Me.Location = New System.Drawing.Point(2, 18)
		Me.ControlBox = False
		Me.ForeColor = System.Drawing.Color.FromARGB(128, 255, 128)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Enabled = True
		Me.KeyPreview = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "LoginForm"
		Me.ExitButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ExitButton.Text = "E&xit"
		Me.ExitButton.Size = New System.Drawing.Size(105, 25)
		Me.ExitButton.Location = New System.Drawing.Point(128, 176)
		Me.ExitButton.TabIndex = 3
		Me.ExitButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
		Me.ExitButton.CausesValidation = True
		Me.ExitButton.Enabled = True
		Me.ExitButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ExitButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.ExitButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ExitButton.TabStop = True
		Me.ExitButton.Name = "ExitButton"
		Me.LoginButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.LoginButton.Text = "&LOGIN"
		Me.LoginButton.Size = New System.Drawing.Size(105, 25)
		Me.LoginButton.Location = New System.Drawing.Point(128, 128)
		Me.LoginButton.TabIndex = 2
		Me.LoginButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LoginButton.BackColor = System.Drawing.SystemColors.Control
		Me.LoginButton.CausesValidation = True
		Me.LoginButton.Enabled = True
		Me.LoginButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LoginButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.LoginButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LoginButton.TabStop = True
		Me.LoginButton.Name = "LoginButton"
		Me.PasswordText.AutoSize = False
		Me.PasswordText.Size = New System.Drawing.Size(217, 25)
		Me.PasswordText.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.PasswordText.Location = New System.Drawing.Point(74, 88)
		Me.PasswordText.TabIndex = 1
		Me.PasswordText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PasswordText.AcceptsReturn = True
		Me.PasswordText.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.PasswordText.BackColor = System.Drawing.SystemColors.Window
		Me.PasswordText.CausesValidation = True
		Me.PasswordText.Enabled = True
		Me.PasswordText.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PasswordText.HideSelection = True
		Me.PasswordText.ReadOnly = False
		Me.PasswordText.Maxlength = 0
		Me.PasswordText.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.PasswordText.MultiLine = False
		Me.PasswordText.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PasswordText.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.PasswordText.TabStop = True
		Me.PasswordText.Visible = True
		Me.PasswordText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.PasswordText.Name = "PasswordText"
		Me.PasswordText.UseSystemPasswordChar = True
		Me.MainScreenLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.MainScreenLabel.BackColor = System.Drawing.Color.FromARGB(0, 128, 128)
		Me.MainScreenLabel.Text = "Learning Styles Profiler LOGIN"
		Me.MainScreenLabel.Font = New System.Drawing.Font("Arial", 16.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MainScreenLabel.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.MainScreenLabel.Size = New System.Drawing.Size(241, 57)
		Me.MainScreenLabel.Location = New System.Drawing.Point(64, 8)
		Me.MainScreenLabel.TabIndex = 0
		Me.MainScreenLabel.Enabled = True
		Me.MainScreenLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.MainScreenLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MainScreenLabel.UseMnemonic = True
		Me.MainScreenLabel.Visible = True
		Me.MainScreenLabel.AutoSize = False
		Me.MainScreenLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.MainScreenLabel.Name = "MainScreenLabel"
		Me.Controls.Add(ExitButton)
		Me.Controls.Add(LoginButton)
		Me.Controls.Add(PasswordText)
		Me.Controls.Add(MainScreenLabel)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
