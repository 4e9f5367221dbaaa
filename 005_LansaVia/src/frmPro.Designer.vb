Partial Friend Class frmPro
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents mnuAll As System.Windows.Forms.ToolStripMenuItem
	 
	Public WithEvents mnuTeamReports As System.Windows.Forms.ToolStripMenuItem
	 
	Public WithEvents mnuAnalysis As System.Windows.Forms.ToolStripMenuItem
	 
	Public WithEvents mnuProfileManager As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSep06 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuShowTeams As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuShowUNorms As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuShowFNorms As System.Windows.Forms.ToolStripMenuItem
	 
	Public WithEvents mnuSep07 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuRefresh As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuUserSet As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSuperSet As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuCascade As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuTileHorz As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuTileVert As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSep05 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuCloseAll As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuWindows As System.Windows.Forms.ToolStripMenuItem
	 
	Public WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuTutorial As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuContents As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuAboutDALDAREL As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuNewQ As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSep08 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuFix As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuAutoEdit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents tbrPro As AxComctlLib.AxToolbar
	Public WithEvents sbrPro As AxComctlLib.AxStatusBar
	Public WithEvents imlProToolbar As AxComctlLib.AxImageList
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Public WithEvents _pnlList_0 As AxThreed.AxSSPanel
	

	Public WithEvents _mnuAddNew_0 As ToolStripMenuItem
	Public WithEvents _mnuAddNew_1 As ToolStripMenuItem
	Public WithEvents _mnuAddNew_2 As ToolStripMenuItem
	
	Public WithEvents _mnuCompare_0 As ToolStripMenuItem
	Public WithEvents _mnuCompare_1 As ToolStripMenuItem
	Public WithEvents _mnuCompare_2 As ToolStripMenuItem
	Public WithEvents _mnuCompare_3 As ToolStripMenuItem
	
	Public WithEvents _mnuRename_0 As ToolStripMenuItem
	Public WithEvents _mnuRename_1 As ToolStripMenuItem
	Public WithEvents _mnuRename_2 As ToolStripMenuItem
	
	Public WithEvents _mnuRemove_0 As ToolStripMenuItem
	Public WithEvents _mnuRemove_1 As ToolStripMenuItem
	Public WithEvents _mnuRemove_2 As ToolStripMenuItem
	
	Public WithEvents _mnuDelete_0 As ToolStripMenuItem
	Public WithEvents _mnuDelete_1 As ToolStripMenuItem
	Public WithEvents _mnuDelete_2 As ToolStripMenuItem
	
	Public WithEvents _mnuHide_0 As ToolStripMenuItem
	Public WithEvents _mnuHide_1 As ToolStripMenuItem
	Public WithEvents _mnuHide_2 As ToolStripMenuItem
	Public WithEvents _mnuHide_3 As ToolStripMenuItem
	
	Public WithEvents _mnuProperties_0 As ToolStripMenuItem
	Public WithEvents _mnuProperties_2 As ToolStripMenuItem
	Public WithEvents _mnuProperties_3 As ToolStripMenuItem
	
	Public WithEvents _mnuShowHidden_0 As ToolStripMenuItem
	Public WithEvents _mnuShowHidden_1 As ToolStripMenuItem
	Public WithEvents _mnuShowHidden_2 As ToolStripMenuItem
	Public WithEvents _mnuShowHidden_3 As ToolStripMenuItem
	
#End Region 
End Class
