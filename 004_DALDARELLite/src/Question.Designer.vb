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
	Public WithEvents CANTDECIDEButton As System.Windows.Forms.Button
	Public WithEvents Falsebutton As System.Windows.Forms.Button
	Public WithEvents TrueButton As System.Windows.Forms.Button
	Public WithEvents CSQuestion As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Question))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CANTDECIDEButton = New System.Windows.Forms.Button
        Me.Falsebutton = New System.Windows.Forms.Button
        Me.TrueButton = New System.Windows.Forms.Button
        Me.CSQuestion = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'Question
        '
        Me.ControlBox = False
        Me.BackColor = System.Drawing.Color.FromARGB(CType(192, Byte), CType(255, Byte), CType(255, Byte))
        Me.ClientSize = New System.Drawing.Size(358, 152)
        Me.Location = New System.Drawing.Point(4, 4)
        Me.ForeColor = System.Drawing.Color.FromARGB(CType(192, Byte), CType(255, Byte), CType(192, Byte))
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
        '
        'CANTDECIDEButton
        '
        Me.CANTDECIDEButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CANTDECIDEButton.Text = "&CAN'T DECIDE"
        Me.CANTDECIDEButton.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CANTDECIDEButton.Size = New System.Drawing.Size(73, 33)
        Me.CANTDECIDEButton.Location = New System.Drawing.Point(8, 112)
        Me.CANTDECIDEButton.TabIndex = 3
        Me.CANTDECIDEButton.BackColor = System.Drawing.SystemColors.Control
        Me.CANTDECIDEButton.CausesValidation = True
        Me.CANTDECIDEButton.Enabled = True
        Me.CANTDECIDEButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CANTDECIDEButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CANTDECIDEButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CANTDECIDEButton.TabStop = True
        Me.CANTDECIDEButton.Name = "CANTDECIDEButton"
        '
        'Falsebutton
        '
        Me.Falsebutton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Falsebutton.Text = "&FALSE"
        Me.Falsebutton.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Falsebutton.Size = New System.Drawing.Size(73, 33)
        Me.Falsebutton.Location = New System.Drawing.Point(8, 64)
        Me.Falsebutton.TabIndex = 2
        Me.Falsebutton.BackColor = System.Drawing.SystemColors.Control
        Me.Falsebutton.CausesValidation = True
        Me.Falsebutton.Enabled = True
        Me.Falsebutton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Falsebutton.Cursor = System.Windows.Forms.Cursors.Default
        Me.Falsebutton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Falsebutton.TabStop = True
        Me.Falsebutton.Name = "Falsebutton"
        '
        'TrueButton
        '
        Me.TrueButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TrueButton.BackColor = System.Drawing.SystemColors.Control
        Me.TrueButton.Text = "&TRUE"
        Me.TrueButton.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrueButton.Size = New System.Drawing.Size(73, 33)
        Me.TrueButton.Location = New System.Drawing.Point(8, 16)
        Me.TrueButton.TabIndex = 1
        Me.TrueButton.CausesValidation = True
        Me.TrueButton.Enabled = True
        Me.TrueButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TrueButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.TrueButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrueButton.TabStop = True
        Me.TrueButton.Name = "TrueButton"
        '
        'CSQuestion
        '
        Me.CSQuestion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CSQuestion.BackColor = System.Drawing.Color.FromARGB(CType(192, Byte), CType(255, Byte), CType(192, Byte))
        Me.CSQuestion.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CSQuestion.Size = New System.Drawing.Size(233, 129)
        Me.CSQuestion.Location = New System.Drawing.Point(104, 8)
        Me.CSQuestion.TabIndex = 0
        Me.CSQuestion.Enabled = True
        Me.CSQuestion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CSQuestion.Cursor = System.Windows.Forms.Cursors.Default
        Me.CSQuestion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CSQuestion.UseMnemonic = True
        Me.CSQuestion.Visible = True
        Me.CSQuestion.AutoSize = False
        Me.CSQuestion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CSQuestion.Name = "CSQuestion"
        '
        'Question
        '
        Me.Controls.Add(CANTDECIDEButton)
        Me.Controls.Add(Falsebutton)
        Me.Controls.Add(TrueButton)
        Me.Controls.Add(CSQuestion)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
