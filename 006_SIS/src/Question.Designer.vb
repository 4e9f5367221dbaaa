Option Strict Off
Option Explicit On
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
	Public WithEvents NeverBUtton As System.Windows.Forms.Button
	Public WithEvents SeldomButton As System.Windows.Forms.Button
	Public WithEvents SometimesButton As System.Windows.Forms.Button
	Public WithEvents AlwaysButton As System.Windows.Forms.Button
	Public WithEvents QNumHidden As System.Windows.Forms.Label
	Public WithEvents CSQuestion As System.Windows.Forms.Label
	Public WithEvents CSName As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer. 
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.NeverBUtton = New System.Windows.Forms.Button
		Me.SeldomButton = New System.Windows.Forms.Button
		Me.SometimesButton = New System.Windows.Forms.Button
		Me.AlwaysButton = New System.Windows.Forms.Button
		Me.QNumHidden = New System.Windows.Forms.Label
		Me.CSQuestion = New System.Windows.Forms.Label
		Me.CSName = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.NeverBUtton.BackColor = System.Drawing.SystemColors.Control
		Me.NeverBUtton.Cursor = System.Windows.Forms.Cursors.Default
		Me.NeverBUtton.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NeverBUtton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NeverBUtton.Location = New System.Drawing.Point(8, 104)
		Me.NeverBUtton.Name = "NeverBUtton"
		Me.NeverBUtton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NeverBUtton.Size = New System.Drawing.Size(74, 25)
		Me.NeverBUtton.TabIndex = 3
		Me.NeverBUtton.Text = "Rarely"
		Me.NeverBUtton.UseVisualStyleBackColor = False
		Me.SeldomButton.BackColor = System.Drawing.SystemColors.Control
		Me.SeldomButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.SeldomButton.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SeldomButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SeldomButton.Location = New System.Drawing.Point(8, 72)
		Me.SeldomButton.Name = "SeldomButton"
		Me.SeldomButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SeldomButton.Size = New System.Drawing.Size(74, 25)
		Me.SeldomButton.TabIndex = 2
		Me.SeldomButton.Text = "Sometimes"
		Me.SeldomButton.UseVisualStyleBackColor = False
		Me.SometimesButton.BackColor = System.Drawing.SystemColors.Control
		Me.SometimesButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.SometimesButton.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SometimesButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SometimesButton.Location = New System.Drawing.Point(8, 40)
		Me.SometimesButton.Name = "SometimesButton"
		Me.SometimesButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SometimesButton.Size = New System.Drawing.Size(74, 25)
		Me.SometimesButton.TabIndex = 1
		Me.SometimesButton.Text = "Often"
		Me.SometimesButton.UseVisualStyleBackColor = False
		Me.AlwaysButton.BackColor = System.Drawing.SystemColors.Control
		Me.AlwaysButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.AlwaysButton.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AlwaysButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AlwaysButton.Location = New System.Drawing.Point(8, 8)
		Me.AlwaysButton.Name = "AlwaysButton"
		Me.AlwaysButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AlwaysButton.Size = New System.Drawing.Size(74, 25)
		Me.AlwaysButton.TabIndex = 0
		Me.AlwaysButton.Text = "Usually"
		Me.AlwaysButton.UseVisualStyleBackColor = False
		Me.QNumHidden.BackColor = System.Drawing.Color.FromARGB(192, 255, 255)
		Me.QNumHidden.Cursor = System.Windows.Forms.Cursors.Default
		Me.QNumHidden.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.QNumHidden.ForeColor = System.Drawing.SystemColors.ControlText
		Me.QNumHidden.Location = New System.Drawing.Point(91, 16)
		Me.QNumHidden.Name = "QNumHidden"
		Me.QNumHidden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.QNumHidden.Size = New System.Drawing.Size(41, 17)
		Me.QNumHidden.TabIndex = 6
		Me.QNumHidden.Visible = False
		Me.CSQuestion.BackColor = System.Drawing.Color.FromARGB(192, 255, 255)
		Me.CSQuestion.Cursor = System.Windows.Forms.Cursors.Default
		Me.CSQuestion.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CSQuestion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CSQuestion.Location = New System.Drawing.Point(91, 72)
		Me.CSQuestion.Name = "CSQuestion"
		Me.CSQuestion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CSQuestion.Size = New System.Drawing.Size(226, 41)
		Me.CSQuestion.TabIndex = 5
		Me.CSQuestion.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CSName.BackColor = System.Drawing.Color.FromARGB(192, 255, 255)
		Me.CSName.Cursor = System.Windows.Forms.Cursors.Default
		Me.CSName.Font = New System.Drawing.Font("Arial", 16.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CSName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CSName.Location = New System.Drawing.Point(95, 16)
		Me.CSName.Name = "CSName"
		Me.CSName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CSName.Size = New System.Drawing.Size(216, 33)
		Me.CSName.TabIndex = 4
		Me.CSName.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromARGB(192, 255, 255)
		Me.ClientSize = New System.Drawing.Size(323, 138)
		Me.ControlBox = False
		Me.Controls.Add(Me.NeverBUtton)
		Me.Controls.Add(Me.SeldomButton)
		Me.Controls.Add(Me.SometimesButton)
		Me.Controls.Add(Me.AlwaysButton)
		Me.Controls.Add(Me.QNumHidden)
		Me.Controls.Add(Me.CSQuestion)
		Me.Controls.Add(Me.CSName)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(4, 4)
		Me.Name = "Question"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
