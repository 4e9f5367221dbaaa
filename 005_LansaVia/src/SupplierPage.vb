Option Strict Off
Option Explicit On
' The distributor page shown at start (showsupplierform); gosupplier sets its licence line or picture.
Friend Class SupplierPage
	Inherits System.Windows.Forms.Form
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public Sub New()
		MyBase.New()
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.cmdOK = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.Picture1.Location = New System.Drawing.Point(16, 16)
		Me.Picture1.Size = New System.Drawing.Size(160, 80)
		Me.Picture1.Name = "Picture1"
		Me.Label3.Location = New System.Drawing.Point(16, 104)
		Me.Label3.Size = New System.Drawing.Size(368, 33)
		Me.Label3.Name = "Label3"
		Me.cmdOK.Location = New System.Drawing.Point(304, 144)
		Me.cmdOK.Size = New System.Drawing.Size(81, 25)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Text = "OK"
		Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.AcceptButton = Me.cmdOK
		Me.ClientSize = New System.Drawing.Size(400, 180)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Name = "SupplierPage"
		Me.Text = "Supplier"
		Me.Controls.Add(Picture1)
		Me.Controls.Add(Label3)
		Me.Controls.Add(cmdOK)
		Me.ResumeLayout(False)
	End Sub
End Class
