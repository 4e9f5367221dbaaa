<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQ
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
	Public WithEvents _cmdQResponse_3 As System.Windows.Forms.Button
	Public WithEvents _cmdQResponse_0 As System.Windows.Forms.Button
	Public WithEvents _cmdQResponse_1 As System.Windows.Forms.Button
	Public WithEvents _cmdQResponse_2 As System.Windows.Forms.Button
	Public WithEvents pnlQDisplay As AxThreed.AxSSPanel
	Public WithEvents pnlFrame As AxThreed.AxSSPanel
	Public WithEvents _lblResponse_0 As System.Windows.Forms.Label
	Public WithEvents _lblResponse_1 As System.Windows.Forms.Label
	Public WithEvents _lblQ_0 As System.Windows.Forms.Label
	Public WithEvents lblQNumber As System.Windows.Forms.Label
	Public WithEvents _lblQ_1 As System.Windows.Forms.Label
	Public WithEvents lblQRemaining As System.Windows.Forms.Label
	Public WithEvents picQ As System.Windows.Forms.Panel
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Public WithEvents cmdQResponse As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents lblQ As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblResponse As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQ))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picQ = New System.Windows.Forms.Panel
        Me._cmdQResponse_3 = New System.Windows.Forms.Button
        Me._cmdQResponse_0 = New System.Windows.Forms.Button
        Me._cmdQResponse_1 = New System.Windows.Forms.Button
        Me._cmdQResponse_2 = New System.Windows.Forms.Button
        Me.pnlFrame = New AxThreed.AxSSPanel
        Me.pnlQDisplay = New AxThreed.AxSSPanel
        Me._lblResponse_0 = New System.Windows.Forms.Label
        Me._lblResponse_1 = New System.Windows.Forms.Label
        Me._lblQ_0 = New System.Windows.Forms.Label
        Me.lblQNumber = New System.Windows.Forms.Label
        Me._lblQ_1 = New System.Windows.Forms.Label
        Me.lblQRemaining = New System.Windows.Forms.Label
        Me.cmdQResponse = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.lblQ = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblResponse = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.picQ.SuspendLayout()
        CType(Me.pnlFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFrame.SuspendLayout()
        CType(Me.pnlQDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdQResponse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblResponse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picQ
        '
        Me.picQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.picQ.Controls.Add(Me._cmdQResponse_3)
        Me.picQ.Controls.Add(Me._cmdQResponse_0)
        Me.picQ.Controls.Add(Me._cmdQResponse_1)
        Me.picQ.Controls.Add(Me._cmdQResponse_2)
        Me.picQ.Controls.Add(Me.pnlFrame)
        Me.picQ.Controls.Add(Me._lblResponse_0)
        Me.picQ.Controls.Add(Me._lblResponse_1)
        Me.picQ.Controls.Add(Me._lblQ_0)
        Me.picQ.Controls.Add(Me.lblQNumber)
        Me.picQ.Controls.Add(Me._lblQ_1)
        Me.picQ.Controls.Add(Me.lblQRemaining)
        Me.picQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.picQ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picQ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picQ.Location = New System.Drawing.Point(72, 40)
        Me.picQ.Name = "picQ"
        Me.picQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picQ.Size = New System.Drawing.Size(401, 281)
        Me.picQ.TabIndex = 0
        Me.picQ.TabStop = True
        '
        '_cmdQResponse_3
        '
        Me._cmdQResponse_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdQResponse_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdQResponse_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdQResponse_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdQResponse.SetIndex(Me._cmdQResponse_3, CType(3, Short))
        Me._cmdQResponse_3.Location = New System.Drawing.Point(110, 249)
        Me._cmdQResponse_3.Name = "_cmdQResponse_3"
        Me._cmdQResponse_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdQResponse_3.Size = New System.Drawing.Size(169, 25)
        Me._cmdQResponse_3.TabIndex = 12
        Me._cmdQResponse_3.Text = "&Back"
        Me._cmdQResponse_3.UseVisualStyleBackColor = False
        '
        '_cmdQResponse_0
        '
        Me._cmdQResponse_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdQResponse_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdQResponse_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdQResponse_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdQResponse.SetIndex(Me._cmdQResponse_0, CType(0, Short))
        Me._cmdQResponse_0.Location = New System.Drawing.Point(8, 224)
        Me._cmdQResponse_0.Name = "_cmdQResponse_0"
        Me._cmdQResponse_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdQResponse_0.Size = New System.Drawing.Size(89, 49)
        Me._cmdQResponse_0.TabIndex = 3
        Me._cmdQResponse_0.Text = "TRUE"
        Me._cmdQResponse_0.UseVisualStyleBackColor = False
        '
        '_cmdQResponse_1
        '
        Me._cmdQResponse_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdQResponse_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdQResponse_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdQResponse_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdQResponse.SetIndex(Me._cmdQResponse_1, CType(1, Short))
        Me._cmdQResponse_1.Location = New System.Drawing.Point(304, 224)
        Me._cmdQResponse_1.Name = "_cmdQResponse_1"
        Me._cmdQResponse_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdQResponse_1.Size = New System.Drawing.Size(89, 49)
        Me._cmdQResponse_1.TabIndex = 2
        Me._cmdQResponse_1.Text = "FALSE"
        Me._cmdQResponse_1.UseVisualStyleBackColor = False
        '
        '_cmdQResponse_2
        '
        Me._cmdQResponse_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdQResponse_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdQResponse_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdQResponse_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdQResponse.SetIndex(Me._cmdQResponse_2, CType(2, Short))
        Me._cmdQResponse_2.Location = New System.Drawing.Point(111, 224)
        Me._cmdQResponse_2.Name = "_cmdQResponse_2"
        Me._cmdQResponse_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdQResponse_2.Size = New System.Drawing.Size(169, 25)
        Me._cmdQResponse_2.TabIndex = 1
        Me._cmdQResponse_2.Text = "&Cant Decide"
        Me._cmdQResponse_2.UseVisualStyleBackColor = False
        '
        'pnlFrame
        '
        Me.pnlFrame.Controls.Add(Me.pnlQDisplay)
        Me.pnlFrame.Location = New System.Drawing.Point(0, 56)
        Me.pnlFrame.Name = "pnlFrame"
        Me.pnlFrame.OcxState = CType(resources.GetObject("pnlFrame.OcxState"), System.Windows.Forms.AxHost.State)
        Me.pnlFrame.Size = New System.Drawing.Size(401, 121)
        Me.pnlFrame.TabIndex = 8
        '
        'pnlQDisplay
        '
        Me.pnlQDisplay.Location = New System.Drawing.Point(8, 8)
        Me.pnlQDisplay.Name = "pnlQDisplay"
        Me.pnlQDisplay.OcxState = CType(resources.GetObject("pnlQDisplay.OcxState"), System.Windows.Forms.AxHost.State)
        Me.pnlQDisplay.Size = New System.Drawing.Size(385, 105)
        Me.pnlQDisplay.TabIndex = 9
        '
        '_lblResponse_0
        '
        Me._lblResponse_0.AutoSize = True
        Me._lblResponse_0.BackColor = System.Drawing.Color.Transparent
        Me._lblResponse_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblResponse_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblResponse_0.ForeColor = System.Drawing.Color.Yellow
        Me.lblResponse.SetIndex(Me._lblResponse_0, CType(0, Short))
        Me._lblResponse_0.Location = New System.Drawing.Point(32, 184)
        Me._lblResponse_0.Name = "_lblResponse_0"
        Me._lblResponse_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblResponse_0.Size = New System.Drawing.Size(54, 19)
        Me._lblResponse_0.TabIndex = 11
        Me._lblResponse_0.Text = "TRUE"
        Me._lblResponse_0.Visible = False
        '
        '_lblResponse_1
        '
        Me._lblResponse_1.AutoSize = True
        Me._lblResponse_1.BackColor = System.Drawing.Color.Transparent
        Me._lblResponse_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblResponse_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblResponse_1.ForeColor = System.Drawing.Color.Yellow
        Me.lblResponse.SetIndex(Me._lblResponse_1, CType(1, Short))
        Me._lblResponse_1.Location = New System.Drawing.Point(320, 184)
        Me._lblResponse_1.Name = "_lblResponse_1"
        Me._lblResponse_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblResponse_1.Size = New System.Drawing.Size(62, 19)
        Me._lblResponse_1.TabIndex = 10
        Me._lblResponse_1.Text = "FALSE"
        Me._lblResponse_1.Visible = False
        '
        '_lblQ_0
        '
        Me._lblQ_0.AutoSize = True
        Me._lblQ_0.BackColor = System.Drawing.Color.Transparent
        Me._lblQ_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblQ_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblQ_0.ForeColor = System.Drawing.Color.Yellow
        Me.lblQ.SetIndex(Me._lblQ_0, CType(0, Short))
        Me._lblQ_0.Location = New System.Drawing.Point(120, 0)
        Me._lblQ_0.Name = "_lblQ_0"
        Me._lblQ_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblQ_0.Size = New System.Drawing.Size(70, 18)
        Me._lblQ_0.TabIndex = 7
        Me._lblQ_0.Text = "Question"
        '
        'lblQNumber
        '
        Me.lblQNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblQNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQNumber.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQNumber.ForeColor = System.Drawing.Color.Yellow
        Me.lblQNumber.Location = New System.Drawing.Point(200, 0)
        Me.lblQNumber.Name = "lblQNumber"
        Me.lblQNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQNumber.Size = New System.Drawing.Size(44, 25)
        Me.lblQNumber.TabIndex = 6
        Me.lblQNumber.Text = "0"
        Me.lblQNumber.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblQ_1
        '
        Me._lblQ_1.AutoSize = True
        Me._lblQ_1.BackColor = System.Drawing.Color.Transparent
        Me._lblQ_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblQ_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblQ_1.ForeColor = System.Drawing.Color.Yellow
        Me.lblQ.SetIndex(Me._lblQ_1, CType(1, Short))
        Me._lblQ_1.Location = New System.Drawing.Point(32, 24)
        Me._lblQ_1.Name = "_lblQ_1"
        Me._lblQ_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblQ_1.Size = New System.Drawing.Size(157, 18)
        Me._lblQ_1.TabIndex = 5
        Me._lblQ_1.Text = "Questions Remaining"
        '
        'lblQRemaining
        '
        Me.lblQRemaining.BackColor = System.Drawing.Color.Transparent
        Me.lblQRemaining.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQRemaining.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQRemaining.ForeColor = System.Drawing.Color.Yellow
        Me.lblQRemaining.Location = New System.Drawing.Point(200, 24)
        Me.lblQRemaining.Name = "lblQRemaining"
        Me.lblQRemaining.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQRemaining.Size = New System.Drawing.Size(44, 25)
        Me.lblQRemaining.TabIndex = 4
        Me.lblQRemaining.Text = "0"
        Me.lblQRemaining.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmQ
        '
        Me.AcceptButton = Me._cmdQResponse_3
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(550, 586)
        Me.ControlBox = False
        Me.Controls.Add(Me.picQ)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(220, 121)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmQ"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.picQ.ResumeLayout(False)
        Me.picQ.PerformLayout()
        CType(Me.pnlFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFrame.ResumeLayout(False)
        CType(Me.pnlQDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdQResponse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblResponse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
