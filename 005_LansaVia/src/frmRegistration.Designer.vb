<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistration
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
	Public WithEvents picLogo As System.Windows.Forms.PictureBox
	Public WithEvents tmrRegister As System.Windows.Forms.Timer
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents pnlUrl As AxThreed.AxSSPanel
	Public WithEvents _cmdResponse_0 As System.Windows.Forms.Button
	Public WithEvents _lblWWW_0 As System.Windows.Forms.Label
	Public WithEvents _lblUnRegistered_0 As System.Windows.Forms.Label
	Public WithEvents _lblUnRegistered_1 As System.Windows.Forms.Label
	Public WithEvents _lblUnRegistered_2 As System.Windows.Forms.Label
	Public WithEvents _picUpdate_0 As System.Windows.Forms.Panel
	Public WithEvents _cmdResponse_5 As System.Windows.Forms.Button
	Public WithEvents _cmdResponse_4 As System.Windows.Forms.Button
	Public WithEvents _lblRegistered_0 As System.Windows.Forms.Label
	Public WithEvents _lblWWW_1 As System.Windows.Forms.Label
	Public WithEvents _picUpdate_1 As System.Windows.Forms.Panel
	Public WithEvents _Label4_0 As System.Windows.Forms.Label
	Public WithEvents _Label4_1 As System.Windows.Forms.Label
	Public WithEvents imlIcon As AxComctlLib.AxImageList
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistration))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.picLogo = New System.Windows.Forms.PictureBox
		Me.tmrRegister = New System.Windows.Forms.Timer(components)
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.pnlUrl = New AxThreed.AxSSPanel
		Me._picUpdate_0 = New System.Windows.Forms.Panel
		Me._cmdResponse_0 = New System.Windows.Forms.Button
		Me._lblWWW_0 = New System.Windows.Forms.Label
		Me._lblUnRegistered_0 = New System.Windows.Forms.Label
		Me._lblUnRegistered_1 = New System.Windows.Forms.Label
		Me._lblUnRegistered_2 = New System.Windows.Forms.Label
		Me._picUpdate_1 = New System.Windows.Forms.Panel
		Me._cmdResponse_5 = New System.Windows.Forms.Button
		Me._cmdResponse_4 = New System.Windows.Forms.Button
		Me._lblRegistered_0 = New System.Windows.Forms.Label
		Me._lblWWW_1 = New System.Windows.Forms.Label
		Me._Label4_0 = New System.Windows.Forms.Label
		Me._Label4_1 = New System.Windows.Forms.Label
		Me.imlIcon = New AxComctlLib.AxImageList
		Me.Label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.cmdResponse = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.lblRegistered = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.lblUnRegistered = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.lblWWW = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.picUpdate = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(components)
		CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pnlUrl, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._picUpdate_0.SuspendLayout()
		Me._picUpdate_1.SuspendLayout()
		CType(Me.imlIcon, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmdResponse, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblRegistered, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblUnRegistered, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblWWW, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.picLogo.BackColor = System.Drawing.SystemColors.Window
		Me.picLogo.Cursor = System.Windows.Forms.Cursors.Default
		Me.picLogo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picLogo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
		Me.picLogo.Location = New System.Drawing.Point(8, 144)
		Me.picLogo.Name = "picLogo"
		Me.picLogo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picLogo.Size = New System.Drawing.Size(94, 123)
		Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.picLogo.TabIndex = 15
		Me.tmrRegister.Interval = 500
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture1.Image = CType(resources.GetObject("Picture1.Image"), System.Drawing.Image)
		Me.Picture1.Location = New System.Drawing.Point(8, 8)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(241, 134)
		Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.Picture1.TabIndex = 0
		Me.pnlUrl.Location = New System.Drawing.Point(104, 192)
		Me.pnlUrl.Name = "pnlUrl"
		Me.pnlUrl.OcxState = CType(resources.GetObject("pnlUrl.OcxState"), System.Windows.Forms.AxHost.State)
		Me.pnlUrl.Size = New System.Drawing.Size(161, 41)
		Me.pnlUrl.TabIndex = 12
		Me._picUpdate_0.BackColor = System.Drawing.Color.FromArgb(0, 0, 128)
		Me._picUpdate_0.Controls.Add(Me._cmdResponse_0)
		Me._picUpdate_0.Controls.Add(Me._lblWWW_0)
		Me._picUpdate_0.Controls.Add(Me._lblUnRegistered_0)
		Me._picUpdate_0.Controls.Add(Me._lblUnRegistered_1)
		Me._picUpdate_0.Controls.Add(Me._lblUnRegistered_2)
		Me._picUpdate_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUpdate_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._picUpdate_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picUpdate.SetIndex(Me._picUpdate_0, CType(0, Short))
		Me._picUpdate_0.Location = New System.Drawing.Point(272, 8)
		Me._picUpdate_0.Name = "_picUpdate_0"
		Me._picUpdate_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUpdate_0.Size = New System.Drawing.Size(297, 265)
		Me._picUpdate_0.TabIndex = 1
		Me._picUpdate_0.TabStop = True
		Me._cmdResponse_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmdResponse_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdResponse_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdResponse_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdResponse.SetIndex(Me._cmdResponse_0, CType(0, Short))
		Me._cmdResponse_0.Location = New System.Drawing.Point(56, 240)
		Me._cmdResponse_0.Name = "_cmdResponse_0"
		Me._cmdResponse_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdResponse_0.Size = New System.Drawing.Size(137, 25)
		Me._cmdResponse_0.TabIndex = 6
		Me._cmdResponse_0.Text = "Register &Later"
		Me._cmdResponse_0.UseVisualStyleBackColor = False
		Me._lblWWW_0.BackColor = System.Drawing.Color.Transparent
		Me._lblWWW_0.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblWWW_0.ForeColor = System.Drawing.Color.White
		Me.lblWWW.SetIndex(Me._lblWWW_0, CType(0, Short))
		Me._lblWWW_0.Location = New System.Drawing.Point(48, 176)
		Me._lblWWW_0.Name = "_lblWWW_0"
		Me._lblWWW_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblWWW_0.Size = New System.Drawing.Size(177, 49)
		Me._lblWWW_0.TabIndex = 5
		Me._lblWWW_0.Text = "Click Here To Register On-Line"
		Me._lblUnRegistered_0.BackColor = System.Drawing.Color.Transparent
		Me._lblUnRegistered_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblUnRegistered_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblUnRegistered_0.ForeColor = System.Drawing.Color.Yellow
		Me.lblUnRegistered.SetIndex(Me._lblUnRegistered_0, CType(0, Short))
		Me._lblUnRegistered_0.Location = New System.Drawing.Point(8, 0)
		Me._lblUnRegistered_0.Name = "_lblUnRegistered_0"
		Me._lblUnRegistered_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblUnRegistered_0.Size = New System.Drawing.Size(273, 41)
		Me._lblUnRegistered_0.TabIndex = 4
		Me._lblUnRegistered_0.Text = "Until LSP Pro is registered, all results generated will contain a random error."
		Me._lblUnRegistered_1.BackColor = System.Drawing.Color.Transparent
		Me._lblUnRegistered_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblUnRegistered_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblUnRegistered_1.ForeColor = System.Drawing.Color.White
		Me.lblUnRegistered.SetIndex(Me._lblUnRegistered_1, CType(1, Short))
		Me._lblUnRegistered_1.Location = New System.Drawing.Point(8, 40)
		Me._lblUnRegistered_1.Name = "_lblUnRegistered_1"
		Me._lblUnRegistered_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblUnRegistered_1.Size = New System.Drawing.Size(273, 49)
		Me._lblUnRegistered_1.TabIndex = 3
		Me._lblUnRegistered_1.Text = "This software has not been registered and can be used for 10 EVALUATION purposes " & _
		"only."
		Me._lblUnRegistered_2.BackColor = System.Drawing.Color.Transparent
		Me._lblUnRegistered_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblUnRegistered_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblUnRegistered_2.ForeColor = System.Drawing.Color.White
		Me.lblUnRegistered.SetIndex(Me._lblUnRegistered_2, CType(2, Short))
		Me._lblUnRegistered_2.Location = New System.Drawing.Point(8, 96)
		Me._lblUnRegistered_2.Name = "_lblUnRegistered_2"
		Me._lblUnRegistered_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblUnRegistered_2.Size = New System.Drawing.Size(265, 73)
		Me._lblUnRegistered_2.TabIndex = 2
		Me._lblUnRegistered_2.Text = "Registration is easy and done on-line. Please make your first order in plenty of t" & _
		"ime to ensure payment can be made (credit card over the web or by invoice)."
		Me._picUpdate_1.BackColor = System.Drawing.Color.FromArgb(0, 0, 128)
		Me._picUpdate_1.Controls.Add(Me._cmdResponse_5)
		Me._picUpdate_1.Controls.Add(Me._cmdResponse_4)
		Me._picUpdate_1.Controls.Add(Me._lblRegistered_0)
		Me._picUpdate_1.Controls.Add(Me._lblWWW_1)
		Me._picUpdate_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUpdate_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._picUpdate_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picUpdate.SetIndex(Me._picUpdate_1, CType(1, Short))
		Me._picUpdate_1.Location = New System.Drawing.Point(272, 8)
		Me._picUpdate_1.Name = "_picUpdate_1"
		Me._picUpdate_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUpdate_1.Size = New System.Drawing.Size(281, 249)
		Me._picUpdate_1.TabIndex = 7
		Me._picUpdate_1.TabStop = True
		Me._cmdResponse_5.BackColor = System.Drawing.SystemColors.Control
		Me._cmdResponse_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdResponse_5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdResponse_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdResponse.SetIndex(Me._cmdResponse_5, CType(5, Short))
		Me._cmdResponse_5.Location = New System.Drawing.Point(168, 224)
		Me._cmdResponse_5.Name = "_cmdResponse_5"
		Me._cmdResponse_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdResponse_5.Size = New System.Drawing.Size(89, 25)
		Me._cmdResponse_5.TabIndex = 9
		Me._cmdResponse_5.Text = "&Cancel"
		Me._cmdResponse_5.UseVisualStyleBackColor = False
		Me._cmdResponse_4.BackColor = System.Drawing.SystemColors.Control
		Me._cmdResponse_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdResponse_4.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me._cmdResponse_4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdResponse_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdResponse.SetIndex(Me._cmdResponse_4, CType(4, Short))
		Me._cmdResponse_4.Location = New System.Drawing.Point(32, 224)
		Me._cmdResponse_4.Name = "_cmdResponse_4"
		Me._cmdResponse_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdResponse_4.Size = New System.Drawing.Size(89, 25)
		Me._cmdResponse_4.TabIndex = 8
		Me._cmdResponse_4.Text = "&Order Now"
		Me._cmdResponse_4.UseVisualStyleBackColor = False
		Me._lblRegistered_0.BackColor = System.Drawing.Color.Transparent
		Me._lblRegistered_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistered_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistered_0.ForeColor = System.Drawing.Color.White
		Me.lblRegistered.SetIndex(Me._lblRegistered_0, CType(0, Short))
		Me._lblRegistered_0.Location = New System.Drawing.Point(0, 32)
		Me._lblRegistered_0.Name = "_lblRegistered_0"
		Me._lblRegistered_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistered_0.Size = New System.Drawing.Size(273, 81)
		Me._lblRegistered_0.TabIndex = 11
		Me._lblRegistered_0.Text = "You have now used all of your profiles. Please order more"
		Me._lblWWW_1.BackColor = System.Drawing.Color.Transparent
		Me._lblWWW_1.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblWWW_1.ForeColor = System.Drawing.Color.White
		Me.lblWWW.SetIndex(Me._lblWWW_1, CType(1, Short))
		Me._lblWWW_1.Location = New System.Drawing.Point(48, 144)
		Me._lblWWW_1.Name = "_lblWWW_1"
		Me._lblWWW_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblWWW_1.Size = New System.Drawing.Size(193, 49)
		Me._lblWWW_1.TabIndex = 10
		Me._lblWWW_1.Text = "Click Here To Order More Profiles"
		Me._Label4_0.BackColor = System.Drawing.Color.FromArgb(0, 0, 128)
		Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_0.ForeColor = System.Drawing.Color.White
		Me.Label4.SetIndex(Me._Label4_0, CType(0, Short))
		Me._Label4_0.Location = New System.Drawing.Point(112, 168)
		Me._Label4_0.Name = "_Label4_0"
		Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_0.Size = New System.Drawing.Size(145, 25)
		Me._Label4_0.TabIndex = 14
		Me._Label4_0.Text = "To contact us please find our address details at:"
		Me._Label4_1.BackColor = System.Drawing.Color.FromArgb(0, 0, 128)
		Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_1.ForeColor = System.Drawing.Color.White
		Me.Label4.SetIndex(Me._Label4_1, CType(1, Short))
		Me._Label4_1.Location = New System.Drawing.Point(112, 232)
		Me._Label4_1.Name = "_Label4_1"
		Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_1.Size = New System.Drawing.Size(153, 25)
		Me._Label4_1.TabIndex = 13
		Me._Label4_1.Text = "E-Mail: admin@brirolor.com"
		Me.imlIcon.Enabled = True
		Me.imlIcon.Location = New System.Drawing.Point(528, 8)
		Me.imlIcon.Name = "imlIcon"
		Me.imlIcon.OcxState = CType(resources.GetObject("imlIcon.OcxState"), System.Windows.Forms.AxHost.State)
		Me.imlIcon.Size = New System.Drawing.Size(38, 38)
		Me.imlIcon.TabIndex = 16
		Me.AcceptButton = Me._cmdResponse_4
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(0, 0, 128)
		Me.CancelButton = Me._cmdResponse_4
		Me.ClientSize = New System.Drawing.Size(582, 283)
		Me.ControlBox = False
		Me.Controls.Add(Me.picLogo)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.pnlUrl)
		Me.Controls.Add(Me._picUpdate_0)
		Me.Controls.Add(Me._picUpdate_1)
		Me.Controls.Add(Me._Label4_0)
		Me.Controls.Add(Me._Label4_1)
		Me.Controls.Add(Me.imlIcon)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(314, 122)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmRegistration"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pnlUrl, System.ComponentModel.ISupportInitialize).EndInit()
		Me._picUpdate_0.ResumeLayout(False)
		Me._picUpdate_1.ResumeLayout(False)
		CType(Me.imlIcon, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmdResponse, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblRegistered, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblUnRegistered, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblWWW, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents Label4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents cmdResponse As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents lblRegistered As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblUnRegistered As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblWWW As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents picUpdate As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
#End Region
End Class
