<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdministratorsPage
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
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.drpQuestionSetStnd = New System.Windows.Forms.ComboBox
        Me.drpQuestionSet = New System.Windows.Forms.ComboBox
        Me.Command3 = New System.Windows.Forms.Button
        Me._ShortLong_2 = New System.Windows.Forms.RadioButton
        Me.txtEthnicity = New System.Windows.Forms.ComboBox
        Me.cmbGender = New System.Windows.Forms.ComboBox
        Me._ShortLong_1 = New System.Windows.Forms.RadioButton
        Me._ShortLong_0 = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ShortLong = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Picture1.SuspendLayout()
        CType(Me.ShortLong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(288, 312)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(93, 25)
        Me.Command2.TabIndex = 7
        Me.Command2.Text = "Begin"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(171, 312)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(93, 25)
        Me.Command1.TabIndex = 8
        Me.Command1.Text = "Cancel"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.drpQuestionSetStnd)
        Me.Picture1.Controls.Add(Me.drpQuestionSet)
        Me.Picture1.Controls.Add(Me.Command3)
        Me.Picture1.Controls.Add(Me._ShortLong_2)
        Me.Picture1.Controls.Add(Me.txtEthnicity)
        Me.Picture1.Controls.Add(Me.cmbGender)
        Me.Picture1.Controls.Add(Me._ShortLong_1)
        Me.Picture1.Controls.Add(Me._ShortLong_0)
        Me.Picture1.Controls.Add(Me.Frame1)
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Controls.Add(Me.Label3)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(18, 8)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(507, 228)
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = True
        '
        'drpQuestionSetStnd
        '
        Me.drpQuestionSetStnd.BackColor = System.Drawing.SystemColors.Window
        Me.drpQuestionSetStnd.Cursor = System.Windows.Forms.Cursors.Default
        Me.drpQuestionSetStnd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drpQuestionSetStnd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drpQuestionSetStnd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.drpQuestionSetStnd.Items.AddRange(New Object() {"UK English (20)   (default)", "UK English (12)", "UK English (6)", "US English (20)", "US English (12)", "US English (6)", "Spanish (20)", "Spanish (12)", "Spanish (6)", "Indonesian (20)", "Indonesian (12)", "Indonesian (6)", "UK English Simple (20)", "US English Simple (20)"})
        Me.drpQuestionSetStnd.Location = New System.Drawing.Point(152, 13)
        Me.drpQuestionSetStnd.Name = "drpQuestionSetStnd"
        Me.drpQuestionSetStnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.drpQuestionSetStnd.Size = New System.Drawing.Size(176, 22)
        Me.drpQuestionSetStnd.TabIndex = 13
        '
        'drpQuestionSet
        '
        Me.drpQuestionSet.BackColor = System.Drawing.SystemColors.Window
        Me.drpQuestionSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.drpQuestionSet.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drpQuestionSet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.drpQuestionSet.Location = New System.Drawing.Point(144, 96)
        Me.drpQuestionSet.Name = "drpQuestionSet"
        Me.drpQuestionSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.drpQuestionSet.Size = New System.Drawing.Size(175, 22)
        Me.drpQuestionSet.TabIndex = 4
        Me.drpQuestionSet.Text = "none available"
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(328, 96)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(145, 24)
        Me.Command3.TabIndex = 9
        Me.Command3.Text = "Create new Questionset"
        Me.Command3.UseVisualStyleBackColor = False
        '
        '_ShortLong_2
        '
        Me._ShortLong_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ShortLong_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._ShortLong_2.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ShortLong_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShortLong.SetIndex(Me._ShortLong_2, CType(2, Short))
        Me._ShortLong_2.Location = New System.Drawing.Point(16, 96)
        Me._ShortLong_2.Name = "_ShortLong_2"
        Me._ShortLong_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ShortLong_2.Size = New System.Drawing.Size(177, 17)
        Me._ShortLong_2.TabIndex = 3
        Me._ShortLong_2.TabStop = True
        Me._ShortLong_2.Text = "Custom Questionset"
        Me._ShortLong_2.UseVisualStyleBackColor = False
        '
        'txtEthnicity
        '
        Me.txtEthnicity.BackColor = System.Drawing.SystemColors.Window
        Me.txtEthnicity.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtEthnicity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEthnicity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEthnicity.Items.AddRange(New Object() {"European/North American", "East Asian", "West Asian", "Black", "Other Caucasian", "Hispanic", "South American", "Other"})
        Me.txtEthnicity.Location = New System.Drawing.Point(130, 185)
        Me.txtEthnicity.Name = "txtEthnicity"
        Me.txtEthnicity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEthnicity.Size = New System.Drawing.Size(257, 22)
        Me.txtEthnicity.TabIndex = 6
        Me.txtEthnicity.Text = "European/North American"
        '
        'cmbGender
        '
        Me.cmbGender.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGender.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbGender.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGender.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbGender.Items.AddRange(New Object() {"Male", "Female"})
        Me.cmbGender.Location = New System.Drawing.Point(132, 160)
        Me.cmbGender.Name = "cmbGender"
        Me.cmbGender.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbGender.Size = New System.Drawing.Size(81, 22)
        Me.cmbGender.TabIndex = 5
        Me.cmbGender.Text = "Male"
        '
        '_ShortLong_1
        '
        Me._ShortLong_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ShortLong_1.Checked = True
        Me._ShortLong_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._ShortLong_1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ShortLong_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShortLong.SetIndex(Me._ShortLong_1, CType(1, Short))
        Me._ShortLong_1.Location = New System.Drawing.Point(16, 64)
        Me._ShortLong_1.Name = "_ShortLong_1"
        Me._ShortLong_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ShortLong_1.Size = New System.Drawing.Size(177, 17)
        Me._ShortLong_1.TabIndex = 2
        Me._ShortLong_1.TabStop = True
        Me._ShortLong_1.Text = "Full Questionnaire "
        Me._ShortLong_1.UseVisualStyleBackColor = False
        '
        '_ShortLong_0
        '
        Me._ShortLong_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ShortLong_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._ShortLong_0.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ShortLong_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShortLong.SetIndex(Me._ShortLong_0, CType(0, Short))
        Me._ShortLong_0.Location = New System.Drawing.Point(16, 80)
        Me._ShortLong_0.Name = "_ShortLong_0"
        Me._ShortLong_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ShortLong_0.Size = New System.Drawing.Size(228, 17)
        Me._ShortLong_0.TabIndex = 1
        Me._ShortLong_0.TabStop = True
        Me._ShortLong_0.Text = "Short Questionnaire (EPP-S)"
        Me._ShortLong_0.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 48)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(489, 89)
        Me.Frame1.TabIndex = 14
        Me.Frame1.TabStop = False
        Me.Frame1.Text = " No. of Questions: "
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(161, 25)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Select Desired Question Set:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(42, 186)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(81, 17)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Ethnicity:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(22, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(101, 17)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Candidate Gender:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label100.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label100.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.Location = New System.Drawing.Point(32, 24)
        Me.Label100.Name = "Label100"
        Me.Label100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label100.Size = New System.Drawing.Size(97, 16)
        Me.Label100.TabIndex = 15
        Me.Label100.Text = "Select Questionset:"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label100.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(124, 248)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(305, 61)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Pressing ""Begin"" will initiate a candidate profiling session.  The candidate shoul" & _
            "d then be invited to fill in his/her personal details, and then begin the questi" & _
            "onnaire."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AdministratorsPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(537, 351)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Name = "AdministratorsPage"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Administrator Options"
        Me.Picture1.ResumeLayout(False)
        CType(Me.ShortLong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents drpQuestionSetStnd As System.Windows.Forms.ComboBox
    Public WithEvents drpQuestionSet As System.Windows.Forms.ComboBox
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents _ShortLong_2 As System.Windows.Forms.RadioButton
    Public WithEvents txtEthnicity As System.Windows.Forms.ComboBox
    Public WithEvents cmbGender As System.Windows.Forms.ComboBox
    Public WithEvents _ShortLong_1 As System.Windows.Forms.RadioButton
    Public WithEvents _ShortLong_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Label100 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents ShortLong As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
#End Region 
End Class
