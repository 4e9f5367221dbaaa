<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GraphOutput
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
	Public PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
	Public WithEvents PrintBW As System.Windows.Forms.Button
	Public WithEvents CloseButton As System.Windows.Forms.Button
	Public WithEvents Line10 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line9 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line8 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Graphs As System.Windows.Forms.Panel
	Public WithEvents lblDEMO As System.Windows.Forms.Label
	Public WithEvents Line4 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line3 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Shape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents Shape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents Shape7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents Shape6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents Shape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents Shape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents Shape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents Shape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents A1 As System.Windows.Forms.Label
	Public WithEvents A2 As System.Windows.Forms.Label
	Public WithEvents E2 As System.Windows.Forms.Label
	Public WithEvents F1 As System.Windows.Forms.Label
	Public WithEvents F2 As System.Windows.Forms.Label
	Public WithEvents D1 As System.Windows.Forms.Label
	Public WithEvents D2 As System.Windows.Forms.Label
	Public WithEvents E1 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents CSLabel2 As System.Windows.Forms.Label
	Public WithEvents CSLabel1 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Line7 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line6 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line5 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GraphOutput))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(components)
		Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me.Line10 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.Line9 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.Line8 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me.Line4 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.Line3 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.Shape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.Shape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.Shape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.Shape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.Shape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.Shape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.Shape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.Shape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.Line7 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.Line6 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.Line5 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.PrintBW = New System.Windows.Forms.Button
		Me.CloseButton = New System.Windows.Forms.Button
		Me.Graphs = New System.Windows.Forms.Panel
		Me.lblDEMO = New System.Windows.Forms.Label
		Me.A1 = New System.Windows.Forms.Label
		Me.A2 = New System.Windows.Forms.Label
		Me.E2 = New System.Windows.Forms.Label
		Me.F1 = New System.Windows.Forms.Label
		Me.F2 = New System.Windows.Forms.Label
		Me.D1 = New System.Windows.Forms.Label
		Me.D2 = New System.Windows.Forms.Label
		Me.E1 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.CSLabel2 = New System.Windows.Forms.Label
		Me.CSLabel1 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Graphs.SuspendLayout()
		Me.SuspendLayout()
		'
		'PrintForm1
		'
		Me.PrintForm1.DocumentName = "SIS"
		Me.PrintForm1.Form = Me
		Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
		Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
		Me.PrintForm1.PrintFileName = Nothing
		'
		'ShapeContainer2
		'
		Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer2.Name = "ShapeContainer2"
		Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line10, Me.Line9, Me.Line8})
		Me.ShapeContainer2.Size = New System.Drawing.Size(472, 266)
		Me.ShapeContainer2.TabIndex = 0
		Me.ShapeContainer2.TabStop = False
		'
		'Line10
		'
		Me.Line10.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line10.Name = "Line10"
		Me.Line10.X1 = 352
		Me.Line10.X2 = 352
		Me.Line10.Y1 = 0
		Me.Line10.Y2 = 267
		'
		'Line9
		'
		Me.Line9.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line9.Name = "Line9"
		Me.Line9.X1 = 236
		Me.Line9.X2 = 236
		Me.Line9.Y1 = 0
		Me.Line9.Y2 = 267
		'
		'Line8
		'
		Me.Line8.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line8.Name = "Line8"
		Me.Line8.X1 = 118
		Me.Line8.X2 = 118
		Me.Line8.Y1 = 0
		Me.Line8.Y2 = 267
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line4, Me.Line3, Me.Line2, Me.Line1, Me.Shape2, Me.Shape8, Me.Shape7, Me.Shape6, Me.Shape5, Me.Shape4, Me.Shape3, Me.Shape1, Me.Line7, Me.Line6, Me.Line5})
		Me.ShapeContainer1.Size = New System.Drawing.Size(651, 474)
		Me.ShapeContainer1.TabIndex = 19
		Me.ShapeContainer1.TabStop = False
		'
		'Line4
		'
		Me.Line4.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line4.BorderWidth = 3
		Me.Line4.Name = "Line4"
		Me.Line4.X1 = 145
		Me.Line4.X2 = 611
		Me.Line4.Y1 = 407
		Me.Line4.Y2 = 407
		'
		'Line3
		'
		Me.Line3.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line3.BorderWidth = 3
		Me.Line3.Name = "Line3"
		Me.Line3.X1 = 145
		Me.Line3.X2 = 612
		Me.Line3.Y1 = 147
		Me.Line3.Y2 = 146
		'
		'Line2
		'
		Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line2.BorderWidth = 3
		Me.Line2.Name = "Line2"
		Me.Line2.X1 = 613
		Me.Line2.X2 = 613
		Me.Line2.Y1 = 148
		Me.Line2.Y2 = 406
		'
		'Line1
		'
		Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.BorderWidth = 3
		Me.Line1.Name = "Line1"
		Me.Line1.X1 = 145
		Me.Line1.X2 = 145
		Me.Line1.Y1 = 147
		Me.Line1.Y2 = 407
		'
		'Shape2
		'
		Me.Shape2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Shape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.Shape2.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Shape2.BorderWidth = 2
		Me.Shape2.FillColor = System.Drawing.Color.Black
		Me.Shape2.Location = New System.Drawing.Point(145, 180)
		Me.Shape2.Name = "Shape2"
		Me.Shape2.Size = New System.Drawing.Size(467, 27)
		'
		'Shape8
		'
		Me.Shape8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Shape8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.Shape8.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Shape8.BorderWidth = 2
		Me.Shape8.FillColor = System.Drawing.Color.Black
		Me.Shape8.Location = New System.Drawing.Point(145, 375)
		Me.Shape8.Name = "Shape8"
		Me.Shape8.Size = New System.Drawing.Size(467, 27)
		'
		'Shape7
		'
		Me.Shape7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.Shape7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.Shape7.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Shape7.BorderWidth = 2
		Me.Shape7.FillColor = System.Drawing.Color.Black
		Me.Shape7.Location = New System.Drawing.Point(145, 346)
		Me.Shape7.Name = "Shape7"
		Me.Shape7.Size = New System.Drawing.Size(467, 27)
		'
		'Shape6
		'
		Me.Shape6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Shape6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.Shape6.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Shape6.BorderWidth = 2
		Me.Shape6.FillColor = System.Drawing.Color.Black
		Me.Shape6.Location = New System.Drawing.Point(145, 309)
		Me.Shape6.Name = "Shape6"
		Me.Shape6.Size = New System.Drawing.Size(467, 27)
		'
		'Shape5
		'
		Me.Shape5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Shape5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.Shape5.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Shape5.BorderWidth = 2
		Me.Shape5.FillColor = System.Drawing.Color.Black
		Me.Shape5.Location = New System.Drawing.Point(145, 281)
		Me.Shape5.Name = "Shape5"
		Me.Shape5.Size = New System.Drawing.Size(467, 27)
		'
		'Shape4
		'
		Me.Shape4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Shape4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.Shape4.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Shape4.BorderWidth = 2
		Me.Shape4.FillColor = System.Drawing.Color.Black
		Me.Shape4.Location = New System.Drawing.Point(145, 245)
		Me.Shape4.Name = "Shape4"
		Me.Shape4.Size = New System.Drawing.Size(467, 27)
		'
		'Shape3
		'
		Me.Shape3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Shape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.Shape3.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Shape3.BorderWidth = 2
		Me.Shape3.FillColor = System.Drawing.Color.Black
		Me.Shape3.Location = New System.Drawing.Point(145, 216)
		Me.Shape3.Name = "Shape3"
		Me.Shape3.Size = New System.Drawing.Size(467, 27)
		'
		'Shape1
		'
		Me.Shape1.BackColor = System.Drawing.Color.Red
		Me.Shape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.Shape1.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Shape1.BorderWidth = 2
		Me.Shape1.FillColor = System.Drawing.Color.Black
		Me.Shape1.Location = New System.Drawing.Point(145, 150)
		Me.Shape1.Name = "Shape1"
		Me.Shape1.Size = New System.Drawing.Size(467, 27)
		'
		'Line7
		'
		Me.Line7.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line7.Name = "Line7"
		Me.Line7.X1 = 496
		Me.Line7.X2 = 496
		Me.Line7.Y1 = 145
		Me.Line7.Y2 = 408
		'
		'Line6
		'
		Me.Line6.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line6.Name = "Line6"
		Me.Line6.X1 = 379
		Me.Line6.X2 = 379
		Me.Line6.Y1 = 145
		Me.Line6.Y2 = 408
		'
		'Line5
		'
		Me.Line5.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line5.Name = "Line5"
		Me.Line5.X1 = 262
		Me.Line5.X2 = 262
		Me.Line5.Y1 = 145
		Me.Line5.Y2 = 408
		'
		'PrintBW
		'
		Me.PrintBW.BackColor = System.Drawing.SystemColors.Control
		Me.PrintBW.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintBW.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PrintBW.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintBW.Location = New System.Drawing.Point(199, 430)
		Me.PrintBW.Name = "PrintBW"
		Me.PrintBW.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PrintBW.Size = New System.Drawing.Size(125, 32)
		Me.PrintBW.TabIndex = 17
		Me.PrintBW.Text = "&Print Graph"
		Me.PrintBW.UseVisualStyleBackColor = False
		'
		'CloseButton
		'
		Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
		Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.CloseButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CloseButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CloseButton.Location = New System.Drawing.Point(451, 430)
		Me.CloseButton.Name = "CloseButton"
		Me.CloseButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CloseButton.Size = New System.Drawing.Size(125, 32)
		Me.CloseButton.TabIndex = 16
		Me.CloseButton.Text = "&Close"
		Me.CloseButton.UseVisualStyleBackColor = False
		'
		'Graphs
		'
		Me.Graphs.BackColor = System.Drawing.Color.White
		Me.Graphs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Graphs.Controls.Add(Me.ShapeContainer2)
		Me.Graphs.Cursor = System.Windows.Forms.Cursors.Default
		Me.Graphs.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Graphs.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Graphs.Location = New System.Drawing.Point(143, 145)
		Me.Graphs.Name = "Graphs"
		Me.Graphs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Graphs.Size = New System.Drawing.Size(476, 270)
		Me.Graphs.TabIndex = 3
		Me.Graphs.TabStop = True
		'
		'lblDEMO
		'
		Me.lblDEMO.BackColor = System.Drawing.Color.Transparent
		Me.lblDEMO.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDEMO.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDEMO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblDEMO.Location = New System.Drawing.Point(229, 115)
		Me.lblDEMO.Name = "lblDEMO"
		Me.lblDEMO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDEMO.Size = New System.Drawing.Size(342, 24)
		Me.lblDEMO.TabIndex = 18
		Me.lblDEMO.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'A1
		'
		Me.A1.BackColor = System.Drawing.Color.Transparent
		Me.A1.Cursor = System.Windows.Forms.Cursors.Default
		Me.A1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.A1.ForeColor = System.Drawing.SystemColors.Window
		Me.A1.Location = New System.Drawing.Point(76, 352)
		Me.A1.Name = "A1"
		Me.A1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.A1.Size = New System.Drawing.Size(60, 25)
		Me.A1.TabIndex = 15
		'
		'A2
		'
		Me.A2.BackColor = System.Drawing.Color.Transparent
		Me.A2.Cursor = System.Windows.Forms.Cursors.Default
		Me.A2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.A2.ForeColor = System.Drawing.SystemColors.Window
		Me.A2.Location = New System.Drawing.Point(76, 380)
		Me.A2.Name = "A2"
		Me.A2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.A2.Size = New System.Drawing.Size(60, 20)
		Me.A2.TabIndex = 14
		'
		'E2
		'
		Me.E2.BackColor = System.Drawing.Color.Transparent
		Me.E2.Cursor = System.Windows.Forms.Cursors.Default
		Me.E2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.E2.ForeColor = System.Drawing.SystemColors.Window
		Me.E2.Location = New System.Drawing.Point(76, 188)
		Me.E2.Name = "E2"
		Me.E2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.E2.Size = New System.Drawing.Size(60, 19)
		Me.E2.TabIndex = 13
		'
		'F1
		'
		Me.F1.BackColor = System.Drawing.Color.Transparent
		Me.F1.Cursor = System.Windows.Forms.Cursors.Default
		Me.F1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F1.ForeColor = System.Drawing.SystemColors.Window
		Me.F1.Location = New System.Drawing.Point(76, 224)
		Me.F1.Name = "F1"
		Me.F1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F1.Size = New System.Drawing.Size(60, 25)
		Me.F1.TabIndex = 12
		'
		'F2
		'
		Me.F2.BackColor = System.Drawing.Color.Transparent
		Me.F2.Cursor = System.Windows.Forms.Cursors.Default
		Me.F2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F2.ForeColor = System.Drawing.SystemColors.Window
		Me.F2.Location = New System.Drawing.Point(76, 253)
		Me.F2.Name = "F2"
		Me.F2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F2.Size = New System.Drawing.Size(60, 19)
		Me.F2.TabIndex = 11
		'
		'D1
		'
		Me.D1.BackColor = System.Drawing.Color.Transparent
		Me.D1.Cursor = System.Windows.Forms.Cursors.Default
		Me.D1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.D1.ForeColor = System.Drawing.SystemColors.Window
		Me.D1.Location = New System.Drawing.Point(76, 288)
		Me.D1.Name = "D1"
		Me.D1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.D1.Size = New System.Drawing.Size(60, 25)
		Me.D1.TabIndex = 10
		'
		'D2
		'
		Me.D2.BackColor = System.Drawing.Color.Transparent
		Me.D2.Cursor = System.Windows.Forms.Cursors.Default
		Me.D2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.D2.ForeColor = System.Drawing.SystemColors.Window
		Me.D2.Location = New System.Drawing.Point(76, 317)
		Me.D2.Name = "D2"
		Me.D2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.D2.Size = New System.Drawing.Size(60, 17)
		Me.D2.TabIndex = 9
		'
		'E1
		'
		Me.E1.BackColor = System.Drawing.Color.Transparent
		Me.E1.Cursor = System.Windows.Forms.Cursors.Default
		Me.E1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.E1.ForeColor = System.Drawing.SystemColors.Window
		Me.E1.Location = New System.Drawing.Point(75, 160)
		Me.E1.Name = "E1"
		Me.E1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.E1.Size = New System.Drawing.Size(60, 25)
		Me.E1.TabIndex = 8
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.Window
		Me.Label5.Location = New System.Drawing.Point(9, 352)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(65, 17)
		Me.Label5.TabIndex = 7
		Me.Label5.Text = "Assertive"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.Window
		Me.Label4.Location = New System.Drawing.Point(9, 288)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(65, 17)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "Detatched"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.Window
		Me.Label3.Location = New System.Drawing.Point(9, 224)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(65, 17)
		Me.Label3.TabIndex = 5
		Me.Label3.Text = "Flexible"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.Window
		Me.Label2.Location = New System.Drawing.Point(9, 160)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(65, 17)
		Me.Label2.TabIndex = 4
		Me.Label2.Text = "Emotional"
		'
		'CSLabel2
		'
		Me.CSLabel2.BackColor = System.Drawing.Color.Transparent
		Me.CSLabel2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CSLabel2.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CSLabel2.ForeColor = System.Drawing.SystemColors.Window
		Me.CSLabel2.Location = New System.Drawing.Point(36, 80)
		Me.CSLabel2.Name = "CSLabel2"
		Me.CSLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CSLabel2.Size = New System.Drawing.Size(409, 25)
		Me.CSLabel2.TabIndex = 2
		'
		'CSLabel1
		'
		Me.CSLabel1.BackColor = System.Drawing.Color.Transparent
		Me.CSLabel1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CSLabel1.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CSLabel1.ForeColor = System.Drawing.SystemColors.Window
		Me.CSLabel1.Location = New System.Drawing.Point(118, 48)
		Me.CSLabel1.Name = "CSLabel1"
		Me.CSLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CSLabel1.Size = New System.Drawing.Size(409, 25)
		Me.CSLabel1.TabIndex = 1
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 19.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(94, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(465, 33)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "SIS - Client/Seller Percentile scores"
		'
		'GraphOutput
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(651, 474)
		Me.Controls.Add(Me.PrintBW)
		Me.Controls.Add(Me.CloseButton)
		Me.Controls.Add(Me.Graphs)
		Me.Controls.Add(Me.lblDEMO)
		Me.Controls.Add(Me.A1)
		Me.Controls.Add(Me.A2)
		Me.Controls.Add(Me.E2)
		Me.Controls.Add(Me.F1)
		Me.Controls.Add(Me.F2)
		Me.Controls.Add(Me.D1)
		Me.Controls.Add(Me.D2)
		Me.Controls.Add(Me.E1)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.CSLabel2)
		Me.Controls.Add(Me.CSLabel1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.ShapeContainer1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(4, 19)
		Me.MaximizeBox = False
		Me.Name = "GraphOutput"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "ITS - Percentile Scores"
		Me.Graphs.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
