<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfileDetails
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		'The Add New Profile form has a new look. It no longer is a pop-up but instead
		'becomes a child Mdi Form.
		MDIParent = mdiDALDAREL
		mdiDALDAREL.Show()
	End Sub

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
                'Dispose the shape container, This will dispose all the ShapeContainer.Shapes
                DisposeShapeContainer(ShapeContainer1)
                components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
    'This procedures takes all the contents in the shape container and dispose everything
    'within the shape container
    Protected Sub DisposeShapeContainer(ByVal AShapeContainer As Microsoft.VisualBasic.PowerPacks.ShapeContainer)
        If AShapeContainer IsNot Nothing Then
            'Load all the shape of the shape container into a collection
            If AShapeContainer.Shapes IsNot Nothing Then
                Dim ShapeList As New System.Collections.Generic.List(Of Microsoft.VisualBasic.PowerPacks.Shape)
                For Each AShape As Microsoft.VisualBasic.PowerPacks.Shape In AShapeContainer.Shapes
                    ShapeList.Add(AShape)
                Next
                'Dispose the shape container. This will also dispose all the shapes contained
                AShapeContainer.Shapes.Clear()
                AShapeContainer.Shapes.Dispose()
                'Now dispose all individual shapes to make sure
                For Each ListShape As Microsoft.VisualBasic.PowerPacks.Shape In ShapeList
                    ListShape.Dispose()
                Next
            End If
            AShapeContainer.Dispose()
        End If
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents txtFirstName As System.Windows.Forms.TextBox
    Public WithEvents txtLastName As System.Windows.Forms.TextBox
    Public WithEvents _optSex_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optSex_0 As System.Windows.Forms.RadioButton
    Public WithEvents txtAge As System.Windows.Forms.TextBox
    Public WithEvents cmbCategory As System.Windows.Forms.ComboBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents _picPDetails_0 As System.Windows.Forms.Panel
    Public WithEvents _cmdResponse_1 As System.Windows.Forms.Button
    Public WithEvents _cmdResponse_0 As System.Windows.Forms.Button
    Public WithEvents tbsPDetails As AxComctlLib.AxTabStrip
    Public WithEvents _txtScore_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtScore_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtScore_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtScore_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtScore_0 As System.Windows.Forms.TextBox
    Public WithEvents sbrIconNorm As AxComctlLib.AxStatusBar
    Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents _lblNormScore_4 As System.Windows.Forms.Label
    Public WithEvents _lblNormScore_3 As System.Windows.Forms.Label
    Public WithEvents _lblNormScore_2 As System.Windows.Forms.Label
    Public WithEvents _lblNormScore_1 As System.Windows.Forms.Label
    Public WithEvents _lblNormScore_0 As System.Windows.Forms.Label
    Public WithEvents Label111 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents _picPDetails_1 As System.Windows.Forms.Panel
    Public WithEvents lblPStatus As System.Windows.Forms.Label
    Public WithEvents cmdResponse As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents lblNormScore As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents optSex As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents picPDetails As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents txtScore As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProfileDetails))
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me._picPDetails_0 = New System.Windows.Forms.Panel
    Me.txtFirstName = New System.Windows.Forms.TextBox
    Me.txtLastName = New System.Windows.Forms.TextBox
    Me._optSex_1 = New System.Windows.Forms.RadioButton
    Me._optSex_0 = New System.Windows.Forms.RadioButton
    Me.txtAge = New System.Windows.Forms.TextBox
    Me.cmbCategory = New System.Windows.Forms.ComboBox
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me._cmdResponse_1 = New System.Windows.Forms.Button
    Me._cmdResponse_0 = New System.Windows.Forms.Button
    Me.tbsPDetails = New AxComctlLib.AxTabStrip
    Me._picPDetails_1 = New System.Windows.Forms.Panel
    Me._txtScore_4 = New System.Windows.Forms.TextBox
    Me._txtScore_3 = New System.Windows.Forms.TextBox
    Me._txtScore_2 = New System.Windows.Forms.TextBox
    Me._txtScore_1 = New System.Windows.Forms.TextBox
    Me._txtScore_0 = New System.Windows.Forms.TextBox
    Me.sbrIconNorm = New AxComctlLib.AxStatusBar
    Me.Label11 = New System.Windows.Forms.Label
    Me._lblNormScore_4 = New System.Windows.Forms.Label
    Me._lblNormScore_3 = New System.Windows.Forms.Label
    Me._lblNormScore_2 = New System.Windows.Forms.Label
    Me._lblNormScore_1 = New System.Windows.Forms.Label
    Me._lblNormScore_0 = New System.Windows.Forms.Label
    Me.Label111 = New System.Windows.Forms.Label
    Me.Label10 = New System.Windows.Forms.Label
    Me.Label9 = New System.Windows.Forms.Label
    Me.Label7 = New System.Windows.Forms.Label
    Me.Label8 = New System.Windows.Forms.Label
    Me.lblPStatus = New System.Windows.Forms.Label
    Me.cmdResponse = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
    Me.lblNormScore = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
    Me.optSex = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
    Me.picPDetails = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
    Me.txtScore = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
    Me._picPDetails_0.SuspendLayout()
    CType(Me.tbsPDetails, System.ComponentModel.ISupportInitialize).BeginInit()
    Me._picPDetails_1.SuspendLayout()
    CType(Me.sbrIconNorm, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cmdResponse, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblNormScore, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.optSex, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.picPDetails, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtScore, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'ShapeContainer1
    '
    Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
    Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
    Me.ShapeContainer1.Name = "ShapeContainer1"
    Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line1})
    Me.ShapeContainer1.Size = New System.Drawing.Size(365, 211)
    Me.ShapeContainer1.TabIndex = 33
    Me.ShapeContainer1.TabStop = False
    '
    'Line1
    '
    Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
    Me.Line1.Name = "Line1"
    Me.Line1.X1 = 192
    Me.Line1.X2 = 192
    Me.Line1.Y1 = 8
    Me.Line1.Y2 = 126
    '
    '_picPDetails_0
    '
    Me._picPDetails_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me._picPDetails_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me._picPDetails_0.Controls.Add(Me.txtFirstName)
    Me._picPDetails_0.Controls.Add(Me.txtLastName)
    Me._picPDetails_0.Controls.Add(Me._optSex_1)
    Me._picPDetails_0.Controls.Add(Me._optSex_0)
    Me._picPDetails_0.Controls.Add(Me.txtAge)
    Me._picPDetails_0.Controls.Add(Me.cmbCategory)
    Me._picPDetails_0.Controls.Add(Me.Label2)
    Me._picPDetails_0.Controls.Add(Me.Label3)
    Me._picPDetails_0.Controls.Add(Me.Label4)
    Me._picPDetails_0.Controls.Add(Me.Label5)
    Me._picPDetails_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._picPDetails_0.ForeColor = System.Drawing.SystemColors.WindowText
    Me.picPDetails.SetIndex(Me._picPDetails_0, CType(0, Short))
    Me._picPDetails_0.Location = New System.Drawing.Point(12, 36)
    Me._picPDetails_0.Name = "_picPDetails_0"
    Me._picPDetails_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._picPDetails_0.Size = New System.Drawing.Size(367, 213)
    Me._picPDetails_0.TabIndex = 9
    Me._picPDetails_0.TabStop = True
    '
    'txtFirstName
    '
    Me.txtFirstName.AcceptsReturn = True
    Me.txtFirstName.BackColor = System.Drawing.SystemColors.Window
    Me.txtFirstName.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txtFirstName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtFirstName.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtFirstName.Location = New System.Drawing.Point(20, 20)
    Me.txtFirstName.MaxLength = 0
    Me.txtFirstName.Name = "txtFirstName"
    Me.txtFirstName.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtFirstName.Size = New System.Drawing.Size(177, 20)
    Me.txtFirstName.TabIndex = 0
    '
    'txtLastName
    '
    Me.txtLastName.AcceptsReturn = True
    Me.txtLastName.BackColor = System.Drawing.SystemColors.Window
    Me.txtLastName.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txtLastName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtLastName.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtLastName.Location = New System.Drawing.Point(20, 60)
    Me.txtLastName.MaxLength = 0
    Me.txtLastName.Name = "txtLastName"
    Me.txtLastName.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtLastName.Size = New System.Drawing.Size(177, 20)
    Me.txtLastName.TabIndex = 1
    '
    '_optSex_1
    '
    Me._optSex_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me._optSex_1.Cursor = System.Windows.Forms.Cursors.Default
    Me._optSex_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._optSex_1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optSex.SetIndex(Me._optSex_1, CType(1, Short))
    Me._optSex_1.Location = New System.Drawing.Point(276, 20)
    Me._optSex_1.Name = "_optSex_1"
    Me._optSex_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._optSex_1.Size = New System.Drawing.Size(60, 17)
    Me._optSex_1.TabIndex = 4
    Me._optSex_1.TabStop = True
    Me._optSex_1.Text = "Male"
    Me._optSex_1.UseVisualStyleBackColor = False
    '
    '_optSex_0
    '
    Me._optSex_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me._optSex_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._optSex_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._optSex_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optSex.SetIndex(Me._optSex_0, CType(0, Short))
    Me._optSex_0.Location = New System.Drawing.Point(220, 20)
    Me._optSex_0.Name = "_optSex_0"
    Me._optSex_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._optSex_0.Size = New System.Drawing.Size(60, 17)
    Me._optSex_0.TabIndex = 3
    Me._optSex_0.TabStop = True
    Me._optSex_0.Text = "Female"
    Me._optSex_0.UseVisualStyleBackColor = False
    '
    'txtAge
    '
    Me.txtAge.AcceptsReturn = True
    Me.txtAge.BackColor = System.Drawing.SystemColors.Window
    Me.txtAge.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txtAge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtAge.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtAge.Location = New System.Drawing.Point(220, 60)
    Me.txtAge.MaxLength = 2
    Me.txtAge.Name = "txtAge"
    Me.txtAge.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtAge.Size = New System.Drawing.Size(41, 20)
    Me.txtAge.TabIndex = 5
    '
    'cmbCategory
    '
    Me.cmbCategory.BackColor = System.Drawing.SystemColors.Window
    Me.cmbCategory.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmbCategory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmbCategory.ForeColor = System.Drawing.SystemColors.WindowText
    Me.cmbCategory.Location = New System.Drawing.Point(20, 100)
    Me.cmbCategory.Name = "cmbCategory"
    Me.cmbCategory.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmbCategory.Size = New System.Drawing.Size(145, 22)
    Me.cmbCategory.Sorted = True
    Me.cmbCategory.TabIndex = 2
    Me.cmbCategory.Text = "cmbCategory"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label2.Location = New System.Drawing.Point(20, 4)
    Me.Label2.Name = "Label2"
    Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label2.Size = New System.Drawing.Size(58, 14)
    Me.Label2.TabIndex = 13
    Me.Label2.Text = "First Name"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label3.Location = New System.Drawing.Point(20, 44)
    Me.Label3.Name = "Label3"
    Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label3.Size = New System.Drawing.Size(58, 14)
    Me.Label3.TabIndex = 12
    Me.Label3.Text = "Last Name"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label4.Location = New System.Drawing.Point(220, 44)
    Me.Label4.Name = "Label4"
    Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label4.Size = New System.Drawing.Size(27, 14)
    Me.Label4.TabIndex = 11
    Me.Label4.Text = "Age"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label5.Location = New System.Drawing.Point(20, 84)
    Me.Label5.Name = "Label5"
    Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label5.Size = New System.Drawing.Size(51, 14)
    Me.Label5.TabIndex = 10
    Me.Label5.Text = "Category"
    '
    '_cmdResponse_1
    '
    Me._cmdResponse_1.BackColor = System.Drawing.SystemColors.Control
    Me._cmdResponse_1.Cursor = System.Windows.Forms.Cursors.Default
    Me._cmdResponse_1.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me._cmdResponse_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._cmdResponse_1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdResponse.SetIndex(Me._cmdResponse_1, CType(1, Short))
    Me._cmdResponse_1.Location = New System.Drawing.Point(307, 253)
    Me._cmdResponse_1.Name = "_cmdResponse_1"
    Me._cmdResponse_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmdResponse_1.Size = New System.Drawing.Size(73, 25)
    Me._cmdResponse_1.TabIndex = 7
    Me._cmdResponse_1.Text = "Cancel"
    Me._cmdResponse_1.UseVisualStyleBackColor = False
    '
    '_cmdResponse_0
    '
    Me._cmdResponse_0.BackColor = System.Drawing.SystemColors.Control
    Me._cmdResponse_0.Enabled = False
    Me._cmdResponse_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._cmdResponse_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdResponse.SetIndex(Me._cmdResponse_0, CType(0, Short))
    Me._cmdResponse_0.Location = New System.Drawing.Point(221, 253)
    Me._cmdResponse_0.Name = "_cmdResponse_0"
    Me._cmdResponse_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._cmdResponse_0.Size = New System.Drawing.Size(73, 25)
    Me._cmdResponse_0.TabIndex = 6
    Me._cmdResponse_0.Text = "OK"
    Me._cmdResponse_0.UseVisualStyleBackColor = False
    '
    'tbsPDetails
    '
    Me.tbsPDetails.Location = New System.Drawing.Point(4, 8)
    Me.tbsPDetails.Name = "tbsPDetails"
    Me.tbsPDetails.OcxState = CType(resources.GetObject("tbsPDetails.OcxState"), System.Windows.Forms.AxHost.State)
    Me.tbsPDetails.Size = New System.Drawing.Size(386, 280)
    Me.tbsPDetails.TabIndex = 8
    '
    '_picPDetails_1
    '
    Me._picPDetails_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me._picPDetails_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me._picPDetails_1.Controls.Add(Me._txtScore_4)
    Me._picPDetails_1.Controls.Add(Me._txtScore_3)
    Me._picPDetails_1.Controls.Add(Me._txtScore_2)
    Me._picPDetails_1.Controls.Add(Me._txtScore_1)
    Me._picPDetails_1.Controls.Add(Me._txtScore_0)
    Me._picPDetails_1.Controls.Add(Me.sbrIconNorm)
    Me._picPDetails_1.Controls.Add(Me.Label11)
    Me._picPDetails_1.Controls.Add(Me._lblNormScore_4)
    Me._picPDetails_1.Controls.Add(Me._lblNormScore_3)
    Me._picPDetails_1.Controls.Add(Me._lblNormScore_2)
    Me._picPDetails_1.Controls.Add(Me._lblNormScore_1)
    Me._picPDetails_1.Controls.Add(Me._lblNormScore_0)
    Me._picPDetails_1.Controls.Add(Me.Label111)
    Me._picPDetails_1.Controls.Add(Me.Label10)
    Me._picPDetails_1.Controls.Add(Me.Label9)
    Me._picPDetails_1.Controls.Add(Me.Label7)
    Me._picPDetails_1.Controls.Add(Me.Label8)
    Me._picPDetails_1.Controls.Add(Me.ShapeContainer1)
    Me._picPDetails_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._picPDetails_1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.picPDetails.SetIndex(Me._picPDetails_1, CType(1, Short))
    Me._picPDetails_1.Location = New System.Drawing.Point(12, 36)
    Me._picPDetails_1.Name = "_picPDetails_1"
    Me._picPDetails_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._picPDetails_1.Size = New System.Drawing.Size(367, 213)
    Me._picPDetails_1.TabIndex = 14
    Me._picPDetails_1.TabStop = True
    '
    '_txtScore_4
    '
    Me._txtScore_4.AcceptsReturn = True
    Me._txtScore_4.BackColor = System.Drawing.SystemColors.Window
    Me._txtScore_4.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtScore_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._txtScore_4.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtScore.SetIndex(Me._txtScore_4, CType(4, Short))
    Me._txtScore_4.Location = New System.Drawing.Point(92, 100)
    Me._txtScore_4.MaxLength = 0
    Me._txtScore_4.Name = "_txtScore_4"
    Me._txtScore_4.ReadOnly = True
    Me._txtScore_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtScore_4.Size = New System.Drawing.Size(25, 20)
    Me._txtScore_4.TabIndex = 19
    '
    '_txtScore_3
    '
    Me._txtScore_3.AcceptsReturn = True
    Me._txtScore_3.BackColor = System.Drawing.SystemColors.Window
    Me._txtScore_3.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtScore_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._txtScore_3.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtScore.SetIndex(Me._txtScore_3, CType(3, Short))
    Me._txtScore_3.Location = New System.Drawing.Point(92, 76)
    Me._txtScore_3.MaxLength = 0
    Me._txtScore_3.Name = "_txtScore_3"
    Me._txtScore_3.ReadOnly = True
    Me._txtScore_3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtScore_3.Size = New System.Drawing.Size(25, 20)
    Me._txtScore_3.TabIndex = 30
    '
    '_txtScore_2
    '
    Me._txtScore_2.AcceptsReturn = True
    Me._txtScore_2.BackColor = System.Drawing.SystemColors.Window
    Me._txtScore_2.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtScore_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._txtScore_2.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtScore.SetIndex(Me._txtScore_2, CType(2, Short))
    Me._txtScore_2.Location = New System.Drawing.Point(92, 52)
    Me._txtScore_2.MaxLength = 0
    Me._txtScore_2.Name = "_txtScore_2"
    Me._txtScore_2.ReadOnly = True
    Me._txtScore_2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtScore_2.Size = New System.Drawing.Size(25, 20)
    Me._txtScore_2.TabIndex = 18
    '
    '_txtScore_1
    '
    Me._txtScore_1.AcceptsReturn = True
    Me._txtScore_1.BackColor = System.Drawing.SystemColors.Window
    Me._txtScore_1.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtScore_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._txtScore_1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtScore.SetIndex(Me._txtScore_1, CType(1, Short))
    Me._txtScore_1.Location = New System.Drawing.Point(92, 28)
    Me._txtScore_1.MaxLength = 0
    Me._txtScore_1.Name = "_txtScore_1"
    Me._txtScore_1.ReadOnly = True
    Me._txtScore_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtScore_1.Size = New System.Drawing.Size(25, 20)
    Me._txtScore_1.TabIndex = 17
    '
    '_txtScore_0
    '
    Me._txtScore_0.AcceptsReturn = True
    Me._txtScore_0.BackColor = System.Drawing.SystemColors.Window
    Me._txtScore_0.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._txtScore_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._txtScore_0.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtScore.SetIndex(Me._txtScore_0, CType(0, Short))
    Me._txtScore_0.Location = New System.Drawing.Point(92, 4)
    Me._txtScore_0.MaxLength = 0
    Me._txtScore_0.Name = "_txtScore_0"
    Me._txtScore_0.ReadOnly = True
    Me._txtScore_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._txtScore_0.Size = New System.Drawing.Size(25, 20)
    Me._txtScore_0.TabIndex = 15
    '
    'sbrIconNorm
    '
    Me.sbrIconNorm.Location = New System.Drawing.Point(8, 138)
    Me.sbrIconNorm.Name = "sbrIconNorm"
    Me.sbrIconNorm.OcxState = CType(resources.GetObject("sbrIconNorm.OcxState"), System.Windows.Forms.AxHost.State)
    Me.sbrIconNorm.Size = New System.Drawing.Size(270, 25)
    Me.sbrIconNorm.TabIndex = 29
    '
    'Label11
    '
    Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label11.Location = New System.Drawing.Point(286, 132)
    Me.Label11.Name = "Label11"
    Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label11.Size = New System.Drawing.Size(78, 57)
    Me.Label11.TabIndex = 27
    Me.Label11.Text = "Scores Normalized To Default Norm"
    '
    '_lblNormScore_4
    '
    Me._lblNormScore_4.BackColor = System.Drawing.SystemColors.Control
    Me._lblNormScore_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me._lblNormScore_4.Cursor = System.Windows.Forms.Cursors.Default
    Me._lblNormScore_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._lblNormScore_4.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblNormScore.SetIndex(Me._lblNormScore_4, CType(4, Short))
    Me._lblNormScore_4.Location = New System.Drawing.Point(156, 100)
    Me._lblNormScore_4.Name = "_lblNormScore_4"
    Me._lblNormScore_4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblNormScore_4.Size = New System.Drawing.Size(25, 19)
    Me._lblNormScore_4.TabIndex = 26
    '
    '_lblNormScore_3
    '
    Me._lblNormScore_3.BackColor = System.Drawing.SystemColors.Control
    Me._lblNormScore_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me._lblNormScore_3.Cursor = System.Windows.Forms.Cursors.Default
    Me._lblNormScore_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._lblNormScore_3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblNormScore.SetIndex(Me._lblNormScore_3, CType(3, Short))
    Me._lblNormScore_3.Location = New System.Drawing.Point(156, 76)
    Me._lblNormScore_3.Name = "_lblNormScore_3"
    Me._lblNormScore_3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblNormScore_3.Size = New System.Drawing.Size(25, 19)
    Me._lblNormScore_3.TabIndex = 31
    '
    '_lblNormScore_2
    '
    Me._lblNormScore_2.BackColor = System.Drawing.SystemColors.Control
    Me._lblNormScore_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me._lblNormScore_2.Cursor = System.Windows.Forms.Cursors.Default
    Me._lblNormScore_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._lblNormScore_2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblNormScore.SetIndex(Me._lblNormScore_2, CType(2, Short))
    Me._lblNormScore_2.Location = New System.Drawing.Point(156, 52)
    Me._lblNormScore_2.Name = "_lblNormScore_2"
    Me._lblNormScore_2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblNormScore_2.Size = New System.Drawing.Size(25, 19)
    Me._lblNormScore_2.TabIndex = 25
    '
    '_lblNormScore_1
    '
    Me._lblNormScore_1.BackColor = System.Drawing.SystemColors.Control
    Me._lblNormScore_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me._lblNormScore_1.Cursor = System.Windows.Forms.Cursors.Default
    Me._lblNormScore_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._lblNormScore_1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblNormScore.SetIndex(Me._lblNormScore_1, CType(1, Short))
    Me._lblNormScore_1.Location = New System.Drawing.Point(156, 28)
    Me._lblNormScore_1.Name = "_lblNormScore_1"
    Me._lblNormScore_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblNormScore_1.Size = New System.Drawing.Size(25, 19)
    Me._lblNormScore_1.TabIndex = 24
    '
    '_lblNormScore_0
    '
    Me._lblNormScore_0.BackColor = System.Drawing.SystemColors.Control
    Me._lblNormScore_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me._lblNormScore_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._lblNormScore_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._lblNormScore_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblNormScore.SetIndex(Me._lblNormScore_0, CType(0, Short))
    Me._lblNormScore_0.Location = New System.Drawing.Point(156, 4)
    Me._lblNormScore_0.Name = "_lblNormScore_0"
    Me._lblNormScore_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblNormScore_0.Size = New System.Drawing.Size(25, 19)
    Me._lblNormScore_0.TabIndex = 23
    '
    'Label111
    '
    Me.Label111.AutoSize = True
    Me.Label111.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label111.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label111.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label111.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label111.Location = New System.Drawing.Point(11, 100)
    Me.Label111.Name = "Label111"
    Me.Label111.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label111.Size = New System.Drawing.Size(31, 14)
    Me.Label111.TabIndex = 22
    Me.Label111.Text = "GOA"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label10.Location = New System.Drawing.Point(11, 52)
    Me.Label10.Name = "Label10"
    Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label10.Size = New System.Drawing.Size(23, 14)
    Me.Label10.TabIndex = 32
    Me.Label10.Text = "EIA"
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label9.Location = New System.Drawing.Point(11, 28)
    Me.Label9.Name = "Label9"
    Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label9.Size = New System.Drawing.Size(22, 14)
    Me.Label9.TabIndex = 21
    Me.Label9.Text = "CA"
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label7.Location = New System.Drawing.Point(11, 76)
    Me.Label7.Name = "Label7"
    Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label7.Size = New System.Drawing.Size(28, 14)
    Me.Label7.TabIndex = 20
    Me.Label7.Text = "DLA"
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label8.Location = New System.Drawing.Point(11, 4)
    Me.Label8.Name = "Label8"
    Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label8.Size = New System.Drawing.Size(21, 14)
    Me.Label8.TabIndex = 16
    Me.Label8.Text = "SS"
    '
    'lblPStatus
    '
    Me.lblPStatus.AutoSize = True
    Me.lblPStatus.BackColor = System.Drawing.SystemColors.Control
    Me.lblPStatus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblPStatus.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblPStatus.Location = New System.Drawing.Point(14, 212)
    Me.lblPStatus.Name = "lblPStatus"
    Me.lblPStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblPStatus.Size = New System.Drawing.Size(13, 14)
    Me.lblPStatus.TabIndex = 28
    Me.lblPStatus.Text = "#"
    '
    'frmProfileDetails
    '
    Me.AcceptButton = Me._cmdResponse_0
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.SystemColors.Control
    Me.CancelButton = Me._cmdResponse_1
    Me.ClientSize = New System.Drawing.Size(396, 294)
    Me.Controls.Add(Me._picPDetails_0)
    Me.Controls.Add(Me._cmdResponse_1)
    Me.Controls.Add(Me._cmdResponse_0)
    Me.Controls.Add(Me.tbsPDetails)
    Me.Controls.Add(Me._picPDetails_1)
    Me.Controls.Add(Me.lblPStatus)
    Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(83, 136)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmProfileDetails"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ShowInTaskbar = False
    Me.Text = "Profile Details"
    Me._picPDetails_0.ResumeLayout(False)
    Me._picPDetails_0.PerformLayout()
    CType(Me.tbsPDetails, System.ComponentModel.ISupportInitialize).EndInit()
    Me._picPDetails_1.ResumeLayout(False)
    Me._picPDetails_1.PerformLayout()
    CType(Me.sbrIconNorm, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cmdResponse, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblNormScore, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.optSex, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.picPDetails, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtScore, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
#End Region 
End Class
