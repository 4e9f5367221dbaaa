Option Strict Off
Option Explicit On
' Help window of the Supervisor screen (its Help button).
Friend Class frmManagementHelp
	Inherits System.Windows.Forms.Form
	Public WithEvents txtHelp As System.Windows.Forms.TextBox
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public Sub New()
		MyBase.New()
		Me.txtHelp = New System.Windows.Forms.TextBox
		Me.cmdClose = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.txtHelp.Location = New System.Drawing.Point(8, 8)
		Me.txtHelp.Size = New System.Drawing.Size(384, 232)
		Me.txtHelp.Multiline = True
		Me.txtHelp.ReadOnly = True
		Me.txtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtHelp.Name = "txtHelp"
		Me.txtHelp.Text = "Registration: quote the update string to your supplier and enter the credit update code you receive with Enter Credit Update Code; fill in the form and use Click To Purchase Selection Over Internet to order profiles, teams or user norms. The PIN is kept with the update string." & vbCrLf & vbCrLf & _
			"Contact: how to reach your supplier." & vbCrLf & vbCrLf & _
			"Users (registered copies): right-click the user list to add a new user, view or edit a user's properties and privileges, or delete a user (GUEST cannot be deleted). Allow Multi-User Access asks every user to log in at start. Change Supervisor Password sets a new supervisor password."
		Me.cmdClose.Location = New System.Drawing.Point(312, 248)
		Me.cmdClose.Size = New System.Drawing.Size(81, 25)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.Text = "Close"
		Me.CancelButton = Me.cmdClose
		Me.ClientSize = New System.Drawing.Size(400, 280)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Name = "frmManagementHelp"
		Me.Text = "Supervisor Help"
		Me.Controls.Add(txtHelp)
		Me.Controls.Add(cmdClose)
		Me.ResumeLayout(False)
	End Sub
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Hide()
	End Sub
End Class
