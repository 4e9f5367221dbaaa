Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmPro
	Inherits System.Windows.Forms.Form

	'''*************************************************************************************************************
	'''* This is an MDI child of the MDI DALDAREL Client window.
	'''* This is essentially the control panel for running analyses.
	'''*************************************************************************************************************

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents mnuNewQue As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSaveAnalysis As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSep01 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuPrintAnalysis As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSep02 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuRevertToBackup As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuCreateBackup As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSep03 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuGraph As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnu2DPlot As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSep04 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuProSummary As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuShortReport As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuLongReport As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuProReports As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuInteractions As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuStrengths As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuWeaknesses As System.Windows.Forms.ToolStripMenuItem
	''' <summary>
	''' Object fields are late-bound under Option Strict Off. Member access on them is resolved at
	''' run time and fails only when reached.
	''' </summary>
	Private XCheck As Object
	Private YCheck As Object
	Private X As Object
	Private H As Object
	Private SelPerson As Short
	Private SelUNorm As Short
	Private SelTeam As Short
	Private SelFNorm As Short
	Private Y1 As Object
	Private a1 As Object
	Private sbrDragOver As Boolean
	Private RKey As Object

	Private mblnIsInitializing As Boolean

	''' <summary>
	''' Builds the controls, then attaches this form to the main MDI window. IsInitializing is True
	''' only while InitializeComponent runs, so code that reads it can tell setup changes from later
	''' ones.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		IsInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		' The flag is already False when MdiParent is assigned, so events raised by attaching to
		' the parent see a finished form.
		IsInitializing = False

		' Reading My.Forms.mdiDALDAREL creates its default instance if none exists yet. Windows Forms
		' throws ArgumentException here unless that form has IsMdiContainer set.
		Me.MdiParent = My.Forms.mdiDALDAREL
		' Showing the parent here means creating this form is enough to bring up the workspace.
		' The constructor does not show this form itself.
		My.Forms.mdiDALDAREL.Show()
	End Sub

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is False when this is reached from the finalizer. Managed components must then
		' be left alone, because they may already be finalized.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs in both cases so the base form still releases its window handle and child controls.
		MyBase.Dispose(Disposing)
	End Sub

End Class
