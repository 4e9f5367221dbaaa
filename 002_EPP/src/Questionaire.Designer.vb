<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Question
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
	Public WithEvents CantdecideButton As System.Windows.Forms.Button
	Public WithEvents NoButton As System.Windows.Forms.Button
	Public WithEvents YesButton As System.Windows.Forms.Button
	Public WithEvents CSQuestion As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents QNumHidden As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager
		resources = New System.Resources.ResourceManager(GetType(Question))
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CantdecideButton = New System.Windows.Forms.Button
		Me.NoButton = New System.Windows.Forms.Button
		Me.YesButton = New System.Windows.Forms.Button
		Me.CSQuestion = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.QNumHidden = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.ControlBox = False
		Me.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
		Me.ClientSize = New System.Drawing.Size(520, 145)
		Me.Location = New System.Drawing.Point(4, 4)
		Me.ForeColor = System.Drawing.Color.FromARGB(0, 128, 128)
		Me.KeyPreview = True
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		Me.Enabled = True
		Me.MaximizeBox = True
		Me.MinimizeBox = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "Question"
		Me.CantdecideButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CantdecideButton.Text = "&Can't decide"
		Me.CantdecideButton.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CantdecideButton.Size = New System.Drawing.Size(77, 25)
		Me.CantdecideButton.Location = New System.Drawing.Point(8, 96)
		Me.CantdecideButton.TabIndex = 3
		Me.CantdecideButton.BackColor = System.Drawing.SystemColors.Control
		Me.CantdecideButton.CausesValidation = True
		Me.CantdecideButton.Enabled = True
		Me.CantdecideButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CantdecideButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.CantdecideButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CantdecideButton.TabStop = True
		Me.CantdecideButton.Name = "CantdecideButton"
		Me.NoButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.NoButton.Text = "&No"
		Me.NoButton.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NoButton.Size = New System.Drawing.Size(77, 25)
		Me.NoButton.Location = New System.Drawing.Point(8, 56)
		Me.NoButton.TabIndex = 2
		Me.NoButton.BackColor = System.Drawing.SystemColors.Control
		Me.NoButton.CausesValidation = True
		Me.NoButton.Enabled = True
		Me.NoButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NoButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.NoButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NoButton.TabStop = True
		Me.NoButton.Name = "NoButton"
		Me.YesButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.YesButton.BackColor = System.Drawing.SystemColors.Control
		Me.YesButton.Text = "&Yes"
		Me.YesButton.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.YesButton.Size = New System.Drawing.Size(77, 25)
		Me.YesButton.Location = New System.Drawing.Point(8, 16)
		Me.YesButton.TabIndex = 1
		Me.YesButton.CausesValidation = True
		Me.YesButton.Enabled = True
		Me.YesButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.YesButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.YesButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.YesButton.TabStop = True
		Me.YesButton.Name = "YesButton"
		Me.CSQuestion.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CSQuestion.BackColor = System.Drawing.Color.FromARGB(255, 255, 192)
		Me.CSQuestion.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CSQuestion.ForeColor = System.Drawing.Color.FromARGB(0, 64, 64)
		Me.CSQuestion.Size = New System.Drawing.Size(385, 82)
		Me.CSQuestion.Location = New System.Drawing.Point(104, 40)
		Me.CSQuestion.TabIndex = 0
		Me.CSQuestion.Enabled = True
		Me.CSQuestion.Cursor = System.Windows.Forms.Cursors.Default
		Me.CSQuestion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CSQuestion.UseMnemonic = True
		Me.CSQuestion.Visible = True
		Me.CSQuestion.AutoSize = False
		Me.CSQuestion.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.CSQuestion.Name = "CSQuestion"
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Size = New System.Drawing.Size(41, 17)
		Me.Label2.Location = New System.Drawing.Point(59, 126)
		Me.Label2.TabIndex = 6
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label1.Text = "(the backspace key may be used to back up one question only)"
		Me.Label1.Size = New System.Drawing.Size(329, 16)
		Me.Label1.Location = New System.Drawing.Point(106, 128)
		Me.Label1.TabIndex = 5
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Enabled = True
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.UseMnemonic = True
		Me.Label1.Visible = True
		Me.Label1.AutoSize = False
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label1.Name = "Label1"
		Me.QNumHidden.BackColor = System.Drawing.Color.Transparent
		Me.QNumHidden.Size = New System.Drawing.Size(41, 17)
		Me.QNumHidden.Location = New System.Drawing.Point(8, 124)
		Me.QNumHidden.TabIndex = 4
		Me.QNumHidden.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.QNumHidden.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.QNumHidden.Enabled = True
		Me.QNumHidden.ForeColor = System.Drawing.SystemColors.ControlText
		Me.QNumHidden.Cursor = System.Windows.Forms.Cursors.Default
		Me.QNumHidden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.QNumHidden.UseMnemonic = True
		Me.QNumHidden.Visible = True
		Me.QNumHidden.AutoSize = False
		Me.QNumHidden.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.QNumHidden.Name = "QNumHidden"
		Me.Controls.Add(CantdecideButton)
		Me.Controls.Add(NoButton)
		Me.Controls.Add(YesButton)
		Me.Controls.Add(CSQuestion)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
		Me.Controls.Add(QNumHidden)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
