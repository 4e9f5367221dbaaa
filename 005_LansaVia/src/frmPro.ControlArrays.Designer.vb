Partial Friend Class frmPro
	Inherits System.Windows.Forms.Form
	
	Public WithEvents _TList_0 As AxTListProLibCtl.AxTList
	Public WithEvents _pnlList_1 As AxThreed.AxSSPanel
	Public WithEvents _TList_1 As AxTListProLibCtl.AxTList
	Public WithEvents _pnlList_2 As AxThreed.AxSSPanel
	Public WithEvents _TList_2 As AxTListProLibCtl.AxTList
	Public WithEvents _pnlList_3 As AxThreed.AxSSPanel
	Public WithEvents _TList_3 As AxTListProLibCtl.AxTList
	Public WithEvents TList As AxTListArray
	Public WithEvents pnlList As AxSSPanelArray
	Public WithEvents mnuAddNew As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
	Public WithEvents mnuCompare As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
	Public WithEvents mnuDelete As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
	Public WithEvents mnuHide As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
	Public WithEvents mnuProperties As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
	Public WithEvents mnuRemove As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
	Public WithEvents mnuRename As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
	Public WithEvents mnuShowHidden As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
End Class
