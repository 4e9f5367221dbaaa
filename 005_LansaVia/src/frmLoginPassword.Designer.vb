<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmLoginPassword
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
	Public WithEvents _cmdResponse_1 As System.Windows.Forms.Button
	Public WithEvents _cmdResponse_0 As System.Windows.Forms.Button
	Public WithEvents _txtPassword_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtPassword_4 As System.Windows.Forms.TextBox
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _picLoginPassword_0 As System.Windows.Forms.Panel
	Public WithEvents _txtPassword_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtPassword_2 As System.Windows.Forms.TextBox
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _picLoginPassword_2 As System.Windows.Forms.Panel
	Public WithEvents _txtPassword_1 As System.Windows.Forms.TextBox
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _picLoginPassword_1 As System.Windows.Forms.Panel
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents cmdResponse As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents picLoginPassword As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents txtPassword As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._cmdResponse_1 = New System.Windows.Forms.Button
        Me._cmdResponse_0 = New System.Windows.Forms.Button
        Me._picLoginPassword_0 = New System.Windows.Forms.Panel
        Me._txtPassword_0 = New System.Windows.Forms.TextBox
        Me._txtPassword_4 = New System.Windows.Forms.TextBox
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._picLoginPassword_2 = New System.Windows.Forms.Panel
        Me._txtPassword_3 = New System.Windows.Forms.TextBox
        Me._txtPassword_2 = New System.Windows.Forms.TextBox
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._picLoginPassword_1 = New System.Windows.Forms.Panel
        Me._txtPassword_1 = New System.Windows.Forms.TextBox
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.cmdResponse = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.picLoginPassword = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.txtPassword = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me._picLoginPassword_0.SuspendLayout()
        Me._picLoginPassword_2.SuspendLayout()
        Me._picLoginPassword_1.SuspendLayout()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdResponse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLoginPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_cmdResponse_1
        '
        Me._cmdResponse_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdResponse_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdResponse_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdResponse_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResponse.SetIndex(Me._cmdResponse_1, CType(1, Short))
        Me._cmdResponse_1.Location = New System.Drawing.Point(192, 72)
        Me._cmdResponse_1.Name = "_cmdResponse_1"
        Me._cmdResponse_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdResponse_1.Size = New System.Drawing.Size(73, 25)
        Me._cmdResponse_1.TabIndex = 1
        Me._cmdResponse_1.Text = "Cancel"
        Me._cmdResponse_1.UseVisualStyleBackColor = False
        '
        '_cmdResponse_0
        '
        Me._cmdResponse_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdResponse_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdResponse_0.Enabled = False
        Me._cmdResponse_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdResponse_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResponse.SetIndex(Me._cmdResponse_0, CType(0, Short))
        Me._cmdResponse_0.Location = New System.Drawing.Point(112, 72)
        Me._cmdResponse_0.Name = "_cmdResponse_0"
        Me._cmdResponse_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdResponse_0.Size = New System.Drawing.Size(73, 25)
        Me._cmdResponse_0.TabIndex = 0
        Me._cmdResponse_0.Text = "OK"
        Me._cmdResponse_0.UseVisualStyleBackColor = False
        '
        '_picLoginPassword_0
        '
        Me._picLoginPassword_0.BackColor = System.Drawing.SystemColors.Control
        Me._picLoginPassword_0.Controls.Add(Me._txtPassword_0)
        Me._picLoginPassword_0.Controls.Add(Me._txtPassword_4)
        Me._picLoginPassword_0.Controls.Add(Me._Label1_2)
        Me._picLoginPassword_0.Controls.Add(Me._Label1_0)
        Me._picLoginPassword_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picLoginPassword_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picLoginPassword_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picLoginPassword.SetIndex(Me._picLoginPassword_0, CType(0, Short))
        Me._picLoginPassword_0.Location = New System.Drawing.Point(8, 0)
        Me._picLoginPassword_0.Name = "_picLoginPassword_0"
        Me._picLoginPassword_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picLoginPassword_0.Size = New System.Drawing.Size(277, 65)
        Me._picLoginPassword_0.TabIndex = 2
        Me._picLoginPassword_0.TabStop = True
        '
        '_txtPassword_0
        '
        Me._txtPassword_0.AcceptsReturn = True
        Me._txtPassword_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtPassword_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPassword_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtPassword_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPassword_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPassword.SetIndex(Me._txtPassword_0, CType(0, Short))
        Me._txtPassword_0.Location = New System.Drawing.Point(104, 33)
        Me._txtPassword_0.MaxLength = 0
        Me._txtPassword_0.Name = "_txtPassword_0"
        Me._txtPassword_0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPassword_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPassword_0.Size = New System.Drawing.Size(153, 20)
        Me._txtPassword_0.TabIndex = 4
        '
        '_txtPassword_4
        '
        Me._txtPassword_4.AcceptsReturn = True
        Me._txtPassword_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtPassword_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPassword_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtPassword_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPassword.SetIndex(Me._txtPassword_4, CType(4, Short))
        Me._txtPassword_4.Location = New System.Drawing.Point(104, 8)
        Me._txtPassword_4.MaxLength = 25
        Me._txtPassword_4.Name = "_txtPassword_4"
        Me._txtPassword_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPassword_4.Size = New System.Drawing.Size(153, 20)
        Me._txtPassword_4.TabIndex = 3
        '
        '_Label1_2
        '
        Me._Label1_2.AutoSize = True
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
        Me._Label1_2.Location = New System.Drawing.Point(24, 32)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(60, 14)
        Me._Label1_2.TabIndex = 6
        Me._Label1_2.Text = "Password:"
        '
        '_Label1_0
        '
        Me._Label1_0.AutoSize = True
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(24, 8)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(57, 14)
        Me._Label1_0.TabIndex = 5
        Me._Label1_0.Text = "UserName"
        '
        '_picLoginPassword_2
        '
        Me._picLoginPassword_2.BackColor = System.Drawing.SystemColors.Control
        Me._picLoginPassword_2.Controls.Add(Me._txtPassword_3)
        Me._picLoginPassword_2.Controls.Add(Me._txtPassword_2)
        Me._picLoginPassword_2.Controls.Add(Me._Label1_4)
        Me._picLoginPassword_2.Controls.Add(Me._Label1_3)
        Me._picLoginPassword_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picLoginPassword_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picLoginPassword_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picLoginPassword.SetIndex(Me._picLoginPassword_2, CType(2, Short))
        Me._picLoginPassword_2.Location = New System.Drawing.Point(8, 0)
        Me._picLoginPassword_2.Name = "_picLoginPassword_2"
        Me._picLoginPassword_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picLoginPassword_2.Size = New System.Drawing.Size(279, 65)
        Me._picLoginPassword_2.TabIndex = 10
        Me._picLoginPassword_2.TabStop = True
        '
        '_txtPassword_3
        '
        Me._txtPassword_3.AcceptsReturn = True
        Me._txtPassword_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtPassword_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPassword_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtPassword_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPassword_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPassword.SetIndex(Me._txtPassword_3, CType(3, Short))
        Me._txtPassword_3.Location = New System.Drawing.Point(147, 37)
        Me._txtPassword_3.MaxLength = 0
        Me._txtPassword_3.Name = "_txtPassword_3"
        Me._txtPassword_3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPassword_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPassword_3.Size = New System.Drawing.Size(118, 20)
        Me._txtPassword_3.TabIndex = 13
        '
        '_txtPassword_2
        '
        Me._txtPassword_2.AcceptsReturn = True
        Me._txtPassword_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtPassword_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPassword_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtPassword_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPassword_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPassword.SetIndex(Me._txtPassword_2, CType(2, Short))
        Me._txtPassword_2.Location = New System.Drawing.Point(147, 8)
        Me._txtPassword_2.MaxLength = 0
        Me._txtPassword_2.Name = "_txtPassword_2"
        Me._txtPassword_2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPassword_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPassword_2.Size = New System.Drawing.Size(120, 20)
        Me._txtPassword_2.TabIndex = 11
        '
        '_Label1_4
        '
        Me._Label1_4.AutoSize = True
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
        Me._Label1_4.Location = New System.Drawing.Point(8, 40)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(97, 14)
        Me._Label1_4.TabIndex = 14
        Me._Label1_4.Text = "Confirm Password"
        '
        '_Label1_3
        '
        Me._Label1_3.AutoSize = True
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
        Me._Label1_3.Location = New System.Drawing.Point(8, 8)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(139, 14)
        Me._Label1_3.TabIndex = 12
        Me._Label1_3.Text = "New Supervisor Password"
        '
        '_picLoginPassword_1
        '
        Me._picLoginPassword_1.BackColor = System.Drawing.SystemColors.Control
        Me._picLoginPassword_1.Controls.Add(Me._txtPassword_1)
        Me._picLoginPassword_1.Controls.Add(Me._Label1_1)
        Me._picLoginPassword_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picLoginPassword_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picLoginPassword_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picLoginPassword.SetIndex(Me._picLoginPassword_1, CType(1, Short))
        Me._picLoginPassword_1.Location = New System.Drawing.Point(8, 0)
        Me._picLoginPassword_1.Name = "_picLoginPassword_1"
        Me._picLoginPassword_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picLoginPassword_1.Size = New System.Drawing.Size(265, 65)
        Me._picLoginPassword_1.TabIndex = 7
        Me._picLoginPassword_1.TabStop = True
        '
        '_txtPassword_1
        '
        Me._txtPassword_1.AcceptsReturn = True
        Me._txtPassword_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtPassword_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPassword_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtPassword_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPassword_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPassword.SetIndex(Me._txtPassword_1, CType(1, Short))
        Me._txtPassword_1.Location = New System.Drawing.Point(127, 8)
        Me._txtPassword_1.MaxLength = 0
        Me._txtPassword_1.Name = "_txtPassword_1"
        Me._txtPassword_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPassword_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPassword_1.Size = New System.Drawing.Size(129, 20)
        Me._txtPassword_1.TabIndex = 9
        '
        '_Label1_1
        '
        Me._Label1_1.AutoSize = True
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(8, 8)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(113, 14)
        Me._Label1_1.TabIndex = 8
        Me._Label1_1.Text = "Supervisor Password"
        '
        'frmLoginPassword
        '
        Me.AcceptButton = Me._cmdResponse_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(294, 105)
        Me.ControlBox = False
        Me.Controls.Add(Me._cmdResponse_1)
        Me.Controls.Add(Me._cmdResponse_0)
        Me.Controls.Add(Me._picLoginPassword_0)
        Me.Controls.Add(Me._picLoginPassword_2)
        Me.Controls.Add(Me._picLoginPassword_1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(131, 175)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLoginPassword"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Login"
        Me._picLoginPassword_0.ResumeLayout(False)
        Me._picLoginPassword_0.PerformLayout()
        Me._picLoginPassword_2.ResumeLayout(False)
        Me._picLoginPassword_2.PerformLayout()
        Me._picLoginPassword_1.ResumeLayout(False)
        Me._picLoginPassword_1.PerformLayout()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdResponse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLoginPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
