<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GraphOutput
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents Graphs As System.Windows.Forms.PictureBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    Public WithEvents PrintBW As System.Windows.Forms.Button
    Public WithEvents CloseButton As System.Windows.Forms.Button
    Public WithEvents PrintGraph As System.Windows.Forms.Button
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents J1 As System.Windows.Forms.Label
    Public WithEvents Shape10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Shape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents A1 As System.Windows.Forms.Label
    Public WithEvents F1 As System.Windows.Forms.Label
    Public WithEvents D1 As System.Windows.Forms.Label
    Public WithEvents E1 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents CSLabel1 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GraphOutput))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Shape10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Graphs = New System.Windows.Forms.PictureBox
        Me.PrintBW = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.PrintGraph = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.J1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.A1 = New System.Windows.Forms.Label
        Me.F1 = New System.Windows.Forms.Label
        Me.D1 = New System.Windows.Forms.Label
        Me.E1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CSLabel1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Graphs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line2, Me.Line1, Me.Shape10, Me.Shape9, Me.Shape2, Me.Shape8, Me.Shape7, Me.Shape6, Me.Shape5, Me.Shape4, Me.Shape3, Me.Shape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(698, 474)
        Me.ShapeContainer1.TabIndex = 19
        Me.ShapeContainer1.TabStop = False
        '
        'Line2
        '
        Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 210
        Me.Line2.X2 = 680
        Me.Line2.Y1 = 367
        Me.Line2.Y2 = 367
        '
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 210
        Me.Line1.X2 = 210
        Me.Line1.Y1 = 82
        Me.Line1.Y2 = 367
        '
        'Shape10
        '
        Me.Shape10.BackColor = System.Drawing.Color.Black
        Me.Shape10.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape10.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape10.FillColor = System.Drawing.Color.Black
        Me.Shape10.Location = New System.Drawing.Point(212, 162)
        Me.Shape10.Name = "Shape10"
        Me.Shape10.Size = New System.Drawing.Size(459, 34)
        '
        'Shape9
        '
        Me.Shape9.BackColor = System.Drawing.Color.Black
        Me.Shape9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape9.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape9.FillColor = System.Drawing.Color.Black
        Me.Shape9.Location = New System.Drawing.Point(212, 160)
        Me.Shape9.Name = "Shape9"
        Me.Shape9.Size = New System.Drawing.Size(467, 26)
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.Black
        Me.Shape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape2.FillColor = System.Drawing.Color.Black
        Me.Shape2.Location = New System.Drawing.Point(215, 178)
        Me.Shape2.Name = "Shape2"
        Me.Shape2.Size = New System.Drawing.Size(467, 26)
        '
        'Shape8
        '
        Me.Shape8.BackColor = System.Drawing.Color.Black
        Me.Shape8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape8.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape8.FillColor = System.Drawing.Color.Black
        Me.Shape8.Location = New System.Drawing.Point(212, 360)
        Me.Shape8.Name = "Shape8"
        Me.Shape8.Size = New System.Drawing.Size(467, 26)
        '
        'Shape7
        '
        Me.Shape7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Shape7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape7.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape7.FillColor = System.Drawing.Color.Black
        Me.Shape7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape7.Location = New System.Drawing.Point(212, 216)
        Me.Shape7.Name = "Shape7"
        Me.Shape7.Size = New System.Drawing.Size(467, 26)
        '
        'Shape6
        '
        Me.Shape6.BackColor = System.Drawing.Color.Black
        Me.Shape6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape6.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape6.FillColor = System.Drawing.Color.Black
        Me.Shape6.Location = New System.Drawing.Point(212, 294)
        Me.Shape6.Name = "Shape6"
        Me.Shape6.Size = New System.Drawing.Size(467, 26)
        '
        'Shape5
        '
        Me.Shape5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Shape5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape5.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape5.FillColor = System.Drawing.Color.Black
        Me.Shape5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape5.Location = New System.Drawing.Point(212, 330)
        Me.Shape5.Name = "Shape5"
        Me.Shape5.Size = New System.Drawing.Size(467, 26)
        '
        'Shape4
        '
        Me.Shape4.BackColor = System.Drawing.Color.Black
        Me.Shape4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape4.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape4.FillColor = System.Drawing.Color.Black
        Me.Shape4.Location = New System.Drawing.Point(212, 229)
        Me.Shape4.Name = "Shape4"
        Me.Shape4.Size = New System.Drawing.Size(467, 26)
        '
        'Shape3
        '
        Me.Shape3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Shape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape3.FillColor = System.Drawing.Color.Black
        Me.Shape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape3.Location = New System.Drawing.Point(212, 276)
        Me.Shape3.Name = "Shape3"
        Me.Shape3.Size = New System.Drawing.Size(467, 26)
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Shape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape1.FillColor = System.Drawing.Color.Black
        Me.Shape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape1.Location = New System.Drawing.Point(212, 106)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Size = New System.Drawing.Size(467, 26)
        '
        'Graphs
        '
        Me.Graphs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Graphs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Graphs.Cursor = System.Windows.Forms.Cursors.Default
        Me.Graphs.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graphs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Graphs.Location = New System.Drawing.Point(210, 80)
        Me.Graphs.Name = "Graphs"
        Me.Graphs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Graphs.Size = New System.Drawing.Size(481, 326)
        Me.Graphs.TabIndex = 2
        Me.Graphs.TabStop = False
        '
        'PrintBW
        '
        Me.PrintBW.BackColor = System.Drawing.SystemColors.Control
        Me.PrintBW.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintBW.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintBW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintBW.Location = New System.Drawing.Point(326, 430)
        Me.PrintBW.Name = "PrintBW"
        Me.PrintBW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintBW.Size = New System.Drawing.Size(125, 32)
        Me.PrintBW.TabIndex = 13
        Me.PrintBW.Text = "Print &Monochrome"
        Me.PrintBW.UseVisualStyleBackColor = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CloseButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CloseButton.Location = New System.Drawing.Point(513, 429)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CloseButton.Size = New System.Drawing.Size(125, 32)
        Me.CloseButton.TabIndex = 12
        Me.CloseButton.Text = "&Close Graph"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'PrintGraph
        '
        Me.PrintGraph.BackColor = System.Drawing.SystemColors.Control
        Me.PrintGraph.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintGraph.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintGraph.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintGraph.Location = New System.Drawing.Point(184, 430)
        Me.PrintGraph.Name = "PrintGraph"
        Me.PrintGraph.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintGraph.Size = New System.Drawing.Size(125, 32)
        Me.PrintGraph.TabIndex = 11
        Me.PrintGraph.Text = "&Print Color"
        Me.PrintGraph.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(361, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(311, 18)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Norm"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(315, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(50, 19)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Norm:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(8, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(129, 41)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Goal Oriented Achiever"
        '
        'J1
        '
        Me.J1.BackColor = System.Drawing.Color.Transparent
        Me.J1.Cursor = System.Windows.Forms.Cursors.Default
        Me.J1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.J1.ForeColor = System.Drawing.Color.White
        Me.J1.Location = New System.Drawing.Point(135, 159)
        Me.J1.Name = "J1"
        Me.J1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.J1.Size = New System.Drawing.Size(59, 25)
        Me.J1.TabIndex = 15
        Me.J1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(60, 25)
        Me.Label7.TabIndex = 14
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'A1
        '
        Me.A1.BackColor = System.Drawing.Color.Transparent
        Me.A1.Cursor = System.Windows.Forms.Cursors.Default
        Me.A1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A1.ForeColor = System.Drawing.Color.White
        Me.A1.Location = New System.Drawing.Point(135, 331)
        Me.A1.Name = "A1"
        Me.A1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.A1.Size = New System.Drawing.Size(59, 25)
        Me.A1.TabIndex = 10
        Me.A1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'F1
        '
        Me.F1.BackColor = System.Drawing.Color.Transparent
        Me.F1.Cursor = System.Windows.Forms.Cursors.Default
        Me.F1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1.ForeColor = System.Drawing.Color.White
        Me.F1.Location = New System.Drawing.Point(135, 215)
        Me.F1.Name = "F1"
        Me.F1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.F1.Size = New System.Drawing.Size(59, 25)
        Me.F1.TabIndex = 9
        Me.F1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'D1
        '
        Me.D1.BackColor = System.Drawing.Color.Transparent
        Me.D1.Cursor = System.Windows.Forms.Cursors.Default
        Me.D1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1.ForeColor = System.Drawing.Color.White
        Me.D1.Location = New System.Drawing.Point(135, 275)
        Me.D1.Name = "D1"
        Me.D1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.D1.Size = New System.Drawing.Size(59, 25)
        Me.D1.TabIndex = 8
        Me.D1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'E1
        '
        Me.E1.BackColor = System.Drawing.Color.Transparent
        Me.E1.Cursor = System.Windows.Forms.Cursors.Default
        Me.E1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E1.ForeColor = System.Drawing.Color.White
        Me.E1.Location = New System.Drawing.Point(136, 104)
        Me.E1.Name = "E1"
        Me.E1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.E1.Size = New System.Drawing.Size(59, 25)
        Me.E1.TabIndex = 7
        Me.E1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(8, 216)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(129, 41)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Emotionally Intelligent Achiever"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(8, 330)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(135, 17)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Deep Learning Achiever"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(8, 276)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(137, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Conscientious Achiever"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 106)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(113, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Sensation Seeker"
        '
        'CSLabel1
        '
        Me.CSLabel1.BackColor = System.Drawing.Color.Transparent
        Me.CSLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CSLabel1.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CSLabel1.ForeColor = System.Drawing.Color.White
        Me.CSLabel1.Location = New System.Drawing.Point(40, 56)
        Me.CSLabel1.Name = "CSLabel1"
        Me.CSLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CSLabel1.Size = New System.Drawing.Size(587, 25)
        Me.CSLabel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 19.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(21, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(674, 33)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Learning Styles Profiler  - Percentile Scores for:"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'GraphOutput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(698, 474)
        Me.Controls.Add(Me.Graphs)
        Me.Controls.Add(Me.PrintBW)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.PrintGraph)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.J1)
        Me.Controls.Add(Me.A1)
        Me.Controls.Add(Me.F1)
        Me.Controls.Add(Me.D1)
        Me.Controls.Add(Me.E1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CSLabel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Location = New System.Drawing.Point(4, 19)
        Me.MaximizeBox = False
        Me.Name = "GraphOutput"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Learning Styles Percentile Scores"
        CType(Me.Graphs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
