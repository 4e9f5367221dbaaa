<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyDisplay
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
	Public WithEvents Update As System.Windows.Forms.Button
	Public WithEvents KeyField As System.Windows.Forms.TextBox
	Public WithEvents NewPassword As System.Windows.Forms.TextBox
	Public WithEvents AddProfsButton As System.Windows.Forms.Button
	Public WithEvents CloseButton As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Line5 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents ProfilesLabel As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
Me.Line5 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me.Update = New System.Windows.Forms.Button
Me.KeyField = New System.Windows.Forms.TextBox
Me.NewPassword = New System.Windows.Forms.TextBox
Me.AddProfsButton = New System.Windows.Forms.Button
Me.CloseButton = New System.Windows.Forms.Button
Me.Label1 = New System.Windows.Forms.Label
Me.Label17 = New System.Windows.Forms.Label
Me.Label13 = New System.Windows.Forms.Label
Me.Label4 = New System.Windows.Forms.Label
Me.Label11 = New System.Windows.Forms.Label
Me.ProfilesLabel = New System.Windows.Forms.Label
Me.Label3 = New System.Windows.Forms.Label
Me.Label7 = New System.Windows.Forms.Label
Me.Label10 = New System.Windows.Forms.Label
Me.Label2 = New System.Windows.Forms.Label
Me.SuspendLayout()
'
'ShapeContainer1
'
Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
Me.ShapeContainer1.Name = "ShapeContainer1"
Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line5, Me.Line2, Me.Line1})
Me.ShapeContainer1.Size = New System.Drawing.Size(320, 477)
Me.ShapeContainer1.TabIndex = 15
Me.ShapeContainer1.TabStop = False
'
'Line5
'
Me.Line5.BorderColor = System.Drawing.Color.White
Me.Line5.BorderWidth = 3
Me.Line5.Name = "Line5"
Me.Line5.X1 = 24
Me.Line5.X2 = 288
Me.Line5.Y1 = 128
Me.Line5.Y2 = 128
'
'Line2
'
Me.Line2.BorderColor = System.Drawing.Color.White
Me.Line2.BorderWidth = 3
Me.Line2.Name = "Line2"
Me.Line2.X1 = 24
Me.Line2.X2 = 288
Me.Line2.Y1 = 392
Me.Line2.Y2 = 392
'
'Line1
'
Me.Line1.BorderColor = System.Drawing.Color.White
Me.Line1.BorderWidth = 3
Me.Line1.Name = "Line1"
Me.Line1.X1 = 23
Me.Line1.X2 = 287
Me.Line1.Y1 = 312
Me.Line1.Y2 = 312
'
'Update
'
Me.Update.BackColor = System.Drawing.SystemColors.Control
Me.Update.Cursor = System.Windows.Forms.Cursors.Default
Me.Update.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Update.ForeColor = System.Drawing.SystemColors.ControlText
Me.Update.Location = New System.Drawing.Point(116, 46)
Me.Update.Name = "Update"
Me.Update.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Update.Size = New System.Drawing.Size(76, 21)
Me.Update.TabIndex = 12
Me.Update.Text = "Update PIN"
Me.Update.UseVisualStyleBackColor = False
'
'KeyField
'
Me.KeyField.AcceptsReturn = True
Me.KeyField.BackColor = System.Drawing.SystemColors.Window
Me.KeyField.Cursor = System.Windows.Forms.Cursors.IBeam
Me.KeyField.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.KeyField.ForeColor = System.Drawing.SystemColors.WindowText
Me.KeyField.Location = New System.Drawing.Point(48, 20)
Me.KeyField.MaxLength = 0
Me.KeyField.Name = "KeyField"
Me.KeyField.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.KeyField.Size = New System.Drawing.Size(215, 20)
Me.KeyField.TabIndex = 9
'
'NewPassword
'
Me.NewPassword.AcceptsReturn = True
Me.NewPassword.BackColor = System.Drawing.SystemColors.Window
Me.NewPassword.Cursor = System.Windows.Forms.Cursors.IBeam
Me.NewPassword.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.NewPassword.ForeColor = System.Drawing.SystemColors.WindowText
Me.NewPassword.Location = New System.Drawing.Point(168, 328)
Me.NewPassword.MaxLength = 0
Me.NewPassword.Name = "NewPassword"
Me.NewPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.NewPassword.Size = New System.Drawing.Size(117, 20)
Me.NewPassword.TabIndex = 7
'
'AddProfsButton
'
Me.AddProfsButton.BackColor = System.Drawing.SystemColors.Control
Me.AddProfsButton.Cursor = System.Windows.Forms.Cursors.Default
Me.AddProfsButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.AddProfsButton.ForeColor = System.Drawing.SystemColors.ControlText
Me.AddProfsButton.Location = New System.Drawing.Point(168, 360)
Me.AddProfsButton.Name = "AddProfsButton"
Me.AddProfsButton.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.AddProfsButton.Size = New System.Drawing.Size(119, 20)
Me.AddProfsButton.TabIndex = 6
Me.AddProfsButton.Text = "&Release Credits"
Me.AddProfsButton.UseVisualStyleBackColor = False
'
'CloseButton
'
Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Default
Me.CloseButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.CloseButton.ForeColor = System.Drawing.SystemColors.ControlText
Me.CloseButton.Location = New System.Drawing.Point(112, 448)
Me.CloseButton.Name = "CloseButton"
Me.CloseButton.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.CloseButton.Size = New System.Drawing.Size(97, 25)
Me.CloseButton.TabIndex = 5
Me.CloseButton.Text = "&Close"
Me.CloseButton.UseVisualStyleBackColor = False
'
'Label1
'
Me.Label1.BackColor = System.Drawing.Color.Transparent
Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Label1.Location = New System.Drawing.Point(40, 416)
Me.Label1.Name = "Label1"
Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label1.Size = New System.Drawing.Size(230, 15)
Me.Label1.TabIndex = 14
Me.Label1.Text = "website:  http://www.brirolor.example"
Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'Label17
'
Me.Label17.BackColor = System.Drawing.Color.Transparent
Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Label17.Location = New System.Drawing.Point(16, 69)
Me.Label17.Name = "Label17"
Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label17.Size = New System.Drawing.Size(275, 28)
Me.Label17.TabIndex = 13
Me.Label17.Text = "After initial registration you should NOT modify your PIN number unless instructe" & _
"d to do so by Brirolor"
Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'Label13
'
Me.Label13.BackColor = System.Drawing.Color.Transparent
Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
Me.Label13.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Label13.Location = New System.Drawing.Point(24, 224)
Me.Label13.Name = "Label13"
Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label13.Size = New System.Drawing.Size(265, 49)
Me.Label13.TabIndex = 11
Me.Label13.Text = "(users without WWW access can order profile  by E-mail at the address below or by" & _
" phone, fax or letter)"
Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'Label4
'
Me.Label4.BackColor = System.Drawing.Color.Transparent
Me.Label4.Font = New System.Drawing.Font("Arial", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
Me.Label4.Location = New System.Drawing.Point(3, 152)
Me.Label4.Name = "Label4"
Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label4.Size = New System.Drawing.Size(315, 65)
Me.Label4.TabIndex = 10
Me.Label4.Text = "Click Here to Order Profile Credits by Internet"
Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'Label11
'
Me.Label11.BackColor = System.Drawing.Color.Transparent
Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Label11.Location = New System.Drawing.Point(16, 320)
Me.Label11.Name = "Label11"
Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label11.Size = New System.Drawing.Size(148, 63)
Me.Label11.TabIndex = 8
Me.Label11.Text = "Enter your new credit release code here"
Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'ProfilesLabel
'
Me.ProfilesLabel.BackColor = System.Drawing.Color.White
Me.ProfilesLabel.Cursor = System.Windows.Forms.Cursors.Default
Me.ProfilesLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.ProfilesLabel.ForeColor = System.Drawing.SystemColors.ControlText
Me.ProfilesLabel.Location = New System.Drawing.Point(208, 280)
Me.ProfilesLabel.Name = "ProfilesLabel"
Me.ProfilesLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ProfilesLabel.Size = New System.Drawing.Size(46, 18)
Me.ProfilesLabel.TabIndex = 4
'
'Label3
'
Me.Label3.BackColor = System.Drawing.Color.Transparent
Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Label3.Location = New System.Drawing.Point(16, 280)
Me.Label3.Name = "Label3"
Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label3.Size = New System.Drawing.Size(184, 18)
Me.Label3.TabIndex = 3
Me.Label3.Text = "PROFILES REMAINING:"
Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'Label7
'
Me.Label7.BackColor = System.Drawing.Color.Transparent
Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Label7.Location = New System.Drawing.Point(40, 432)
Me.Label7.Name = "Label7"
Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label7.Size = New System.Drawing.Size(230, 15)
Me.Label7.TabIndex = 2
Me.Label7.Text = "e-mail: sales@brirolor.example"
Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'Label10
'
Me.Label10.BackColor = System.Drawing.Color.Transparent
Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Label10.Location = New System.Drawing.Point(64, 400)
Me.Label10.Name = "Label10"
Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label10.Size = New System.Drawing.Size(170, 15)
Me.Label10.TabIndex = 1
Me.Label10.Text = "Brirolor"
Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'Label2
'
Me.Label2.BackColor = System.Drawing.Color.Transparent
Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
Me.Label2.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Label2.Location = New System.Drawing.Point(58, 3)
Me.Label2.Name = "Label2"
Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label2.Size = New System.Drawing.Size(198, 20)
Me.Label2.TabIndex = 0
Me.Label2.Text = "Your unique key for this installation is:"
'
'KeyDisplay
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
Me.ClientSize = New System.Drawing.Size(320, 477)
Me.Controls.Add(Me.Update)
Me.Controls.Add(Me.KeyField)
Me.Controls.Add(Me.NewPassword)
Me.Controls.Add(Me.AddProfsButton)
Me.Controls.Add(Me.CloseButton)
Me.Controls.Add(Me.Label1)
Me.Controls.Add(Me.Label17)
Me.Controls.Add(Me.Label13)
Me.Controls.Add(Me.Label4)
Me.Controls.Add(Me.Label11)
Me.Controls.Add(Me.ProfilesLabel)
Me.Controls.Add(Me.Label3)
Me.Controls.Add(Me.Label7)
Me.Controls.Add(Me.Label10)
Me.Controls.Add(Me.Label2)
Me.Controls.Add(Me.ShapeContainer1)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Location = New System.Drawing.Point(4, 25)
Me.MaximizeBox = False
Me.Name = "KeyDisplay"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
Me.Text = "Key/Profile Credit Maintenance"
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
#End Region 
End Class
