<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Option2 As System.Windows.Forms.RadioButton
	Public WithEvents Option1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.Command1 = New System.Windows.Forms.Button
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Option2 = New System.Windows.Forms.RadioButton
		Me.Option1 = New System.Windows.Forms.RadioButton
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		Me.BackColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(128, Byte))
		Me.Text = "Options Dialog"
		Me.ClientSize = New System.Drawing.Size(448, 160)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Name = "frmOptions"
		Me.Command1.Text = "&Submit"
		Me.Command1.Size = New System.Drawing.Size(139, 26)
		Me.Command1.Location = New System.Drawing.Point(295, 112)
		Me.Command1.TabIndex = 3
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Name = "Command1"
		Me.Frame1.Text = "Report Output Format"
		Me.Frame1.Size = New System.Drawing.Size(419, 69)
		Me.Frame1.Location = New System.Drawing.Point(16, 25)
		Me.Frame1.TabIndex = 0
		Me.Frame1.Name = "Frame1"
		Me.Option2.Text = "Show Reports in Default Browser"
		Me.Option2.Size = New System.Drawing.Size(194, 23)
		Me.Option2.Location = New System.Drawing.Point(217, 31)
		Me.Option2.TabIndex = 2
		Me.Option2.Name = "Option2"
		Me.Option1.Text = "Show Reports internally"
		Me.Option1.Size = New System.Drawing.Size(184, 22)
		Me.Option1.Location = New System.Drawing.Point(26, 32)
		Me.Option1.TabIndex = 1
		Me.Option1.Name = "Option1"
		Me.Controls.Add(Command1)
		Me.Controls.Add(Frame1)
		Me.Frame1.Controls.Add(Option2)
		Me.Frame1.Controls.Add(Option1)
		Me.Frame1.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
