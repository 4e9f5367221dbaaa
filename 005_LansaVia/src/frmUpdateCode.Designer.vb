<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmUpdateCode
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
    End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			Static fTerminateCalled As Boolean
			If Not fTerminateCalled Then
                Form_Terminate_Renamed()
				fTerminateCalled = True
			End If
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
	Public WithEvents _cmdUpdate_2 As System.Windows.Forms.Button
	Public WithEvents txtUpdate As System.Windows.Forms.TextBox
	Public WithEvents _cmdUpdate_1 As System.Windows.Forms.Button
	Public WithEvents _cmdUpdate_0 As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents _lblUpdateCode_9 As System.Windows.Forms.Label
    Public WithEvents cmdUpdate As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents lblUpdateCode As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUpdateCode))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdClose = New System.Windows.Forms.Button()
        Me._cmdUpdate_2 = New System.Windows.Forms.Button()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me._cmdUpdate_1 = New System.Windows.Forms.Button()
        Me._cmdUpdate_0 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._lblUpdateCode_9 = New System.Windows.Forms.Label()
        Me.cmdUpdate = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.lblUpdateCode = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        CType(Me.cmdUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUpdateCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "Enter Update Code"
        Me.ClientSize = New System.Drawing.Size(304, 197)
        Me.Location = New System.Drawing.Point(184, 250)
        Me.ControlBox = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmUpdateCode"
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CancelButton = Me.cmdClose
        Me.cmdClose.Text = "Close"
        Me.AcceptButton = Me.cmdClose
        Me.cmdClose.Size = New System.Drawing.Size(81, 25)
        Me.cmdClose.Location = New System.Drawing.Point(192, 112)
        Me.cmdClose.TabIndex = 7
        Me.cmdClose.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.CausesValidation = True
        Me.cmdClose.Enabled = True
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.TabStop = True
        Me.cmdClose.Name = "cmdClose"
        Me._cmdUpdate_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdUpdate_2.Text = "Get Code"
        Me._cmdUpdate_2.Size = New System.Drawing.Size(81, 25)
        Me._cmdUpdate_2.Location = New System.Drawing.Point(8, 112)
        Me._cmdUpdate_2.TabIndex = 4
        Me._cmdUpdate_2.Visible = False
        Me._cmdUpdate_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdUpdate_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdUpdate_2.CausesValidation = True
        Me._cmdUpdate_2.Enabled = True
        Me._cmdUpdate_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdUpdate_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdUpdate_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdUpdate_2.TabStop = True
        Me._cmdUpdate_2.Name = "_cmdUpdate_2"
        Me.txtUpdate.AutoSize = False
        Me.txtUpdate.Size = New System.Drawing.Size(65, 19)
        Me.txtUpdate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUpdate.Location = New System.Drawing.Point(104, 56)
        Me.txtUpdate.MaxLength = 6
        Me.txtUpdate.TabIndex = 2
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtUpdate.BackColor = System.Drawing.SystemColors.Window
        Me.txtUpdate.CausesValidation = True
        Me.txtUpdate.Enabled = True
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.HideSelection = True
        Me.txtUpdate.ReadOnly = False
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.MultiLine = False
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtUpdate.TabStop = True
        Me.txtUpdate.Visible = True
        Me.txtUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtUpdate.Name = "txtUpdate"
        Me._cmdUpdate_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdUpdate_1.Text = "Cancel"
        Me._cmdUpdate_1.Enabled = False
        Me._cmdUpdate_1.Size = New System.Drawing.Size(81, 25)
        Me._cmdUpdate_1.Location = New System.Drawing.Point(192, 80)
        Me._cmdUpdate_1.TabIndex = 1
        Me._cmdUpdate_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdUpdate_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdUpdate_1.CausesValidation = True
        Me._cmdUpdate_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdUpdate_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdUpdate_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdUpdate_1.TabStop = True
        Me._cmdUpdate_1.Name = "_cmdUpdate_1"
        Me._cmdUpdate_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._cmdUpdate_0.Text = "OK"
        Me._cmdUpdate_0.Enabled = False
        Me._cmdUpdate_0.Size = New System.Drawing.Size(81, 25)
        Me._cmdUpdate_0.Location = New System.Drawing.Point(192, 48)
        Me._cmdUpdate_0.TabIndex = 0
        Me._cmdUpdate_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdUpdate_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdUpdate_0.CausesValidation = True
        Me._cmdUpdate_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdUpdate_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdUpdate_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdUpdate_0.TabStop = True
        Me._cmdUpdate_0.Name = "_cmdUpdate_0"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label2.Text = "Enter the update code you receive from Brirolor here"
        Me.Label2.Size = New System.Drawing.Size(225, 33)
        Me.Label2.Location = New System.Drawing.Point(48, 8)
        Me.Label2.TabIndex = 6
        Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.Text = "If ordering from a LAN environment, you must exit all DALDAREL Pro software on all ot" & _
    "her PCs  prior to update"
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Size = New System.Drawing.Size(289, 33)
        Me.Label1.Location = New System.Drawing.Point(8, 160)
        Me.Label1.TabIndex = 5
        Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Name = "Label1"
        Me._lblUpdateCode_9.Text = "Update Code"
        Me._lblUpdateCode_9.Size = New System.Drawing.Size(70, 13)
        Me._lblUpdateCode_9.Location = New System.Drawing.Point(24, 56)
        Me._lblUpdateCode_9.TabIndex = 3
        Me._lblUpdateCode_9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblUpdateCode_9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me._lblUpdateCode_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblUpdateCode_9.Enabled = True
        Me._lblUpdateCode_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblUpdateCode_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblUpdateCode_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblUpdateCode_9.UseMnemonic = True
        Me._lblUpdateCode_9.Visible = True
        Me._lblUpdateCode_9.AutoSize = False
        Me._lblUpdateCode_9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._lblUpdateCode_9.Name = "_lblUpdateCode_9"
        Me.Controls.Add(cmdClose)
        Me.Controls.Add(_cmdUpdate_2)
        Me.Controls.Add(txtUpdate)
        Me.Controls.Add(_cmdUpdate_1)
        Me.Controls.Add(_cmdUpdate_0)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(_lblUpdateCode_9)
        Me.cmdUpdate.SetIndex(Me._cmdUpdate_2, CType(2, Short))
        Me.cmdUpdate.SetIndex(Me._cmdUpdate_1, CType(1, Short))
        Me.cmdUpdate.SetIndex(Me._cmdUpdate_0, CType(0, Short))
        Me.lblUpdateCode.SetIndex(Me._lblUpdateCode_9, CType(9, Short))
        CType(Me.lblUpdateCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
