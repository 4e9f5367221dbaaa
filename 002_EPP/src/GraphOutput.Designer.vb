<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class GraphOutput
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
	Public WithEvents PrintGraph As System.Windows.Forms.Button
	Public CommonDialog1Print As System.Windows.Forms.PrintDialog
	Public WithEvents Graphs As System.Windows.Forms.Panel
	Public WithEvents lblNorm As System.Windows.Forms.Label
	Public WithEvents _esp_0 As System.Windows.Forms.Label
	Public WithEvents _esp_1 As System.Windows.Forms.Label
	Public WithEvents _esp_2 As System.Windows.Forms.Label
	Public WithEvents _esp_3 As System.Windows.Forms.Label
	Public WithEvents _esp_4 As System.Windows.Forms.Label
	Public WithEvents _esp_5 As System.Windows.Forms.Label
	Public WithEvents _esp_6 As System.Windows.Forms.Label
	Public WithEvents Lp As System.Windows.Forms.Label
	Public WithEvents Pp As System.Windows.Forms.Label
	Public WithEvents Np As System.Windows.Forms.Label
	Public WithEvents Ep As System.Windows.Forms.Label
	Public WithEvents _psp_6 As System.Windows.Forms.Label
	Public WithEvents _psp_5 As System.Windows.Forms.Label
	Public WithEvents _psp_4 As System.Windows.Forms.Label
	Public WithEvents _psp_3 As System.Windows.Forms.Label
	Public WithEvents _psp_2 As System.Windows.Forms.Label
	Public WithEvents _psp_1 As System.Windows.Forms.Label
	Public WithEvents _psp_0 As System.Windows.Forms.Label
	Public WithEvents _nsp_6 As System.Windows.Forms.Label
	Public WithEvents _nsp_5 As System.Windows.Forms.Label
	Public WithEvents _nsp_4 As System.Windows.Forms.Label
	Public WithEvents _nsp_3 As System.Windows.Forms.Label
	Public WithEvents _nsp_2 As System.Windows.Forms.Label
	Public WithEvents _nsp_1 As System.Windows.Forms.Label
	Public WithEvents _nsp_0 As System.Windows.Forms.Label
	Public WithEvents lLie As System.Windows.Forms.Label
	Public WithEvents lpsychoticism As System.Windows.Forms.Label
	Public WithEvents lneuroticism As System.Windows.Forms.Label
	Public WithEvents lextraversion As System.Windows.Forms.Label
	Public WithEvents lpractical As System.Windows.Forms.Label
	Public WithEvents ltoughminded As System.Windows.Forms.Label
	Public WithEvents lsensseeking As System.Windows.Forms.Label
	Public WithEvents lmanipulative As System.Windows.Forms.Label
	Public WithEvents lirresponsible As System.Windows.Forms.Label
	Public WithEvents limpulsiveness As System.Windows.Forms.Label
	Public WithEvents lrisktaking As System.Windows.Forms.Label
	Public WithEvents lobsessive As System.Windows.Forms.Label
	Public WithEvents lguilt As System.Windows.Forms.Label
	Public WithEvents lhypochondria As System.Windows.Forms.Label
	Public WithEvents ldependent As System.Windows.Forms.Label
	Public WithEvents lanxious As System.Windows.Forms.Label
	Public WithEvents lunhappy As System.Windows.Forms.Label
	Public WithEvents lneurotic As System.Windows.Forms.Label
	Public WithEvents lagressive As System.Windows.Forms.Label
	Public WithEvents ldogmatic As System.Windows.Forms.Label
	Public WithEvents lambitious As System.Windows.Forms.Label
	Public WithEvents lassertive As System.Windows.Forms.Label
	Public WithEvents lexpressive As System.Windows.Forms.Label
	Public WithEvents lsociable As System.Windows.Forms.Label
	Public WithEvents lactive As System.Windows.Forms.Label
	Public WithEvents CSLabel1 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents esp As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents nsp As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents psp As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Line10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents LIE As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents e1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents e4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents p7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents p5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents p3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents p1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents n6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents n4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents n2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents e7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents e5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents e3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents p6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents p4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents p2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents n7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents n5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents n3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents n1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents e6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents e2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Line5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents PSYCO As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents NEURO As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents EXTRA As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GraphOutput))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Line10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Line7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line13 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LIE = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.e1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.e4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.p7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.p5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.p3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.p1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.n6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.n4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.n2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.e7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.e5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.e3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.p6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.p4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.p2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.n7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.n5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.n3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.n1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.e6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.e2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Line5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PSYCO = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.NEURO = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.EXTRA = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PrintBW = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.PrintGraph = New System.Windows.Forms.Button()
        Me.CommonDialog1Print = New System.Windows.Forms.PrintDialog()
        Me.Graphs = New System.Windows.Forms.Panel()
        Me.lblNorm = New System.Windows.Forms.Label()
        Me._esp_0 = New System.Windows.Forms.Label()
        Me._esp_1 = New System.Windows.Forms.Label()
        Me._esp_2 = New System.Windows.Forms.Label()
        Me._esp_3 = New System.Windows.Forms.Label()
        Me._esp_4 = New System.Windows.Forms.Label()
        Me._esp_5 = New System.Windows.Forms.Label()
        Me._esp_6 = New System.Windows.Forms.Label()
        Me.Lp = New System.Windows.Forms.Label()
        Me.Pp = New System.Windows.Forms.Label()
        Me.Np = New System.Windows.Forms.Label()
        Me.Ep = New System.Windows.Forms.Label()
        Me._psp_6 = New System.Windows.Forms.Label()
        Me._psp_5 = New System.Windows.Forms.Label()
        Me._psp_4 = New System.Windows.Forms.Label()
        Me._psp_3 = New System.Windows.Forms.Label()
        Me._psp_2 = New System.Windows.Forms.Label()
        Me._psp_1 = New System.Windows.Forms.Label()
        Me._psp_0 = New System.Windows.Forms.Label()
        Me._nsp_6 = New System.Windows.Forms.Label()
        Me._nsp_5 = New System.Windows.Forms.Label()
        Me._nsp_4 = New System.Windows.Forms.Label()
        Me._nsp_3 = New System.Windows.Forms.Label()
        Me._nsp_2 = New System.Windows.Forms.Label()
        Me._nsp_1 = New System.Windows.Forms.Label()
        Me._nsp_0 = New System.Windows.Forms.Label()
        Me.lLie = New System.Windows.Forms.Label()
        Me.lpsychoticism = New System.Windows.Forms.Label()
        Me.lneuroticism = New System.Windows.Forms.Label()
        Me.lextraversion = New System.Windows.Forms.Label()
        Me.lpractical = New System.Windows.Forms.Label()
        Me.ltoughminded = New System.Windows.Forms.Label()
        Me.lsensseeking = New System.Windows.Forms.Label()
        Me.lmanipulative = New System.Windows.Forms.Label()
        Me.lirresponsible = New System.Windows.Forms.Label()
        Me.limpulsiveness = New System.Windows.Forms.Label()
        Me.lrisktaking = New System.Windows.Forms.Label()
        Me.lobsessive = New System.Windows.Forms.Label()
        Me.lguilt = New System.Windows.Forms.Label()
        Me.lhypochondria = New System.Windows.Forms.Label()
        Me.ldependent = New System.Windows.Forms.Label()
        Me.lanxious = New System.Windows.Forms.Label()
        Me.lunhappy = New System.Windows.Forms.Label()
        Me.lneurotic = New System.Windows.Forms.Label()
        Me.lagressive = New System.Windows.Forms.Label()
        Me.ldogmatic = New System.Windows.Forms.Label()
        Me.lambitious = New System.Windows.Forms.Label()
        Me.lassertive = New System.Windows.Forms.Label()
        Me.lexpressive = New System.Windows.Forms.Label()
        Me.lsociable = New System.Windows.Forms.Label()
        Me.lactive = New System.Windows.Forms.Label()
        Me.CSLabel1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.esp = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.nsp = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.psp = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Graphs.SuspendLayout()
        CType(Me.esp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nsp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.psp, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line10, Me.Line9, Me.Line8})
        Me.ShapeContainer2.Size = New System.Drawing.Size(469, 364)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        '
        'Line10
        '
        Me.Line10.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line10.Name = "Line10"
        Me.Line10.X1 = 355
        Me.Line10.X2 = 355
        Me.Line10.Y1 = 0
        Me.Line10.Y2 = 414
        '
        'Line9
        '
        Me.Line9.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line9.Name = "Line9"
        Me.Line9.X1 = 237
        Me.Line9.X2 = 237
        Me.Line9.Y1 = 0
        Me.Line9.Y2 = 414
        '
        'Line8
        '
        Me.Line8.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line8.Name = "Line8"
        Me.Line8.X1 = 116
        Me.Line8.X2 = 116
        Me.Line8.Y1 = 0
        Me.Line8.Y2 = 414
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line7, Me.Line13, Me.Line12, Me.Line11, Me.Line3, Me.LIE, Me.e1, Me.e4, Me.p7, Me.p5, Me.p3, Me.p1, Me.n6, Me.n4, Me.n2, Me.e7, Me.e5, Me.e3, Me.p6, Me.p4, Me.p2, Me.n7, Me.n5, Me.n3, Me.n1, Me.e6, Me.e2, Me.Line5, Me.Line4, Me.Line6, Me.PSYCO, Me.NEURO, Me.EXTRA, Me.Line2, Me.Line1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(608, 453)
        Me.ShapeContainer1.TabIndex = 57
        Me.ShapeContainer1.TabStop = False
        '
        'Line7
        '
        Me.Line7.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line7.BorderWidth = 2
        Me.Line7.Name = "Line7"
        Me.Line7.X1 = 29
        Me.Line7.X2 = 601
        Me.Line7.Y1 = 40
        Me.Line7.Y2 = 40
        '
        'Line13
        '
        Me.Line13.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line13.BorderWidth = 2
        Me.Line13.Name = "Line13"
        Me.Line13.X1 = 29
        Me.Line13.X2 = 601
        Me.Line13.Y1 = 405
        Me.Line13.Y2 = 405
        '
        'Line12
        '
        Me.Line12.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line12.Name = "Line12"
        Me.Line12.X1 = 491
        Me.Line12.X2 = 491
        Me.Line12.Y1 = 404
        Me.Line12.Y2 = 40
        '
        'Line11
        '
        Me.Line11.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line11.Name = "Line11"
        Me.Line11.X1 = 375
        Me.Line11.X2 = 375
        Me.Line11.Y1 = 404
        Me.Line11.Y2 = 40
        '
        'Line3
        '
        Me.Line3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 255
        Me.Line3.X2 = 255
        Me.Line3.Y1 = 404
        Me.Line3.Y2 = 40
        '
        'LIE
        '
        Me.LIE.BackColor = System.Drawing.Color.Black
        Me.LIE.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.LIE.BorderColor = System.Drawing.SystemColors.WindowText
        Me.LIE.FillColor = System.Drawing.Color.White
        Me.LIE.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.LIE.Location = New System.Drawing.Point(134, 384)
        Me.LIE.Name = "LIE"
        Me.LIE.Size = New System.Drawing.Size(467, 21)
        '
        'e1
        '
        Me.e1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.e1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.e1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.e1.BorderWidth = 2
        Me.e1.FillColor = System.Drawing.Color.Black
        Me.e1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.e1.Location = New System.Drawing.Point(135, 40)
        Me.e1.Name = "e1"
        Me.e1.Size = New System.Drawing.Size(467, 13)
        '
        'e4
        '
        Me.e4.BackColor = System.Drawing.Color.Black
        Me.e4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.e4.BorderColor = System.Drawing.SystemColors.WindowText
        Me.e4.BorderWidth = 2
        Me.e4.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.e4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.e4.Location = New System.Drawing.Point(135, 76)
        Me.e4.Name = "e4"
        Me.e4.Size = New System.Drawing.Size(467, 13)
        '
        'p7
        '
        Me.p7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.p7.BorderColor = System.Drawing.SystemColors.WindowText
        Me.p7.BorderWidth = 2
        Me.p7.FillColor = System.Drawing.Color.Black
        Me.p7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.p7.Location = New System.Drawing.Point(135, 296)
        Me.p7.Name = "p7"
        Me.p7.Size = New System.Drawing.Size(467, 13)
        '
        'p5
        '
        Me.p5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.p5.BorderColor = System.Drawing.SystemColors.WindowText
        Me.p5.BorderWidth = 2
        Me.p5.FillColor = System.Drawing.Color.Black
        Me.p5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.p5.Location = New System.Drawing.Point(135, 272)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(467, 13)
        '
        'p3
        '
        Me.p3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.p3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.p3.BorderWidth = 2
        Me.p3.FillColor = System.Drawing.Color.Black
        Me.p3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.p3.Location = New System.Drawing.Point(135, 248)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(467, 13)
        '
        'p1
        '
        Me.p1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.p1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.p1.BorderWidth = 2
        Me.p1.FillColor = System.Drawing.Color.Black
        Me.p1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.p1.Location = New System.Drawing.Point(135, 224)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(467, 13)
        '
        'n6
        '
        Me.n6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.n6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.n6.BorderColor = System.Drawing.SystemColors.WindowText
        Me.n6.BorderWidth = 2
        Me.n6.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.n6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.n6.Location = New System.Drawing.Point(135, 192)
        Me.n6.Name = "n6"
        Me.n6.Size = New System.Drawing.Size(467, 13)
        '
        'n4
        '
        Me.n4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.n4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.n4.BorderColor = System.Drawing.SystemColors.WindowText
        Me.n4.BorderWidth = 2
        Me.n4.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.n4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.n4.Location = New System.Drawing.Point(135, 168)
        Me.n4.Name = "n4"
        Me.n4.Size = New System.Drawing.Size(467, 13)
        '
        'n2
        '
        Me.n2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.n2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.n2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.n2.BorderWidth = 2
        Me.n2.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.n2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.n2.Location = New System.Drawing.Point(135, 144)
        Me.n2.Name = "n2"
        Me.n2.Size = New System.Drawing.Size(467, 13)
        '
        'e7
        '
        Me.e7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.e7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.e7.BorderColor = System.Drawing.SystemColors.WindowText
        Me.e7.BorderWidth = 2
        Me.e7.FillColor = System.Drawing.Color.Black
        Me.e7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.e7.Location = New System.Drawing.Point(135, 112)
        Me.e7.Name = "e7"
        Me.e7.Size = New System.Drawing.Size(467, 13)
        '
        'e5
        '
        Me.e5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.e5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.e5.BorderColor = System.Drawing.SystemColors.WindowText
        Me.e5.BorderWidth = 2
        Me.e5.FillColor = System.Drawing.Color.Black
        Me.e5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.e5.Location = New System.Drawing.Point(135, 88)
        Me.e5.Name = "e5"
        Me.e5.Size = New System.Drawing.Size(467, 13)
        '
        'e3
        '
        Me.e3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.e3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.e3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.e3.BorderWidth = 2
        Me.e3.FillColor = System.Drawing.Color.Black
        Me.e3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.e3.Location = New System.Drawing.Point(135, 64)
        Me.e3.Name = "e3"
        Me.e3.Size = New System.Drawing.Size(467, 13)
        '
        'p6
        '
        Me.p6.BackColor = System.Drawing.Color.Black
        Me.p6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.p6.BorderColor = System.Drawing.SystemColors.WindowText
        Me.p6.BorderWidth = 2
        Me.p6.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.p6.Location = New System.Drawing.Point(135, 284)
        Me.p6.Name = "p6"
        Me.p6.Size = New System.Drawing.Size(467, 13)
        '
        'p4
        '
        Me.p4.BackColor = System.Drawing.Color.Black
        Me.p4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.p4.BorderColor = System.Drawing.SystemColors.WindowText
        Me.p4.BorderWidth = 2
        Me.p4.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.p4.Location = New System.Drawing.Point(135, 260)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(467, 13)
        '
        'p2
        '
        Me.p2.BackColor = System.Drawing.Color.Black
        Me.p2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.p2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.p2.BorderWidth = 2
        Me.p2.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.p2.Location = New System.Drawing.Point(135, 236)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(467, 13)
        '
        'n7
        '
        Me.n7.BackColor = System.Drawing.Color.Black
        Me.n7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.n7.BorderColor = System.Drawing.SystemColors.WindowText
        Me.n7.BorderWidth = 2
        Me.n7.FillColor = System.Drawing.Color.Black
        Me.n7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.n7.Location = New System.Drawing.Point(135, 204)
        Me.n7.Name = "n7"
        Me.n7.Size = New System.Drawing.Size(467, 13)
        '
        'n5
        '
        Me.n5.BackColor = System.Drawing.Color.Black
        Me.n5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.n5.BorderColor = System.Drawing.SystemColors.WindowText
        Me.n5.BorderWidth = 2
        Me.n5.FillColor = System.Drawing.Color.Black
        Me.n5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.n5.Location = New System.Drawing.Point(135, 180)
        Me.n5.Name = "n5"
        Me.n5.Size = New System.Drawing.Size(467, 13)
        '
        'n3
        '
        Me.n3.BackColor = System.Drawing.Color.Black
        Me.n3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.n3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.n3.BorderWidth = 2
        Me.n3.FillColor = System.Drawing.Color.Black
        Me.n3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.n3.Location = New System.Drawing.Point(135, 156)
        Me.n3.Name = "n3"
        Me.n3.Size = New System.Drawing.Size(467, 13)
        '
        'n1
        '
        Me.n1.BackColor = System.Drawing.Color.Black
        Me.n1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.n1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.n1.BorderWidth = 2
        Me.n1.FillColor = System.Drawing.Color.Black
        Me.n1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.n1.Location = New System.Drawing.Point(135, 132)
        Me.n1.Name = "n1"
        Me.n1.Size = New System.Drawing.Size(467, 13)
        '
        'e6
        '
        Me.e6.BackColor = System.Drawing.Color.Black
        Me.e6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.e6.BorderColor = System.Drawing.SystemColors.WindowText
        Me.e6.BorderWidth = 2
        Me.e6.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.e6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.e6.Location = New System.Drawing.Point(135, 100)
        Me.e6.Name = "e6"
        Me.e6.Size = New System.Drawing.Size(467, 13)
        '
        'e2
        '
        Me.e2.BackColor = System.Drawing.Color.Black
        Me.e2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.e2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.e2.BorderWidth = 2
        Me.e2.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.e2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.e2.Location = New System.Drawing.Point(135, 52)
        Me.e2.Name = "e2"
        Me.e2.Size = New System.Drawing.Size(467, 13)
        '
        'Line5
        '
        Me.Line5.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line5.BorderWidth = 2
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 8
        Me.Line5.X2 = 133
        Me.Line5.Y1 = 128
        Me.Line5.Y2 = 128
        '
        'Line4
        '
        Me.Line4.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line4.BorderWidth = 2
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 4
        Me.Line4.X2 = 132
        Me.Line4.Y1 = 220
        Me.Line4.Y2 = 220
        '
        'Line6
        '
        Me.Line6.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line6.BorderWidth = 2
        Me.Line6.Name = "Line6"
        Me.Line6.X1 = 4
        Me.Line6.X2 = 133
        Me.Line6.Y1 = 316
        Me.Line6.Y2 = 316
        '
        'PSYCO
        '
        Me.PSYCO.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PSYCO.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.PSYCO.BorderColor = System.Drawing.SystemColors.WindowText
        Me.PSYCO.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PSYCO.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.PSYCO.Location = New System.Drawing.Point(133, 364)
        Me.PSYCO.Name = "PSYCO"
        Me.PSYCO.Size = New System.Drawing.Size(467, 21)
        '
        'NEURO
        '
        Me.NEURO.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NEURO.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.NEURO.BorderColor = System.Drawing.SystemColors.WindowText
        Me.NEURO.BorderWidth = 2
        Me.NEURO.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NEURO.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.NEURO.Location = New System.Drawing.Point(135, 344)
        Me.NEURO.Name = "NEURO"
        Me.NEURO.Size = New System.Drawing.Size(467, 21)
        '
        'EXTRA
        '
        Me.EXTRA.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.EXTRA.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.EXTRA.BorderColor = System.Drawing.SystemColors.WindowText
        Me.EXTRA.BorderWidth = 2
        Me.EXTRA.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EXTRA.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.EXTRA.Location = New System.Drawing.Point(135, 324)
        Me.EXTRA.Name = "EXTRA"
        Me.EXTRA.Size = New System.Drawing.Size(467, 21)
        '
        'Line2
        '
        Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line2.BorderWidth = 3
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 600
        Me.Line2.X2 = 600
        Me.Line2.Y1 = 40
        Me.Line2.Y2 = 404
        '
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.BorderWidth = 3
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 133
        Me.Line1.X2 = 133
        Me.Line1.Y1 = 41
        Me.Line1.Y2 = 404
        '
        'PrintBW
        '
        Me.PrintBW.BackColor = System.Drawing.SystemColors.Control
        Me.PrintBW.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintBW.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintBW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintBW.Location = New System.Drawing.Point(309, 420)
        Me.PrintBW.Name = "PrintBW"
        Me.PrintBW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintBW.Size = New System.Drawing.Size(125, 23)
        Me.PrintBW.TabIndex = 5
        Me.PrintBW.Text = "Print &Monochrome"
        Me.PrintBW.UseVisualStyleBackColor = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CloseButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CloseButton.Location = New System.Drawing.Point(448, 420)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CloseButton.Size = New System.Drawing.Size(125, 23)
        Me.CloseButton.TabIndex = 4
        Me.CloseButton.Text = "C&lose"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'PrintGraph
        '
        Me.PrintGraph.BackColor = System.Drawing.SystemColors.Control
        Me.PrintGraph.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintGraph.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintGraph.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintGraph.Location = New System.Drawing.Point(171, 420)
        Me.PrintGraph.Name = "PrintGraph"
        Me.PrintGraph.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintGraph.Size = New System.Drawing.Size(125, 23)
        Me.PrintGraph.TabIndex = 3
        Me.PrintGraph.Text = "Print &Color"
        Me.PrintGraph.UseVisualStyleBackColor = False
        '
        'Graphs
        '
        Me.Graphs.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Graphs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Graphs.Controls.Add(Me.ShapeContainer2)
        Me.Graphs.Cursor = System.Windows.Forms.Cursors.Default
        Me.Graphs.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graphs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Graphs.Location = New System.Drawing.Point(132, 40)
        Me.Graphs.Name = "Graphs"
        Me.Graphs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Graphs.Size = New System.Drawing.Size(473, 368)
        Me.Graphs.TabIndex = 2
        Me.Graphs.TabStop = True
        '
        'lblNorm
        '
        Me.lblNorm.BackColor = System.Drawing.Color.Transparent
        Me.lblNorm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNorm.Font = New System.Drawing.Font("Arial", 10.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNorm.ForeColor = System.Drawing.Color.White
        Me.lblNorm.Location = New System.Drawing.Point(84, 21)
        Me.lblNorm.Name = "lblNorm"
        Me.lblNorm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNorm.Size = New System.Drawing.Size(404, 16)
        Me.lblNorm.TabIndex = 56
        Me.lblNorm.Text = "Norm Scale:"
        '
        '_esp_0
        '
        Me._esp_0.BackColor = System.Drawing.Color.Transparent
        Me._esp_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._esp_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._esp_0.ForeColor = System.Drawing.Color.Red
        Me.esp.SetIndex(Me._esp_0, CType(0, Short))
        Me._esp_0.Location = New System.Drawing.Point(100, 40)
        Me._esp_0.Name = "_esp_0"
        Me._esp_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._esp_0.Size = New System.Drawing.Size(32, 12)
        Me._esp_0.TabIndex = 55
        Me._esp_0.Text = "a"
        Me._esp_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_esp_1
        '
        Me._esp_1.BackColor = System.Drawing.Color.Transparent
        Me._esp_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._esp_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._esp_1.ForeColor = System.Drawing.Color.Red
        Me.esp.SetIndex(Me._esp_1, CType(1, Short))
        Me._esp_1.Location = New System.Drawing.Point(100, 52)
        Me._esp_1.Name = "_esp_1"
        Me._esp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._esp_1.Size = New System.Drawing.Size(32, 12)
        Me._esp_1.TabIndex = 54
        Me._esp_1.Text = "a"
        Me._esp_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_esp_2
        '
        Me._esp_2.BackColor = System.Drawing.Color.Transparent
        Me._esp_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._esp_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._esp_2.ForeColor = System.Drawing.Color.Red
        Me.esp.SetIndex(Me._esp_2, CType(2, Short))
        Me._esp_2.Location = New System.Drawing.Point(100, 64)
        Me._esp_2.Name = "_esp_2"
        Me._esp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._esp_2.Size = New System.Drawing.Size(32, 12)
        Me._esp_2.TabIndex = 53
        Me._esp_2.Text = "a"
        Me._esp_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_esp_3
        '
        Me._esp_3.BackColor = System.Drawing.Color.Transparent
        Me._esp_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._esp_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._esp_3.ForeColor = System.Drawing.Color.Red
        Me.esp.SetIndex(Me._esp_3, CType(3, Short))
        Me._esp_3.Location = New System.Drawing.Point(100, 76)
        Me._esp_3.Name = "_esp_3"
        Me._esp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._esp_3.Size = New System.Drawing.Size(32, 12)
        Me._esp_3.TabIndex = 52
        Me._esp_3.Text = "a"
        Me._esp_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_esp_4
        '
        Me._esp_4.BackColor = System.Drawing.Color.Transparent
        Me._esp_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._esp_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._esp_4.ForeColor = System.Drawing.Color.Red
        Me.esp.SetIndex(Me._esp_4, CType(4, Short))
        Me._esp_4.Location = New System.Drawing.Point(100, 88)
        Me._esp_4.Name = "_esp_4"
        Me._esp_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._esp_4.Size = New System.Drawing.Size(32, 12)
        Me._esp_4.TabIndex = 51
        Me._esp_4.Text = "a"
        Me._esp_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_esp_5
        '
        Me._esp_5.BackColor = System.Drawing.Color.Transparent
        Me._esp_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._esp_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._esp_5.ForeColor = System.Drawing.Color.Red
        Me.esp.SetIndex(Me._esp_5, CType(5, Short))
        Me._esp_5.Location = New System.Drawing.Point(100, 101)
        Me._esp_5.Name = "_esp_5"
        Me._esp_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._esp_5.Size = New System.Drawing.Size(32, 12)
        Me._esp_5.TabIndex = 50
        Me._esp_5.Text = "a"
        Me._esp_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_esp_6
        '
        Me._esp_6.BackColor = System.Drawing.Color.Transparent
        Me._esp_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._esp_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._esp_6.ForeColor = System.Drawing.Color.Red
        Me.esp.SetIndex(Me._esp_6, CType(6, Short))
        Me._esp_6.Location = New System.Drawing.Point(100, 113)
        Me._esp_6.Name = "_esp_6"
        Me._esp_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._esp_6.Size = New System.Drawing.Size(32, 12)
        Me._esp_6.TabIndex = 49
        Me._esp_6.Text = "a"
        Me._esp_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lp
        '
        Me.Lp.BackColor = System.Drawing.Color.Transparent
        Me.Lp.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lp.ForeColor = System.Drawing.Color.Black
        Me.Lp.Location = New System.Drawing.Point(100, 386)
        Me.Lp.Name = "Lp"
        Me.Lp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lp.Size = New System.Drawing.Size(32, 16)
        Me.Lp.TabIndex = 48
        Me.Lp.Text = "Lp"
        Me.Lp.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Pp
        '
        Me.Pp.BackColor = System.Drawing.Color.Transparent
        Me.Pp.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pp.Location = New System.Drawing.Point(100, 368)
        Me.Pp.Name = "Pp"
        Me.Pp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pp.Size = New System.Drawing.Size(32, 14)
        Me.Pp.TabIndex = 47
        Me.Pp.Text = "P1"
        Me.Pp.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Np
        '
        Me.Np.BackColor = System.Drawing.Color.Transparent
        Me.Np.Cursor = System.Windows.Forms.Cursors.Default
        Me.Np.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Np.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Np.Location = New System.Drawing.Point(100, 348)
        Me.Np.Name = "Np"
        Me.Np.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Np.Size = New System.Drawing.Size(32, 17)
        Me.Np.TabIndex = 46
        Me.Np.Text = "Np"
        Me.Np.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Ep
        '
        Me.Ep.BackColor = System.Drawing.Color.Transparent
        Me.Ep.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ep.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ep.ForeColor = System.Drawing.Color.Red
        Me.Ep.Location = New System.Drawing.Point(100, 327)
        Me.Ep.Name = "Ep"
        Me.Ep.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ep.Size = New System.Drawing.Size(32, 16)
        Me.Ep.TabIndex = 45
        Me.Ep.Text = "Ep"
        Me.Ep.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_psp_6
        '
        Me._psp_6.BackColor = System.Drawing.Color.Transparent
        Me._psp_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._psp_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._psp_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.psp.SetIndex(Me._psp_6, CType(6, Short))
        Me._psp_6.Location = New System.Drawing.Point(100, 296)
        Me._psp_6.Name = "_psp_6"
        Me._psp_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._psp_6.Size = New System.Drawing.Size(32, 17)
        Me._psp_6.TabIndex = 44
        Me._psp_6.Text = "p"
        Me._psp_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_psp_5
        '
        Me._psp_5.BackColor = System.Drawing.Color.Transparent
        Me._psp_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._psp_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._psp_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.psp.SetIndex(Me._psp_5, CType(5, Short))
        Me._psp_5.Location = New System.Drawing.Point(100, 284)
        Me._psp_5.Name = "_psp_5"
        Me._psp_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._psp_5.Size = New System.Drawing.Size(32, 17)
        Me._psp_5.TabIndex = 43
        Me._psp_5.Text = "p"
        Me._psp_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_psp_4
        '
        Me._psp_4.BackColor = System.Drawing.Color.Transparent
        Me._psp_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._psp_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._psp_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.psp.SetIndex(Me._psp_4, CType(4, Short))
        Me._psp_4.Location = New System.Drawing.Point(100, 272)
        Me._psp_4.Name = "_psp_4"
        Me._psp_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._psp_4.Size = New System.Drawing.Size(32, 17)
        Me._psp_4.TabIndex = 42
        Me._psp_4.Text = "p"
        Me._psp_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_psp_3
        '
        Me._psp_3.BackColor = System.Drawing.Color.Transparent
        Me._psp_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._psp_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._psp_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.psp.SetIndex(Me._psp_3, CType(3, Short))
        Me._psp_3.Location = New System.Drawing.Point(100, 260)
        Me._psp_3.Name = "_psp_3"
        Me._psp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._psp_3.Size = New System.Drawing.Size(32, 17)
        Me._psp_3.TabIndex = 41
        Me._psp_3.Text = "p"
        Me._psp_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_psp_2
        '
        Me._psp_2.BackColor = System.Drawing.Color.Transparent
        Me._psp_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._psp_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._psp_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.psp.SetIndex(Me._psp_2, CType(2, Short))
        Me._psp_2.Location = New System.Drawing.Point(100, 248)
        Me._psp_2.Name = "_psp_2"
        Me._psp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._psp_2.Size = New System.Drawing.Size(32, 17)
        Me._psp_2.TabIndex = 40
        Me._psp_2.Text = "p"
        Me._psp_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_psp_1
        '
        Me._psp_1.BackColor = System.Drawing.Color.Transparent
        Me._psp_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._psp_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._psp_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.psp.SetIndex(Me._psp_1, CType(1, Short))
        Me._psp_1.Location = New System.Drawing.Point(100, 236)
        Me._psp_1.Name = "_psp_1"
        Me._psp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._psp_1.Size = New System.Drawing.Size(32, 17)
        Me._psp_1.TabIndex = 39
        Me._psp_1.Text = "p"
        Me._psp_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_psp_0
        '
        Me._psp_0.BackColor = System.Drawing.Color.Transparent
        Me._psp_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._psp_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._psp_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.psp.SetIndex(Me._psp_0, CType(0, Short))
        Me._psp_0.Location = New System.Drawing.Point(100, 224)
        Me._psp_0.Name = "_psp_0"
        Me._psp_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._psp_0.Size = New System.Drawing.Size(32, 17)
        Me._psp_0.TabIndex = 38
        Me._psp_0.Text = "p"
        Me._psp_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_nsp_6
        '
        Me._nsp_6.BackColor = System.Drawing.Color.Transparent
        Me._nsp_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._nsp_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._nsp_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nsp.SetIndex(Me._nsp_6, CType(6, Short))
        Me._nsp_6.Location = New System.Drawing.Point(100, 205)
        Me._nsp_6.Name = "_nsp_6"
        Me._nsp_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._nsp_6.Size = New System.Drawing.Size(32, 13)
        Me._nsp_6.TabIndex = 37
        Me._nsp_6.Text = "n"
        Me._nsp_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_nsp_5
        '
        Me._nsp_5.BackColor = System.Drawing.Color.Transparent
        Me._nsp_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._nsp_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._nsp_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nsp.SetIndex(Me._nsp_5, CType(5, Short))
        Me._nsp_5.Location = New System.Drawing.Point(100, 193)
        Me._nsp_5.Name = "_nsp_5"
        Me._nsp_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._nsp_5.Size = New System.Drawing.Size(32, 17)
        Me._nsp_5.TabIndex = 36
        Me._nsp_5.Text = "n"
        Me._nsp_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_nsp_4
        '
        Me._nsp_4.BackColor = System.Drawing.Color.Transparent
        Me._nsp_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._nsp_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._nsp_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nsp.SetIndex(Me._nsp_4, CType(4, Short))
        Me._nsp_4.Location = New System.Drawing.Point(100, 180)
        Me._nsp_4.Name = "_nsp_4"
        Me._nsp_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._nsp_4.Size = New System.Drawing.Size(32, 17)
        Me._nsp_4.TabIndex = 35
        Me._nsp_4.Text = "n"
        Me._nsp_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_nsp_3
        '
        Me._nsp_3.BackColor = System.Drawing.Color.Transparent
        Me._nsp_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._nsp_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._nsp_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nsp.SetIndex(Me._nsp_3, CType(3, Short))
        Me._nsp_3.Location = New System.Drawing.Point(100, 168)
        Me._nsp_3.Name = "_nsp_3"
        Me._nsp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._nsp_3.Size = New System.Drawing.Size(32, 17)
        Me._nsp_3.TabIndex = 34
        Me._nsp_3.Text = "n"
        Me._nsp_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_nsp_2
        '
        Me._nsp_2.BackColor = System.Drawing.Color.Transparent
        Me._nsp_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._nsp_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._nsp_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nsp.SetIndex(Me._nsp_2, CType(2, Short))
        Me._nsp_2.Location = New System.Drawing.Point(100, 156)
        Me._nsp_2.Name = "_nsp_2"
        Me._nsp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._nsp_2.Size = New System.Drawing.Size(32, 17)
        Me._nsp_2.TabIndex = 33
        Me._nsp_2.Text = "n"
        Me._nsp_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_nsp_1
        '
        Me._nsp_1.BackColor = System.Drawing.Color.Transparent
        Me._nsp_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._nsp_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._nsp_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nsp.SetIndex(Me._nsp_1, CType(1, Short))
        Me._nsp_1.Location = New System.Drawing.Point(100, 144)
        Me._nsp_1.Name = "_nsp_1"
        Me._nsp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._nsp_1.Size = New System.Drawing.Size(32, 17)
        Me._nsp_1.TabIndex = 32
        Me._nsp_1.Text = "n"
        Me._nsp_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_nsp_0
        '
        Me._nsp_0.BackColor = System.Drawing.Color.Transparent
        Me._nsp_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._nsp_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._nsp_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nsp.SetIndex(Me._nsp_0, CType(0, Short))
        Me._nsp_0.Location = New System.Drawing.Point(100, 132)
        Me._nsp_0.Name = "_nsp_0"
        Me._nsp_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._nsp_0.Size = New System.Drawing.Size(32, 17)
        Me._nsp_0.TabIndex = 31
        Me._nsp_0.Text = "n"
        Me._nsp_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lLie
        '
        Me.lLie.BackColor = System.Drawing.Color.Transparent
        Me.lLie.Cursor = System.Windows.Forms.Cursors.Default
        Me.lLie.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLie.ForeColor = System.Drawing.Color.Black
        Me.lLie.Location = New System.Drawing.Point(38, 384)
        Me.lLie.Name = "lLie"
        Me.lLie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lLie.Size = New System.Drawing.Size(59, 17)
        Me.lLie.TabIndex = 30
        Me.lLie.Text = "Lie"
        Me.lLie.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lpsychoticism
        '
        Me.lpsychoticism.BackColor = System.Drawing.Color.Transparent
        Me.lpsychoticism.Cursor = System.Windows.Forms.Cursors.Default
        Me.lpsychoticism.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lpsychoticism.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lpsychoticism.Location = New System.Drawing.Point(3, 364)
        Me.lpsychoticism.Name = "lpsychoticism"
        Me.lpsychoticism.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lpsychoticism.Size = New System.Drawing.Size(97, 17)
        Me.lpsychoticism.TabIndex = 29
        Me.lpsychoticism.Text = "Adventurous"
        Me.lpsychoticism.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lneuroticism
        '
        Me.lneuroticism.BackColor = System.Drawing.Color.Transparent
        Me.lneuroticism.Cursor = System.Windows.Forms.Cursors.Default
        Me.lneuroticism.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lneuroticism.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lneuroticism.Location = New System.Drawing.Point(3, 345)
        Me.lneuroticism.Name = "lneuroticism"
        Me.lneuroticism.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lneuroticism.Size = New System.Drawing.Size(97, 25)
        Me.lneuroticism.TabIndex = 28
        Me.lneuroticism.Text = "Emotionality"
        Me.lneuroticism.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lextraversion
        '
        Me.lextraversion.BackColor = System.Drawing.Color.Transparent
        Me.lextraversion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lextraversion.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lextraversion.ForeColor = System.Drawing.Color.Red
        Me.lextraversion.Location = New System.Drawing.Point(3, 324)
        Me.lextraversion.Name = "lextraversion"
        Me.lextraversion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lextraversion.Size = New System.Drawing.Size(97, 25)
        Me.lextraversion.TabIndex = 27
        Me.lextraversion.Text = "Extraversion"
        Me.lextraversion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lpractical
        '
        Me.lpractical.BackColor = System.Drawing.Color.Transparent
        Me.lpractical.Cursor = System.Windows.Forms.Cursors.Default
        Me.lpractical.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lpractical.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lpractical.Location = New System.Drawing.Point(3, 296)
        Me.lpractical.Name = "lpractical"
        Me.lpractical.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lpractical.Size = New System.Drawing.Size(97, 17)
        Me.lpractical.TabIndex = 26
        Me.lpractical.Text = "Practical"
        Me.lpractical.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ltoughminded
        '
        Me.ltoughminded.BackColor = System.Drawing.Color.Transparent
        Me.ltoughminded.Cursor = System.Windows.Forms.Cursors.Default
        Me.ltoughminded.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltoughminded.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ltoughminded.Location = New System.Drawing.Point(3, 284)
        Me.ltoughminded.Name = "ltoughminded"
        Me.ltoughminded.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ltoughminded.Size = New System.Drawing.Size(97, 17)
        Me.ltoughminded.TabIndex = 25
        Me.ltoughminded.Text = "Tough-minded"
        Me.ltoughminded.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lsensseeking
        '
        Me.lsensseeking.BackColor = System.Drawing.Color.Transparent
        Me.lsensseeking.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsensseeking.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsensseeking.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lsensseeking.Location = New System.Drawing.Point(3, 272)
        Me.lsensseeking.Name = "lsensseeking"
        Me.lsensseeking.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lsensseeking.Size = New System.Drawing.Size(97, 17)
        Me.lsensseeking.TabIndex = 24
        Me.lsensseeking.Text = "Sens. Seeking"
        Me.lsensseeking.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lmanipulative
        '
        Me.lmanipulative.BackColor = System.Drawing.Color.Transparent
        Me.lmanipulative.Cursor = System.Windows.Forms.Cursors.Default
        Me.lmanipulative.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lmanipulative.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lmanipulative.Location = New System.Drawing.Point(3, 260)
        Me.lmanipulative.Name = "lmanipulative"
        Me.lmanipulative.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lmanipulative.Size = New System.Drawing.Size(97, 17)
        Me.lmanipulative.TabIndex = 23
        Me.lmanipulative.Text = "Manipulative"
        Me.lmanipulative.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lirresponsible
        '
        Me.lirresponsible.BackColor = System.Drawing.Color.Transparent
        Me.lirresponsible.Cursor = System.Windows.Forms.Cursors.Default
        Me.lirresponsible.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lirresponsible.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lirresponsible.Location = New System.Drawing.Point(3, 248)
        Me.lirresponsible.Name = "lirresponsible"
        Me.lirresponsible.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lirresponsible.Size = New System.Drawing.Size(97, 17)
        Me.lirresponsible.TabIndex = 22
        Me.lirresponsible.Text = "Irresponsible"
        Me.lirresponsible.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'limpulsiveness
        '
        Me.limpulsiveness.BackColor = System.Drawing.Color.Transparent
        Me.limpulsiveness.Cursor = System.Windows.Forms.Cursors.Default
        Me.limpulsiveness.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.limpulsiveness.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.limpulsiveness.Location = New System.Drawing.Point(3, 236)
        Me.limpulsiveness.Name = "limpulsiveness"
        Me.limpulsiveness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.limpulsiveness.Size = New System.Drawing.Size(97, 17)
        Me.limpulsiveness.TabIndex = 21
        Me.limpulsiveness.Text = "Impulsiveness"
        Me.limpulsiveness.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lrisktaking
        '
        Me.lrisktaking.BackColor = System.Drawing.Color.Transparent
        Me.lrisktaking.Cursor = System.Windows.Forms.Cursors.Default
        Me.lrisktaking.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lrisktaking.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lrisktaking.Location = New System.Drawing.Point(3, 224)
        Me.lrisktaking.Name = "lrisktaking"
        Me.lrisktaking.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lrisktaking.Size = New System.Drawing.Size(97, 17)
        Me.lrisktaking.TabIndex = 20
        Me.lrisktaking.Text = "Risk-taking"
        Me.lrisktaking.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lobsessive
        '
        Me.lobsessive.BackColor = System.Drawing.Color.Transparent
        Me.lobsessive.Cursor = System.Windows.Forms.Cursors.Default
        Me.lobsessive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lobsessive.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lobsessive.Location = New System.Drawing.Point(3, 204)
        Me.lobsessive.Name = "lobsessive"
        Me.lobsessive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lobsessive.Size = New System.Drawing.Size(97, 17)
        Me.lobsessive.TabIndex = 19
        Me.lobsessive.Text = "Obsessive"
        Me.lobsessive.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lguilt
        '
        Me.lguilt.BackColor = System.Drawing.Color.Transparent
        Me.lguilt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lguilt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lguilt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lguilt.Location = New System.Drawing.Point(3, 192)
        Me.lguilt.Name = "lguilt"
        Me.lguilt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lguilt.Size = New System.Drawing.Size(97, 17)
        Me.lguilt.TabIndex = 18
        Me.lguilt.Text = "Guilt"
        Me.lguilt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lhypochondria
        '
        Me.lhypochondria.BackColor = System.Drawing.Color.Transparent
        Me.lhypochondria.Cursor = System.Windows.Forms.Cursors.Default
        Me.lhypochondria.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhypochondria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lhypochondria.Location = New System.Drawing.Point(3, 180)
        Me.lhypochondria.Name = "lhypochondria"
        Me.lhypochondria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lhypochondria.Size = New System.Drawing.Size(97, 17)
        Me.lhypochondria.TabIndex = 17
        Me.lhypochondria.Text = "Hypochondria"
        Me.lhypochondria.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ldependent
        '
        Me.ldependent.BackColor = System.Drawing.Color.Transparent
        Me.ldependent.Cursor = System.Windows.Forms.Cursors.Default
        Me.ldependent.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ldependent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ldependent.Location = New System.Drawing.Point(3, 168)
        Me.ldependent.Name = "ldependent"
        Me.ldependent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ldependent.Size = New System.Drawing.Size(97, 17)
        Me.ldependent.TabIndex = 16
        Me.ldependent.Text = "Dependent"
        Me.ldependent.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lanxious
        '
        Me.lanxious.BackColor = System.Drawing.Color.Transparent
        Me.lanxious.Cursor = System.Windows.Forms.Cursors.Default
        Me.lanxious.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lanxious.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lanxious.Location = New System.Drawing.Point(3, 156)
        Me.lanxious.Name = "lanxious"
        Me.lanxious.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lanxious.Size = New System.Drawing.Size(97, 17)
        Me.lanxious.TabIndex = 15
        Me.lanxious.Text = "Anxious"
        Me.lanxious.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lunhappy
        '
        Me.lunhappy.BackColor = System.Drawing.Color.Transparent
        Me.lunhappy.Cursor = System.Windows.Forms.Cursors.Default
        Me.lunhappy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lunhappy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lunhappy.Location = New System.Drawing.Point(3, 144)
        Me.lunhappy.Name = "lunhappy"
        Me.lunhappy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lunhappy.Size = New System.Drawing.Size(97, 17)
        Me.lunhappy.TabIndex = 14
        Me.lunhappy.Text = "Unhappy"
        Me.lunhappy.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lneurotic
        '
        Me.lneurotic.BackColor = System.Drawing.Color.Transparent
        Me.lneurotic.Cursor = System.Windows.Forms.Cursors.Default
        Me.lneurotic.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lneurotic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lneurotic.Location = New System.Drawing.Point(3, 132)
        Me.lneurotic.Name = "lneurotic"
        Me.lneurotic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lneurotic.Size = New System.Drawing.Size(97, 17)
        Me.lneurotic.TabIndex = 13
        Me.lneurotic.Text = "Low self-esteem"
        Me.lneurotic.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lagressive
        '
        Me.lagressive.BackColor = System.Drawing.Color.Transparent
        Me.lagressive.Cursor = System.Windows.Forms.Cursors.Default
        Me.lagressive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lagressive.ForeColor = System.Drawing.Color.Red
        Me.lagressive.Location = New System.Drawing.Point(3, 112)
        Me.lagressive.Name = "lagressive"
        Me.lagressive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lagressive.Size = New System.Drawing.Size(97, 17)
        Me.lagressive.TabIndex = 12
        Me.lagressive.Text = "Aggressive"
        Me.lagressive.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ldogmatic
        '
        Me.ldogmatic.BackColor = System.Drawing.Color.Transparent
        Me.ldogmatic.Cursor = System.Windows.Forms.Cursors.Default
        Me.ldogmatic.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ldogmatic.ForeColor = System.Drawing.Color.Red
        Me.ldogmatic.Location = New System.Drawing.Point(3, 100)
        Me.ldogmatic.Name = "ldogmatic"
        Me.ldogmatic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ldogmatic.Size = New System.Drawing.Size(97, 17)
        Me.ldogmatic.TabIndex = 11
        Me.ldogmatic.Text = "Dogmatic"
        Me.ldogmatic.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lambitious
        '
        Me.lambitious.BackColor = System.Drawing.Color.Transparent
        Me.lambitious.Cursor = System.Windows.Forms.Cursors.Default
        Me.lambitious.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lambitious.ForeColor = System.Drawing.Color.Red
        Me.lambitious.Location = New System.Drawing.Point(3, 88)
        Me.lambitious.Name = "lambitious"
        Me.lambitious.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lambitious.Size = New System.Drawing.Size(97, 17)
        Me.lambitious.TabIndex = 10
        Me.lambitious.Text = "Ambitious"
        Me.lambitious.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lassertive
        '
        Me.lassertive.BackColor = System.Drawing.Color.Transparent
        Me.lassertive.Cursor = System.Windows.Forms.Cursors.Default
        Me.lassertive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lassertive.ForeColor = System.Drawing.Color.Red
        Me.lassertive.Location = New System.Drawing.Point(3, 76)
        Me.lassertive.Name = "lassertive"
        Me.lassertive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lassertive.Size = New System.Drawing.Size(97, 17)
        Me.lassertive.TabIndex = 9
        Me.lassertive.Text = "Assertive"
        Me.lassertive.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lexpressive
        '
        Me.lexpressive.BackColor = System.Drawing.Color.Transparent
        Me.lexpressive.Cursor = System.Windows.Forms.Cursors.Default
        Me.lexpressive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lexpressive.ForeColor = System.Drawing.Color.Red
        Me.lexpressive.Location = New System.Drawing.Point(3, 64)
        Me.lexpressive.Name = "lexpressive"
        Me.lexpressive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lexpressive.Size = New System.Drawing.Size(97, 17)
        Me.lexpressive.TabIndex = 8
        Me.lexpressive.Text = "Expressive"
        Me.lexpressive.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lsociable
        '
        Me.lsociable.BackColor = System.Drawing.Color.Transparent
        Me.lsociable.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsociable.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsociable.ForeColor = System.Drawing.Color.Red
        Me.lsociable.Location = New System.Drawing.Point(3, 52)
        Me.lsociable.Name = "lsociable"
        Me.lsociable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lsociable.Size = New System.Drawing.Size(97, 17)
        Me.lsociable.TabIndex = 7
        Me.lsociable.Text = "Sociable"
        Me.lsociable.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lactive
        '
        Me.lactive.BackColor = System.Drawing.Color.Transparent
        Me.lactive.Cursor = System.Windows.Forms.Cursors.Default
        Me.lactive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lactive.ForeColor = System.Drawing.Color.Red
        Me.lactive.Location = New System.Drawing.Point(3, 40)
        Me.lactive.Name = "lactive"
        Me.lactive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lactive.Size = New System.Drawing.Size(97, 17)
        Me.lactive.TabIndex = 6
        Me.lactive.Text = "Active"
        Me.lactive.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CSLabel1
        '
        Me.CSLabel1.BackColor = System.Drawing.Color.Transparent
        Me.CSLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CSLabel1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CSLabel1.ForeColor = System.Drawing.Color.White
        Me.CSLabel1.Location = New System.Drawing.Point(168, 4)
        Me.CSLabel1.Name = "CSLabel1"
        Me.CSLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CSLabel1.Size = New System.Drawing.Size(396, 17)
        Me.CSLabel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(161, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Percentile Scores for:"
        '
        'GraphOutput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(608, 453)
        Me.Controls.Add(Me.PrintBW)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.PrintGraph)
        Me.Controls.Add(Me.Graphs)
        Me.Controls.Add(Me.lblNorm)
        Me.Controls.Add(Me._esp_0)
        Me.Controls.Add(Me._esp_1)
        Me.Controls.Add(Me._esp_2)
        Me.Controls.Add(Me._esp_3)
        Me.Controls.Add(Me._esp_4)
        Me.Controls.Add(Me._esp_5)
        Me.Controls.Add(Me._esp_6)
        Me.Controls.Add(Me.Lp)
        Me.Controls.Add(Me.Pp)
        Me.Controls.Add(Me.Np)
        Me.Controls.Add(Me.Ep)
        Me.Controls.Add(Me._psp_6)
        Me.Controls.Add(Me._psp_5)
        Me.Controls.Add(Me._psp_4)
        Me.Controls.Add(Me._psp_3)
        Me.Controls.Add(Me._psp_2)
        Me.Controls.Add(Me._psp_1)
        Me.Controls.Add(Me._psp_0)
        Me.Controls.Add(Me._nsp_6)
        Me.Controls.Add(Me._nsp_5)
        Me.Controls.Add(Me._nsp_4)
        Me.Controls.Add(Me._nsp_3)
        Me.Controls.Add(Me._nsp_2)
        Me.Controls.Add(Me._nsp_1)
        Me.Controls.Add(Me._nsp_0)
        Me.Controls.Add(Me.lLie)
        Me.Controls.Add(Me.lpsychoticism)
        Me.Controls.Add(Me.lneuroticism)
        Me.Controls.Add(Me.lextraversion)
        Me.Controls.Add(Me.lpractical)
        Me.Controls.Add(Me.ltoughminded)
        Me.Controls.Add(Me.lsensseeking)
        Me.Controls.Add(Me.lmanipulative)
        Me.Controls.Add(Me.lirresponsible)
        Me.Controls.Add(Me.limpulsiveness)
        Me.Controls.Add(Me.lrisktaking)
        Me.Controls.Add(Me.lobsessive)
        Me.Controls.Add(Me.lguilt)
        Me.Controls.Add(Me.lhypochondria)
        Me.Controls.Add(Me.ldependent)
        Me.Controls.Add(Me.lanxious)
        Me.Controls.Add(Me.lunhappy)
        Me.Controls.Add(Me.lneurotic)
        Me.Controls.Add(Me.lagressive)
        Me.Controls.Add(Me.ldogmatic)
        Me.Controls.Add(Me.lambitious)
        Me.Controls.Add(Me.lassertive)
        Me.Controls.Add(Me.lexpressive)
        Me.Controls.Add(Me.lsociable)
        Me.Controls.Add(Me.lactive)
        Me.Controls.Add(Me.CSLabel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(8, 26)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GraphOutput"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EPP - Percentile Scores"
        Me.Graphs.ResumeLayout(False)
        CType(Me.esp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nsp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.psp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
