<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm2DPlot
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'The following code was added to maintain consistency with the VB6 version of this
        ' application which used MDI windows.

        Me.MdiParent = mdiDALDAREL
        mdiDALDAREL.Show()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            DisposeShapeContainer(ShapeContainer1)
            DisposeShapeContainer(ShapeContainer2)
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents chkShowLine As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents lblPcnt As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblTrait As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblUnRegistered As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents linAv As LineShapeArray
    Public WithEvents linHi As LineShapeArray
    Public WithEvents linLen As LineShapeArray
    Public WithEvents linLo As LineShapeArray
    Public WithEvents linP As LineShapeArray
    Public WithEvents line4 As LineShapeArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm2DPlot))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkShowLine = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me._chkShowLine_1 = New System.Windows.Forms.CheckBox
        Me._chkShowLine_2 = New System.Windows.Forms.CheckBox
        Me._chkShowLine_3 = New System.Windows.Forms.CheckBox
        Me._chkShowLine_0 = New System.Windows.Forms.CheckBox
        Me.lblPcnt = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me._lblPcnt_4 = New System.Windows.Forms.Label
        Me._lblPcnt_0 = New System.Windows.Forms.Label
        Me._lblPcnt_1 = New System.Windows.Forms.Label
        Me._lblPcnt_2 = New System.Windows.Forms.Label
        Me._lblPcnt_3 = New System.Windows.Forms.Label
        Me.lblTrait = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me._lblTrait_1 = New System.Windows.Forms.Label
        Me._lblTrait_4 = New System.Windows.Forms.Label
        Me._lblTrait_0 = New System.Windows.Forms.Label
        Me._lblTrait_2 = New System.Windows.Forms.Label
        Me._lblTrait_3 = New System.Windows.Forms.Label
        Me.lblUnRegistered = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me._lblUnRegistered_1 = New System.Windows.Forms.Label
        Me._lblUnRegistered_0 = New System.Windows.Forms.Label
        Me.linAv = New LineShapeArray(Me.components)
        Me._linAv_4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linAv_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linAv_2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linAv_3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linAv_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linHi = New LineShapeArray(Me.components)
        Me._linHi_4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linHi_2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linHi_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linHi_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linHi_3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linLen = New LineShapeArray(Me.components)
        Me._linLen_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linLen_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linLen_2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linLen_3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linLen_4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linLo = New LineShapeArray(Me.components)
        Me._linLo_4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linLo_2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linLo_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linLo_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linLo_3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linP = New LineShapeArray(Me.components)
        Me._linP_4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linP_2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linP_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linP_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._linP_3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line4 = New LineShapeArray(Me.components)
        Me._line4_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_6 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_7 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_8 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_9 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_10 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_11 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_12 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_13 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_14 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_15 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_16 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_17 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_18 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_19 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_21 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._line4_20 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pic2DPlot = New System.Windows.Forms.Panel
        Me.picKey = New System.Windows.Forms.Panel
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.linAverage = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linMinimum = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linMaximum = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linProfile = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lblTeamName = New System.Windows.Forms.Label
        Me.lblTNormName = New System.Windows.Forms.Label
        Me.lblPFirstName = New System.Windows.Forms.Label
        Me.picBk = New System.Windows.Forms.Panel
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.picH = New System.Windows.Forms.PictureBox
        CType(Me.chkShowLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPcnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTrait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUnRegistered, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.linAv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.linHi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.linLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.linLo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.linP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.line4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pic2DPlot.SuspendLayout()
        Me.picKey.SuspendLayout()
        Me.picBk.SuspendLayout()
        CType(Me.picH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_chkShowLine_1
        '
        Me._chkShowLine_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me._chkShowLine_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkShowLine_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkShowLine_1.ForeColor = System.Drawing.Color.Blue
        Me.chkShowLine.SetIndex(Me._chkShowLine_1, CType(1, Short))
        Me._chkShowLine_1.Location = New System.Drawing.Point(55, 15)
        Me._chkShowLine_1.Name = "_chkShowLine_1"
        Me._chkShowLine_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkShowLine_1.Size = New System.Drawing.Size(65, 12)
        Me._chkShowLine_1.TabIndex = 1
        Me._chkShowLine_1.Text = "Maximum"
        Me._chkShowLine_1.UseVisualStyleBackColor = False
        '
        '_chkShowLine_2
        '
        Me._chkShowLine_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me._chkShowLine_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkShowLine_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkShowLine_2.ForeColor = System.Drawing.Color.Cyan
        Me.chkShowLine.SetIndex(Me._chkShowLine_2, CType(2, Short))
        Me._chkShowLine_2.Location = New System.Drawing.Point(55, 32)
        Me._chkShowLine_2.Name = "_chkShowLine_2"
        Me._chkShowLine_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkShowLine_2.Size = New System.Drawing.Size(65, 12)
        Me._chkShowLine_2.TabIndex = 2
        Me._chkShowLine_2.Text = "Minimum"
        Me._chkShowLine_2.UseVisualStyleBackColor = False
        '
        '_chkShowLine_3
        '
        Me._chkShowLine_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me._chkShowLine_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkShowLine_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkShowLine_3.ForeColor = System.Drawing.Color.Yellow
        Me.chkShowLine.SetIndex(Me._chkShowLine_3, CType(3, Short))
        Me._chkShowLine_3.Location = New System.Drawing.Point(55, 47)
        Me._chkShowLine_3.Name = "_chkShowLine_3"
        Me._chkShowLine_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkShowLine_3.Size = New System.Drawing.Size(65, 12)
        Me._chkShowLine_3.TabIndex = 3
        Me._chkShowLine_3.Text = "Average"
        Me._chkShowLine_3.UseVisualStyleBackColor = False
        '
        '_chkShowLine_0
        '
        Me._chkShowLine_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me._chkShowLine_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkShowLine_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkShowLine_0.ForeColor = System.Drawing.Color.Green
        Me.chkShowLine.SetIndex(Me._chkShowLine_0, CType(0, Short))
        Me._chkShowLine_0.Location = New System.Drawing.Point(55, 0)
        Me._chkShowLine_0.Name = "_chkShowLine_0"
        Me._chkShowLine_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkShowLine_0.Size = New System.Drawing.Size(65, 12)
        Me._chkShowLine_0.TabIndex = 0
        Me._chkShowLine_0.Text = "Profile"
        Me._chkShowLine_0.UseVisualStyleBackColor = False
        '
        '_lblPcnt_4
        '
        Me._lblPcnt_4.AutoSize = True
        Me._lblPcnt_4.BackColor = System.Drawing.Color.Transparent
        Me._lblPcnt_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPcnt_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblPcnt_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPcnt.SetIndex(Me._lblPcnt_4, CType(4, Short))
        Me._lblPcnt_4.Location = New System.Drawing.Point(103, 188)
        Me._lblPcnt_4.Name = "_lblPcnt_4"
        Me._lblPcnt_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPcnt_4.Size = New System.Drawing.Size(34, 14)
        Me._lblPcnt_4.TabIndex = 22
        Me._lblPcnt_4.Text = "100%"
        '
        '_lblPcnt_0
        '
        Me._lblPcnt_0.AutoSize = True
        Me._lblPcnt_0.BackColor = System.Drawing.Color.Transparent
        Me._lblPcnt_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPcnt_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblPcnt_0.ForeColor = System.Drawing.Color.Blue
        Me.lblPcnt.SetIndex(Me._lblPcnt_0, CType(0, Short))
        Me._lblPcnt_0.Location = New System.Drawing.Point(103, 88)
        Me._lblPcnt_0.Name = "_lblPcnt_0"
        Me._lblPcnt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPcnt_0.Size = New System.Drawing.Size(34, 14)
        Me._lblPcnt_0.TabIndex = 9
        Me._lblPcnt_0.Text = "100%"
        '
        '_lblPcnt_1
        '
        Me._lblPcnt_1.AutoSize = True
        Me._lblPcnt_1.BackColor = System.Drawing.Color.Transparent
        Me._lblPcnt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPcnt_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblPcnt_1.ForeColor = System.Drawing.Color.Red
        Me.lblPcnt.SetIndex(Me._lblPcnt_1, CType(1, Short))
        Me._lblPcnt_1.Location = New System.Drawing.Point(240, 279)
        Me._lblPcnt_1.Name = "_lblPcnt_1"
        Me._lblPcnt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPcnt_1.Size = New System.Drawing.Size(34, 14)
        Me._lblPcnt_1.TabIndex = 8
        Me._lblPcnt_1.Text = "100%"
        '
        '_lblPcnt_2
        '
        Me._lblPcnt_2.AutoSize = True
        Me._lblPcnt_2.BackColor = System.Drawing.Color.Transparent
        Me._lblPcnt_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPcnt_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblPcnt_2.ForeColor = System.Drawing.Color.Yellow
        Me.lblPcnt.SetIndex(Me._lblPcnt_2, CType(2, Short))
        Me._lblPcnt_2.Location = New System.Drawing.Point(384, 185)
        Me._lblPcnt_2.Name = "_lblPcnt_2"
        Me._lblPcnt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPcnt_2.Size = New System.Drawing.Size(34, 14)
        Me._lblPcnt_2.TabIndex = 7
        Me._lblPcnt_2.Text = "100%"
        '
        '_lblPcnt_3
        '
        Me._lblPcnt_3.AutoSize = True
        Me._lblPcnt_3.BackColor = System.Drawing.Color.Transparent
        Me._lblPcnt_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPcnt_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblPcnt_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPcnt.SetIndex(Me._lblPcnt_3, CType(3, Short))
        Me._lblPcnt_3.Location = New System.Drawing.Point(384, 88)
        Me._lblPcnt_3.Name = "_lblPcnt_3"
        Me._lblPcnt_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPcnt_3.Size = New System.Drawing.Size(34, 14)
        Me._lblPcnt_3.TabIndex = 6
        Me._lblPcnt_3.Text = "100%"
        '
        '_lblTrait_1
        '
        Me._lblTrait_1.AutoSize = True
        Me._lblTrait_1.BackColor = System.Drawing.Color.Transparent
        Me._lblTrait_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTrait_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblTrait_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTrait.SetIndex(Me._lblTrait_1, CType(1, Short))
        Me._lblTrait_1.Location = New System.Drawing.Point(384, 73)
        Me._lblTrait_1.Name = "_lblTrait_1"
        Me._lblTrait_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTrait_1.Size = New System.Drawing.Size(24, 14)
        Me._lblTrait_1.TabIndex = 10
        Me._lblTrait_1.Text = "EIA"
        '
        '_lblTrait_4
        '
        Me._lblTrait_4.AutoSize = True
        Me._lblTrait_4.BackColor = System.Drawing.Color.Transparent
        Me._lblTrait_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTrait_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblTrait_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTrait.SetIndex(Me._lblTrait_4, CType(4, Short))
        Me._lblTrait_4.Location = New System.Drawing.Point(103, 173)
        Me._lblTrait_4.Name = "_lblTrait_4"
        Me._lblTrait_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTrait_4.Size = New System.Drawing.Size(31, 14)
        Me._lblTrait_4.TabIndex = 21
        Me._lblTrait_4.Text = "GOA"
        '
        '_lblTrait_0
        '
        Me._lblTrait_0.AutoSize = True
        Me._lblTrait_0.BackColor = System.Drawing.Color.Transparent
        Me._lblTrait_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTrait_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblTrait_0.ForeColor = System.Drawing.Color.Red
        Me.lblTrait.SetIndex(Me._lblTrait_0, CType(0, Short))
        Me._lblTrait_0.Location = New System.Drawing.Point(247, 264)
        Me._lblTrait_0.Name = "_lblTrait_0"
        Me._lblTrait_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTrait_0.Size = New System.Drawing.Size(21, 14)
        Me._lblTrait_0.TabIndex = 13
        Me._lblTrait_0.Text = "SS"
        '
        '_lblTrait_2
        '
        Me._lblTrait_2.AutoSize = True
        Me._lblTrait_2.BackColor = System.Drawing.Color.Transparent
        Me._lblTrait_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTrait_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblTrait_2.ForeColor = System.Drawing.Color.Blue
        Me.lblTrait.SetIndex(Me._lblTrait_2, CType(2, Short))
        Me._lblTrait_2.Location = New System.Drawing.Point(103, 73)
        Me._lblTrait_2.Name = "_lblTrait_2"
        Me._lblTrait_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTrait_2.Size = New System.Drawing.Size(29, 14)
        Me._lblTrait_2.TabIndex = 12
        Me._lblTrait_2.Text = "DLA"
        '
        '_lblTrait_3
        '
        Me._lblTrait_3.AutoSize = True
        Me._lblTrait_3.BackColor = System.Drawing.Color.Transparent
        Me._lblTrait_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTrait_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblTrait_3.ForeColor = System.Drawing.Color.Yellow
        Me.lblTrait.SetIndex(Me._lblTrait_3, CType(3, Short))
        Me._lblTrait_3.Location = New System.Drawing.Point(384, 167)
        Me._lblTrait_3.Name = "_lblTrait_3"
        Me._lblTrait_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTrait_3.Size = New System.Drawing.Size(23, 14)
        Me._lblTrait_3.TabIndex = 11
        Me._lblTrait_3.Text = "CA"
        '
        '_lblUnRegistered_1
        '
        Me._lblUnRegistered_1.BackColor = System.Drawing.Color.Transparent
        Me._lblUnRegistered_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblUnRegistered_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblUnRegistered_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblUnRegistered.SetIndex(Me._lblUnRegistered_1, CType(1, Short))
        Me._lblUnRegistered_1.Location = New System.Drawing.Point(3, 3)
        Me._lblUnRegistered_1.Name = "_lblUnRegistered_1"
        Me._lblUnRegistered_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblUnRegistered_1.Size = New System.Drawing.Size(322, 18)
        Me._lblUnRegistered_1.TabIndex = 24
        Me._lblUnRegistered_1.Text = "WARNING: DALDAREL Pro is currently unregistered."
        '
        '_lblUnRegistered_0
        '
        Me._lblUnRegistered_0.BackColor = System.Drawing.Color.Transparent
        Me._lblUnRegistered_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblUnRegistered_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblUnRegistered_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblUnRegistered.SetIndex(Me._lblUnRegistered_0, CType(0, Short))
        Me._lblUnRegistered_0.Location = New System.Drawing.Point(3, 23)
        Me._lblUnRegistered_0.Name = "_lblUnRegistered_0"
        Me._lblUnRegistered_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblUnRegistered_0.Size = New System.Drawing.Size(514, 18)
        Me._lblUnRegistered_0.TabIndex = 23
        Me._lblUnRegistered_0.Text = "This graph includes random errors and is unsuitable for commercial puposes."
        '
        '_linAv_4
        '
        Me._linAv_4.BorderColor = System.Drawing.Color.Yellow
        Me._linAv_4.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.linAv.SetIndex(Me._linAv_4, CType(4, Short))
        Me._linAv_4.Name = "_linAv_4"
        Me._linAv_4.Visible = False
        Me._linAv_4.X1 = 0
        Me._linAv_4.X2 = 64
        Me._linAv_4.Y1 = 24
        Me._linAv_4.Y2 = 88
        '
        '_linAv_1
        '
        Me._linAv_1.BorderColor = System.Drawing.Color.Yellow
        Me._linAv_1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.linAv.SetIndex(Me._linAv_1, CType(1, Short))
        Me._linAv_1.Name = "_linAv_1"
        Me._linAv_1.Visible = False
        Me._linAv_1.X1 = 184
        Me._linAv_1.X2 = 120
        Me._linAv_1.Y1 = 120
        Me._linAv_1.Y2 = 184
        '
        '_linAv_2
        '
        Me._linAv_2.BorderColor = System.Drawing.Color.Yellow
        Me._linAv_2.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.linAv.SetIndex(Me._linAv_2, CType(2, Short))
        Me._linAv_2.Name = "_linAv_2"
        Me._linAv_2.Visible = False
        Me._linAv_2.X1 = 120
        Me._linAv_2.X2 = 56
        Me._linAv_2.Y1 = 184
        Me._linAv_2.Y2 = 120
        '
        '_linAv_3
        '
        Me._linAv_3.BorderColor = System.Drawing.Color.Yellow
        Me._linAv_3.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.linAv.SetIndex(Me._linAv_3, CType(3, Short))
        Me._linAv_3.Name = "_linAv_3"
        Me._linAv_3.Visible = False
        Me._linAv_3.X1 = 56
        Me._linAv_3.X2 = 120
        Me._linAv_3.Y1 = 120
        Me._linAv_3.Y2 = 56
        '
        '_linAv_0
        '
        Me._linAv_0.BorderColor = System.Drawing.Color.Yellow
        Me._linAv_0.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.linAv.SetIndex(Me._linAv_0, CType(0, Short))
        Me._linAv_0.Name = "_linAv_0"
        Me._linAv_0.Visible = False
        Me._linAv_0.X1 = 120
        Me._linAv_0.X2 = 184
        Me._linAv_0.Y1 = 56
        Me._linAv_0.Y2 = 120
        '
        '_linHi_4
        '
        Me._linHi_4.BorderColor = System.Drawing.Color.Blue
        Me._linHi_4.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.linHi.SetIndex(Me._linHi_4, CType(4, Short))
        Me._linHi_4.Name = "_linHi_4"
        Me._linHi_4.Visible = False
        Me._linHi_4.X1 = 0
        Me._linHi_4.X2 = 80
        Me._linHi_4.Y1 = 8
        Me._linHi_4.Y2 = 88
        '
        '_linHi_2
        '
        Me._linHi_2.BorderColor = System.Drawing.Color.Blue
        Me._linHi_2.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.linHi.SetIndex(Me._linHi_2, CType(2, Short))
        Me._linHi_2.Name = "_linHi_2"
        Me._linHi_2.Visible = False
        Me._linHi_2.X1 = 120
        Me._linHi_2.X2 = 40
        Me._linHi_2.Y1 = 200
        Me._linHi_2.Y2 = 120
        '
        '_linHi_1
        '
        Me._linHi_1.BorderColor = System.Drawing.Color.Blue
        Me._linHi_1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.linHi.SetIndex(Me._linHi_1, CType(1, Short))
        Me._linHi_1.Name = "_linHi_1"
        Me._linHi_1.Visible = False
        Me._linHi_1.X1 = 200
        Me._linHi_1.X2 = 120
        Me._linHi_1.Y1 = 120
        Me._linHi_1.Y2 = 200
        '
        '_linHi_0
        '
        Me._linHi_0.BorderColor = System.Drawing.Color.Blue
        Me._linHi_0.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.linHi.SetIndex(Me._linHi_0, CType(0, Short))
        Me._linHi_0.Name = "_linHi_0"
        Me._linHi_0.Visible = False
        Me._linHi_0.X1 = 120
        Me._linHi_0.X2 = 200
        Me._linHi_0.Y1 = 40
        Me._linHi_0.Y2 = 120
        '
        '_linHi_3
        '
        Me._linHi_3.BorderColor = System.Drawing.Color.Blue
        Me._linHi_3.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.linHi.SetIndex(Me._linHi_3, CType(3, Short))
        Me._linHi_3.Name = "_linHi_3"
        Me._linHi_3.Visible = False
        Me._linHi_3.X1 = 40
        Me._linHi_3.X2 = 120
        Me._linHi_3.Y1 = 120
        Me._linHi_3.Y2 = 40
        '
        '_linLen_0
        '
        Me._linLen_0.BorderColor = System.Drawing.Color.Red
        Me._linLen_0.BorderWidth = 3
        Me.linLen.SetIndex(Me._linLen_0, CType(0, Short))
        Me._linLen_0.Name = "_linLen_0"
        Me._linLen_0.X1 = 182
        Me._linLen_0.X2 = 30
        Me._linLen_0.Y1 = 28
        Me._linLen_0.Y2 = 28
        '
        '_linLen_1
        '
        Me._linLen_1.BorderColor = System.Drawing.Color.Yellow
        Me._linLen_1.BorderWidth = 3
        Me.linLen.SetIndex(Me._linLen_1, CType(1, Short))
        Me._linLen_1.Name = "_linLen_1"
        Me._linLen_1.X1 = 181
        Me._linLen_1.X2 = 29
        Me._linLen_1.Y1 = 21
        Me._linLen_1.Y2 = 21
        '
        '_linLen_2
        '
        Me._linLen_2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._linLen_2.BorderWidth = 3
        Me.linLen.SetIndex(Me._linLen_2, CType(2, Short))
        Me._linLen_2.Name = "_linLen_2"
        Me._linLen_2.X1 = 181
        Me._linLen_2.X2 = 29
        Me._linLen_2.Y1 = 4
        Me._linLen_2.Y2 = 4
        '
        '_linLen_3
        '
        Me._linLen_3.BorderColor = System.Drawing.Color.Blue
        Me._linLen_3.BorderWidth = 3
        Me.linLen.SetIndex(Me._linLen_3, CType(3, Short))
        Me._linLen_3.Name = "_linLen_3"
        Me._linLen_3.X1 = 181
        Me._linLen_3.X2 = 29
        Me._linLen_3.Y1 = 15
        Me._linLen_3.Y2 = 15
        '
        '_linLen_4
        '
        Me._linLen_4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._linLen_4.BorderWidth = 3
        Me.linLen.SetIndex(Me._linLen_4, CType(4, Short))
        Me._linLen_4.Name = "_linLen_4"
        Me._linLen_4.X1 = 181
        Me._linLen_4.X2 = 29
        Me._linLen_4.Y1 = 9
        Me._linLen_4.Y2 = 9
        '
        '_linLo_4
        '
        Me._linLo_4.BorderColor = System.Drawing.Color.Cyan
        Me._linLo_4.BorderStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.linLo.SetIndex(Me._linLo_4, CType(4, Short))
        Me._linLo_4.Name = "_linLo_4"
        Me._linLo_4.Visible = False
        Me._linLo_4.X1 = 0
        Me._linLo_4.X2 = 72
        Me._linLo_4.Y1 = 16
        Me._linLo_4.Y2 = 88
        '
        '_linLo_2
        '
        Me._linLo_2.BorderColor = System.Drawing.Color.Cyan
        Me._linLo_2.BorderStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.linLo.SetIndex(Me._linLo_2, CType(2, Short))
        Me._linLo_2.Name = "_linLo_2"
        Me._linLo_2.Visible = False
        Me._linLo_2.X1 = 120
        Me._linLo_2.X2 = 48
        Me._linLo_2.Y1 = 192
        Me._linLo_2.Y2 = 120
        '
        '_linLo_1
        '
        Me._linLo_1.BorderColor = System.Drawing.Color.Cyan
        Me._linLo_1.BorderStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.linLo.SetIndex(Me._linLo_1, CType(1, Short))
        Me._linLo_1.Name = "_linLo_1"
        Me._linLo_1.Visible = False
        Me._linLo_1.X1 = 192
        Me._linLo_1.X2 = 120
        Me._linLo_1.Y1 = 120
        Me._linLo_1.Y2 = 192
        '
        '_linLo_0
        '
        Me._linLo_0.BorderColor = System.Drawing.Color.Cyan
        Me._linLo_0.BorderStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.linLo.SetIndex(Me._linLo_0, CType(0, Short))
        Me._linLo_0.Name = "_linLo_0"
        Me._linLo_0.Visible = False
        Me._linLo_0.X1 = 120
        Me._linLo_0.X2 = 192
        Me._linLo_0.Y1 = 48
        Me._linLo_0.Y2 = 120
        '
        '_linLo_3
        '
        Me._linLo_3.BorderColor = System.Drawing.Color.Cyan
        Me._linLo_3.BorderStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.linLo.SetIndex(Me._linLo_3, CType(3, Short))
        Me._linLo_3.Name = "_linLo_3"
        Me._linLo_3.Visible = False
        Me._linLo_3.X1 = 48
        Me._linLo_3.X2 = 120
        Me._linLo_3.Y1 = 120
        Me._linLo_3.Y2 = 48
        '
        '_linP_4
        '
        Me._linP_4.BorderColor = System.Drawing.Color.Green
        Me.linP.SetIndex(Me._linP_4, CType(4, Short))
        Me._linP_4.Name = "_linP_4"
        Me._linP_4.Visible = False
        Me._linP_4.X1 = 196
        Me._linP_4.X2 = 44
        Me._linP_4.Y1 = 47
        Me._linP_4.Y2 = 47
        '
        '_linP_2
        '
        Me._linP_2.BorderColor = System.Drawing.Color.Green
        Me.linP.SetIndex(Me._linP_2, CType(2, Short))
        Me._linP_2.Name = "_linP_2"
        Me._linP_2.Visible = False
        Me._linP_2.X1 = 44
        Me._linP_2.X2 = 12
        Me._linP_2.Y1 = 47
        Me._linP_2.Y2 = 148
        '
        '_linP_1
        '
        Me._linP_1.BorderColor = System.Drawing.Color.Green
        Me.linP.SetIndex(Me._linP_1, CType(1, Short))
        Me._linP_1.Name = "_linP_1"
        Me._linP_1.Visible = False
        Me._linP_1.X1 = 229
        Me._linP_1.X2 = 196
        Me._linP_1.Y1 = 148
        Me._linP_1.Y2 = 47
        '
        '_linP_0
        '
        Me._linP_0.BorderColor = System.Drawing.Color.Green
        Me.linP.SetIndex(Me._linP_0, CType(0, Short))
        Me._linP_0.Name = "_linP_0"
        Me._linP_0.Visible = False
        Me._linP_0.X1 = 120
        Me._linP_0.X2 = 229
        Me._linP_0.Y1 = 212
        Me._linP_0.Y2 = 149
        '
        '_linP_3
        '
        Me._linP_3.BorderColor = System.Drawing.Color.Green
        Me.linP.SetIndex(Me._linP_3, CType(3, Short))
        Me._linP_3.Name = "_linP_3"
        Me._linP_3.Visible = False
        Me._linP_3.X1 = 12
        Me._linP_3.X2 = 120
        Me._linP_3.Y1 = 148
        Me._linP_3.Y2 = 211
        '
        '_line4_0
        '
        Me._line4_0.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_0.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_0, CType(0, Short))
        Me._line4_0.Name = "_line4_0"
        Me._line4_0.X1 = 0
        Me._line4_0.X2 = 240
        Me._line4_0.Y1 = 96
        Me._line4_0.Y2 = 96
        '
        '_line4_1
        '
        Me._line4_1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_1, CType(1, Short))
        Me._line4_1.Name = "_line4_1"
        Me._line4_1.X1 = 0
        Me._line4_1.X2 = 240
        Me._line4_1.Y1 = 72
        Me._line4_1.Y2 = 72
        '
        '_line4_2
        '
        Me._line4_2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_2.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_2, CType(2, Short))
        Me._line4_2.Name = "_line4_2"
        Me._line4_2.X1 = 0
        Me._line4_2.X2 = 240
        Me._line4_2.Y1 = 48
        Me._line4_2.Y2 = 48
        '
        '_line4_3
        '
        Me._line4_3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_3.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_3, CType(3, Short))
        Me._line4_3.Name = "_line4_3"
        Me._line4_3.X1 = 0
        Me._line4_3.X2 = 240
        Me._line4_3.Y1 = 24
        Me._line4_3.Y2 = 24
        '
        '_line4_4
        '
        Me._line4_4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_4.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_4, CType(4, Short))
        Me._line4_4.Name = "_line4_4"
        Me._line4_4.X1 = 0
        Me._line4_4.X2 = 240
        Me._line4_4.Y1 = 0
        Me._line4_4.Y2 = 0
        '
        '_line4_5
        '
        Me._line4_5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_5.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_5, CType(5, Short))
        Me._line4_5.Name = "_line4_5"
        Me._line4_5.X1 = 0
        Me._line4_5.X2 = 240
        Me._line4_5.Y1 = 240
        Me._line4_5.Y2 = 240
        '
        '_line4_6
        '
        Me._line4_6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_6.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_6, CType(6, Short))
        Me._line4_6.Name = "_line4_6"
        Me._line4_6.X1 = 0
        Me._line4_6.X2 = 240
        Me._line4_6.Y1 = 216
        Me._line4_6.Y2 = 216
        '
        '_line4_7
        '
        Me._line4_7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_7.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_7, CType(7, Short))
        Me._line4_7.Name = "_line4_7"
        Me._line4_7.X1 = 0
        Me._line4_7.X2 = 240
        Me._line4_7.Y1 = 192
        Me._line4_7.Y2 = 192
        '
        '_line4_8
        '
        Me._line4_8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_8.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_8, CType(8, Short))
        Me._line4_8.Name = "_line4_8"
        Me._line4_8.X1 = 0
        Me._line4_8.X2 = 240
        Me._line4_8.Y1 = 168
        Me._line4_8.Y2 = 168
        '
        '_line4_9
        '
        Me._line4_9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_9.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_9, CType(9, Short))
        Me._line4_9.Name = "_line4_9"
        Me._line4_9.X1 = 0
        Me._line4_9.X2 = 240
        Me._line4_9.Y1 = 144
        Me._line4_9.Y2 = 144
        '
        '_line4_10
        '
        Me._line4_10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_10.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_10, CType(10, Short))
        Me._line4_10.Name = "_line4_10"
        Me._line4_10.X1 = 0
        Me._line4_10.X2 = 0
        Me._line4_10.Y1 = 240
        Me._line4_10.Y2 = 0
        '
        '_line4_11
        '
        Me._line4_11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_11.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_11, CType(11, Short))
        Me._line4_11.Name = "_line4_11"
        Me._line4_11.X1 = 24
        Me._line4_11.X2 = 24
        Me._line4_11.Y1 = 0
        Me._line4_11.Y2 = 240
        '
        '_line4_12
        '
        Me._line4_12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_12.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_12, CType(12, Short))
        Me._line4_12.Name = "_line4_12"
        Me._line4_12.X1 = 48
        Me._line4_12.X2 = 48
        Me._line4_12.Y1 = 0
        Me._line4_12.Y2 = 240
        '
        '_line4_13
        '
        Me._line4_13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_13.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_13, CType(13, Short))
        Me._line4_13.Name = "_line4_13"
        Me._line4_13.X1 = 72
        Me._line4_13.X2 = 72
        Me._line4_13.Y1 = 0
        Me._line4_13.Y2 = 240
        '
        '_line4_14
        '
        Me._line4_14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_14.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_14, CType(14, Short))
        Me._line4_14.Name = "_line4_14"
        Me._line4_14.X1 = 96
        Me._line4_14.X2 = 96
        Me._line4_14.Y1 = 0
        Me._line4_14.Y2 = 240
        '
        '_line4_15
        '
        Me._line4_15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_15.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_15, CType(15, Short))
        Me._line4_15.Name = "_line4_15"
        Me._line4_15.X1 = 144
        Me._line4_15.X2 = 144
        Me._line4_15.Y1 = 240
        Me._line4_15.Y2 = 0
        '
        '_line4_16
        '
        Me._line4_16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_16.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_16, CType(16, Short))
        Me._line4_16.Name = "_line4_16"
        Me._line4_16.X1 = 168
        Me._line4_16.X2 = 168
        Me._line4_16.Y1 = -1
        Me._line4_16.Y2 = 239
        '
        '_line4_17
        '
        Me._line4_17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_17.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_17, CType(17, Short))
        Me._line4_17.Name = "_line4_17"
        Me._line4_17.X1 = 192
        Me._line4_17.X2 = 192
        Me._line4_17.Y1 = 0
        Me._line4_17.Y2 = 240
        '
        '_line4_18
        '
        Me._line4_18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_18.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_18, CType(18, Short))
        Me._line4_18.Name = "_line4_18"
        Me._line4_18.X1 = 216
        Me._line4_18.X2 = 216
        Me._line4_18.Y1 = 0
        Me._line4_18.Y2 = 400
        '
        '_line4_19
        '
        Me._line4_19.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._line4_19.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.line4.SetIndex(Me._line4_19, CType(19, Short))
        Me._line4_19.Name = "_line4_19"
        Me._line4_19.X1 = 240
        Me._line4_19.X2 = 240
        Me._line4_19.Y1 = 1
        Me._line4_19.Y2 = 241
        '
        '_line4_21
        '
        Me._line4_21.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.line4.SetIndex(Me._line4_21, CType(21, Short))
        Me._line4_21.Name = "_line4_21"
        Me._line4_21.X1 = 0
        Me._line4_21.X2 = 240
        Me._line4_21.Y1 = 120
        Me._line4_21.Y2 = 120
        '
        '_line4_20
        '
        Me._line4_20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.line4.SetIndex(Me._line4_20, CType(20, Short))
        Me._line4_20.Name = "_line4_20"
        Me._line4_20.X1 = 120
        Me._line4_20.X2 = 120
        Me._line4_20.Y1 = 240
        Me._line4_20.Y2 = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pic2DPlot)
        Me.Panel1.Controls.Add(Me.picH)
        Me.Panel1.Controls.Add(Me._lblUnRegistered_1)
        Me.Panel1.Controls.Add(Me._lblUnRegistered_0)
        Me.Panel1.Location = New System.Drawing.Point(0, -3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(658, 478)
        Me.Panel1.TabIndex = 21
        '
        'pic2DPlot
        '
        Me.pic2DPlot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pic2DPlot.Controls.Add(Me.picKey)
        Me.pic2DPlot.Controls.Add(Me._lblTrait_1)
        Me.pic2DPlot.Controls.Add(Me._lblPcnt_4)
        Me.pic2DPlot.Controls.Add(Me._lblTrait_4)
        Me.pic2DPlot.Controls.Add(Me.lblTeamName)
        Me.pic2DPlot.Controls.Add(Me.lblTNormName)
        Me.pic2DPlot.Controls.Add(Me.lblPFirstName)
        Me.pic2DPlot.Controls.Add(Me._lblTrait_0)
        Me.pic2DPlot.Controls.Add(Me._lblTrait_2)
        Me.pic2DPlot.Controls.Add(Me._lblTrait_3)
        Me.pic2DPlot.Controls.Add(Me._lblPcnt_0)
        Me.pic2DPlot.Controls.Add(Me._lblPcnt_1)
        Me.pic2DPlot.Controls.Add(Me._lblPcnt_2)
        Me.pic2DPlot.Controls.Add(Me._lblPcnt_3)
        Me.pic2DPlot.Controls.Add(Me.picBk)
        Me.pic2DPlot.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic2DPlot.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pic2DPlot.ForeColor = System.Drawing.Color.Black
        Me.pic2DPlot.Location = New System.Drawing.Point(3, 47)
        Me.pic2DPlot.Name = "pic2DPlot"
        Me.pic2DPlot.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pic2DPlot.Size = New System.Drawing.Size(579, 393)
        Me.pic2DPlot.TabIndex = 21
        Me.pic2DPlot.TabStop = True
        '
        'picKey
        '
        Me.picKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.picKey.Controls.Add(Me._chkShowLine_1)
        Me.picKey.Controls.Add(Me._chkShowLine_2)
        Me.picKey.Controls.Add(Me._chkShowLine_3)
        Me.picKey.Controls.Add(Me._chkShowLine_0)
        Me.picKey.Controls.Add(Me.ShapeContainer1)
        Me.picKey.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKey.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picKey.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picKey.Location = New System.Drawing.Point(446, 100)
        Me.picKey.Name = "picKey"
        Me.picKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picKey.Size = New System.Drawing.Size(130, 73)
        Me.picKey.TabIndex = 18
        Me.picKey.TabStop = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.linAverage, Me.linMinimum, Me.linMaximum, Me.linProfile})
        Me.ShapeContainer1.Size = New System.Drawing.Size(130, 73)
        Me.ShapeContainer1.TabIndex = 4
        Me.ShapeContainer1.TabStop = False
        '
        'linAverage
        '
        Me.linAverage.BorderColor = System.Drawing.Color.Yellow
        Me.linAverage.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.linAverage.Name = "linAverage"
        Me.linAverage.X1 = 0
        Me.linAverage.X2 = 48
        Me.linAverage.Y1 = 56
        Me.linAverage.Y2 = 56
        '
        'linMinimum
        '
        Me.linMinimum.BorderColor = System.Drawing.Color.Cyan
        Me.linMinimum.BorderStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.linMinimum.Name = "linMinimum"
        Me.linMinimum.X1 = 0
        Me.linMinimum.X2 = 48
        Me.linMinimum.Y1 = 40
        Me.linMinimum.Y2 = 40
        '
        'linMaximum
        '
        Me.linMaximum.BorderColor = System.Drawing.Color.Blue
        Me.linMaximum.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.linMaximum.Name = "linMaximum"
        Me.linMaximum.X1 = 0
        Me.linMaximum.X2 = 48
        Me.linMaximum.Y1 = 24
        Me.linMaximum.Y2 = 24
        '
        'linProfile
        '
        Me.linProfile.BorderColor = System.Drawing.Color.Green
        Me.linProfile.Name = "linProfile"
        Me.linProfile.X1 = 0
        Me.linProfile.X2 = 48
        Me.linProfile.Y1 = 8
        Me.linProfile.Y2 = 8
        '
        'lblTeamName
        '
        Me.lblTeamName.AutoSize = True
        Me.lblTeamName.BackColor = System.Drawing.Color.Transparent
        Me.lblTeamName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTeamName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTeamName.Location = New System.Drawing.Point(466, 35)
        Me.lblTeamName.Name = "lblTeamName"
        Me.lblTeamName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTeamName.Size = New System.Drawing.Size(60, 14)
        Me.lblTeamName.TabIndex = 16
        Me.lblTeamName.Text = "TeamName"
        '
        'lblTNormName
        '
        Me.lblTNormName.AutoSize = True
        Me.lblTNormName.BackColor = System.Drawing.Color.Transparent
        Me.lblTNormName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTNormName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTNormName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTNormName.Location = New System.Drawing.Point(466, 59)
        Me.lblTNormName.Name = "lblTNormName"
        Me.lblTNormName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTNormName.Size = New System.Drawing.Size(65, 14)
        Me.lblTNormName.TabIndex = 15
        Me.lblTNormName.Text = "TNormName"
        '
        'lblPFirstName
        '
        Me.lblPFirstName.AutoSize = True
        Me.lblPFirstName.BackColor = System.Drawing.Color.Transparent
        Me.lblPFirstName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPFirstName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPFirstName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPFirstName.Location = New System.Drawing.Point(466, 9)
        Me.lblPFirstName.Name = "lblPFirstName"
        Me.lblPFirstName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPFirstName.Size = New System.Drawing.Size(61, 14)
        Me.lblPFirstName.TabIndex = 14
        Me.lblPFirstName.Text = "PFirstName"
        '
        'picBk
        '
        Me.picBk.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.picBk.Controls.Add(Me.ShapeContainer2)
        Me.picBk.Cursor = System.Windows.Forms.Cursors.Default
        Me.picBk.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picBk.ForeColor = System.Drawing.Color.White
        Me.picBk.Location = New System.Drawing.Point(137, 32)
        Me.picBk.Name = "picBk"
        Me.picBk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picBk.Size = New System.Drawing.Size(240, 226)
        Me.picBk.TabIndex = 5
        Me.picBk.TabStop = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me._linLen_0, Me._linLen_1, Me._linLen_2, Me._linLen_3, Me._linLen_4, Me._linHi_4, Me._linLo_4, Me._linP_4, Me._linAv_4, Me._linAv_1, Me._linAv_2, Me._linAv_3, Me._linAv_0, Me._linP_2, Me._linP_1, Me._linP_0, Me._linP_3, Me._linLo_2, Me._linLo_1, Me._linLo_0, Me._linLo_3, Me._linHi_2, Me._linHi_1, Me._linHi_0, Me._linHi_3, Me._line4_0, Me._line4_1, Me._line4_2, Me._line4_3, Me._line4_4, Me._line4_5, Me._line4_6, Me._line4_7, Me._line4_8, Me._line4_9, Me._line4_10, Me._line4_11, Me._line4_12, Me._line4_13, Me._line4_14, Me._line4_15, Me._line4_16, Me._line4_17, Me._line4_18, Me._line4_19, Me._line4_21, Me._line4_20})
        Me.ShapeContainer2.Size = New System.Drawing.Size(240, 226)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        '
        'picH
        '
        Me.picH.BackColor = System.Drawing.SystemColors.Window
        Me.picH.Cursor = System.Windows.Forms.Cursors.Default
        Me.picH.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picH.Location = New System.Drawing.Point(3, 61)
        Me.picH.Name = "picH"
        Me.picH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picH.Size = New System.Drawing.Size(465, 345)
        Me.picH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picH.TabIndex = 22
        Me.picH.TabStop = False
        '
        'frm2DPlot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(24.0!, 44.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(703, 513)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 29.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(156, 118)
        Me.Name = "frm2DPlot"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.chkShowLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPcnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTrait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUnRegistered, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.linAv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.linHi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.linLen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.linLo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.linP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.line4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pic2DPlot.ResumeLayout(False)
        Me.pic2DPlot.PerformLayout()
        Me.picKey.ResumeLayout(False)
        Me.picBk.ResumeLayout(False)
        CType(Me.picH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents pic2DPlot As System.Windows.Forms.Panel
    Public WithEvents picKey As System.Windows.Forms.Panel
    Public WithEvents _chkShowLine_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chkShowLine_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chkShowLine_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chkShowLine_0 As System.Windows.Forms.CheckBox
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents linAverage As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents linMinimum As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents linMaximum As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents linProfile As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents picBk As System.Windows.Forms.Panel
    Public WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents _linLen_0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linLen_1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linLen_2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linLen_3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linLen_4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linHi_4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linLo_4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linP_4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linAv_4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linAv_1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linAv_2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linAv_3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linAv_0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linP_2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linP_1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linP_0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linP_3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linLo_2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linLo_1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linLo_0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linLo_3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linHi_2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linHi_1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linHi_0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _linHi_3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_14 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_15 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_16 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_17 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_18 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_19 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_21 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _line4_20 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _lblTrait_1 As System.Windows.Forms.Label
    Public WithEvents _lblPcnt_4 As System.Windows.Forms.Label
    Public WithEvents _lblTrait_4 As System.Windows.Forms.Label
    Public WithEvents lblTeamName As System.Windows.Forms.Label
    Public WithEvents lblTNormName As System.Windows.Forms.Label
    Public WithEvents lblPFirstName As System.Windows.Forms.Label
    Public WithEvents _lblTrait_0 As System.Windows.Forms.Label
    Public WithEvents _lblTrait_2 As System.Windows.Forms.Label
    Public WithEvents _lblTrait_3 As System.Windows.Forms.Label
    Public WithEvents _lblPcnt_0 As System.Windows.Forms.Label
    Public WithEvents _lblPcnt_1 As System.Windows.Forms.Label
    Public WithEvents _lblPcnt_2 As System.Windows.Forms.Label
    Public WithEvents _lblPcnt_3 As System.Windows.Forms.Label
    Public WithEvents picH As System.Windows.Forms.PictureBox
    Public WithEvents _lblUnRegistered_1 As System.Windows.Forms.Label
    Public WithEvents _lblUnRegistered_0 As System.Windows.Forms.Label
#End Region
End Class
