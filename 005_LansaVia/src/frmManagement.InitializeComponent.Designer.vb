Partial Class frmManagement
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmManagement))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuNewQue = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSaveAnalysis = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSep01 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuPrintAnalysis = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSep04 = New System.Windows.Forms.ToolStripSeparator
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
		Me.mnuTutorial = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuContents = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuAboutDALDAREL = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuAutoEdit = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuAddNewUser = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuUserProperties = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuUserEdit = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuUserSep01 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuUserDelete = New System.Windows.Forms.ToolStripMenuItem
		Me.Command1 = New System.Windows.Forms.Button
		Me._picManagement_0 = New System.Windows.Forms.Panel
		Me._cmdUpdateResponse_1 = New System.Windows.Forms.Button
		Me._cmdUpdateResponse_4 = New System.Windows.Forms.Button
		Me._cmdUpdateResponse_3 = New System.Windows.Forms.Button
		Me._cmdUpdateResponse_2 = New System.Windows.Forms.Button
		Me._txtRegister_13 = New System.Windows.Forms.TextBox
		Me._txtRegister_12 = New System.Windows.Forms.TextBox
		Me._txtRegister_11 = New System.Windows.Forms.TextBox
		Me._optUpdateType_0 = New System.Windows.Forms.RadioButton
		Me._txtRegister_5 = New System.Windows.Forms.TextBox
		Me._optUpdateType_1 = New System.Windows.Forms.RadioButton
		Me._txtRegister_10 = New System.Windows.Forms.TextBox
		Me._txtRegister_9 = New System.Windows.Forms.TextBox
		Me._txtRegister_8 = New System.Windows.Forms.TextBox
		Me._txtRegister_7 = New System.Windows.Forms.TextBox
		Me._txtRegister_6 = New System.Windows.Forms.TextBox
		Me._txtRegister_4 = New System.Windows.Forms.TextBox
		Me._txtRegister_3 = New System.Windows.Forms.TextBox
		Me._txtRegister_2 = New System.Windows.Forms.TextBox
		Me._txtRegister_1 = New System.Windows.Forms.TextBox
		Me._optUpdateType_2 = New System.Windows.Forms.RadioButton
		Me.Anim1 = New AxMSComCtl2.AxAnimation
		Me._txtRegister_0 = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me._lblRegistration_15 = New System.Windows.Forms.Label
		Me._lblRegistration_14 = New System.Windows.Forms.Label
		Me.lblCode = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me._lblRegistration_13 = New System.Windows.Forms.Label
		Me._lblRegistration_12 = New System.Windows.Forms.Label
		Me._lblRegistration_11 = New System.Windows.Forms.Label
		Me._lblRegistration_10 = New System.Windows.Forms.Label
		Me._lblRegistration_9 = New System.Windows.Forms.Label
		Me._lblRegistration_8 = New System.Windows.Forms.Label
		Me._lblRegistration_7 = New System.Windows.Forms.Label
		Me._lblRegistration_6 = New System.Windows.Forms.Label
		Me._lblRegistration_5 = New System.Windows.Forms.Label
		Me._lblRegistration_4 = New System.Windows.Forms.Label
		Me._lblRegistration_3 = New System.Windows.Forms.Label
		Me._lblRegistration_2 = New System.Windows.Forms.Label
		Me._lblRegistration_0 = New System.Windows.Forms.Label
		Me._lblRegistration_1 = New System.Windows.Forms.Label
		Me.tbsSuperSettings = New AxComctlLib.AxTabStrip
		Me._picManagement_1 = New System.Windows.Forms.Panel
		Me.Picture2 = New System.Windows.Forms.Panel
		Me.picLogo = New System.Windows.Forms.PictureBox
		Me.cmdContactDALDAREL = New System.Windows.Forms.Button
		Me.pnlUrl = New AxThreed.AxSSPanel
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me._Label4_0 = New System.Windows.Forms.Label
		Me._Label4_1 = New System.Windows.Forms.Label
		Me.imlIcon = New AxComctlLib.AxImageList
		Me._picManagement_2 = New System.Windows.Forms.Panel
		Me._cmdSuperSettings_0 = New System.Windows.Forms.Button
		Me._cmdSuperSettings_1 = New System.Windows.Forms.Button
		Me.pnlUser = New AxThreed.AxSSPanel
		Me.lstUser = New AxTListProLibCtl.AxTList
		Me.chkMultiUser = New System.Windows.Forms.CheckBox
		Me.lblPStatus = New System.Windows.Forms.Label
		Me.txtUpdateString = New System.Windows.Forms.TextBox
		Me.Inet1 = New AxInetCtlsObjects.AxInet
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.cmdSuperSettings = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.cmdUpdateResponse = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.lblRegistration = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.optUpdateType = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.picManagement = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.txtRegister = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.MainMenu1.SuspendLayout()
		Me._picManagement_0.SuspendLayout()
		CType(Me.Anim1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbsSuperSettings, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._picManagement_1.SuspendLayout()
		Me.Picture2.SuspendLayout()
		CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pnlUrl, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imlIcon, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._picManagement_2.SuspendLayout()
		CType(Me.pnlUser, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlUser.SuspendLayout()
		CType(Me.lstUser, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Inet1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmdSuperSettings, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmdUpdateResponse, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblRegistration, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optUpdateType, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picManagement, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtRegister, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line1})
		Me.ShapeContainer1.Size = New System.Drawing.Size(369, 593)
		Me.ShapeContainer1.TabIndex = 60
		Me.ShapeContainer1.TabStop = False
		'
		'Line1
		'
		Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.Name = "Line1"
		Me.Line1.X1 = 8
		Me.Line1.X2 = 352
		Me.Line1.Y1 = 240
		Me.Line1.Y2 = 240
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuSettings, Me.mnuWindows, Me.mnuHelp, Me.mnuAutoEdit})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(386, 24)
		Me.MainMenu1.TabIndex = 62
		'
		'mnuFile
		'
		Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewQue, Me.mnuSaveAnalysis, Me.mnuSep01, Me.mnuPrintAnalysis, Me.mnuSep04, Me.mnuRevertToBackup, Me.mnuCreateBackup, Me.mnuSep02, Me.mnuExit})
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
		'mnuSep04
		'
		Me.mnuSep04.Name = "mnuSep04"
		Me.mnuSep04.Size = New System.Drawing.Size(225, 6)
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
		'mnuSep02
		'
		Me.mnuSep02.Name = "mnuSep02"
		Me.mnuSep02.Size = New System.Drawing.Size(225, 6)
		'
		'mnuExit
		'
		Me.mnuExit.Name = "mnuExit"
		Me.mnuExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
		Me.mnuExit.Size = New System.Drawing.Size(228, 22)
		Me.mnuExit.Text = "E&xit"
		'
		'mnuView
		'
		Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProfileManager})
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
		Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTutorial, Me.mnuContents, Me.mnuAboutDALDAREL})
		Me.mnuHelp.Name = "mnuHelp"
		Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
		Me.mnuHelp.Text = "&Help"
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
		Me.mnuAutoEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddNewUser, Me.mnuUserProperties, Me.mnuUserEdit, Me.mnuUserSep01, Me.mnuUserDelete})
		Me.mnuAutoEdit.Name = "mnuAutoEdit"
		Me.mnuAutoEdit.Size = New System.Drawing.Size(60, 20)
		Me.mnuAutoEdit.Text = "AutoEdit"
		Me.mnuAutoEdit.Visible = False
		'
		'mnuAddNewUser
		'
		Me.mnuAddNewUser.Name = "mnuAddNewUser"
		Me.mnuAddNewUser.Size = New System.Drawing.Size(159, 22)
		Me.mnuAddNewUser.Text = "&Add New User"
		'
		'mnuUserProperties
		'
		Me.mnuUserProperties.Name = "mnuUserProperties"
		Me.mnuUserProperties.Size = New System.Drawing.Size(159, 22)
		Me.mnuUserProperties.Text = "&View Properties"
		'
		'mnuUserEdit
		'
		Me.mnuUserEdit.Name = "mnuUserEdit"
		Me.mnuUserEdit.Size = New System.Drawing.Size(159, 22)
		Me.mnuUserEdit.Text = "&Edit User"
		'
		'mnuUserSep01
		'
		Me.mnuUserSep01.Name = "mnuUserSep01"
		Me.mnuUserSep01.Size = New System.Drawing.Size(156, 6)
		'
		'mnuUserDelete
		'
		Me.mnuUserDelete.Name = "mnuUserDelete"
		Me.mnuUserDelete.Size = New System.Drawing.Size(159, 22)
		Me.mnuUserDelete.Text = "&Delete User"
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(312, 24)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(65, 25)
		Me.Command1.TabIndex = 60
		Me.Command1.Text = "Help"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'_picManagement_0
		'
		Me._picManagement_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._picManagement_0.Controls.Add(Me._cmdUpdateResponse_1)
		Me._picManagement_0.Controls.Add(Me._cmdUpdateResponse_4)
		Me._picManagement_0.Controls.Add(Me._cmdUpdateResponse_3)
		Me._picManagement_0.Controls.Add(Me._cmdUpdateResponse_2)
		Me._picManagement_0.Controls.Add(Me._txtRegister_13)
		Me._picManagement_0.Controls.Add(Me._txtRegister_12)
		Me._picManagement_0.Controls.Add(Me._txtRegister_11)
		Me._picManagement_0.Controls.Add(Me._optUpdateType_0)
		Me._picManagement_0.Controls.Add(Me._txtRegister_5)
		Me._picManagement_0.Controls.Add(Me._optUpdateType_1)
		Me._picManagement_0.Controls.Add(Me._txtRegister_10)
		Me._picManagement_0.Controls.Add(Me._txtRegister_9)
		Me._picManagement_0.Controls.Add(Me._txtRegister_8)
		Me._picManagement_0.Controls.Add(Me._txtRegister_7)
		Me._picManagement_0.Controls.Add(Me._txtRegister_6)
		Me._picManagement_0.Controls.Add(Me._txtRegister_4)
		Me._picManagement_0.Controls.Add(Me._txtRegister_3)
		Me._picManagement_0.Controls.Add(Me._txtRegister_2)
		Me._picManagement_0.Controls.Add(Me._txtRegister_1)
		Me._picManagement_0.Controls.Add(Me._optUpdateType_2)
		Me._picManagement_0.Controls.Add(Me.Anim1)
		Me._picManagement_0.Controls.Add(Me._txtRegister_0)
		Me._picManagement_0.Controls.Add(Me.Label1)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_15)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_14)
		Me._picManagement_0.Controls.Add(Me.lblCode)
		Me._picManagement_0.Controls.Add(Me.Label5)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_13)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_12)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_11)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_10)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_9)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_8)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_7)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_6)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_5)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_4)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_3)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_2)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_0)
		Me._picManagement_0.Controls.Add(Me._lblRegistration_1)
		Me._picManagement_0.Controls.Add(Me.ShapeContainer1)
		Me._picManagement_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picManagement_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._picManagement_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picManagement.SetIndex(Me._picManagement_0, CType(0, Short))
		Me._picManagement_0.Location = New System.Drawing.Point(8, 56)
		Me._picManagement_0.Name = "_picManagement_0"
		Me._picManagement_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picManagement_0.Size = New System.Drawing.Size(369, 593)
		Me._picManagement_0.TabIndex = 12
		Me._picManagement_0.TabStop = True
		'
		'_cmdUpdateResponse_1
		'
		Me._cmdUpdateResponse_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdUpdateResponse_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdUpdateResponse_1.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdUpdateResponse_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdUpdateResponse.SetIndex(Me._cmdUpdateResponse_1, CType(1, Short))
		Me._cmdUpdateResponse_1.Location = New System.Drawing.Point(112, 504)
		Me._cmdUpdateResponse_1.Name = "_cmdUpdateResponse_1"
		Me._cmdUpdateResponse_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdUpdateResponse_1.Size = New System.Drawing.Size(153, 57)
		Me._cmdUpdateResponse_1.TabIndex = 55
		Me._cmdUpdateResponse_1.Text = "Enter Credit Update Code From Brirolor Here"
		Me._cmdUpdateResponse_1.UseVisualStyleBackColor = False
		'
		'_cmdUpdateResponse_4
		'
		Me._cmdUpdateResponse_4.BackColor = System.Drawing.SystemColors.Control
		Me._cmdUpdateResponse_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdUpdateResponse_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdUpdateResponse_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdUpdateResponse.SetIndex(Me._cmdUpdateResponse_4, CType(4, Short))
		Me._cmdUpdateResponse_4.Location = New System.Drawing.Point(88, 336)
		Me._cmdUpdateResponse_4.Name = "_cmdUpdateResponse_4"
		Me._cmdUpdateResponse_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdUpdateResponse_4.Size = New System.Drawing.Size(81, 25)
		Me._cmdUpdateResponse_4.TabIndex = 54
		Me._cmdUpdateResponse_4.Text = "Clear Form"
		Me._cmdUpdateResponse_4.UseVisualStyleBackColor = False
		'
		'_cmdUpdateResponse_3
		'
		Me._cmdUpdateResponse_3.BackColor = System.Drawing.SystemColors.Control
		Me._cmdUpdateResponse_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdUpdateResponse_3.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdUpdateResponse_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdUpdateResponse.SetIndex(Me._cmdUpdateResponse_3, CType(3, Short))
		Me._cmdUpdateResponse_3.Location = New System.Drawing.Point(112, 368)
		Me._cmdUpdateResponse_3.Name = "_cmdUpdateResponse_3"
		Me._cmdUpdateResponse_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdUpdateResponse_3.Size = New System.Drawing.Size(153, 57)
		Me._cmdUpdateResponse_3.TabIndex = 53
		Me._cmdUpdateResponse_3.Text = "Click To Purchase Selection Over Internet"
		Me._cmdUpdateResponse_3.UseVisualStyleBackColor = False
		'
		'_cmdUpdateResponse_2
		'
		Me._cmdUpdateResponse_2.BackColor = System.Drawing.SystemColors.Control
		Me._cmdUpdateResponse_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdUpdateResponse_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdUpdateResponse_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdUpdateResponse.SetIndex(Me._cmdUpdateResponse_2, CType(2, Short))
		Me._cmdUpdateResponse_2.Location = New System.Drawing.Point(192, 336)
		Me._cmdUpdateResponse_2.Name = "_cmdUpdateResponse_2"
		Me._cmdUpdateResponse_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdUpdateResponse_2.Size = New System.Drawing.Size(81, 25)
		Me._cmdUpdateResponse_2.TabIndex = 52
		Me._cmdUpdateResponse_2.Text = "Close"
		Me._cmdUpdateResponse_2.UseVisualStyleBackColor = False
		'
		'_txtRegister_13
		'
		Me._txtRegister_13.AcceptsReturn = True
		Me._txtRegister_13.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_13.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_13, CType(13, Short))
		Me._txtRegister_13.Location = New System.Drawing.Point(253, 136)
		Me._txtRegister_13.MaxLength = 255
		Me._txtRegister_13.Name = "_txtRegister_13"
		Me._txtRegister_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_13.Size = New System.Drawing.Size(113, 20)
		Me._txtRegister_13.TabIndex = 45
		'
		'_txtRegister_12
		'
		Me._txtRegister_12.AcceptsReturn = True
		Me._txtRegister_12.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_12.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_12, CType(12, Short))
		Me._txtRegister_12.Location = New System.Drawing.Point(69, 208)
		Me._txtRegister_12.MaxLength = 255
		Me._txtRegister_12.Name = "_txtRegister_12"
		Me._txtRegister_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_12.Size = New System.Drawing.Size(129, 20)
		Me._txtRegister_12.TabIndex = 43
		'
		'_txtRegister_11
		'
		Me._txtRegister_11.AcceptsReturn = True
		Me._txtRegister_11.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_11.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_11.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_11, CType(11, Short))
		Me._txtRegister_11.Location = New System.Drawing.Point(296, 565)
		Me._txtRegister_11.MaxLength = 4
		Me._txtRegister_11.Name = "_txtRegister_11"
		Me._txtRegister_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_11.Size = New System.Drawing.Size(65, 26)
		Me._txtRegister_11.TabIndex = 27
		Me._txtRegister_11.Text = "****"
		Me._txtRegister_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_optUpdateType_0
		'
		Me._optUpdateType_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._optUpdateType_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optUpdateType_0.Enabled = False
		Me._optUpdateType_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optUpdateType_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optUpdateType.SetIndex(Me._optUpdateType_0, CType(0, Short))
		Me._optUpdateType_0.Location = New System.Drawing.Point(214, 287)
		Me._optUpdateType_0.Name = "_optUpdateType_0"
		Me._optUpdateType_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optUpdateType_0.Size = New System.Drawing.Size(151, 19)
		Me._optUpdateType_0.TabIndex = 26
		Me._optUpdateType_0.TabStop = True
		Me._optUpdateType_0.Text = "Enable Team Module"
		Me._optUpdateType_0.UseVisualStyleBackColor = False
		'
		'_txtRegister_5
		'
		Me._txtRegister_5.AcceptsReturn = True
		Me._txtRegister_5.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_5.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_5, CType(5, Short))
		Me._txtRegister_5.Location = New System.Drawing.Point(69, 112)
		Me._txtRegister_5.MaxLength = 255
		Me._txtRegister_5.Name = "_txtRegister_5"
		Me._txtRegister_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_5.Size = New System.Drawing.Size(297, 20)
		Me._txtRegister_5.TabIndex = 25
		'
		'_optUpdateType_1
		'
		Me._optUpdateType_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._optUpdateType_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optUpdateType_1.Enabled = False
		Me._optUpdateType_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optUpdateType_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optUpdateType.SetIndex(Me._optUpdateType_1, CType(1, Short))
		Me._optUpdateType_1.Location = New System.Drawing.Point(214, 306)
		Me._optUpdateType_1.Name = "_optUpdateType_1"
		Me._optUpdateType_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optUpdateType_1.Size = New System.Drawing.Size(151, 19)
		Me._optUpdateType_1.TabIndex = 24
		Me._optUpdateType_1.TabStop = True
		Me._optUpdateType_1.Text = "Enable User Norm Module"
		Me._optUpdateType_1.UseVisualStyleBackColor = False
		'
		'_txtRegister_10
		'
		Me._txtRegister_10.AcceptsReturn = True
		Me._txtRegister_10.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_10.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_10, CType(10, Short))
		Me._txtRegister_10.Location = New System.Drawing.Point(141, 288)
		Me._txtRegister_10.MaxLength = 3
		Me._txtRegister_10.Name = "_txtRegister_10"
		Me._txtRegister_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_10.Size = New System.Drawing.Size(65, 20)
		Me._txtRegister_10.TabIndex = 23
		'
		'_txtRegister_9
		'
		Me._txtRegister_9.AcceptsReturn = True
		Me._txtRegister_9.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_9.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_9, CType(9, Short))
		Me._txtRegister_9.Location = New System.Drawing.Point(69, 184)
		Me._txtRegister_9.MaxLength = 255
		Me._txtRegister_9.Name = "_txtRegister_9"
		Me._txtRegister_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_9.Size = New System.Drawing.Size(297, 20)
		Me._txtRegister_9.TabIndex = 22
		'
		'_txtRegister_8
		'
		Me._txtRegister_8.AcceptsReturn = True
		Me._txtRegister_8.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_8.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_8, CType(8, Short))
		Me._txtRegister_8.Location = New System.Drawing.Point(229, 160)
		Me._txtRegister_8.MaxLength = 255
		Me._txtRegister_8.Name = "_txtRegister_8"
		Me._txtRegister_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_8.Size = New System.Drawing.Size(137, 20)
		Me._txtRegister_8.TabIndex = 21
		'
		'_txtRegister_7
		'
		Me._txtRegister_7.AcceptsReturn = True
		Me._txtRegister_7.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_7.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_7, CType(7, Short))
		Me._txtRegister_7.Location = New System.Drawing.Point(69, 160)
		Me._txtRegister_7.MaxLength = 255
		Me._txtRegister_7.Name = "_txtRegister_7"
		Me._txtRegister_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_7.Size = New System.Drawing.Size(129, 20)
		Me._txtRegister_7.TabIndex = 20
		'
		'_txtRegister_6
		'
		Me._txtRegister_6.AcceptsReturn = True
		Me._txtRegister_6.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_6.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_6, CType(6, Short))
		Me._txtRegister_6.Location = New System.Drawing.Point(69, 136)
		Me._txtRegister_6.MaxLength = 255
		Me._txtRegister_6.Name = "_txtRegister_6"
		Me._txtRegister_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_6.Size = New System.Drawing.Size(65, 20)
		Me._txtRegister_6.TabIndex = 19
		'
		'_txtRegister_4
		'
		Me._txtRegister_4.AcceptsReturn = True
		Me._txtRegister_4.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_4.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_4, CType(4, Short))
		Me._txtRegister_4.Location = New System.Drawing.Point(69, 88)
		Me._txtRegister_4.MaxLength = 255
		Me._txtRegister_4.Name = "_txtRegister_4"
		Me._txtRegister_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_4.Size = New System.Drawing.Size(297, 20)
		Me._txtRegister_4.TabIndex = 18
		'
		'_txtRegister_3
		'
		Me._txtRegister_3.AcceptsReturn = True
		Me._txtRegister_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_3.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_3, CType(3, Short))
		Me._txtRegister_3.Location = New System.Drawing.Point(253, 64)
		Me._txtRegister_3.MaxLength = 255
		Me._txtRegister_3.Name = "_txtRegister_3"
		Me._txtRegister_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_3.Size = New System.Drawing.Size(113, 20)
		Me._txtRegister_3.TabIndex = 17
		'
		'_txtRegister_2
		'
		Me._txtRegister_2.AcceptsReturn = True
		Me._txtRegister_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_2.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_2, CType(2, Short))
		Me._txtRegister_2.Location = New System.Drawing.Point(69, 64)
		Me._txtRegister_2.MaxLength = 255
		Me._txtRegister_2.Name = "_txtRegister_2"
		Me._txtRegister_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_2.Size = New System.Drawing.Size(129, 20)
		Me._txtRegister_2.TabIndex = 16
		'
		'_txtRegister_1
		'
		Me._txtRegister_1.AcceptsReturn = True
		Me._txtRegister_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_1, CType(1, Short))
		Me._txtRegister_1.Location = New System.Drawing.Point(69, 32)
		Me._txtRegister_1.MaxLength = 255
		Me._txtRegister_1.Name = "_txtRegister_1"
		Me._txtRegister_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_1.Size = New System.Drawing.Size(297, 20)
		Me._txtRegister_1.TabIndex = 15
		'
		'_optUpdateType_2
		'
		Me._optUpdateType_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._optUpdateType_2.Checked = True
		Me._optUpdateType_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optUpdateType_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optUpdateType_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optUpdateType.SetIndex(Me._optUpdateType_2, CType(2, Short))
		Me._optUpdateType_2.Location = New System.Drawing.Point(214, 269)
		Me._optUpdateType_2.Name = "_optUpdateType_2"
		Me._optUpdateType_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optUpdateType_2.Size = New System.Drawing.Size(151, 18)
		Me._optUpdateType_2.TabIndex = 14
		Me._optUpdateType_2.TabStop = True
		Me._optUpdateType_2.Text = "Order More Profiles"
		Me._optUpdateType_2.UseVisualStyleBackColor = False
		'
		'Anim1
		'
		Me.Anim1.Location = New System.Drawing.Point(136, 368)
		Me.Anim1.Name = "Anim1"
		Me.Anim1.OcxState = CType(resources.GetObject("Anim1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.Anim1.Size = New System.Drawing.Size(89, 41)
		Me.Anim1.TabIndex = 49
		'
		'_txtRegister_0
		'
		Me._txtRegister_0.AcceptsReturn = True
		Me._txtRegister_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtRegister_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtRegister_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtRegister_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtRegister_0.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRegister.SetIndex(Me._txtRegister_0, CType(0, Short))
		Me._txtRegister_0.Location = New System.Drawing.Point(69, 8)
		Me._txtRegister_0.MaxLength = 255
		Me._txtRegister_0.Name = "_txtRegister_0"
		Me._txtRegister_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtRegister_0.Size = New System.Drawing.Size(297, 20)
		Me._txtRegister_0.TabIndex = 13
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Red
		Me.Label1.Location = New System.Drawing.Point(64, 480)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(241, 17)
		Me.Label1.TabIndex = 59
		Me.Label1.Text = "Once you receive your credit update code then:"
		'
		'_lblRegistration_15
		'
		Me._lblRegistration_15.AutoSize = True
		Me._lblRegistration_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_15.Font = New System.Drawing.Font("Arial Narrow", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.lblRegistration.SetIndex(Me._lblRegistration_15, CType(15, Short))
		Me._lblRegistration_15.Location = New System.Drawing.Point(1, 248)
		Me._lblRegistration_15.Name = "_lblRegistration_15"
		Me._lblRegistration_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_15.Size = New System.Drawing.Size(334, 15)
		Me._lblRegistration_15.TabIndex = 57
		Me._lblRegistration_15.Text = "Click to view generic price list ~ discounts are shown when order made"
		Me._lblRegistration_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblRegistration_14
		'
		Me._lblRegistration_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.lblRegistration.SetIndex(Me._lblRegistration_14, CType(14, Short))
		Me._lblRegistration_14.Location = New System.Drawing.Point(226, 208)
		Me._lblRegistration_14.Name = "_lblRegistration_14"
		Me._lblRegistration_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_14.Size = New System.Drawing.Size(138, 33)
		Me._lblRegistration_14.TabIndex = 56
		Me._lblRegistration_14.Text = "(colored text indicates non-required fields)"
		'
		'lblCode
		'
		Me.lblCode.BackColor = System.Drawing.Color.Transparent
		Me.lblCode.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCode.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCode.Location = New System.Drawing.Point(32, 392)
		Me.lblCode.Name = "lblCode"
		Me.lblCode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCode.Size = New System.Drawing.Size(295, 23)
		Me.lblCode.TabIndex = 51
		Me.lblCode.Visible = False
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(72, 424)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(225, 25)
		Me.Label5.TabIndex = 50
		Me.Label5.Text = "Contacting Brirolor"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label5.Visible = False
		'
		'_lblRegistration_13
		'
		Me._lblRegistration_13.AutoSize = True
		Me._lblRegistration_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRegistration.SetIndex(Me._lblRegistration_13, CType(13, Short))
		Me._lblRegistration_13.Location = New System.Drawing.Point(205, 136)
		Me._lblRegistration_13.Name = "_lblRegistration_13"
		Me._lblRegistration_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_13.Size = New System.Drawing.Size(45, 14)
		Me._lblRegistration_13.TabIndex = 46
		Me._lblRegistration_13.Text = "Country"
		'
		'_lblRegistration_12
		'
		Me._lblRegistration_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.lblRegistration.SetIndex(Me._lblRegistration_12, CType(12, Short))
		Me._lblRegistration_12.Location = New System.Drawing.Point(8, 200)
		Me._lblRegistration_12.Name = "_lblRegistration_12"
		Me._lblRegistration_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_12.Size = New System.Drawing.Size(61, 41)
		Me._lblRegistration_12.TabIndex = 44
		Me._lblRegistration_12.Text = "Purchase Order N&o"
		'
		'_lblRegistration_11
		'
		Me._lblRegistration_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_11.ForeColor = System.Drawing.Color.Red
		Me.lblRegistration.SetIndex(Me._lblRegistration_11, CType(11, Short))
		Me._lblRegistration_11.Location = New System.Drawing.Point(24, 304)
		Me._lblRegistration_11.Name = "_lblRegistration_11"
		Me._lblRegistration_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_11.Size = New System.Drawing.Size(120, 17)
		Me._lblRegistration_11.TabIndex = 42
		Me._lblRegistration_11.Text = "(Must Be Multiple of 5)"
		'
		'_lblRegistration_10
		'
		Me._lblRegistration_10.AutoSize = True
		Me._lblRegistration_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRegistration.SetIndex(Me._lblRegistration_10, CType(10, Short))
		Me._lblRegistration_10.Location = New System.Drawing.Point(11, 568)
		Me._lblRegistration_10.Name = "_lblRegistration_10"
		Me._lblRegistration_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_10.Size = New System.Drawing.Size(285, 14)
		Me._lblRegistration_10.TabIndex = 38
		Me._lblRegistration_10.Text = "PIN (Do Not Edit - This is your unique registration number):"
		'
		'_lblRegistration_9
		'
		Me._lblRegistration_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRegistration.SetIndex(Me._lblRegistration_9, CType(9, Short))
		Me._lblRegistration_9.Location = New System.Drawing.Point(24, 287)
		Me._lblRegistration_9.Name = "_lblRegistration_9"
		Me._lblRegistration_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_9.Size = New System.Drawing.Size(118, 17)
		Me._lblRegistration_9.TabIndex = 37
		Me._lblRegistration_9.Text = "No. Profiles Required"
		'
		'_lblRegistration_8
		'
		Me._lblRegistration_8.AutoSize = True
		Me._lblRegistration_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_8.ForeColor = System.Drawing.Color.Black
		Me.lblRegistration.SetIndex(Me._lblRegistration_8, CType(8, Short))
		Me._lblRegistration_8.Location = New System.Drawing.Point(205, 64)
		Me._lblRegistration_8.Name = "_lblRegistration_8"
		Me._lblRegistration_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_8.Size = New System.Drawing.Size(44, 14)
		Me._lblRegistration_8.TabIndex = 36
		Me._lblRegistration_8.Text = "Position"
		'
		'_lblRegistration_7
		'
		Me._lblRegistration_7.AutoSize = True
		Me._lblRegistration_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRegistration.SetIndex(Me._lblRegistration_7, CType(7, Short))
		Me._lblRegistration_7.Location = New System.Drawing.Point(24, 184)
		Me._lblRegistration_7.Name = "_lblRegistration_7"
		Me._lblRegistration_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_7.Size = New System.Drawing.Size(31, 14)
		Me._lblRegistration_7.TabIndex = 35
		Me._lblRegistration_7.Text = "Email"
		'
		'_lblRegistration_6
		'
		Me._lblRegistration_6.AutoSize = True
		Me._lblRegistration_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.lblRegistration.SetIndex(Me._lblRegistration_6, CType(6, Short))
		Me._lblRegistration_6.Location = New System.Drawing.Point(205, 160)
		Me._lblRegistration_6.Name = "_lblRegistration_6"
		Me._lblRegistration_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_6.Size = New System.Drawing.Size(25, 14)
		Me._lblRegistration_6.TabIndex = 34
		Me._lblRegistration_6.Text = "Fax"
		'
		'_lblRegistration_5
		'
		Me._lblRegistration_5.AutoSize = True
		Me._lblRegistration_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRegistration.SetIndex(Me._lblRegistration_5, CType(5, Short))
		Me._lblRegistration_5.Location = New System.Drawing.Point(8, 160)
		Me._lblRegistration_5.Name = "_lblRegistration_5"
		Me._lblRegistration_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_5.Size = New System.Drawing.Size(57, 14)
		Me._lblRegistration_5.TabIndex = 33
		Me._lblRegistration_5.Text = "Telephone"
		'
		'_lblRegistration_4
		'
		Me._lblRegistration_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRegistration.SetIndex(Me._lblRegistration_4, CType(4, Short))
		Me._lblRegistration_4.Location = New System.Drawing.Point(8, 136)
		Me._lblRegistration_4.Name = "_lblRegistration_4"
		Me._lblRegistration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_4.Size = New System.Drawing.Size(58, 13)
		Me._lblRegistration_4.TabIndex = 32
		Me._lblRegistration_4.Text = "Post Code"
		'
		'_lblRegistration_3
		'
		Me._lblRegistration_3.AutoSize = True
		Me._lblRegistration_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRegistration.SetIndex(Me._lblRegistration_3, CType(3, Short))
		Me._lblRegistration_3.Location = New System.Drawing.Point(16, 88)
		Me._lblRegistration_3.Name = "_lblRegistration_3"
		Me._lblRegistration_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_3.Size = New System.Drawing.Size(49, 14)
		Me._lblRegistration_3.TabIndex = 31
		Me._lblRegistration_3.Text = "Address"
		'
		'_lblRegistration_2
		'
		Me._lblRegistration_2.AutoSize = True
		Me._lblRegistration_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRegistration.SetIndex(Me._lblRegistration_2, CType(2, Short))
		Me._lblRegistration_2.Location = New System.Drawing.Point(16, 64)
		Me._lblRegistration_2.Name = "_lblRegistration_2"
		Me._lblRegistration_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_2.Size = New System.Drawing.Size(52, 14)
		Me._lblRegistration_2.TabIndex = 30
		Me._lblRegistration_2.Text = "Company"
		'
		'_lblRegistration_0
		'
		Me._lblRegistration_0.AutoSize = True
		Me._lblRegistration_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRegistration.SetIndex(Me._lblRegistration_0, CType(0, Short))
		Me._lblRegistration_0.Location = New System.Drawing.Point(8, 32)
		Me._lblRegistration_0.Name = "_lblRegistration_0"
		Me._lblRegistration_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_0.Size = New System.Drawing.Size(58, 14)
		Me._lblRegistration_0.TabIndex = 29
		Me._lblRegistration_0.Text = "Last Name"
		'
		'_lblRegistration_1
		'
		Me._lblRegistration_1.AutoSize = True
		Me._lblRegistration_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._lblRegistration_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRegistration_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblRegistration_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRegistration.SetIndex(Me._lblRegistration_1, CType(1, Short))
		Me._lblRegistration_1.Location = New System.Drawing.Point(0, 8)
		Me._lblRegistration_1.Name = "_lblRegistration_1"
		Me._lblRegistration_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRegistration_1.Size = New System.Drawing.Size(72, 14)
		Me._lblRegistration_1.TabIndex = 28
		Me._lblRegistration_1.Text = "First Name(s)"
		'
		'tbsSuperSettings
		'
		Me.tbsSuperSettings.Location = New System.Drawing.Point(0, 24)
		Me.tbsSuperSettings.Name = "tbsSuperSettings"
		Me.tbsSuperSettings.OcxState = CType(resources.GetObject("tbsSuperSettings.OcxState"), System.Windows.Forms.AxHost.State)
		Me.tbsSuperSettings.Size = New System.Drawing.Size(385, 625)
		Me.tbsSuperSettings.TabIndex = 0
		'
		'_picManagement_1
		'
		Me._picManagement_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._picManagement_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picManagement_1.Controls.Add(Me.Picture2)
		Me._picManagement_1.Controls.Add(Me.cmdContactDALDAREL)
		Me._picManagement_1.Controls.Add(Me.pnlUrl)
		Me._picManagement_1.Controls.Add(Me.Picture1)
		Me._picManagement_1.Controls.Add(Me._Label4_0)
		Me._picManagement_1.Controls.Add(Me._Label4_1)
		Me._picManagement_1.Controls.Add(Me.imlIcon)
		Me._picManagement_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._picManagement_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._picManagement_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picManagement.SetIndex(Me._picManagement_1, CType(1, Short))
		Me._picManagement_1.Location = New System.Drawing.Point(8, 56)
		Me._picManagement_1.Name = "_picManagement_1"
		Me._picManagement_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picManagement_1.Size = New System.Drawing.Size(369, 473)
		Me._picManagement_1.TabIndex = 7
		Me._picManagement_1.TabStop = True
		'
		'Picture2
		'
		Me.Picture2.BackColor = System.Drawing.SystemColors.Window
		Me.Picture2.BackgroundImage = CType(resources.GetObject("Picture2.BackgroundImage"), System.Drawing.Image)
		Me.Picture2.Controls.Add(Me.picLogo)
		Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture2.Location = New System.Drawing.Point(0, 256)
		Me.Picture2.Name = "Picture2"
		Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture2.Size = New System.Drawing.Size(94, 123)
		Me.Picture2.TabIndex = 9
		Me.Picture2.TabStop = True
		'
		'picLogo
		'
		Me.picLogo.BackColor = System.Drawing.SystemColors.Window
		Me.picLogo.Cursor = System.Windows.Forms.Cursors.Default
		Me.picLogo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picLogo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
		Me.picLogo.Location = New System.Drawing.Point(0, 0)
		Me.picLogo.Name = "picLogo"
		Me.picLogo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picLogo.Size = New System.Drawing.Size(94, 123)
		Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.picLogo.TabIndex = 58
		Me.picLogo.TabStop = False
		'
		'cmdContactDALDAREL
		'
		Me.cmdContactDALDAREL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdContactDALDAREL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdContactDALDAREL.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdContactDALDAREL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdContactDALDAREL.Location = New System.Drawing.Point(192, 352)
		Me.cmdContactDALDAREL.Name = "cmdContactDALDAREL"
		Me.cmdContactDALDAREL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdContactDALDAREL.Size = New System.Drawing.Size(81, 25)
		Me.cmdContactDALDAREL.TabIndex = 8
		Me.cmdContactDALDAREL.Text = "Close"
		Me.cmdContactDALDAREL.UseVisualStyleBackColor = False
		'
		'pnlUrl
		'
		Me.pnlUrl.Location = New System.Drawing.Point(120, 208)
		Me.pnlUrl.Name = "pnlUrl"
		Me.pnlUrl.OcxState = CType(resources.GetObject("pnlUrl.OcxState"), System.Windows.Forms.AxHost.State)
		Me.pnlUrl.Size = New System.Drawing.Size(177, 49)
		Me.pnlUrl.TabIndex = 11
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture1.Image = CType(resources.GetObject("Picture1.Image"), System.Drawing.Image)
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(280, 186)
		Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.Picture1.TabIndex = 10
		Me.Picture1.TabStop = False
		'
		'_Label4_0
		'
		Me._Label4_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_0.ForeColor = System.Drawing.Color.White
		Me.Label4.SetIndex(Me._Label4_0, CType(0, Short))
		Me._Label4_0.Location = New System.Drawing.Point(8, 192)
		Me._Label4_0.Name = "_Label4_0"
		Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_0.Size = New System.Drawing.Size(295, 25)
		Me._Label4_0.TabIndex = 48
		Me._Label4_0.Text = "To contact us please find our address details at:"
		'
		'_Label4_1
		'
		Me._Label4_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_1.ForeColor = System.Drawing.Color.White
		Me.Label4.SetIndex(Me._Label4_1, CType(1, Short))
		Me._Label4_1.Location = New System.Drawing.Point(136, 256)
		Me._Label4_1.Name = "_Label4_1"
		Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_1.Size = New System.Drawing.Size(177, 25)
		Me._Label4_1.TabIndex = 47
		Me._Label4_1.Text = "E-Mail: admin@company.example"
		'
		'imlIcon
		'
		Me.imlIcon.Enabled = True
		Me.imlIcon.Location = New System.Drawing.Point(288, 0)
		Me.imlIcon.Name = "imlIcon"
		Me.imlIcon.OcxState = CType(resources.GetObject("imlIcon.OcxState"), System.Windows.Forms.AxHost.State)
		Me.imlIcon.Size = New System.Drawing.Size(38, 38)
		Me.imlIcon.TabIndex = 49
		'
		'_picManagement_2
		'
		Me._picManagement_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._picManagement_2.Controls.Add(Me._cmdSuperSettings_0)
		Me._picManagement_2.Controls.Add(Me._cmdSuperSettings_1)
		Me._picManagement_2.Controls.Add(Me.pnlUser)
		Me._picManagement_2.Controls.Add(Me.chkMultiUser)
		Me._picManagement_2.Controls.Add(Me.lblPStatus)
		Me._picManagement_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._picManagement_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._picManagement_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picManagement.SetIndex(Me._picManagement_2, CType(2, Short))
		Me._picManagement_2.Location = New System.Drawing.Point(8, 56)
		Me._picManagement_2.Name = "_picManagement_2"
		Me._picManagement_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picManagement_2.Size = New System.Drawing.Size(369, 473)
		Me._picManagement_2.TabIndex = 3
		Me._picManagement_2.TabStop = True
		'
		'_cmdSuperSettings_0
		'
		Me._cmdSuperSettings_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmdSuperSettings_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdSuperSettings_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdSuperSettings_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSuperSettings.SetIndex(Me._cmdSuperSettings_0, CType(0, Short))
		Me._cmdSuperSettings_0.Location = New System.Drawing.Point(8, 304)
		Me._cmdSuperSettings_0.Name = "_cmdSuperSettings_0"
		Me._cmdSuperSettings_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdSuperSettings_0.Size = New System.Drawing.Size(202, 25)
		Me._cmdSuperSettings_0.TabIndex = 41
		Me._cmdSuperSettings_0.Text = "Change Supervisor Password"
		Me._cmdSuperSettings_0.UseVisualStyleBackColor = False
		'
		'_cmdSuperSettings_1
		'
		Me._cmdSuperSettings_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdSuperSettings_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdSuperSettings_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdSuperSettings_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSuperSettings.SetIndex(Me._cmdSuperSettings_1, CType(1, Short))
		Me._cmdSuperSettings_1.Location = New System.Drawing.Point(8, 368)
		Me._cmdSuperSettings_1.Name = "_cmdSuperSettings_1"
		Me._cmdSuperSettings_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdSuperSettings_1.Size = New System.Drawing.Size(81, 25)
		Me._cmdSuperSettings_1.TabIndex = 40
		Me._cmdSuperSettings_1.Text = "Close"
		Me._cmdSuperSettings_1.UseVisualStyleBackColor = False
		'
		'pnlUser
		'
		Me.pnlUser.Controls.Add(Me.lstUser)
		Me.pnlUser.Location = New System.Drawing.Point(8, 8)
		Me.pnlUser.Name = "pnlUser"
		Me.pnlUser.OcxState = CType(resources.GetObject("pnlUser.OcxState"), System.Windows.Forms.AxHost.State)
		Me.pnlUser.Size = New System.Drawing.Size(345, 265)
		Me.pnlUser.TabIndex = 5
		'
		'lstUser
		'
		Me.lstUser.Location = New System.Drawing.Point(3, 3)
		Me.lstUser.Name = "lstUser"
		Me.lstUser.OcxState = CType(resources.GetObject("lstUser.OcxState"), System.Windows.Forms.AxHost.State)
		Me.lstUser.Size = New System.Drawing.Size(339, 259)
		Me.lstUser.TabIndex = 6
		Me.lstUser.Visible = False
		'
		'chkMultiUser
		'
		Me.chkMultiUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chkMultiUser.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkMultiUser.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkMultiUser.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMultiUser.Location = New System.Drawing.Point(16, 272)
		Me.chkMultiUser.Name = "chkMultiUser"
		Me.chkMultiUser.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkMultiUser.Size = New System.Drawing.Size(281, 21)
		Me.chkMultiUser.TabIndex = 4
		Me.chkMultiUser.Text = "Allow Multi-User Access Of Database"
		Me.chkMultiUser.UseVisualStyleBackColor = False
		'
		'lblPStatus
		'
		Me.lblPStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.lblPStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblPStatus.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPStatus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPStatus.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblPStatus.Location = New System.Drawing.Point(0, 336)
		Me.lblPStatus.Name = "lblPStatus"
		Me.lblPStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPStatus.Size = New System.Drawing.Size(353, 25)
		Me.lblPStatus.TabIndex = 39
		'
		'txtUpdateString
		'
		Me.txtUpdateString.AcceptsReturn = True
		Me.txtUpdateString.BackColor = System.Drawing.SystemColors.Window
		Me.txtUpdateString.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUpdateString.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUpdateString.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUpdateString.Location = New System.Drawing.Point(80, 657)
		Me.txtUpdateString.MaxLength = 0
		Me.txtUpdateString.Name = "txtUpdateString"
		Me.txtUpdateString.ReadOnly = True
		Me.txtUpdateString.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUpdateString.Size = New System.Drawing.Size(256, 26)
		Me.txtUpdateString.TabIndex = 2
		Me.txtUpdateString.Text = "******-****-****-******"
		'
		'Inet1
		'
		Me.Inet1.Enabled = True
		Me.Inet1.Location = New System.Drawing.Point(0, 648)
		Me.Inet1.Name = "Inet1"
		Me.Inet1.OcxState = CType(resources.GetObject("Inet1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.Inet1.Size = New System.Drawing.Size(38, 38)
		Me.Inet1.TabIndex = 61
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(8, 660)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(69, 14)
		Me.Label2.TabIndex = 1
		Me.Label2.Text = "Update Code"
		'
		'frmManagement
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(386, 692)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me._picManagement_0)
		Me.Controls.Add(Me.tbsSuperSettings)
		Me.Controls.Add(Me._picManagement_1)
		Me.Controls.Add(Me._picManagement_2)
		Me.Controls.Add(Me.txtUpdateString)
		Me.Controls.Add(Me.Inet1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(-24, 210)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmManagement"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "Register and Order Profiles and Teams Here"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me._picManagement_0.ResumeLayout(False)
		Me._picManagement_0.PerformLayout()
		CType(Me.Anim1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbsSuperSettings, System.ComponentModel.ISupportInitialize).EndInit()
		Me._picManagement_1.ResumeLayout(False)
		Me._picManagement_1.PerformLayout()
		Me.Picture2.ResumeLayout(False)
		Me.Picture2.PerformLayout()
		CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pnlUrl, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imlIcon, System.ComponentModel.ISupportInitialize).EndInit()
		Me._picManagement_2.ResumeLayout(False)
		CType(Me.pnlUser, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlUser.ResumeLayout(False)
		CType(Me.lstUser, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Inet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmdSuperSettings, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmdUpdateResponse, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblRegistration, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optUpdateType, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picManagement, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtRegister, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
