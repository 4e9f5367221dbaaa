<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmGraph
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
        'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = mdiDALDAREL
		mdiDALDAREL.Show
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents picG As System.Windows.Forms.PictureBox
    Public WithEvents _lblUnRegistered_0 As System.Windows.Forms.Label
    Public WithEvents _lblUnRegistered_1 As System.Windows.Forms.Label
    Public WithEvents lblUnRegistered As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraph))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picG = New System.Windows.Forms.PictureBox
        Me._lblUnRegistered_0 = New System.Windows.Forms.Label
        Me._lblUnRegistered_1 = New System.Windows.Forms.Label
        Me.lblUnRegistered = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Graph1 = New AxGraphLib.AxGraph
        CType(Me.picG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUnRegistered, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Graph1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picG
        '
        Me.picG.BackColor = System.Drawing.SystemColors.Control
        Me.picG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picG.Cursor = System.Windows.Forms.Cursors.Default
        Me.picG.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picG.Location = New System.Drawing.Point(596, 1)
        Me.picG.Margin = New System.Windows.Forms.Padding(1)
        Me.picG.Name = "picG"
        Me.picG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picG.Size = New System.Drawing.Size(81, 33)
        Me.picG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picG.TabIndex = 0
        Me.picG.TabStop = False
        Me.picG.Visible = False
        '
        '_lblUnRegistered_0
        '
        Me._lblUnRegistered_0.BackColor = System.Drawing.Color.Transparent
        Me._lblUnRegistered_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblUnRegistered_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblUnRegistered_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblUnRegistered.SetIndex(Me._lblUnRegistered_0, CType(0, Short))
        Me._lblUnRegistered_0.Location = New System.Drawing.Point(1, 31)
        Me._lblUnRegistered_0.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me._lblUnRegistered_0.Name = "_lblUnRegistered_0"
        Me._lblUnRegistered_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblUnRegistered_0.Size = New System.Drawing.Size(598, 27)
        Me._lblUnRegistered_0.TabIndex = 2
        Me._lblUnRegistered_0.Text = "This graph includes random errors and is unsuitable for commercial puposes."
        '
        '_lblUnRegistered_1
        '
        Me._lblUnRegistered_1.BackColor = System.Drawing.Color.Transparent
        Me._lblUnRegistered_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblUnRegistered_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblUnRegistered_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblUnRegistered.SetIndex(Me._lblUnRegistered_1, CType(1, Short))
        Me._lblUnRegistered_1.Location = New System.Drawing.Point(7, 11)
        Me._lblUnRegistered_1.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me._lblUnRegistered_1.Name = "_lblUnRegistered_1"
        Me._lblUnRegistered_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblUnRegistered_1.Size = New System.Drawing.Size(530, 23)
        Me._lblUnRegistered_1.TabIndex = 1
        Me._lblUnRegistered_1.Text = "WARNING: DALDAREL Pro V6.1 is currently unregistered."
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Graph1)
        Me.Panel1.Controls.Add(Me.picG)
        Me.Panel1.Controls.Add(Me._lblUnRegistered_0)
        Me.Panel1.Controls.Add(Me._lblUnRegistered_1)
        Me.Panel1.Location = New System.Drawing.Point(3, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(678, 517)
        Me.Panel1.TabIndex = 4
        '
        'Graph1
        '
        Me.Graph1.Location = New System.Drawing.Point(1, 59)
        Me.Graph1.Margin = New System.Windows.Forms.Padding(1)
        Me.Graph1.Name = "Graph1"
        Me.Graph1.OcxState = CType(resources.GetObject("Graph1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Graph1.Size = New System.Drawing.Size(666, 422)
        Me.Graph1.TabIndex = 4
        '
        'frmGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(691, 527)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(141, 216)
        Me.Margin = New System.Windows.Forms.Padding(1)
        Me.Name = "frmGraph"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.picG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUnRegistered, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Graph1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Graph1 As AxGraphLib.AxGraph
#End Region 
End Class
