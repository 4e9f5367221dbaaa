<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class NewQuestionsetForm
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
	Public WithEvents cl As System.Windows.Forms.CheckBox
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents QSName As System.Windows.Forms.TextBox
	Public WithEvents cp1 As System.Windows.Forms.CheckBox
	Public WithEvents cp7 As System.Windows.Forms.CheckBox
	Public WithEvents cp6 As System.Windows.Forms.CheckBox
	Public WithEvents cp5 As System.Windows.Forms.CheckBox
	Public WithEvents cp4 As System.Windows.Forms.CheckBox
	Public WithEvents cp3 As System.Windows.Forms.CheckBox
	Public WithEvents cp2 As System.Windows.Forms.CheckBox
	Public WithEvents lrisktaking As System.Windows.Forms.Label
	Public WithEvents limpulsiveness As System.Windows.Forms.Label
	Public WithEvents lirresponsible As System.Windows.Forms.Label
	Public WithEvents lmanipulative As System.Windows.Forms.Label
	Public WithEvents lsensseeking As System.Windows.Forms.Label
	Public WithEvents ltoughminded As System.Windows.Forms.Label
	Public WithEvents lpractical As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Picture3 As System.Windows.Forms.Panel
	Public WithEvents cn1 As System.Windows.Forms.CheckBox
	Public WithEvents cn7 As System.Windows.Forms.CheckBox
	Public WithEvents cn6 As System.Windows.Forms.CheckBox
	Public WithEvents cn5 As System.Windows.Forms.CheckBox
	Public WithEvents cn4 As System.Windows.Forms.CheckBox
	Public WithEvents cn3 As System.Windows.Forms.CheckBox
	Public WithEvents cn2 As System.Windows.Forms.CheckBox
	Public WithEvents lneurotic As System.Windows.Forms.Label
	Public WithEvents lunhappy As System.Windows.Forms.Label
	Public WithEvents lanxious As System.Windows.Forms.Label
	Public WithEvents ldependent As System.Windows.Forms.Label
	Public WithEvents lhypochondria As System.Windows.Forms.Label
	Public WithEvents lguilt As System.Windows.Forms.Label
	Public WithEvents lobsessive As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Picture2 As System.Windows.Forms.Panel
	Public WithEvents ce1 As System.Windows.Forms.CheckBox
	Public WithEvents ce7 As System.Windows.Forms.CheckBox
	Public WithEvents ce6 As System.Windows.Forms.CheckBox
	Public WithEvents ce5 As System.Windows.Forms.CheckBox
	Public WithEvents ce4 As System.Windows.Forms.CheckBox
	Public WithEvents ce3 As System.Windows.Forms.CheckBox
	Public WithEvents ce2 As System.Windows.Forms.CheckBox
	Public WithEvents lactive As System.Windows.Forms.Label
	Public WithEvents lsociable As System.Windows.Forms.Label
	Public WithEvents lexpressive As System.Windows.Forms.Label
	Public WithEvents lassertive As System.Windows.Forms.Label
	Public WithEvents lambitious As System.Windows.Forms.Label
	Public WithEvents ldogmatic As System.Windows.Forms.Label
	Public WithEvents lagressive As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Traits As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cl = New System.Windows.Forms.CheckBox
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.QSName = New System.Windows.Forms.TextBox
		Me.Picture3 = New System.Windows.Forms.Panel
		Me.cp1 = New System.Windows.Forms.CheckBox
		Me.cp7 = New System.Windows.Forms.CheckBox
		Me.cp6 = New System.Windows.Forms.CheckBox
		Me.cp5 = New System.Windows.Forms.CheckBox
		Me.cp4 = New System.Windows.Forms.CheckBox
		Me.cp3 = New System.Windows.Forms.CheckBox
		Me.cp2 = New System.Windows.Forms.CheckBox
		Me.lrisktaking = New System.Windows.Forms.Label
		Me.limpulsiveness = New System.Windows.Forms.Label
		Me.lirresponsible = New System.Windows.Forms.Label
		Me.lmanipulative = New System.Windows.Forms.Label
		Me.lsensseeking = New System.Windows.Forms.Label
		Me.ltoughminded = New System.Windows.Forms.Label
		Me.lpractical = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Picture2 = New System.Windows.Forms.Panel
		Me.cn1 = New System.Windows.Forms.CheckBox
		Me.cn7 = New System.Windows.Forms.CheckBox
		Me.cn6 = New System.Windows.Forms.CheckBox
		Me.cn5 = New System.Windows.Forms.CheckBox
		Me.cn4 = New System.Windows.Forms.CheckBox
		Me.cn3 = New System.Windows.Forms.CheckBox
		Me.cn2 = New System.Windows.Forms.CheckBox
		Me.lneurotic = New System.Windows.Forms.Label
		Me.lunhappy = New System.Windows.Forms.Label
		Me.lanxious = New System.Windows.Forms.Label
		Me.ldependent = New System.Windows.Forms.Label
		Me.lhypochondria = New System.Windows.Forms.Label
		Me.lguilt = New System.Windows.Forms.Label
		Me.lobsessive = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.ce1 = New System.Windows.Forms.CheckBox
		Me.ce7 = New System.Windows.Forms.CheckBox
		Me.ce6 = New System.Windows.Forms.CheckBox
		Me.ce5 = New System.Windows.Forms.CheckBox
		Me.ce4 = New System.Windows.Forms.CheckBox
		Me.ce3 = New System.Windows.Forms.CheckBox
		Me.ce2 = New System.Windows.Forms.CheckBox
		Me.lactive = New System.Windows.Forms.Label
		Me.lsociable = New System.Windows.Forms.Label
		Me.lexpressive = New System.Windows.Forms.Label
		Me.lassertive = New System.Windows.Forms.Label
		Me.lambitious = New System.Windows.Forms.Label
		Me.ldogmatic = New System.Windows.Forms.Label
		Me.lagressive = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Traits = New System.Windows.Forms.Label
		Me.Picture3.SuspendLayout()
		Me.Picture2.SuspendLayout()
		Me.Picture1.SuspendLayout()
		Me.SuspendLayout()
		Me.cl.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(64, Byte), CType(0, Byte))
		Me.cl.Cursor = System.Windows.Forms.Cursors.Default
		Me.cl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cl.Location = New System.Drawing.Point(354, 297)
		Me.cl.Name = "cl"
		Me.cl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cl.Size = New System.Drawing.Size(14, 13)
		Me.cl.TabIndex = 54
		Me.cl.UseVisualStyleBackColor = False
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(201, 419)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(136, 24)
		Me.Command2.TabIndex = 52
		Me.Command2.Text = "Cancel"
		Me.Command2.UseVisualStyleBackColor = False
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(201, 375)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(136, 24)
		Me.Command1.TabIndex = 51
		Me.Command1.Text = "Save"
		Me.Command1.UseVisualStyleBackColor = False
		Me.QSName.AcceptsReturn = True
		Me.QSName.BackColor = System.Drawing.SystemColors.Window
		Me.QSName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.QSName.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.QSName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.QSName.Location = New System.Drawing.Point(201, 349)
		Me.QSName.MaxLength = 15
		Me.QSName.Name = "QSName"
		Me.QSName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.QSName.Size = New System.Drawing.Size(134, 20)
		Me.QSName.TabIndex = 49
		Me.Picture3.BackColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(192, Byte), CType(192, Byte))
		Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture3.Controls.Add(Me.cp1)
		Me.Picture3.Controls.Add(Me.cp7)
		Me.Picture3.Controls.Add(Me.cp6)
		Me.Picture3.Controls.Add(Me.cp5)
		Me.Picture3.Controls.Add(Me.cp4)
		Me.Picture3.Controls.Add(Me.cp3)
		Me.Picture3.Controls.Add(Me.cp2)
		Me.Picture3.Controls.Add(Me.lrisktaking)
		Me.Picture3.Controls.Add(Me.limpulsiveness)
		Me.Picture3.Controls.Add(Me.lirresponsible)
		Me.Picture3.Controls.Add(Me.lmanipulative)
		Me.Picture3.Controls.Add(Me.lsensseeking)
		Me.Picture3.Controls.Add(Me.ltoughminded)
		Me.Picture3.Controls.Add(Me.lpractical)
		Me.Picture3.Controls.Add(Me.Label3)
		Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture3.Location = New System.Drawing.Point(352, 44)
		Me.Picture3.Name = "Picture3"
		Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture3.Size = New System.Drawing.Size(160, 244)
		Me.Picture3.TabIndex = 3
		Me.Picture3.TabStop = True
		Me.cp1.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cp1.Cursor = System.Windows.Forms.Cursors.Default
		Me.cp1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cp1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cp1.Location = New System.Drawing.Point(132, 44)
		Me.cp1.Name = "cp1"
		Me.cp1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cp1.Size = New System.Drawing.Size(14, 13)
		Me.cp1.TabIndex = 48
		Me.cp1.UseVisualStyleBackColor = False
		Me.cp7.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cp7.Cursor = System.Windows.Forms.Cursors.Default
		Me.cp7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cp7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cp7.Location = New System.Drawing.Point(132, 196)
		Me.cp7.Name = "cp7"
		Me.cp7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cp7.Size = New System.Drawing.Size(14, 13)
		Me.cp7.TabIndex = 47
		Me.cp7.UseVisualStyleBackColor = False
		Me.cp6.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cp6.Cursor = System.Windows.Forms.Cursors.Default
		Me.cp6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cp6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cp6.Location = New System.Drawing.Point(132, 171)
		Me.cp6.Name = "cp6"
		Me.cp6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cp6.Size = New System.Drawing.Size(14, 13)
		Me.cp6.TabIndex = 46
		Me.cp6.UseVisualStyleBackColor = False
		Me.cp5.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cp5.Cursor = System.Windows.Forms.Cursors.Default
		Me.cp5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cp5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cp5.Location = New System.Drawing.Point(132, 145)
		Me.cp5.Name = "cp5"
		Me.cp5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cp5.Size = New System.Drawing.Size(14, 13)
		Me.cp5.TabIndex = 45
		Me.cp5.UseVisualStyleBackColor = False
		Me.cp4.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cp4.Cursor = System.Windows.Forms.Cursors.Default
		Me.cp4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cp4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cp4.Location = New System.Drawing.Point(132, 120)
		Me.cp4.Name = "cp4"
		Me.cp4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cp4.Size = New System.Drawing.Size(14, 13)
		Me.cp4.TabIndex = 44
		Me.cp4.UseVisualStyleBackColor = False
		Me.cp3.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cp3.Cursor = System.Windows.Forms.Cursors.Default
		Me.cp3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cp3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cp3.Location = New System.Drawing.Point(132, 95)
		Me.cp3.Name = "cp3"
		Me.cp3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cp3.Size = New System.Drawing.Size(14, 13)
		Me.cp3.TabIndex = 43
		Me.cp3.UseVisualStyleBackColor = False
		Me.cp2.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cp2.Cursor = System.Windows.Forms.Cursors.Default
		Me.cp2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cp2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cp2.Location = New System.Drawing.Point(132, 70)
		Me.cp2.Name = "cp2"
		Me.cp2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cp2.Size = New System.Drawing.Size(14, 13)
		Me.cp2.TabIndex = 42
		Me.cp2.UseVisualStyleBackColor = False
		Me.lrisktaking.BackColor = System.Drawing.Color.Transparent
		Me.lrisktaking.Cursor = System.Windows.Forms.Cursors.Default
		Me.lrisktaking.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lrisktaking.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.lrisktaking.Location = New System.Drawing.Point(11, 43)
		Me.lrisktaking.Name = "lrisktaking"
		Me.lrisktaking.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lrisktaking.Size = New System.Drawing.Size(111, 17)
		Me.lrisktaking.TabIndex = 41
		Me.lrisktaking.Text = "Risk-taking"
		Me.lrisktaking.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.limpulsiveness.BackColor = System.Drawing.Color.Transparent
		Me.limpulsiveness.Cursor = System.Windows.Forms.Cursors.Default
		Me.limpulsiveness.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.limpulsiveness.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.limpulsiveness.Location = New System.Drawing.Point(11, 68)
		Me.limpulsiveness.Name = "limpulsiveness"
		Me.limpulsiveness.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.limpulsiveness.Size = New System.Drawing.Size(111, 17)
		Me.limpulsiveness.TabIndex = 40
		Me.limpulsiveness.Text = "Impulsiveness"
		Me.limpulsiveness.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lirresponsible.BackColor = System.Drawing.Color.Transparent
		Me.lirresponsible.Cursor = System.Windows.Forms.Cursors.Default
		Me.lirresponsible.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lirresponsible.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.lirresponsible.Location = New System.Drawing.Point(11, 93)
		Me.lirresponsible.Name = "lirresponsible"
		Me.lirresponsible.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lirresponsible.Size = New System.Drawing.Size(111, 17)
		Me.lirresponsible.TabIndex = 39
		Me.lirresponsible.Text = "Irresponsible"
		Me.lirresponsible.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lmanipulative.BackColor = System.Drawing.Color.Transparent
		Me.lmanipulative.Cursor = System.Windows.Forms.Cursors.Default
		Me.lmanipulative.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lmanipulative.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.lmanipulative.Location = New System.Drawing.Point(11, 119)
		Me.lmanipulative.Name = "lmanipulative"
		Me.lmanipulative.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lmanipulative.Size = New System.Drawing.Size(111, 17)
		Me.lmanipulative.TabIndex = 38
		Me.lmanipulative.Text = "Manipulative"
		Me.lmanipulative.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lsensseeking.BackColor = System.Drawing.Color.Transparent
		Me.lsensseeking.Cursor = System.Windows.Forms.Cursors.Default
		Me.lsensseeking.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lsensseeking.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.lsensseeking.Location = New System.Drawing.Point(11, 144)
		Me.lsensseeking.Name = "lsensseeking"
		Me.lsensseeking.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lsensseeking.Size = New System.Drawing.Size(111, 17)
		Me.lsensseeking.TabIndex = 37
		Me.lsensseeking.Text = "Sens. Seeking"
		Me.lsensseeking.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.ltoughminded.BackColor = System.Drawing.Color.Transparent
		Me.ltoughminded.Cursor = System.Windows.Forms.Cursors.Default
		Me.ltoughminded.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ltoughminded.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.ltoughminded.Location = New System.Drawing.Point(11, 169)
		Me.ltoughminded.Name = "ltoughminded"
		Me.ltoughminded.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ltoughminded.Size = New System.Drawing.Size(111, 17)
		Me.ltoughminded.TabIndex = 36
		Me.ltoughminded.Text = "Tough-minded"
		Me.ltoughminded.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lpractical.BackColor = System.Drawing.Color.Transparent
		Me.lpractical.Cursor = System.Windows.Forms.Cursors.Default
		Me.lpractical.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lpractical.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.lpractical.Location = New System.Drawing.Point(11, 195)
		Me.lpractical.Name = "lpractical"
		Me.lpractical.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lpractical.Size = New System.Drawing.Size(111, 17)
		Me.lpractical.TabIndex = 35
		Me.lpractical.Text = "Practical"
		Me.lpractical.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(11, 5)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(136, 18)
		Me.Label3.TabIndex = 6
		Me.Label3.Text = "Adventurousness"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Picture2.BackColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(192, Byte), CType(192, Byte))
		Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture2.Controls.Add(Me.cn1)
		Me.Picture2.Controls.Add(Me.cn7)
		Me.Picture2.Controls.Add(Me.cn6)
		Me.Picture2.Controls.Add(Me.cn5)
		Me.Picture2.Controls.Add(Me.cn4)
		Me.Picture2.Controls.Add(Me.cn3)
		Me.Picture2.Controls.Add(Me.cn2)
		Me.Picture2.Controls.Add(Me.lneurotic)
		Me.Picture2.Controls.Add(Me.lunhappy)
		Me.Picture2.Controls.Add(Me.lanxious)
		Me.Picture2.Controls.Add(Me.ldependent)
		Me.Picture2.Controls.Add(Me.lhypochondria)
		Me.Picture2.Controls.Add(Me.lguilt)
		Me.Picture2.Controls.Add(Me.lobsessive)
		Me.Picture2.Controls.Add(Me.Label2)
		Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.Location = New System.Drawing.Point(185, 44)
		Me.Picture2.Name = "Picture2"
		Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture2.Size = New System.Drawing.Size(160, 244)
		Me.Picture2.TabIndex = 2
		Me.Picture2.TabStop = True
		Me.cn1.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cn1.Cursor = System.Windows.Forms.Cursors.Default
		Me.cn1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cn1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cn1.Location = New System.Drawing.Point(125, 43)
		Me.cn1.Name = "cn1"
		Me.cn1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cn1.Size = New System.Drawing.Size(14, 13)
		Me.cn1.TabIndex = 27
		Me.cn1.UseVisualStyleBackColor = False
		Me.cn7.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cn7.Cursor = System.Windows.Forms.Cursors.Default
		Me.cn7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cn7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cn7.Location = New System.Drawing.Point(125, 195)
		Me.cn7.Name = "cn7"
		Me.cn7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cn7.Size = New System.Drawing.Size(14, 13)
		Me.cn7.TabIndex = 26
		Me.cn7.UseVisualStyleBackColor = False
		Me.cn6.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cn6.Cursor = System.Windows.Forms.Cursors.Default
		Me.cn6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cn6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cn6.Location = New System.Drawing.Point(125, 169)
		Me.cn6.Name = "cn6"
		Me.cn6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cn6.Size = New System.Drawing.Size(14, 13)
		Me.cn6.TabIndex = 25
		Me.cn6.UseVisualStyleBackColor = False
		Me.cn5.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cn5.Cursor = System.Windows.Forms.Cursors.Default
		Me.cn5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cn5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cn5.Location = New System.Drawing.Point(125, 144)
		Me.cn5.Name = "cn5"
		Me.cn5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cn5.Size = New System.Drawing.Size(14, 13)
		Me.cn5.TabIndex = 24
		Me.cn5.UseVisualStyleBackColor = False
		Me.cn4.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cn4.Cursor = System.Windows.Forms.Cursors.Default
		Me.cn4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cn4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cn4.Location = New System.Drawing.Point(125, 119)
		Me.cn4.Name = "cn4"
		Me.cn4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cn4.Size = New System.Drawing.Size(14, 13)
		Me.cn4.TabIndex = 23
		Me.cn4.UseVisualStyleBackColor = False
		Me.cn3.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cn3.Cursor = System.Windows.Forms.Cursors.Default
		Me.cn3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cn3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cn3.Location = New System.Drawing.Point(125, 93)
		Me.cn3.Name = "cn3"
		Me.cn3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cn3.Size = New System.Drawing.Size(14, 13)
		Me.cn3.TabIndex = 22
		Me.cn3.UseVisualStyleBackColor = False
		Me.cn2.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.cn2.Cursor = System.Windows.Forms.Cursors.Default
		Me.cn2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cn2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cn2.Location = New System.Drawing.Point(125, 68)
		Me.cn2.Name = "cn2"
		Me.cn2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cn2.Size = New System.Drawing.Size(14, 13)
		Me.cn2.TabIndex = 21
		Me.cn2.UseVisualStyleBackColor = False
		Me.lneurotic.BackColor = System.Drawing.Color.Transparent
		Me.lneurotic.Cursor = System.Windows.Forms.Cursors.Default
		Me.lneurotic.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lneurotic.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(64, Byte), CType(0, Byte))
		Me.lneurotic.Location = New System.Drawing.Point(4, 41)
		Me.lneurotic.Name = "lneurotic"
		Me.lneurotic.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lneurotic.Size = New System.Drawing.Size(111, 17)
		Me.lneurotic.TabIndex = 34
		Me.lneurotic.Text = "Low self-esteem"
		Me.lneurotic.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lunhappy.BackColor = System.Drawing.Color.Transparent
		Me.lunhappy.Cursor = System.Windows.Forms.Cursors.Default
		Me.lunhappy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lunhappy.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(64, Byte), CType(0, Byte))
		Me.lunhappy.Location = New System.Drawing.Point(4, 66)
		Me.lunhappy.Name = "lunhappy"
		Me.lunhappy.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lunhappy.Size = New System.Drawing.Size(111, 17)
		Me.lunhappy.TabIndex = 33
		Me.lunhappy.Text = "Unhappy"
		Me.lunhappy.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lanxious.BackColor = System.Drawing.Color.Transparent
		Me.lanxious.Cursor = System.Windows.Forms.Cursors.Default
		Me.lanxious.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lanxious.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(64, Byte), CType(0, Byte))
		Me.lanxious.Location = New System.Drawing.Point(4, 91)
		Me.lanxious.Name = "lanxious"
		Me.lanxious.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lanxious.Size = New System.Drawing.Size(111, 17)
		Me.lanxious.TabIndex = 32
		Me.lanxious.Text = "Anxious"
		Me.lanxious.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.ldependent.BackColor = System.Drawing.Color.Transparent
		Me.ldependent.Cursor = System.Windows.Forms.Cursors.Default
		Me.ldependent.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ldependent.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(64, Byte), CType(0, Byte))
		Me.ldependent.Location = New System.Drawing.Point(4, 116)
		Me.ldependent.Name = "ldependent"
		Me.ldependent.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ldependent.Size = New System.Drawing.Size(111, 17)
		Me.ldependent.TabIndex = 31
		Me.ldependent.Text = "Dependent"
		Me.ldependent.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lhypochondria.BackColor = System.Drawing.Color.Transparent
		Me.lhypochondria.Cursor = System.Windows.Forms.Cursors.Default
		Me.lhypochondria.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lhypochondria.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(64, Byte), CType(0, Byte))
		Me.lhypochondria.Location = New System.Drawing.Point(4, 142)
		Me.lhypochondria.Name = "lhypochondria"
		Me.lhypochondria.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lhypochondria.Size = New System.Drawing.Size(111, 17)
		Me.lhypochondria.TabIndex = 30
		Me.lhypochondria.Text = "Hypochondria"
		Me.lhypochondria.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lguilt.BackColor = System.Drawing.Color.Transparent
		Me.lguilt.Cursor = System.Windows.Forms.Cursors.Default
		Me.lguilt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lguilt.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(64, Byte), CType(0, Byte))
		Me.lguilt.Location = New System.Drawing.Point(4, 169)
		Me.lguilt.Name = "lguilt"
		Me.lguilt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lguilt.Size = New System.Drawing.Size(111, 17)
		Me.lguilt.TabIndex = 29
		Me.lguilt.Text = "Guilt"
		Me.lguilt.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lobsessive.BackColor = System.Drawing.Color.Transparent
		Me.lobsessive.Cursor = System.Windows.Forms.Cursors.Default
		Me.lobsessive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lobsessive.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(64, Byte), CType(0, Byte))
		Me.lobsessive.Location = New System.Drawing.Point(4, 194)
		Me.lobsessive.Name = "lobsessive"
		Me.lobsessive.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lobsessive.Size = New System.Drawing.Size(111, 17)
		Me.lobsessive.TabIndex = 28
		Me.lobsessive.Text = "Obsessive"
		Me.lobsessive.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(21, 6)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(114, 18)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = "Emotionality"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(192, Byte), CType(192, Byte))
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Controls.Add(Me.ce1)
		Me.Picture1.Controls.Add(Me.ce7)
		Me.Picture1.Controls.Add(Me.ce6)
		Me.Picture1.Controls.Add(Me.ce5)
		Me.Picture1.Controls.Add(Me.ce4)
		Me.Picture1.Controls.Add(Me.ce3)
		Me.Picture1.Controls.Add(Me.ce2)
		Me.Picture1.Controls.Add(Me.lactive)
		Me.Picture1.Controls.Add(Me.lsociable)
		Me.Picture1.Controls.Add(Me.lexpressive)
		Me.Picture1.Controls.Add(Me.lassertive)
		Me.Picture1.Controls.Add(Me.lambitious)
		Me.Picture1.Controls.Add(Me.ldogmatic)
		Me.Picture1.Controls.Add(Me.lagressive)
		Me.Picture1.Controls.Add(Me.Label1)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(14, 44)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(160, 244)
		Me.Picture1.TabIndex = 1
		Me.Picture1.TabStop = True
		Me.ce1.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.ce1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ce1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ce1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ce1.Location = New System.Drawing.Point(122, 44)
		Me.ce1.Name = "ce1"
		Me.ce1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ce1.Size = New System.Drawing.Size(14, 13)
		Me.ce1.TabIndex = 20
		Me.ce1.UseVisualStyleBackColor = False
		Me.ce7.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.ce7.Cursor = System.Windows.Forms.Cursors.Default
		Me.ce7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ce7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ce7.Location = New System.Drawing.Point(122, 196)
		Me.ce7.Name = "ce7"
		Me.ce7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ce7.Size = New System.Drawing.Size(14, 13)
		Me.ce7.TabIndex = 18
		Me.ce7.UseVisualStyleBackColor = False
		Me.ce6.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.ce6.Cursor = System.Windows.Forms.Cursors.Default
		Me.ce6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ce6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ce6.Location = New System.Drawing.Point(122, 170)
		Me.ce6.Name = "ce6"
		Me.ce6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ce6.Size = New System.Drawing.Size(14, 13)
		Me.ce6.TabIndex = 17
		Me.ce6.UseVisualStyleBackColor = False
		Me.ce5.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.ce5.Cursor = System.Windows.Forms.Cursors.Default
		Me.ce5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ce5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ce5.Location = New System.Drawing.Point(122, 145)
		Me.ce5.Name = "ce5"
		Me.ce5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ce5.Size = New System.Drawing.Size(14, 13)
		Me.ce5.TabIndex = 16
		Me.ce5.UseVisualStyleBackColor = False
		Me.ce4.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.ce4.Cursor = System.Windows.Forms.Cursors.Default
		Me.ce4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ce4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ce4.Location = New System.Drawing.Point(122, 120)
		Me.ce4.Name = "ce4"
		Me.ce4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ce4.Size = New System.Drawing.Size(14, 13)
		Me.ce4.TabIndex = 15
		Me.ce4.UseVisualStyleBackColor = False
		Me.ce3.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.ce3.Cursor = System.Windows.Forms.Cursors.Default
		Me.ce3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ce3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ce3.Location = New System.Drawing.Point(122, 95)
		Me.ce3.Name = "ce3"
		Me.ce3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ce3.Size = New System.Drawing.Size(14, 13)
		Me.ce3.TabIndex = 14
		Me.ce3.UseVisualStyleBackColor = False
		Me.ce2.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
		Me.ce2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ce2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ce2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ce2.Location = New System.Drawing.Point(122, 69)
		Me.ce2.Name = "ce2"
		Me.ce2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ce2.Size = New System.Drawing.Size(14, 13)
		Me.ce2.TabIndex = 13
		Me.ce2.UseVisualStyleBackColor = False
		Me.lactive.BackColor = System.Drawing.Color.Transparent
		Me.lactive.Cursor = System.Windows.Forms.Cursors.Default
		Me.lactive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lactive.ForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
		Me.lactive.Location = New System.Drawing.Point(5, 42)
		Me.lactive.Name = "lactive"
		Me.lactive.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lactive.Size = New System.Drawing.Size(111, 17)
		Me.lactive.TabIndex = 19
		Me.lactive.Text = "Active"
		Me.lactive.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lsociable.BackColor = System.Drawing.Color.Transparent
		Me.lsociable.Cursor = System.Windows.Forms.Cursors.Default
		Me.lsociable.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lsociable.ForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
		Me.lsociable.Location = New System.Drawing.Point(5, 67)
		Me.lsociable.Name = "lsociable"
		Me.lsociable.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lsociable.Size = New System.Drawing.Size(111, 17)
		Me.lsociable.TabIndex = 12
		Me.lsociable.Text = "Sociable"
		Me.lsociable.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lexpressive.BackColor = System.Drawing.Color.Transparent
		Me.lexpressive.Cursor = System.Windows.Forms.Cursors.Default
		Me.lexpressive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lexpressive.ForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
		Me.lexpressive.Location = New System.Drawing.Point(5, 92)
		Me.lexpressive.Name = "lexpressive"
		Me.lexpressive.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lexpressive.Size = New System.Drawing.Size(111, 17)
		Me.lexpressive.TabIndex = 11
		Me.lexpressive.Text = "Expressive"
		Me.lexpressive.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lassertive.BackColor = System.Drawing.Color.Transparent
		Me.lassertive.Cursor = System.Windows.Forms.Cursors.Default
		Me.lassertive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lassertive.ForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
		Me.lassertive.Location = New System.Drawing.Point(5, 118)
		Me.lassertive.Name = "lassertive"
		Me.lassertive.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lassertive.Size = New System.Drawing.Size(111, 17)
		Me.lassertive.TabIndex = 10
		Me.lassertive.Text = "Assertive"
		Me.lassertive.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lambitious.BackColor = System.Drawing.Color.Transparent
		Me.lambitious.Cursor = System.Windows.Forms.Cursors.Default
		Me.lambitious.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lambitious.ForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
		Me.lambitious.Location = New System.Drawing.Point(5, 143)
		Me.lambitious.Name = "lambitious"
		Me.lambitious.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lambitious.Size = New System.Drawing.Size(111, 17)
		Me.lambitious.TabIndex = 9
		Me.lambitious.Text = "Ambitious"
		Me.lambitious.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.ldogmatic.BackColor = System.Drawing.Color.Transparent
		Me.ldogmatic.Cursor = System.Windows.Forms.Cursors.Default
		Me.ldogmatic.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ldogmatic.ForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
		Me.ldogmatic.Location = New System.Drawing.Point(5, 168)
		Me.ldogmatic.Name = "ldogmatic"
		Me.ldogmatic.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ldogmatic.Size = New System.Drawing.Size(111, 17)
		Me.ldogmatic.TabIndex = 8
		Me.ldogmatic.Text = "Dogmatic"
		Me.ldogmatic.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lagressive.BackColor = System.Drawing.Color.Transparent
		Me.lagressive.Cursor = System.Windows.Forms.Cursors.Default
		Me.lagressive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lagressive.ForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
		Me.lagressive.Location = New System.Drawing.Point(5, 193)
		Me.lagressive.Name = "lagressive"
		Me.lagressive.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lagressive.Size = New System.Drawing.Size(111, 17)
		Me.lagressive.TabIndex = 7
		Me.lagressive.Text = "Aggressive"
		Me.lagressive.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(24, 4)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(114, 18)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "Extraversion"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(224, Byte), CType(192, Byte))
		Me.Label5.Location = New System.Drawing.Point(170, 296)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(183, 16)
		Me.Label5.TabIndex = 53
		Me.Label5.Text = "Include Lie-Scale Questions?"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(224, Byte), CType(192, Byte))
		Me.Label4.Location = New System.Drawing.Point(185, 332)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(160, 16)
		Me.Label4.TabIndex = 50
		Me.Label4.Text = "Title for this questionset"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Traits.BackColor = System.Drawing.Color.Transparent
		Me.Traits.Cursor = System.Windows.Forms.Cursors.Default
		Me.Traits.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Traits.ForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(224, Byte), CType(192, Byte))
		Me.Traits.Location = New System.Drawing.Point(146, 6)
		Me.Traits.Name = "Traits"
		Me.Traits.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Traits.Size = New System.Drawing.Size(234, 28)
		Me.Traits.TabIndex = 0
		Me.Traits.Text = "Traits"
		Me.Traits.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(128, Byte))
		Me.ClientSize = New System.Drawing.Size(522, 446)
		Me.Controls.Add(Me.cl)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.QSName)
		Me.Controls.Add(Me.Picture3)
		Me.Controls.Add(Me.Picture2)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Traits)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(3, 22)
		Me.Name = "NewQuestionsetForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "Select New Questionset"
		Me.Picture3.ResumeLayout(False)
		Me.Picture2.ResumeLayout(False)
		Me.Picture1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
