<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmUserSettings
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		
		'This form is an MDI child.
		'This code simulates the VB6 
		'functionality of automatically
		' loading and showing an MDI
		'child's parent.
		Me.MDIParent = mdiDALDAREL
		mdiDALDAREL.Show()
		
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _cmdUserSettings_0 As System.Windows.Forms.Button
	Public WithEvents _cmdUserSettings_1 As System.Windows.Forms.Button
	Public WithEvents chkShowInstructions As System.Windows.Forms.CheckBox
	Public WithEvents chkShuffle As System.Windows.Forms.CheckBox
	Public WithEvents _optReview_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optReview_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optReview_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _picUserSettings_0 As System.Windows.Forms.Panel
	Public WithEvents tbsUserSettings As AxComctlLib.AxTabStrip
	Public WithEvents _optLanguage_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optLanguage_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Label3_1 As System.Windows.Forms.Label
	Public WithEvents _picUserSettings_1 As System.Windows.Forms.Panel
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserSettings))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._cmdUserSettings_0 = New System.Windows.Forms.Button
		Me._cmdUserSettings_1 = New System.Windows.Forms.Button
		Me._picUserSettings_0 = New System.Windows.Forms.Panel
		Me.chkShowInstructions = New System.Windows.Forms.CheckBox
		Me.chkShuffle = New System.Windows.Forms.CheckBox
		Me._optReview_0 = New System.Windows.Forms.RadioButton
		Me._optReview_1 = New System.Windows.Forms.RadioButton
		Me._optReview_2 = New System.Windows.Forms.RadioButton
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.tbsUserSettings = New AxComctlLib.AxTabStrip
		Me._picUserSettings_1 = New System.Windows.Forms.Panel
		Me._optLanguage_0 = New System.Windows.Forms.RadioButton
		Me._optLanguage_1 = New System.Windows.Forms.RadioButton
		Me._Label3_1 = New System.Windows.Forms.Label
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Label3 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.cmdUserSettings = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.optLanguage = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.optReview = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.picUserSettings = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(components)
		Me._picUserSettings_0.SuspendLayout()
		CType(Me.tbsUserSettings, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._picUserSettings_1.SuspendLayout()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmdUserSettings, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optReview, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picUserSettings, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_cmdUserSettings_0
		'
		Me._cmdUserSettings_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmdUserSettings_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdUserSettings_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdUserSettings_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdUserSettings.SetIndex(Me._cmdUserSettings_0, CType(0, Short))
		Me._cmdUserSettings_0.Location = New System.Drawing.Point(200, 216)
		Me._cmdUserSettings_0.Name = "_cmdUserSettings_0"
		Me._cmdUserSettings_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdUserSettings_0.Size = New System.Drawing.Size(65, 25)
		Me._cmdUserSettings_0.TabIndex = 13
		Me._cmdUserSettings_0.Text = "OK"
		Me._cmdUserSettings_0.UseVisualStyleBackColor = False
		'
		'_cmdUserSettings_1
		'
		Me._cmdUserSettings_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdUserSettings_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdUserSettings_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdUserSettings_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdUserSettings.SetIndex(Me._cmdUserSettings_1, CType(1, Short))
		Me._cmdUserSettings_1.Location = New System.Drawing.Point(272, 216)
		Me._cmdUserSettings_1.Name = "_cmdUserSettings_1"
		Me._cmdUserSettings_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdUserSettings_1.Size = New System.Drawing.Size(65, 25)
		Me._cmdUserSettings_1.TabIndex = 4
		Me._cmdUserSettings_1.Text = "Cancel"
		Me._cmdUserSettings_1.UseVisualStyleBackColor = False
		'
		'_picUserSettings_0
		'
		Me._picUserSettings_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._picUserSettings_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUserSettings_0.Controls.Add(Me.chkShowInstructions)
		Me._picUserSettings_0.Controls.Add(Me.chkShuffle)
		Me._picUserSettings_0.Controls.Add(Me._optReview_0)
		Me._picUserSettings_0.Controls.Add(Me._optReview_1)
		Me._picUserSettings_0.Controls.Add(Me._optReview_2)
		Me._picUserSettings_0.Controls.Add(Me._Label1_6)
		Me._picUserSettings_0.Controls.Add(Me._Label1_0)
		Me._picUserSettings_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUserSettings_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._picUserSettings_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picUserSettings.SetIndex(Me._picUserSettings_0, CType(0, Short))
		Me._picUserSettings_0.Location = New System.Drawing.Point(8, 32)
		Me._picUserSettings_0.Name = "_picUserSettings_0"
		Me._picUserSettings_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUserSettings_0.Size = New System.Drawing.Size(329, 169)
		Me._picUserSettings_0.TabIndex = 6
		Me._picUserSettings_0.TabStop = True
		'
		'chkShowInstructions
		'
		Me.chkShowInstructions.AutoSize = True
		Me.chkShowInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chkShowInstructions.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkShowInstructions.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkShowInstructions.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkShowInstructions.Location = New System.Drawing.Point(96, 112)
		Me.chkShowInstructions.Name = "chkShowInstructions"
		Me.chkShowInstructions.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkShowInstructions.Size = New System.Drawing.Size(114, 18)
		Me.chkShowInstructions.TabIndex = 14
		Me.chkShowInstructions.Text = "Show Instructions"
		Me.chkShowInstructions.UseVisualStyleBackColor = False
		'
		'chkShuffle
		'
		Me.chkShuffle.AutoSize = True
		Me.chkShuffle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chkShuffle.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkShuffle.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkShuffle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkShuffle.Location = New System.Drawing.Point(96, 136)
		Me.chkShuffle.Name = "chkShuffle"
		Me.chkShuffle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkShuffle.Size = New System.Drawing.Size(98, 18)
		Me.chkShuffle.TabIndex = 3
		Me.chkShuffle.Text = "Shuffled Order"
		Me.chkShuffle.UseVisualStyleBackColor = False
		'
		'_optReview_0
		'
		Me._optReview_0.AutoSize = True
		Me._optReview_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._optReview_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optReview_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optReview_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optReview.SetIndex(Me._optReview_0, CType(0, Short))
		Me._optReview_0.Location = New System.Drawing.Point(96, 32)
		Me._optReview_0.Name = "_optReview_0"
		Me._optReview_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optReview_0.Size = New System.Drawing.Size(95, 18)
		Me._optReview_0.TabIndex = 0
		Me._optReview_0.TabStop = True
		Me._optReview_0.Text = "All Responses"
		Me._optReview_0.UseVisualStyleBackColor = False
		'
		'_optReview_1
		'
		Me._optReview_1.AutoSize = True
		Me._optReview_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._optReview_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optReview_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optReview_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optReview.SetIndex(Me._optReview_1, CType(1, Short))
		Me._optReview_1.Location = New System.Drawing.Point(96, 56)
		Me._optReview_1.Name = "_optReview_1"
		Me._optReview_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optReview_1.Size = New System.Drawing.Size(144, 18)
		Me._optReview_1.TabIndex = 1
		Me._optReview_1.TabStop = True
		Me._optReview_1.Text = "Previous Response Only"
		Me._optReview_1.UseVisualStyleBackColor = False
		'
		'_optReview_2
		'
		Me._optReview_2.AutoSize = True
		Me._optReview_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._optReview_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optReview_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optReview_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optReview.SetIndex(Me._optReview_2, CType(2, Short))
		Me._optReview_2.Location = New System.Drawing.Point(96, 80)
		Me._optReview_2.Name = "_optReview_2"
		Me._optReview_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optReview_2.Size = New System.Drawing.Size(50, 18)
		Me._optReview_2.TabIndex = 2
		Me._optReview_2.TabStop = True
		Me._optReview_2.Text = "None"
		Me._optReview_2.UseVisualStyleBackColor = False
		'
		'_Label1_6
		'
		Me._Label1_6.AutoSize = True
		Me._Label1_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_6, CType(6, Short))
		Me._Label1_6.Location = New System.Drawing.Point(16, 96)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(70, 14)
		Me._Label1_6.TabIndex = 8
		Me._Label1_6.Text = "Presentation:"
		'
		'_Label1_0
		'
		Me._Label1_0.AutoSize = True
		Me._Label1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me._Label1_0.Location = New System.Drawing.Point(16, 16)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(96, 14)
		Me._Label1_0.TabIndex = 7
		Me._Label1_0.Text = "Scope Of Review:"
		'
		'tbsUserSettings
		'
		Me.tbsUserSettings.Location = New System.Drawing.Point(0, 8)
		Me.tbsUserSettings.Name = "tbsUserSettings"
		Me.tbsUserSettings.OcxState = CType(resources.GetObject("tbsUserSettings.OcxState"), System.Windows.Forms.AxHost.State)
		Me.tbsUserSettings.Size = New System.Drawing.Size(345, 201)
		Me.tbsUserSettings.TabIndex = 5
		'
		'_picUserSettings_1
		'
		Me._picUserSettings_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._picUserSettings_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUserSettings_1.Controls.Add(Me._optLanguage_0)
		Me._picUserSettings_1.Controls.Add(Me._optLanguage_1)
		Me._picUserSettings_1.Controls.Add(Me._Label3_1)
		Me._picUserSettings_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUserSettings_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._picUserSettings_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picUserSettings.SetIndex(Me._picUserSettings_1, CType(1, Short))
		Me._picUserSettings_1.Location = New System.Drawing.Point(8, 32)
		Me._picUserSettings_1.Name = "_picUserSettings_1"
		Me._picUserSettings_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUserSettings_1.Size = New System.Drawing.Size(329, 169)
		Me._picUserSettings_1.TabIndex = 9
		Me._picUserSettings_1.TabStop = True
		'
		'_optLanguage_0
		'
		Me._optLanguage_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._optLanguage_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optLanguage_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optLanguage_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optLanguage.SetIndex(Me._optLanguage_0, CType(0, Short))
		Me._optLanguage_0.Location = New System.Drawing.Point(112, 40)
		Me._optLanguage_0.Name = "_optLanguage_0"
		Me._optLanguage_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optLanguage_0.Size = New System.Drawing.Size(144, 18)
		Me._optLanguage_0.TabIndex = 11
		Me._optLanguage_0.TabStop = True
		Me._optLanguage_0.Text = "UK English"
		Me._optLanguage_0.UseVisualStyleBackColor = False
		'
		'_optLanguage_1
		'
		Me._optLanguage_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._optLanguage_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optLanguage_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optLanguage_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optLanguage.SetIndex(Me._optLanguage_1, CType(1, Short))
		Me._optLanguage_1.Location = New System.Drawing.Point(112, 64)
		Me._optLanguage_1.Name = "_optLanguage_1"
		Me._optLanguage_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optLanguage_1.Size = New System.Drawing.Size(154, 18)
		Me._optLanguage_1.TabIndex = 12
		Me._optLanguage_1.TabStop = True
		Me._optLanguage_1.Text = "US English"
		Me._optLanguage_1.UseVisualStyleBackColor = False
		'
		'_Label3_1
		'
		Me._Label3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.SetIndex(Me._Label3_1, CType(1, Short))
		Me._Label3_1.Location = New System.Drawing.Point(16, 16)
		Me._Label3_1.Name = "_Label3_1"
		Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_1.Size = New System.Drawing.Size(169, 14)
		Me._Label3_1.TabIndex = 10
		Me._Label3_1.Text = "Report Language:"
		'
		'frmUserSettings
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(349, 254)
		Me.Controls.Add(Me._cmdUserSettings_0)
		Me.Controls.Add(Me._cmdUserSettings_1)
		Me.Controls.Add(Me._picUserSettings_0)
		Me.Controls.Add(Me.tbsUserSettings)
		Me.Controls.Add(Me._picUserSettings_1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(193, 386)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmUserSettings"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "User Settings"
		Me._picUserSettings_0.ResumeLayout(False)
		Me._picUserSettings_0.PerformLayout()
		CType(Me.tbsUserSettings, System.ComponentModel.ISupportInitialize).EndInit()
		Me._picUserSettings_1.ResumeLayout(False)
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmdUserSettings, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optLanguage, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optReview, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picUserSettings, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label3 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents cmdUserSettings As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents optLanguage As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optReview As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents picUserSettings As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
#End Region 
End Class
