' Designer half of a form that runs as an MDI child: it declares a tooltip and the ToolStrip menu
' items and separators, plus a few private constants and state fields. The constructor builds the
' controls, attaches the form to mdiDALDAREL and shows that parent. Disposal tears down the
' PowerPacks shape container before the component container, then hands off to the base form.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmManagement
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed children are released only on an explicit Dispose call; when Disposing is False,
        ' only the base class cleanup runs.
        If Disposing Then
            If Not components Is Nothing Then
                ' The shape container is torn down only when components is not Nothing, and always
                ' before the component container itself.
                DisposeShapeContainer(ShapeContainer1)
                components.Dispose()
            End If
        End If
        ' Runs in both the explicit and the finalizer path, so the base form always releases its
        ' own handle.
        MyBase.Dispose(Disposing)
    End Sub
        Protected Sub DisposeShapeContainer(ByVal AShapeContainer As Microsoft.VisualBasic.PowerPacks.ShapeContainer)
            ' Lets callers pass a form with no shape container without checking first.
            If AShapeContainer Is Nothing Then
                Return
            End If
            If Not AShapeContainer.Shapes Is Nothing Then
                ' The shapes are copied out first because Clear empties the live collection, and
                ' the copy is the only remaining way to reach each shape and dispose it.
                Dim lShapesList As New List(Of Microsoft.VisualBasic.PowerPacks.Shape)
                For Each lShape As Microsoft.VisualBasic.PowerPacks.Shape In AShapeContainer.Shapes
                    lShapesList.Add(lShape)
                Next
                AShapeContainer.Shapes.Clear()
                AShapeContainer.Shapes.Dispose()
                For Each lShape As Microsoft.VisualBasic.PowerPacks.Shape In lShapesList
                    lShape.Dispose()
                Next
            End If
            ' The container is disposed last, once no shapes remain attached to it.
            AShapeContainer.Dispose()
            Return
        End Sub
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents mnuNewQue As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSaveAnalysis As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSep01 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuPrintAnalysis As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSep04 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuRevertToBackup As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCreateBackup As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSep02 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuProfileManager As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuUserSet As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSuperSet As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCascade As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuTileHorz As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuTileVert As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSep03 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuCloseAll As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuWindows As System.Windows.Forms.ToolStripMenuItem
	
	Const cTnRegistartionFields As Short = 12
	
	Dim FormComplete As Integer
	Dim MatchWord As Integer
	Dim TeamsOrdered As String
    Private mblnIsFormLoaded As Boolean = False
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		
		Me.InitializeComponent()
		' Assigning MdiParent throws unless mdiDALDAREL is an MDI container, so that form has to allow
		' child windows.
		Me.MdiParent = mdiDALDAREL
		' Runs on every construction; showing a parent that is already visible changes nothing.
		mdiDALDAREL.Show()
	End Sub
	
	''' <summary>
	''' These constant values repeat across groups: 2 is both clCancelRegistration and
	''' clProfileOnly, and 1 is both clEnableUNorms and clCancel. Compare each one only within its
	''' own group.
	''' </summary>
	Private Const clCancelRegistration As Short = 2
	Private Const clPIN As Short = 11
	Private Const clEnableUNorms As Short = 1
	Private Const clEnableTeams As Short = 0
	
	Private selectedTab As Short
	Private Const clProfileOnly As Short = 2
	
	Private Const clCancel As Short = 1
	Private Const clChangePass As Short = 0
End Class
