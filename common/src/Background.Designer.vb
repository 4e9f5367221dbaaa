<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Background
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
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Picture2 As System.Windows.Forms.PictureBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.Picture2 = New System.Windows.Forms.PictureBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(640, 480)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Name = "Background"
		Me.Picture1.Location = New System.Drawing.Point(16, 16)
		Me.Picture1.Size = New System.Drawing.Size(160, 80)
		Me.Picture1.Visible = False
		Me.Picture1.Name = "Picture1"
		Me.Picture2.Location = New System.Drawing.Point(192, 16)
		Me.Picture2.Size = New System.Drawing.Size(160, 80)
		Me.Picture2.Visible = False
		Me.Picture2.Name = "Picture2"
		Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.ForeColor = System.Drawing.Color.White
		Me.Label3.Location = New System.Drawing.Point(16, 424)
		Me.Label3.Size = New System.Drawing.Size(400, 17)
		Me.Label3.Name = "Label3"
		Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.ForeColor = System.Drawing.Color.White
		Me.Label4.Location = New System.Drawing.Point(16, 448)
		Me.Label4.Size = New System.Drawing.Size(400, 17)
		Me.Label4.Name = "Label4"
		Me.Controls.Add(Picture1)
		Me.Controls.Add(Picture2)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label4)
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
