<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NoAuthorization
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
	Public WithEvents OKButton As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.OKButton = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.Label1.Text = "Because of the sensitive nature of the questionnaire contained in the EPP analysis, this member of the Brirolor Psychometric Suite may only be used by individuals who have obtained a release-key from Brirolor.  You can contact Brirolor by phone, fax, or E-mail (admin@brirolor.com) to remove this access-restriction."
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Size = New System.Drawing.Size(400, 112)
		Me.Label1.Name = "Label1"
		Me.OKButton.Text = "OK"
		Me.OKButton.Location = New System.Drawing.Point(168, 136)
		Me.OKButton.Size = New System.Drawing.Size(97, 26)
		Me.OKButton.TabIndex = 0
		Me.OKButton.Name = "OKButton"
		Me.AcceptButton = Me.OKButton
		Me.ClientSize = New System.Drawing.Size(432, 176)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Unauthorized Access"
		Me.Name = "NoAuthorization"
		Me.Controls.Add(Label1)
		Me.Controls.Add(OKButton)
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
