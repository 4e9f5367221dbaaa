<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form2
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
    Public WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Public WithEvents CloseButton As System.Windows.Forms.Button
    Public WithEvents SaveButton As System.Windows.Forms.Button
    Public WithEvents PrintButton As System.Windows.Forms.Button
    Public WithEvents Out2 As System.Windows.Forms.RichTextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
		Me.CloseButton = New System.Windows.Forms.Button
		Me.SaveButton = New System.Windows.Forms.Button
		Me.PrintButton = New System.Windows.Forms.Button
		Me.Out2 = New System.Windows.Forms.RichTextBox
		Me.out = New RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
		Me.SuspendLayout()
		'
		'WebBrowser1
		'
		Me.WebBrowser1.Location = New System.Drawing.Point(4, 47)
		Me.WebBrowser1.Name = "WebBrowser1"
		Me.WebBrowser1.Size = New System.Drawing.Size(1011, 515)
		Me.WebBrowser1.TabIndex = 4
		'
		'CloseButton
		'
		Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
		Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.CloseButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CloseButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CloseButton.Location = New System.Drawing.Point(229, 8)
		Me.CloseButton.Name = "CloseButton"
		Me.CloseButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CloseButton.Size = New System.Drawing.Size(97, 26)
		Me.CloseButton.TabIndex = 3
		Me.CloseButton.Text = "&Close"
		Me.CloseButton.UseVisualStyleBackColor = false
		'
		'SaveButton
		'
		Me.SaveButton.BackColor = System.Drawing.SystemColors.Control
		Me.SaveButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.SaveButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SaveButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SaveButton.Location = New System.Drawing.Point(120, 8)
		Me.SaveButton.Name = "SaveButton"
		Me.SaveButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SaveButton.Size = New System.Drawing.Size(97, 26)
		Me.SaveButton.TabIndex = 2
		Me.SaveButton.Text = "&SaveReport"
		Me.SaveButton.UseVisualStyleBackColor = false
		'
		'PrintButton
		'
		Me.PrintButton.BackColor = System.Drawing.SystemColors.Control
		Me.PrintButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PrintButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintButton.Location = New System.Drawing.Point(12, 8)
		Me.PrintButton.Name = "PrintButton"
		Me.PrintButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PrintButton.Size = New System.Drawing.Size(97, 26)
		Me.PrintButton.TabIndex = 1
		Me.PrintButton.Text = "&Print Report"
		Me.PrintButton.UseVisualStyleBackColor = false
		'
		'Out2
		'
		Me.Out2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Out2.Location = New System.Drawing.Point(572, 594)
		Me.Out2.Name = "Out2"
		Me.Out2.ReadOnly = true
		Me.Out2.RightMargin = 1
		Me.Out2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
		Me.Out2.Size = New System.Drawing.Size(24, 21)
		Me.Out2.TabIndex = 0
		Me.Out2.Text = ""
		Me.Out2.Visible = false
		'
		'out
		'
		Me.out.Location = New System.Drawing.Point(462, 12)
		Me.out.Name = "out"
		Me.out.Size = New System.Drawing.Size(41, 21)
		Me.out.TabIndex = 5
		Me.out.Text = ""
		Me.out.Visible = false
		'
		'PrintDialog1
		'
		Me.PrintDialog1.Document = Me.PrintDocument1
		Me.PrintDialog1.UseEXDialog = true
		'
		'Form2
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer))
		Me.ClientSize = New System.Drawing.Size(1018, 573)
		Me.Controls.Add(Me.out)
		Me.Controls.Add(Me.WebBrowser1)
		Me.Controls.Add(Me.CloseButton)
		Me.Controls.Add(Me.SaveButton)
		Me.Controls.Add(Me.PrintButton)
		Me.Controls.Add(Me.Out2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(2, 18)
		Me.MinimizeBox = false
		Me.Name = "Form2"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "EPP - Full analysis of Client/Seller"
		Me.ResumeLayout(false)

End Sub
    Friend WithEvents out As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
#End Region 
End Class
