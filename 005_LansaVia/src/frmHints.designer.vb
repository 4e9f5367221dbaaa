Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmHints
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
	MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = mdiDALDAREL
		mdiDALDAREL.Show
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
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents _Label17_2 As System.Windows.Forms.Label
	Public WithEvents _lblHints_15 As System.Windows.Forms.Label
	Public WithEvents _lblHints_14 As System.Windows.Forms.Label
	Public WithEvents _lblHints_12 As System.Windows.Forms.Label
	Public WithEvents _lblHints_11 As System.Windows.Forms.Label
	Public WithEvents _lblHints_13 As System.Windows.Forms.Label
	Public WithEvents _lblHints_10 As System.Windows.Forms.Label
	Public WithEvents _lblHints_9 As System.Windows.Forms.Label
	Public WithEvents _lblHints_8 As System.Windows.Forms.Label
	Public WithEvents _lblHints_7 As System.Windows.Forms.Label
	Public WithEvents _lblHints_6 As System.Windows.Forms.Label
	Public WithEvents _lblHints_5 As System.Windows.Forms.Label
	Public WithEvents _lblHints_4 As System.Windows.Forms.Label
	Public WithEvents _lblHints_3 As System.Windows.Forms.Label
	Public WithEvents _lblHints_2 As System.Windows.Forms.Label
	Public WithEvents _lblHints_1 As System.Windows.Forms.Label
	Public WithEvents _lblHints_0 As System.Windows.Forms.Label
	Public WithEvents Label17 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblHints As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHints))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdClose = New System.Windows.Forms.Button
		Me._Label17_2 = New System.Windows.Forms.Label
		Me._lblHints_15 = New System.Windows.Forms.Label
		Me._lblHints_14 = New System.Windows.Forms.Label
		Me._lblHints_12 = New System.Windows.Forms.Label
		Me._lblHints_11 = New System.Windows.Forms.Label
		Me._lblHints_13 = New System.Windows.Forms.Label
		Me._lblHints_10 = New System.Windows.Forms.Label
		Me._lblHints_9 = New System.Windows.Forms.Label
		Me._lblHints_8 = New System.Windows.Forms.Label
		Me._lblHints_7 = New System.Windows.Forms.Label
		Me._lblHints_6 = New System.Windows.Forms.Label
		Me._lblHints_5 = New System.Windows.Forms.Label
		Me._lblHints_4 = New System.Windows.Forms.Label
		Me._lblHints_3 = New System.Windows.Forms.Label
		Me._lblHints_2 = New System.Windows.Forms.Label
		Me._lblHints_1 = New System.Windows.Forms.Label
		Me._lblHints_0 = New System.Windows.Forms.Label
		Me.Label17 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.lblHints = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblHints, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdClose.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(192, 336)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(81, 25)
		Me.cmdClose.TabIndex = 11
		Me.cmdClose.Text = "Close"
		Me.cmdClose.UseVisualStyleBackColor = False
		Me._Label17_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label17_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label17_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label17_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.SetIndex(Me._Label17_2, CType(2, Short))
		Me._Label17_2.Location = New System.Drawing.Point(16, 376)
		Me._Label17_2.Name = "_Label17_2"
		Me._Label17_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label17_2.Size = New System.Drawing.Size(457, 33)
		Me._Label17_2.TabIndex = 17
		Me._Label17_2.Text = "(c) The LSP is copyright and the questions must not be reproduced outside of this" & _
			" software without prior written permission from Brirolor Pty Ltd."
		Me._lblHints_15.AutoSize = True
		Me._lblHints_15.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_15, CType(15, Short))
		Me._lblHints_15.Location = New System.Drawing.Point(8, 312)
		Me._lblHints_15.Name = "_lblHints_15"
		Me._lblHints_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_15.Size = New System.Drawing.Size(487, 14)
		Me._lblHints_15.TabIndex = 16
		Me._lblHints_15.Text = "- You must be very precise over dropping a Profile into a Team or else you may cr" & _
			"eate a New Team"
		Me._lblHints_14.AutoSize = True
		Me._lblHints_14.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_14, CType(14, Short))
		Me._lblHints_14.Location = New System.Drawing.Point(8, 296)
		Me._lblHints_14.Name = "_lblHints_14"
		Me._lblHints_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_14.Size = New System.Drawing.Size(321, 14)
		Me._lblHints_14.TabIndex = 15
		Me._lblHints_14.Text = "- Practice left-click highlighting a Profile and dragging it to a Team."
		Me._lblHints_12.AutoSize = True
		Me._lblHints_12.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_12, CType(12, Short))
		Me._lblHints_12.Location = New System.Drawing.Point(8, 280)
		Me._lblHints_12.Name = "_lblHints_12"
		Me._lblHints_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_12.Size = New System.Drawing.Size(348, 14)
		Me._lblHints_12.TabIndex = 14
		Me._lblHints_12.Text = "- Learn to Right Click on a Person, Team or Norm for important options. "
		Me._lblHints_11.AutoSize = True
		Me._lblHints_11.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_11, CType(11, Short))
		Me._lblHints_11.Location = New System.Drawing.Point(8, 256)
		Me._lblHints_11.Name = "_lblHints_11"
		Me._lblHints_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_11.Size = New System.Drawing.Size(186, 14)
		Me._lblHints_11.TabIndex = 13
		Me._lblHints_11.Text = "Top Tips To Use Profile Manager"
		Me._lblHints_13.AutoSize = True
		Me._lblHints_13.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_13, CType(13, Short))
		Me._lblHints_13.Location = New System.Drawing.Point(8, 152)
		Me._lblHints_13.Name = "_lblHints_13"
		Me._lblHints_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_13.Size = New System.Drawing.Size(22, 14)
		Me._lblHints_13.TabIndex = 12
		Me._lblHints_13.Text = "OR"
		Me._lblHints_10.AutoSize = True
		Me._lblHints_10.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_10, CType(10, Short))
		Me._lblHints_10.Location = New System.Drawing.Point(8, 216)
		Me._lblHints_10.Name = "_lblHints_10"
		Me._lblHints_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_10.Size = New System.Drawing.Size(187, 14)
		Me._lblHints_10.TabIndex = 10
		Me._lblHints_10.Text = "produce team reports (optional extra)"
		Me._lblHints_9.AutoSize = True
		Me._lblHints_9.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_9, CType(9, Short))
		Me._lblHints_9.Location = New System.Drawing.Point(8, 200)
		Me._lblHints_9.Name = "_lblHints_9"
		Me._lblHints_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_9.Size = New System.Drawing.Size(308, 14)
		Me._lblHints_9.TabIndex = 9
		Me._lblHints_9.Text = "d) Using the team module, you can create teams of people and"
		Me._lblHints_8.AutoSize = True
		Me._lblHints_8.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_8, CType(8, Short))
		Me._lblHints_8.Location = New System.Drawing.Point(8, 96)
		Me._lblHints_8.Name = "_lblHints_8"
		Me._lblHints_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_8.Size = New System.Drawing.Size(259, 14)
		Me._lblHints_8.TabIndex = 8
		Me._lblHints_8.Text = "To VIEW the results from the Profile Manager:"
		Me._lblHints_7.AutoSize = True
		Me._lblHints_7.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_7, CType(7, Short))
		Me._lblHints_7.Location = New System.Drawing.Point(8, 184)
		Me._lblHints_7.Name = "_lblHints_7"
		Me._lblHints_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_7.Size = New System.Drawing.Size(332, 14)
		Me._lblHints_7.TabIndex = 7
		Me._lblHints_7.Text = "norm, fixed norm). Then select the type of graph or individual report"
		Me._lblHints_6.AutoSize = True
		Me._lblHints_6.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_6, CType(6, Short))
		Me._lblHints_6.Location = New System.Drawing.Point(8, 168)
		Me._lblHints_6.Name = "_lblHints_6"
		Me._lblHints_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_6.Size = New System.Drawing.Size(326, 14)
		Me._lblHints_6.TabIndex = 6
		Me._lblHints_6.Text = "c) Double select  the name AND the comparison group (team, user"
		Me._lblHints_5.AutoSize = True
		Me._lblHints_5.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_5, CType(5, Short))
		Me._lblHints_5.Location = New System.Drawing.Point(8, 136)
		Me._lblHints_5.Name = "_lblHints_5"
		Me._lblHints_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_5.Size = New System.Drawing.Size(377, 14)
		Me._lblHints_5.TabIndex = 5
		Me._lblHints_5.Text = "b) Double select the icon to produce automated report and graphical analysis"
		Me._lblHints_4.AutoSize = True
		Me._lblHints_4.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_4, CType(4, Short))
		Me._lblHints_4.Location = New System.Drawing.Point(8, 120)
		Me._lblHints_4.Name = "_lblHints_4"
		Me._lblHints_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_4.Size = New System.Drawing.Size(230, 14)
		Me._lblHints_4.TabIndex = 4
		Me._lblHints_4.Text = "a) An icon for each person shows the scores"
		Me._lblHints_3.AutoSize = True
		Me._lblHints_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_3, CType(3, Short))
		Me._lblHints_3.Location = New System.Drawing.Point(8, 64)
		Me._lblHints_3.Name = "_lblHints_3"
		Me._lblHints_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_3.Size = New System.Drawing.Size(139, 14)
		Me._lblHints_3.TabIndex = 3
		Me._lblHints_3.Text = "Profiles part of the window"
		Me._lblHints_2.AutoSize = True
		Me._lblHints_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_2, CType(2, Short))
		Me._lblHints_2.Location = New System.Drawing.Point(8, 48)
		Me._lblHints_2.Name = "_lblHints_2"
		Me._lblHints_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_2.Size = New System.Drawing.Size(316, 14)
		Me._lblHints_2.TabIndex = 2
		Me._lblHints_2.Text = "b) Open Profile Manager and select the right mouse button in the"
		Me._lblHints_1.AutoSize = True
		Me._lblHints_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_1, CType(1, Short))
		Me._lblHints_1.Location = New System.Drawing.Point(8, 32)
		Me._lblHints_1.Name = "_lblHints_1"
		Me._lblHints_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_1.Size = New System.Drawing.Size(243, 14)
		Me._lblHints_1.TabIndex = 1
		Me._lblHints_1.Text = "a) Select File and choose New Questionnaire OR"
		Me._lblHints_0.AutoSize = True
		Me._lblHints_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblHints_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHints_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblHints_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHints.SetIndex(Me._lblHints_0, CType(0, Short))
		Me._lblHints_0.Location = New System.Drawing.Point(8, 8)
		Me._lblHints_0.Name = "_lblHints_0"
		Me._lblHints_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHints_0.Size = New System.Drawing.Size(149, 14)
		Me._lblHints_0.TabIndex = 0
		Me._lblHints_0.Text = "To RUN the questionnaire:"
		Me.AcceptButton = Me.cmdClose
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdClose
		Me.ClientSize = New System.Drawing.Size(493, 414)
		Me.Controls.Add(Me.cmdClose)
		Me.Controls.Add(Me._Label17_2)
		Me.Controls.Add(Me._lblHints_15)
		Me.Controls.Add(Me._lblHints_14)
		Me.Controls.Add(Me._lblHints_12)
		Me.Controls.Add(Me._lblHints_11)
		Me.Controls.Add(Me._lblHints_13)
		Me.Controls.Add(Me._lblHints_10)
		Me.Controls.Add(Me._lblHints_9)
		Me.Controls.Add(Me._lblHints_8)
		Me.Controls.Add(Me._lblHints_7)
		Me.Controls.Add(Me._lblHints_6)
		Me.Controls.Add(Me._lblHints_5)
		Me.Controls.Add(Me._lblHints_4)
		Me.Controls.Add(Me._lblHints_3)
		Me.Controls.Add(Me._lblHints_2)
		Me.Controls.Add(Me._lblHints_1)
		Me.Controls.Add(Me._lblHints_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmHints"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Tutorial"
		CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblHints, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
