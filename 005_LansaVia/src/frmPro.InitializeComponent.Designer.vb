Partial Class frmPro
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPro))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewQue = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveAnalysis = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep01 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPrintAnalysis = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep02 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRevertToBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCreateBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep03 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAnalysis = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGraph = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu2DPlot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep04 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuProReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShortReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLongReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTeamReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInteractions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrengths = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWeaknesses = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProfileManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep06 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuShowTeams = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowUNorms = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowFNorms = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep07 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUserSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSuperSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindows = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCascade = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTileHorz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTileVert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep05 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCloseAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTutorial = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContents = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAboutDALDAREL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAutoEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuAddNew_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuAddNew_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuAddNew_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewQ = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuCompare_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuCompare_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuCompare_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuCompare_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRename_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRename_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRename_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRemove_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRemove_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuRemove_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuDelete_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuDelete_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuDelete_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuHide_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuHide_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuHide_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuHide_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuProperties_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuProperties_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuProperties_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep08 = New System.Windows.Forms.ToolStripSeparator()
        Me._mnuShowHidden_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuShowHidden_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuShowHidden_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuShowHidden_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFix = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbrPro = New AxComctlLib.AxToolbar()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.sbrPro = New AxComctlLib.AxStatusBar()
        Me.imlProToolbar = New AxComctlLib.AxImageList()
        Me.TList = New LansaVia.AxTListArray(Me.components)
        Me._TList_0 = New AxTListProLibCtl.AxTList()
        Me._TList_1 = New AxTListProLibCtl.AxTList()
        Me._TList_2 = New AxTListProLibCtl.AxTList()
        Me._TList_3 = New AxTListProLibCtl.AxTList()
        Me.pnlList = New LansaVia.AxSSPanelArray(Me.components)
        Me._pnlList_0 = New AxThreed.AxSSPanel()
        Me._pnlList_1 = New AxThreed.AxSSPanel()
        Me._pnlList_2 = New AxThreed.AxSSPanel()
        Me._pnlList_3 = New AxThreed.AxSSPanel()
        Me.mnuAddNew = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuCompare = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuDelete = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuHide = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuProperties = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuRemove = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuRename = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuShowHidden = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picIcon = New System.Windows.Forms.PictureBox()
        Me.MainMenu1.SuspendLayout()
        CType(Me.tbrPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbrPro.SuspendLayout()
        CType(Me.sbrPro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imlProToolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TList_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TList_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TList_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TList_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._pnlList_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._pnlList_0.SuspendLayout()
        CType(Me._pnlList_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._pnlList_1.SuspendLayout()
        CType(Me._pnlList_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._pnlList_2.SuspendLayout()
        CType(Me._pnlList_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._pnlList_3.SuspendLayout()
        CType(Me.mnuAddNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuCompare, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuHide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuRename, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuShowHidden, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuAnalysis, Me.mnuView, Me.mnuSettings, Me.mnuWindows, Me.mnuHelp, Me.mnuAutoEdit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(954, 24)
        Me.MainMenu1.TabIndex = 12
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewQue, Me.mnuSaveAnalysis, Me.mnuSep01, Me.mnuPrintAnalysis, Me.mnuSep02, Me.mnuRevertToBackup, Me.mnuCreateBackup, Me.mnuSep03, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuNewQue
        '
        Me.mnuNewQue.Name = "mnuNewQue"
        Me.mnuNewQue.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mnuNewQue.Size = New System.Drawing.Size(228, 22)
        Me.mnuNewQue.Text = "New &Questionnaire..."
        '
        'mnuSaveAnalysis
        '
        Me.mnuSaveAnalysis.Name = "mnuSaveAnalysis"
        Me.mnuSaveAnalysis.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSaveAnalysis.Size = New System.Drawing.Size(228, 22)
        Me.mnuSaveAnalysis.Text = "&Save Analysis"
        '
        'mnuSep01
        '
        Me.mnuSep01.Name = "mnuSep01"
        Me.mnuSep01.Size = New System.Drawing.Size(225, 6)
        '
        'mnuPrintAnalysis
        '
        Me.mnuPrintAnalysis.Name = "mnuPrintAnalysis"
        Me.mnuPrintAnalysis.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrintAnalysis.Size = New System.Drawing.Size(228, 22)
        Me.mnuPrintAnalysis.Text = "&Print Analysis"
        '
        'mnuSep02
        '
        Me.mnuSep02.Name = "mnuSep02"
        Me.mnuSep02.Size = New System.Drawing.Size(225, 6)
        '
        'mnuRevertToBackup
        '
        Me.mnuRevertToBackup.Name = "mnuRevertToBackup"
        Me.mnuRevertToBackup.Size = New System.Drawing.Size(228, 22)
        Me.mnuRevertToBackup.Text = "&Revert To Backup..."
        '
        'mnuCreateBackup
        '
        Me.mnuCreateBackup.Name = "mnuCreateBackup"
        Me.mnuCreateBackup.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mnuCreateBackup.Size = New System.Drawing.Size(228, 22)
        Me.mnuCreateBackup.Text = "Create &Backup..."
        '
        'mnuSep03
        '
        Me.mnuSep03.Name = "mnuSep03"
        Me.mnuSep03.Size = New System.Drawing.Size(225, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuExit.Size = New System.Drawing.Size(228, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuAnalysis
        '
        Me.mnuAnalysis.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGraph, Me.mnu2DPlot, Me.mnuSep04, Me.mnuProReports, Me.mnuTeamReports})
        Me.mnuAnalysis.Name = "mnuAnalysis"
        Me.mnuAnalysis.Size = New System.Drawing.Size(58, 20)
        Me.mnuAnalysis.Text = "&Analysis"
        '
        'mnuGraph
        '
        Me.mnuGraph.Enabled = False
        Me.mnuGraph.Name = "mnuGraph"
        Me.mnuGraph.Size = New System.Drawing.Size(156, 22)
        Me.mnuGraph.Text = "&Graph"
        '
        'mnu2DPlot
        '
        Me.mnu2DPlot.Enabled = False
        Me.mnu2DPlot.Name = "mnu2DPlot"
        Me.mnu2DPlot.Size = New System.Drawing.Size(156, 22)
        Me.mnu2DPlot.Text = "2D &Plot"
        '
        'mnuSep04
        '
        Me.mnuSep04.Name = "mnuSep04"
        Me.mnuSep04.Size = New System.Drawing.Size(153, 6)
        '
        'mnuProReports
        '
        Me.mnuProReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProSummary, Me.mnuShortReport, Me.mnuLongReport})
        Me.mnuProReports.Enabled = False
        Me.mnuProReports.Name = "mnuProReports"
        Me.mnuProReports.Size = New System.Drawing.Size(156, 22)
        Me.mnuProReports.Text = "Profile Reports"
        '
        'mnuProSummary
        '
        Me.mnuProSummary.Name = "mnuProSummary"
        Me.mnuProSummary.Size = New System.Drawing.Size(147, 22)
        Me.mnuProSummary.Text = "Summary"
        '
        'mnuShortReport
        '
        Me.mnuShortReport.Name = "mnuShortReport"
        Me.mnuShortReport.Size = New System.Drawing.Size(147, 22)
        Me.mnuShortReport.Text = "Short Report"
        '
        'mnuLongReport
        '
        Me.mnuLongReport.Name = "mnuLongReport"
        Me.mnuLongReport.Size = New System.Drawing.Size(147, 22)
        Me.mnuLongReport.Text = "Long Report"
        '
        'mnuTeamReports
        '
        Me.mnuTeamReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInteractions, Me.mnuStrengths, Me.mnuWeaknesses, Me.mnuAll})
        Me.mnuTeamReports.Enabled = False
        Me.mnuTeamReports.Name = "mnuTeamReports"
        Me.mnuTeamReports.Size = New System.Drawing.Size(156, 22)
        Me.mnuTeamReports.Text = "Team Reports"
        '
        'mnuInteractions
        '
        Me.mnuInteractions.Name = "mnuInteractions"
        Me.mnuInteractions.Size = New System.Drawing.Size(145, 22)
        Me.mnuInteractions.Text = "Interactions"
        '
        'mnuStrengths
        '
        Me.mnuStrengths.Name = "mnuStrengths"
        Me.mnuStrengths.Size = New System.Drawing.Size(145, 22)
        Me.mnuStrengths.Text = "Strengths"
        '
        'mnuWeaknesses
        '
        Me.mnuWeaknesses.Name = "mnuWeaknesses"
        Me.mnuWeaknesses.Size = New System.Drawing.Size(145, 22)
        Me.mnuWeaknesses.Text = "Weaknesses"
        '
        'mnuAll
        '
        Me.mnuAll.Name = "mnuAll"
        Me.mnuAll.Size = New System.Drawing.Size(145, 22)
        Me.mnuAll.Text = "All Reports"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProfileManager, Me.mnuSep06, Me.mnuShowTeams, Me.mnuShowUNorms, Me.mnuShowFNorms, Me.mnuSep07, Me.mnuRefresh})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, 20)
        Me.mnuView.Text = "&View"
        '
        'mnuProfileManager
        '
        Me.mnuProfileManager.Name = "mnuProfileManager"
        Me.mnuProfileManager.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.mnuProfileManager.Size = New System.Drawing.Size(200, 22)
        Me.mnuProfileManager.Text = "Profile &Manager"
        '
        'mnuSep06
        '
        Me.mnuSep06.Name = "mnuSep06"
        Me.mnuSep06.Size = New System.Drawing.Size(197, 6)
        '
        'mnuShowTeams
        '
        Me.mnuShowTeams.Enabled = False
        Me.mnuShowTeams.Name = "mnuShowTeams"
        Me.mnuShowTeams.Size = New System.Drawing.Size(200, 22)
        Me.mnuShowTeams.Text = "&Teams"
        '
        'mnuShowUNorms
        '
        Me.mnuShowUNorms.Name = "mnuShowUNorms"
        Me.mnuShowUNorms.Size = New System.Drawing.Size(200, 22)
        Me.mnuShowUNorms.Text = "&User Norms"
        '
        'mnuShowFNorms
        '
        Me.mnuShowFNorms.Name = "mnuShowFNorms"
        Me.mnuShowFNorms.Size = New System.Drawing.Size(200, 22)
        Me.mnuShowFNorms.Text = "&Fixed Norms"
        '
        'mnuSep07
        '
        Me.mnuSep07.Name = "mnuSep07"
        Me.mnuSep07.Size = New System.Drawing.Size(197, 6)
        '
        'mnuRefresh
        '
        Me.mnuRefresh.Name = "mnuRefresh"
        Me.mnuRefresh.Size = New System.Drawing.Size(200, 22)
        Me.mnuRefresh.Text = "&Refresh"
        '
        'mnuSettings
        '
        Me.mnuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUserSet, Me.mnuSuperSet})
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(58, 20)
        Me.mnuSettings.Text = "&Settings"
        '
        'mnuUserSet
        '
        Me.mnuUserSet.Name = "mnuUserSet"
        Me.mnuUserSet.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mnuUserSet.Size = New System.Drawing.Size(174, 22)
        Me.mnuUserSet.Text = "Use&r"
        '
        'mnuSuperSet
        '
        Me.mnuSuperSet.Name = "mnuSuperSet"
        Me.mnuSuperSet.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.mnuSuperSet.Size = New System.Drawing.Size(174, 22)
        Me.mnuSuperSet.Text = "Sup&ervisor"
        '
        'mnuWindows
        '
        Me.mnuWindows.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCascade, Me.mnuTileHorz, Me.mnuTileVert, Me.mnuSep05, Me.mnuCloseAll})
        Me.mnuWindows.Name = "mnuWindows"
        Me.mnuWindows.Size = New System.Drawing.Size(62, 20)
        Me.mnuWindows.Text = "&Windows"
        '
        'mnuCascade
        '
        Me.mnuCascade.Name = "mnuCascade"
        Me.mnuCascade.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuCascade.Size = New System.Drawing.Size(191, 22)
        Me.mnuCascade.Text = "Casca&de"
        '
        'mnuTileHorz
        '
        Me.mnuTileHorz.Name = "mnuTileHorz"
        Me.mnuTileHorz.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnuTileHorz.Size = New System.Drawing.Size(191, 22)
        Me.mnuTileHorz.Text = "Tile &Horizontal"
        '
        'mnuTileVert
        '
        Me.mnuTileVert.Name = "mnuTileVert"
        Me.mnuTileVert.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.mnuTileVert.Size = New System.Drawing.Size(191, 22)
        Me.mnuTileVert.Text = "Tile Vertica&l"
        '
        'mnuSep05
        '
        Me.mnuSep05.Name = "mnuSep05"
        Me.mnuSep05.Size = New System.Drawing.Size(188, 6)
        '
        'mnuCloseAll
        '
        Me.mnuCloseAll.Name = "mnuCloseAll"
        Me.mnuCloseAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuCloseAll.Size = New System.Drawing.Size(191, 22)
        Me.mnuCloseAll.Text = "Close &All"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptions, Me.mnuTutorial, Me.mnuContents, Me.mnuAboutDALDAREL})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuOptions
        '
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOptions.Size = New System.Drawing.Size(249, 22)
        Me.mnuOptions.Text = "&Options"
        '
        'mnuTutorial
        '
        Me.mnuTutorial.Name = "mnuTutorial"
        Me.mnuTutorial.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mnuTutorial.Size = New System.Drawing.Size(249, 22)
        Me.mnuTutorial.Text = "&Tutorial"
        '
        'mnuContents
        '
        Me.mnuContents.Name = "mnuContents"
        Me.mnuContents.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuContents.Size = New System.Drawing.Size(249, 22)
        Me.mnuContents.Text = "&Help"
        '
        'mnuAboutDALDAREL
        '
        Me.mnuAboutDALDAREL.Name = "mnuAboutDALDAREL"
        Me.mnuAboutDALDAREL.Size = New System.Drawing.Size(249, 22)
        Me.mnuAboutDALDAREL.Text = "About Learning Styles Software..."
        '
        'mnuAutoEdit
        '
        Me.mnuAutoEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuAddNew_0, Me._mnuAddNew_1, Me._mnuAddNew_2, Me.mnuNewQ, Me._mnuCompare_0, Me._mnuCompare_1, Me._mnuCompare_2, Me._mnuCompare_3, Me._mnuRename_0, Me._mnuRename_1, Me._mnuRename_2, Me._mnuRemove_0, Me._mnuRemove_1, Me._mnuRemove_2, Me._mnuDelete_0, Me._mnuDelete_1, Me._mnuDelete_2, Me._mnuHide_0, Me._mnuHide_1, Me._mnuHide_2, Me._mnuHide_3, Me._mnuProperties_0, Me._mnuProperties_2, Me._mnuProperties_3, Me.mnuSep08, Me._mnuShowHidden_0, Me._mnuShowHidden_1, Me._mnuShowHidden_2, Me._mnuShowHidden_3, Me.mnuFix})
        Me.mnuAutoEdit.Name = "mnuAutoEdit"
        Me.mnuAutoEdit.Size = New System.Drawing.Size(63, 20)
        Me.mnuAutoEdit.Text = "Auto &Edit"
        Me.mnuAutoEdit.Visible = False
        '
        '_mnuAddNew_0
        '
        Me.mnuAddNew.SetIndex(Me._mnuAddNew_0, CType(0, Short))
        Me._mnuAddNew_0.Name = "_mnuAddNew_0"
        Me._mnuAddNew_0.Size = New System.Drawing.Size(176, 22)
        Me._mnuAddNew_0.Text = "&Add New"
        '
        '_mnuAddNew_1
        '
        Me.mnuAddNew.SetIndex(Me._mnuAddNew_1, CType(1, Short))
        Me._mnuAddNew_1.Name = "_mnuAddNew_1"
        Me._mnuAddNew_1.Size = New System.Drawing.Size(176, 22)
        Me._mnuAddNew_1.Text = "&Add New"
        '
        '_mnuAddNew_2
        '
        Me.mnuAddNew.SetIndex(Me._mnuAddNew_2, CType(2, Short))
        Me._mnuAddNew_2.Name = "_mnuAddNew_2"
        Me._mnuAddNew_2.Size = New System.Drawing.Size(176, 22)
        Me._mnuAddNew_2.Text = "&Add New"
        '
        'mnuNewQ
        '
        Me.mnuNewQ.Name = "mnuNewQ"
        Me.mnuNewQ.Size = New System.Drawing.Size(176, 22)
        Me.mnuNewQ.Text = "New &Questionnaire"
        '
        '_mnuCompare_0
        '
        Me.mnuCompare.SetIndex(Me._mnuCompare_0, CType(0, Short))
        Me._mnuCompare_0.Name = "_mnuCompare_0"
        Me._mnuCompare_0.Size = New System.Drawing.Size(176, 22)
        Me._mnuCompare_0.Text = "&Compare"
        '
        '_mnuCompare_1
        '
        Me.mnuCompare.SetIndex(Me._mnuCompare_1, CType(1, Short))
        Me._mnuCompare_1.Name = "_mnuCompare_1"
        Me._mnuCompare_1.Size = New System.Drawing.Size(176, 22)
        Me._mnuCompare_1.Text = "&Compare"
        '
        '_mnuCompare_2
        '
        Me.mnuCompare.SetIndex(Me._mnuCompare_2, CType(2, Short))
        Me._mnuCompare_2.Name = "_mnuCompare_2"
        Me._mnuCompare_2.Size = New System.Drawing.Size(176, 22)
        Me._mnuCompare_2.Text = "&Compare"
        '
        '_mnuCompare_3
        '
        Me.mnuCompare.SetIndex(Me._mnuCompare_3, CType(3, Short))
        Me._mnuCompare_3.Name = "_mnuCompare_3"
        Me._mnuCompare_3.Size = New System.Drawing.Size(176, 22)
        Me._mnuCompare_3.Text = "&Compare"
        '
        '_mnuRename_0
        '
        Me.mnuRename.SetIndex(Me._mnuRename_0, CType(0, Short))
        Me._mnuRename_0.Name = "_mnuRename_0"
        Me._mnuRename_0.Size = New System.Drawing.Size(176, 22)
        Me._mnuRename_0.Text = "Re&name"
        '
        '_mnuRename_1
        '
        Me.mnuRename.SetIndex(Me._mnuRename_1, CType(1, Short))
        Me._mnuRename_1.Name = "_mnuRename_1"
        Me._mnuRename_1.Size = New System.Drawing.Size(176, 22)
        Me._mnuRename_1.Text = "Re&name"
        '
        '_mnuRename_2
        '
        Me.mnuRename.SetIndex(Me._mnuRename_2, CType(2, Short))
        Me._mnuRename_2.Name = "_mnuRename_2"
        Me._mnuRename_2.Size = New System.Drawing.Size(176, 22)
        Me._mnuRename_2.Text = "Re&name"
        '
        '_mnuRemove_0
        '
        Me.mnuRemove.SetIndex(Me._mnuRemove_0, CType(0, Short))
        Me._mnuRemove_0.Name = "_mnuRemove_0"
        Me._mnuRemove_0.Size = New System.Drawing.Size(176, 22)
        Me._mnuRemove_0.Text = "Re&move"
        '
        '_mnuRemove_1
        '
        Me.mnuRemove.SetIndex(Me._mnuRemove_1, CType(1, Short))
        Me._mnuRemove_1.Name = "_mnuRemove_1"
        Me._mnuRemove_1.Size = New System.Drawing.Size(176, 22)
        Me._mnuRemove_1.Text = "Re&move"
        '
        '_mnuRemove_2
        '
        Me.mnuRemove.SetIndex(Me._mnuRemove_2, CType(2, Short))
        Me._mnuRemove_2.Name = "_mnuRemove_2"
        Me._mnuRemove_2.Size = New System.Drawing.Size(176, 22)
        Me._mnuRemove_2.Text = "Re&move "
        '
        '_mnuDelete_0
        '
        Me.mnuDelete.SetIndex(Me._mnuDelete_0, CType(0, Short))
        Me._mnuDelete_0.Name = "_mnuDelete_0"
        Me._mnuDelete_0.Size = New System.Drawing.Size(176, 22)
        Me._mnuDelete_0.Text = "&Delete"
        '
        '_mnuDelete_1
        '
        Me.mnuDelete.SetIndex(Me._mnuDelete_1, CType(1, Short))
        Me._mnuDelete_1.Name = "_mnuDelete_1"
        Me._mnuDelete_1.Size = New System.Drawing.Size(176, 22)
        Me._mnuDelete_1.Text = "&Delete"
        '
        '_mnuDelete_2
        '
        Me.mnuDelete.SetIndex(Me._mnuDelete_2, CType(2, Short))
        Me._mnuDelete_2.Name = "_mnuDelete_2"
        Me._mnuDelete_2.Size = New System.Drawing.Size(176, 22)
        Me._mnuDelete_2.Text = "&Delete"
        '
        '_mnuHide_0
        '
        Me.mnuHide.SetIndex(Me._mnuHide_0, CType(0, Short))
        Me._mnuHide_0.Name = "_mnuHide_0"
        Me._mnuHide_0.Size = New System.Drawing.Size(176, 22)
        Me._mnuHide_0.Text = "&Hide"
        '
        '_mnuHide_1
        '
        Me.mnuHide.SetIndex(Me._mnuHide_1, CType(1, Short))
        Me._mnuHide_1.Name = "_mnuHide_1"
        Me._mnuHide_1.Size = New System.Drawing.Size(176, 22)
        Me._mnuHide_1.Text = "&Hide"
        '
        '_mnuHide_2
        '
        Me.mnuHide.SetIndex(Me._mnuHide_2, CType(2, Short))
        Me._mnuHide_2.Name = "_mnuHide_2"
        Me._mnuHide_2.Size = New System.Drawing.Size(176, 22)
        Me._mnuHide_2.Text = "&Hide"
        '
        '_mnuHide_3
        '
        Me.mnuHide.SetIndex(Me._mnuHide_3, CType(3, Short))
        Me._mnuHide_3.Name = "_mnuHide_3"
        Me._mnuHide_3.Size = New System.Drawing.Size(176, 22)
        Me._mnuHide_3.Text = "&Hide"
        '
        '_mnuProperties_0
        '
        Me.mnuProperties.SetIndex(Me._mnuProperties_0, CType(0, Short))
        Me._mnuProperties_0.Name = "_mnuProperties_0"
        Me._mnuProperties_0.Size = New System.Drawing.Size(176, 22)
        Me._mnuProperties_0.Text = "&Properties"
        '
        '_mnuProperties_2
        '
        Me.mnuProperties.SetIndex(Me._mnuProperties_2, CType(2, Short))
        Me._mnuProperties_2.Name = "_mnuProperties_2"
        Me._mnuProperties_2.Size = New System.Drawing.Size(176, 22)
        Me._mnuProperties_2.Text = "&Properties"
        '
        '_mnuProperties_3
        '
        Me.mnuProperties.SetIndex(Me._mnuProperties_3, CType(3, Short))
        Me._mnuProperties_3.Name = "_mnuProperties_3"
        Me._mnuProperties_3.Size = New System.Drawing.Size(176, 22)
        Me._mnuProperties_3.Text = "&Properties"
        '
        'mnuSep08
        '
        Me.mnuSep08.Name = "mnuSep08"
        Me.mnuSep08.Size = New System.Drawing.Size(173, 6)
        '
        '_mnuShowHidden_0
        '
        Me.mnuShowHidden.SetIndex(Me._mnuShowHidden_0, CType(0, Short))
        Me._mnuShowHidden_0.Name = "_mnuShowHidden_0"
        Me._mnuShowHidden_0.Size = New System.Drawing.Size(176, 22)
        Me._mnuShowHidden_0.Text = "&Show Hidden"
        '
        '_mnuShowHidden_1
        '
        Me.mnuShowHidden.SetIndex(Me._mnuShowHidden_1, CType(1, Short))
        Me._mnuShowHidden_1.Name = "_mnuShowHidden_1"
        Me._mnuShowHidden_1.Size = New System.Drawing.Size(176, 22)
        Me._mnuShowHidden_1.Text = "&Show Hidden"
        '
        '_mnuShowHidden_2
        '
        Me.mnuShowHidden.SetIndex(Me._mnuShowHidden_2, CType(2, Short))
        Me._mnuShowHidden_2.Name = "_mnuShowHidden_2"
        Me._mnuShowHidden_2.Size = New System.Drawing.Size(176, 22)
        Me._mnuShowHidden_2.Text = "&Show Hidden"
        '
        '_mnuShowHidden_3
        '
        Me.mnuShowHidden.SetIndex(Me._mnuShowHidden_3, CType(3, Short))
        Me._mnuShowHidden_3.Name = "_mnuShowHidden_3"
        Me._mnuShowHidden_3.Size = New System.Drawing.Size(176, 22)
        Me._mnuShowHidden_3.Text = "&Show Hidden"
        '
        'mnuFix
        '
        Me.mnuFix.Name = "mnuFix"
        Me.mnuFix.Size = New System.Drawing.Size(176, 22)
        Me.mnuFix.Text = "&Fixate"
        Me.mnuFix.Visible = False
        '
        'tbrPro
        '
        Me.tbrPro.Controls.Add(Me.Command3)
        Me.tbrPro.Controls.Add(Me.Command2)
        Me.tbrPro.Controls.Add(Me.Command1)
        Me.tbrPro.Dock = System.Windows.Forms.DockStyle.Top
        Me.tbrPro.Location = New System.Drawing.Point(0, 24)
        Me.tbrPro.Name = "tbrPro"
        Me.tbrPro.OcxState = CType(resources.GetObject("tbrPro.OcxState"), System.Windows.Forms.AxHost.State)
        Me.tbrPro.Size = New System.Drawing.Size(954, 28)
        Me.tbrPro.TabIndex = 0
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(320, 0)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(129, 25)
        Me.Command3.TabIndex = 13
        Me.Command3.Text = "Profile Manager Help"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(448, 0)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(121, 25)
        Me.Command2.TabIndex = 12
        Me.Command2.Text = "Import Profile from .txt"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(424, 200)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(73, 25)
        Me.Command1.TabIndex = 11
        Me.Command1.Text = "Help"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'sbrPro
        '
        Me.sbrPro.AllowDrop = True
        Me.sbrPro.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.sbrPro.Location = New System.Drawing.Point(0, 636)
        Me.sbrPro.Name = "sbrPro"
        Me.sbrPro.OcxState = CType(resources.GetObject("sbrPro.OcxState"), System.Windows.Forms.AxHost.State)
        Me.sbrPro.Size = New System.Drawing.Size(954, 26)
        Me.sbrPro.TabIndex = 9
        '
        'imlProToolbar
        '
        Me.imlProToolbar.Enabled = True
        Me.imlProToolbar.Location = New System.Drawing.Point(0, 48)
        Me.imlProToolbar.Name = "imlProToolbar"
        Me.imlProToolbar.OcxState = CType(resources.GetObject("imlProToolbar.OcxState"), System.Windows.Forms.AxHost.State)
        Me.imlProToolbar.Size = New System.Drawing.Size(38, 38)
        Me.imlProToolbar.TabIndex = 11
        '
        '_TList_0
        '
        Me._TList_0.AllowDrop = True
        Me.TList.SetIndex(Me._TList_0, 0)
        Me._TList_0.Location = New System.Drawing.Point(3, 3)
        Me._TList_0.Name = "_TList_0"
        Me._TList_0.OcxState = CType(resources.GetObject("_TList_0.OcxState"), System.Windows.Forms.AxHost.State)
        Me._TList_0.Size = New System.Drawing.Size(99, 187)
        Me._TList_0.TabIndex = 1
        Me._TList_0.Visible = False
        '
        '_TList_1
        '
        Me._TList_1.AllowDrop = True
        Me.TList.SetIndex(Me._TList_1, 1)
        Me._TList_1.Location = New System.Drawing.Point(3, 3)
        Me._TList_1.Name = "_TList_1"
        Me._TList_1.OcxState = CType(resources.GetObject("_TList_1.OcxState"), System.Windows.Forms.AxHost.State)
        Me._TList_1.Size = New System.Drawing.Size(99, 187)
        Me._TList_1.TabIndex = 2
        Me._TList_1.Visible = False
        '
        '_TList_2
        '
        Me._TList_2.AllowDrop = True
        Me.TList.SetIndex(Me._TList_2, 2)
        Me._TList_2.Location = New System.Drawing.Point(3, 3)
        Me._TList_2.Name = "_TList_2"
        Me._TList_2.OcxState = CType(resources.GetObject("_TList_2.OcxState"), System.Windows.Forms.AxHost.State)
        Me._TList_2.Size = New System.Drawing.Size(99, 187)
        Me._TList_2.TabIndex = 3
        Me._TList_2.Visible = False
        '
        '_TList_3
        '
        Me._TList_3.AllowDrop = True
        Me.TList.SetIndex(Me._TList_3, 3)
        Me._TList_3.Location = New System.Drawing.Point(3, 3)
        Me._TList_3.Name = "_TList_3"
        Me._TList_3.OcxState = CType(resources.GetObject("_TList_3.OcxState"), System.Windows.Forms.AxHost.State)
        Me._TList_3.Size = New System.Drawing.Size(99, 187)
        Me._TList_3.TabIndex = 4
        Me._TList_3.Visible = False
        '
        '_pnlList_0
        '
        Me._pnlList_0.Controls.Add(Me._TList_0)
        Me.pnlList.SetIndex(Me._pnlList_0, 0)
        Me._pnlList_0.Location = New System.Drawing.Point(3, 31)
        Me._pnlList_0.Name = "_pnlList_0"
        Me._pnlList_0.OcxState = CType(resources.GetObject("_pnlList_0.OcxState"), System.Windows.Forms.AxHost.State)
        Me._pnlList_0.Size = New System.Drawing.Size(105, 193)
        Me._pnlList_0.TabIndex = 9
        Me._pnlList_0.Visible = False
        '
        '_pnlList_1
        '
        Me._pnlList_1.Controls.Add(Me._TList_1)
        Me.pnlList.SetIndex(Me._pnlList_1, 1)
        Me._pnlList_1.Location = New System.Drawing.Point(11, 31)
        Me._pnlList_1.Name = "_pnlList_1"
        Me._pnlList_1.OcxState = CType(resources.GetObject("_pnlList_1.OcxState"), System.Windows.Forms.AxHost.State)
        Me._pnlList_1.Size = New System.Drawing.Size(105, 193)
        Me._pnlList_1.TabIndex = 10
        Me._pnlList_1.Visible = False
        '
        '_pnlList_2
        '
        Me._pnlList_2.Controls.Add(Me._TList_2)
        Me.pnlList.SetIndex(Me._pnlList_2, 2)
        Me._pnlList_2.Location = New System.Drawing.Point(19, 31)
        Me._pnlList_2.Name = "_pnlList_2"
        Me._pnlList_2.OcxState = CType(resources.GetObject("_pnlList_2.OcxState"), System.Windows.Forms.AxHost.State)
        Me._pnlList_2.Size = New System.Drawing.Size(105, 193)
        Me._pnlList_2.TabIndex = 11
        Me._pnlList_2.Visible = False
        '
        '_pnlList_3
        '
        Me._pnlList_3.Controls.Add(Me._TList_3)
        Me.pnlList.SetIndex(Me._pnlList_3, 3)
        Me._pnlList_3.Location = New System.Drawing.Point(27, 31)
        Me._pnlList_3.Name = "_pnlList_3"
        Me._pnlList_3.OcxState = CType(resources.GetObject("_pnlList_3.OcxState"), System.Windows.Forms.AxHost.State)
        Me._pnlList_3.Size = New System.Drawing.Size(105, 193)
        Me._pnlList_3.TabIndex = 12
        Me._pnlList_3.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me._pnlList_0)
        Me.Panel1.Controls.Add(Me._pnlList_1)
        Me.Panel1.Controls.Add(Me._pnlList_2)
        Me.Panel1.Controls.Add(Me._pnlList_3)
        Me.Panel1.Controls.Add(Me.picIcon)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(954, 638)
        Me.Panel1.TabIndex = 13
        '
        'picIcon
        '
        Me.picIcon.BackColor = System.Drawing.SystemColors.Window
        Me.picIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.picIcon.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picIcon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picIcon.Location = New System.Drawing.Point(138, 64)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picIcon.Size = New System.Drawing.Size(25, 25)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picIcon.TabIndex = 13
        Me.picIcon.TabStop = False
        Me.picIcon.Visible = False
        '
        'frmPro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(954, 662)
        Me.Controls.Add(Me.tbrPro)
        Me.Controls.Add(Me.sbrPro)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.imlProToolbar)
        Me.Controls.Add(Me.MainMenu1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(177, 109)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPro"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Profile Manager"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.tbrPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbrPro.ResumeLayout(False)
        CType(Me.sbrPro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imlProToolbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TList_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TList_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TList_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TList_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._pnlList_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._pnlList_0.ResumeLayout(False)
        CType(Me._pnlList_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._pnlList_1.ResumeLayout(False)
        CType(Me._pnlList_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me._pnlList_2.ResumeLayout(False)
        CType(Me._pnlList_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me._pnlList_3.ResumeLayout(False)
        CType(Me.mnuAddNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuCompare, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuHide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuRename, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuShowHidden, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
