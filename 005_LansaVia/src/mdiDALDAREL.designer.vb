<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mdiDALDAREL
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
    Public WithEvents mnuNewQue As ToolStripMenuItem
    Public WithEvents mnuImport As ToolStripMenuItem
    Public WithEvents mnuSaveAnalysis As ToolStripMenuItem
    Public WithEvents mnuSep01 As ToolStripSeparator
    Public WithEvents mnuPrintAnalysis As ToolStripMenuItem
    Public WithEvents _mnuSep04_3 As ToolStripSeparator
    Public WithEvents mnuRevertToBackup As ToolStripMenuItem
    Public WithEvents mnuCreateBackup As ToolStripMenuItem
    Public WithEvents mnuSep02 As ToolStripSeparator
    Public WithEvents mnuExit As ToolStripMenuItem
    Public WithEvents mnuFile As ToolStripMenuItem
    Public WithEvents mnuProfileManager As ToolStripMenuItem
    Public WithEvents mnuView As ToolStripMenuItem
    Public WithEvents mnuUserSet As ToolStripMenuItem
    Public WithEvents mnuSuperSet As ToolStripMenuItem
    Public WithEvents mnuSettings As ToolStripMenuItem
    Public WithEvents mnuCascade As ToolStripMenuItem
    Public WithEvents mnuTileHorz As ToolStripMenuItem
    Public WithEvents mnuTileVert As ToolStripMenuItem
    Public WithEvents mnuSep03 As ToolStripSeparator
    Public WithEvents mnuCloseAll As ToolStripMenuItem
    Public WithEvents mnuWindows As ToolStripMenuItem
    Public WithEvents mnuOptionss As ToolStripMenuItem
    Public WithEvents mnuTutorial As ToolStripMenuItem
    Public WithEvents mnuContents As ToolStripMenuItem
    Public WithEvents mnuAboutDALDAREL As ToolStripMenuItem
    Public WithEvents mnuHelp As ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents tbrDALDAREL As AxComctlLib.AxToolbar
    Public WithEvents tmrOpenDB As System.Windows.Forms.Timer
    Public cdgOSPOpen As System.Windows.Forms.OpenFileDialog
    Public cdgOSPSave As System.Windows.Forms.SaveFileDialog
    Public cdgOSPFont As System.Windows.Forms.FontDialog
    Public cdgOSPColor As System.Windows.Forms.ColorDialog
    Public cdgOSPPrint As System.Windows.Forms.PrintDialog
    Public WithEvents imlIcons As AxComctlLib.AxImageList
    Public WithEvents imlListImage As AxComctlLib.AxImageList
    Public WithEvents ImageList1 As AxComctlLib.AxImageList
    Public WithEvents mnuSep04 As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mdiDALDAREL))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewQue = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveAnalysis = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSep01 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrintAnalysis = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuSep04_3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuRevertToBackup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCreateBackup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSep02 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProfileManager = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUserSet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSuperSet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindows = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCascade = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTileHorz = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTileVert = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSep03 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCloseAll = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOptionss = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTutorial = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuContents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAboutDALDAREL = New System.Windows.Forms.ToolStripMenuItem
        Me.tbrDALDAREL = New AxComctlLib.AxToolbar
        Me.tmrOpenDB = New System.Windows.Forms.Timer(Me.components)
        Me.cdgOSPOpen = New System.Windows.Forms.OpenFileDialog
        Me.cdgOSPSave = New System.Windows.Forms.SaveFileDialog
        Me.cdgOSPFont = New System.Windows.Forms.FontDialog
        Me.cdgOSPColor = New System.Windows.Forms.ColorDialog
        Me.cdgOSPPrint = New System.Windows.Forms.PrintDialog
        Me.imlIcons = New AxComctlLib.AxImageList
        Me.imlListImage = New AxComctlLib.AxImageList
        Me.ImageList1 = New AxComctlLib.AxImageList
        Me.mnuSep04 = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.MainMenu1.SuspendLayout()
        CType(Me.tbrDALDAREL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imlIcons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imlListImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuSep04, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuSettings, Me.mnuWindows, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(697, 24)
        Me.MainMenu1.TabIndex = 4
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewQue, Me.mnuImport, Me.mnuSaveAnalysis, Me.mnuSep01, Me.mnuPrintAnalysis, Me._mnuSep04_3, Me.mnuRevertToBackup, Me.mnuCreateBackup, Me.mnuSep02, Me.mnuExit})
        Me.mnuFile.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuNewQue
        '
        Me.mnuNewQue.Name = "mnuNewQue"
        Me.mnuNewQue.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mnuNewQue.Size = New System.Drawing.Size(255, 22)
        Me.mnuNewQue.Text = "New &Questionnaire..."
        '
        'mnuImport
        '
        Me.mnuImport.Name = "mnuImport"
        Me.mnuImport.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mnuImport.Size = New System.Drawing.Size(255, 22)
        Me.mnuImport.Text = "&Import Profile from Text File"
        '
        'mnuSaveAnalysis
        '
        Me.mnuSaveAnalysis.Name = "mnuSaveAnalysis"
        Me.mnuSaveAnalysis.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSaveAnalysis.Size = New System.Drawing.Size(255, 22)
        Me.mnuSaveAnalysis.Text = "&Save Analysis"
        '
        'mnuSep01
        '
        Me.mnuSep01.Name = "mnuSep01"
        Me.mnuSep01.Size = New System.Drawing.Size(252, 6)
        '
        'mnuPrintAnalysis
        '
        Me.mnuPrintAnalysis.Name = "mnuPrintAnalysis"
        Me.mnuPrintAnalysis.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrintAnalysis.Size = New System.Drawing.Size(255, 22)
        Me.mnuPrintAnalysis.Text = "&Print Analysis"
        '
        '_mnuSep04_3
        '
        Me._mnuSep04_3.Name = "_mnuSep04_3"
        Me._mnuSep04_3.Size = New System.Drawing.Size(252, 6)
        '
        'mnuRevertToBackup
        '
        Me.mnuRevertToBackup.Name = "mnuRevertToBackup"
        Me.mnuRevertToBackup.Size = New System.Drawing.Size(255, 22)
        Me.mnuRevertToBackup.Text = "&Revert To Backup..."
        '
        'mnuCreateBackup
        '
        Me.mnuCreateBackup.Name = "mnuCreateBackup"
        Me.mnuCreateBackup.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mnuCreateBackup.Size = New System.Drawing.Size(255, 22)
        Me.mnuCreateBackup.Text = "Create &Backup..."
        '
        'mnuSep02
        '
        Me.mnuSep02.Name = "mnuSep02"
        Me.mnuSep02.Size = New System.Drawing.Size(252, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuExit.Size = New System.Drawing.Size(255, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProfileManager})
        Me.mnuView.MergeAction = System.Windows.Forms.MergeAction.Remove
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
        'mnuSettings
        '
        Me.mnuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUserSet, Me.mnuSuperSet})
        Me.mnuSettings.MergeAction = System.Windows.Forms.MergeAction.Remove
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
        Me.mnuWindows.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCascade, Me.mnuTileHorz, Me.mnuTileVert, Me.mnuSep03, Me.mnuCloseAll})
        Me.mnuWindows.MergeAction = System.Windows.Forms.MergeAction.Remove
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
        'mnuSep03
        '
        Me.mnuSep03.Name = "mnuSep03"
        Me.mnuSep03.Size = New System.Drawing.Size(188, 6)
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
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptionss, Me.mnuTutorial, Me.mnuContents, Me.mnuAboutDALDAREL})
        Me.mnuHelp.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuOptionss
        '
        Me.mnuOptionss.Name = "mnuOptionss"
        Me.mnuOptionss.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOptionss.Size = New System.Drawing.Size(249, 22)
        Me.mnuOptionss.Text = "&Options"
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
        'tbrDALDAREL
        '
        Me.tbrDALDAREL.Dock = System.Windows.Forms.DockStyle.Top
        Me.tbrDALDAREL.Location = New System.Drawing.Point(0, 24)
        Me.tbrDALDAREL.Name = "tbrDALDAREL"
        Me.tbrDALDAREL.OcxState = CType(resources.GetObject("tbrDALDAREL.OcxState"), System.Windows.Forms.AxHost.State)
        Me.tbrDALDAREL.Size = New System.Drawing.Size(697, 26)
        Me.tbrDALDAREL.TabIndex = 0
        '
        'tmrOpenDB
        '
        Me.tmrOpenDB.Interval = 2000
        '
        'imlIcons
        '
        Me.imlIcons.Enabled = True
        Me.imlIcons.Location = New System.Drawing.Point(352, 48)
        Me.imlIcons.Name = "imlIcons"
        Me.imlIcons.OcxState = CType(resources.GetObject("imlIcons.OcxState"), System.Windows.Forms.AxHost.State)
        Me.imlIcons.Size = New System.Drawing.Size(38, 38)
        Me.imlIcons.TabIndex = 1
        '
        'imlListImage
        '
        Me.imlListImage.Enabled = True
        Me.imlListImage.Location = New System.Drawing.Point(392, 48)
        Me.imlListImage.Name = "imlListImage"
        Me.imlListImage.OcxState = CType(resources.GetObject("imlListImage.OcxState"), System.Windows.Forms.AxHost.State)
        Me.imlListImage.Size = New System.Drawing.Size(38, 38)
        Me.imlListImage.TabIndex = 2
        '
        'ImageList1
        '
        Me.ImageList1.Enabled = True
        Me.ImageList1.Location = New System.Drawing.Point(432, 48)
        Me.ImageList1.Name = "ImageList1"
        Me.ImageList1.OcxState = CType(resources.GetObject("ImageList1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ImageList1.Size = New System.Drawing.Size(38, 38)
        Me.ImageList1.TabIndex = 3
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'mdiDALDAREL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.LSSP1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(697, 499)
        Me.Controls.Add(Me.tbrDALDAREL)
        Me.Controls.Add(Me.imlIcons)
        Me.Controls.Add(Me.imlListImage)
        Me.Controls.Add(Me.ImageList1)
        Me.Controls.Add(Me.MainMenu1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(137, 158)
        Me.Name = "mdiDALDAREL"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "DALDAREL Pro V6 (UK)"
        Me.TransparencyKey = System.Drawing.Color.White
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.tbrDALDAREL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imlIcons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imlListImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuSep04, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
#End Region 
End Class
