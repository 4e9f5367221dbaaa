<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmInstructions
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
	Public WithEvents cmdStart As System.Windows.Forms.Button
    Public WithEvents _lblInstructions_2 As System.Windows.Forms.Label
    Public WithEvents _lblInstructions_1 As System.Windows.Forms.Label
    Public WithEvents _lblInstructions_0 As System.Windows.Forms.Label
	Public WithEvents lblInstructions As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInstructions))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.cmdStart = New System.Windows.Forms.Button
Me._lblInstructions_2 = New System.Windows.Forms.Label
Me._lblInstructions_1 = New System.Windows.Forms.Label
Me._lblInstructions_0 = New System.Windows.Forms.Label
Me.lblInstructions = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
CType(Me.lblInstructions, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'cmdStart
'
Me.cmdStart.BackColor = System.Drawing.SystemColors.Control
Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdStart.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdStart.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdStart.Location = New System.Drawing.Point(240, 385)
Me.cmdStart.Name = "cmdStart"
Me.cmdStart.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdStart.Size = New System.Drawing.Size(185, 25)
Me.cmdStart.TabIndex = 3
Me.cmdStart.Text = "Start Questionnaire Now"
Me.cmdStart.UseVisualStyleBackColor = False
'
'_lblInstructions_2
'
Me._lblInstructions_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
Me._lblInstructions_2.Cursor = System.Windows.Forms.Cursors.Default
Me._lblInstructions_2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblInstructions_2.ForeColor = System.Drawing.Color.Yellow
Me.lblInstructions.SetIndex(Me._lblInstructions_2, CType(2, Short))
Me._lblInstructions_2.Location = New System.Drawing.Point(18, 300)
Me._lblInstructions_2.Name = "_lblInstructions_2"
Me._lblInstructions_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblInstructions_2.Size = New System.Drawing.Size(601, 82)
Me._lblInstructions_2.TabIndex = 2
Me._lblInstructions_2.Text = "There is no time limit to the questionnaire. It will probably take you 10-15 minu" & _
    "tes to complete. The accuracy of the results depends on how honest you are prepa" & _
    "red to be."
'
'_lblInstructions_1
'
Me._lblInstructions_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
Me._lblInstructions_1.Cursor = System.Windows.Forms.Cursors.Default
Me._lblInstructions_1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblInstructions_1.ForeColor = System.Drawing.Color.Yellow
Me.lblInstructions.SetIndex(Me._lblInstructions_1, CType(1, Short))
Me._lblInstructions_1.Location = New System.Drawing.Point(18, 128)
Me._lblInstructions_1.Name = "_lblInstructions_1"
Me._lblInstructions_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblInstructions_1.Size = New System.Drawing.Size(601, 160)
Me._lblInstructions_1.TabIndex = 1
Me._lblInstructions_1.Text = resources.GetString("_lblInstructions_1.Text")
'
'_lblInstructions_0
'
Me._lblInstructions_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
Me._lblInstructions_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lblInstructions_0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblInstructions_0.ForeColor = System.Drawing.Color.Yellow
Me.lblInstructions.SetIndex(Me._lblInstructions_0, CType(0, Short))
Me._lblInstructions_0.Location = New System.Drawing.Point(18, 48)
Me._lblInstructions_0.Name = "_lblInstructions_0"
Me._lblInstructions_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblInstructions_0.Size = New System.Drawing.Size(601, 81)
Me._lblInstructions_0.TabIndex = 0
Me._lblInstructions_0.Text = "The Learning Styles Profiler (LSP) has a total of 75 items. Answer the questions " & _
    "as honestly as you can according to what you would generally do in this situatio" & _
    "n. "
'
'frmInstructions
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
Me.ClientSize = New System.Drawing.Size(636, 422)
Me.ControlBox = False
Me.Controls.Add(Me.cmdStart)
Me.Controls.Add(Me._lblInstructions_2)
Me.Controls.Add(Me._lblInstructions_1)
Me.Controls.Add(Me._lblInstructions_0)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmInstructions"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = False
Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
CType(Me.lblInstructions, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
