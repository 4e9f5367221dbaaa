<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmDeleteUser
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
	Public WithEvents lstUsers As System.Windows.Forms.ListBox
	Public WithEvents cmdDelete As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.lstUsers = New System.Windows.Forms.ListBox
		Me.cmdDelete = New System.Windows.Forms.Button
		Me.cmdClose = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Delete User"
		Me.ClientSize = New System.Drawing.Size(288, 232)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Name = "frmDeleteUser"
		Me.Label1.Text = "Select the user to delete:"
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Size = New System.Drawing.Size(256, 17)
		Me.Label1.Name = "Label1"
		Me.lstUsers.Location = New System.Drawing.Point(16, 40)
		Me.lstUsers.Size = New System.Drawing.Size(256, 134)
		Me.lstUsers.TabIndex = 0
		Me.lstUsers.Name = "lstUsers"
		Me.cmdDelete.Text = "&Delete User"
		Me.cmdDelete.Location = New System.Drawing.Point(16, 192)
		Me.cmdDelete.Size = New System.Drawing.Size(97, 25)
		Me.cmdDelete.TabIndex = 1
		Me.cmdDelete.Name = "cmdDelete"
		Me.cmdClose.Text = "&Close"
		Me.cmdClose.Location = New System.Drawing.Point(176, 192)
		Me.cmdClose.Size = New System.Drawing.Size(97, 25)
		Me.cmdClose.TabIndex = 2
		Me.cmdClose.Name = "cmdClose"
		Me.Controls.Add(Label1)
		Me.Controls.Add(lstUsers)
		Me.Controls.Add(cmdDelete)
		Me.Controls.Add(cmdClose)
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
