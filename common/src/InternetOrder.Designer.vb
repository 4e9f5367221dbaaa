<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class InternetOrder
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Private components As System.ComponentModel.IContainer
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents txtKey As System.Windows.Forms.TextBox
	Public WithEvents cmdClose As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtKey = New System.Windows.Forms.TextBox
		Me.cmdClose = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Order Profile Credits by Internet"
		Me.ClientSize = New System.Drawing.Size(400, 152)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Name = "InternetOrder"
		Me.Label1.Text = "Quote this key code when you order profile credits on our website or by e-mail. You will receive a release code to enter under ""Release Credits"" in the key window."
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Size = New System.Drawing.Size(368, 49)
		Me.Label1.Name = "Label1"
		Me.txtKey.ReadOnly = True
		Me.txtKey.Location = New System.Drawing.Point(16, 72)
		Me.txtKey.Size = New System.Drawing.Size(368, 20)
		Me.txtKey.TabIndex = 1
		Me.txtKey.Name = "txtKey"
		Me.cmdClose.Text = "Close"
		Me.cmdClose.Location = New System.Drawing.Point(304, 112)
		Me.cmdClose.Size = New System.Drawing.Size(81, 25)
		Me.cmdClose.TabIndex = 0
		Me.cmdClose.Name = "cmdClose"
		Me.Controls.Add(Label1)
		Me.Controls.Add(txtKey)
		Me.Controls.Add(cmdClose)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
