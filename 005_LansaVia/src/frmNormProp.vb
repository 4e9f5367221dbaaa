' Holds designer-generated fields of a Windows Forms form, including a public tooltip component.
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmNormProp
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' Declared without a size, so it stays Nothing until allocated.
    ''' </summary>
    Dim PC() As Short
End Class
