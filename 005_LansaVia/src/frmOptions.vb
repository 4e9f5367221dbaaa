Option Strict Off
Option Explicit On
' The Options dialog of Help > Options (mdiDALDAREL and frmPro); the program keeps no options beyond User and Supervisor settings.
Friend Class frmOptions
	Inherits System.Windows.Forms.Form
	Public WithEvents lblOptions As System.Windows.Forms.Label
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public Sub New()
		MyBase.New()
		Me.lblOptions = New System.Windows.Forms.Label
		Me.cmdClose = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.lblOptions.Location = New System.Drawing.Point(16, 16)
		Me.lblOptions.Size = New System.Drawing.Size(288, 49)
		Me.lblOptions.Name = "lblOptions"
		Me.lblOptions.Text = "Questionnaire review, shuffled order, instructions and report language are set under Settings > User; users, registration and multi-user access under Settings > Supervisor."
		Me.cmdClose.Location = New System.Drawing.Point(224, 72)
		Me.cmdClose.Size = New System.Drawing.Size(81, 25)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.Text = "Close"
		Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.AcceptButton = Me.cmdClose
		Me.CancelButton = Me.cmdClose
		Me.ClientSize = New System.Drawing.Size(320, 108)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Name = "frmOptions"
		Me.Text = "Options"
		Me.Controls.Add(lblOptions)
		Me.Controls.Add(cmdClose)
		Me.ResumeLayout(False)
	End Sub
End Class
