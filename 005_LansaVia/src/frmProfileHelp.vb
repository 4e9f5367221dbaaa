Option Strict Off
Option Explicit On
' Help window of the Profile Manager (its Help and Profile Manager Help buttons).
Friend Class frmProfileHelp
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
		Me.txtHelp.Text = "The Profile Manager lists the Profiles and the Fixed Norms." & vbCrLf & vbCrLf & _
			"Right-click a list for its menu: New Questionnaire, Compare, Rename, Delete, Hide, Show Hidden and Properties." & vbCrLf & vbCrLf & _
			"Choose a person and a norm with Compare, a double-click, or by dragging them onto the status bar; the Analysis menu then offers the graph, the 2D plot and the reports." & vbCrLf & vbCrLf & _
			"Import Profile from .txt reads a text file of 90 lines per profile: line 6 last name, 7 first name, 9 category, 10 sex (F or M), 11 age, 12 to 86 the answers 2 (true), 1 (can't decide) or 0 (false)."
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
		Me.Name = "frmProfileHelp"
		Me.Text = "Profile Manager Help"
		Me.Controls.Add(txtHelp)
		Me.Controls.Add(cmdClose)
		Me.ResumeLayout(False)
	End Sub
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Hide()
	End Sub
End Class
