' Builds this form as an MDI child of mdiDALDAREL and releases its resources, including a
' PowerPacks shape container, when it is disposed. The constructor creates the controls through
' InitializeComponent before attaching the form to its parent and showing that parent. Dispose
' hands ShapeContainer1 to DisposeShapeContainer, then releases the designer components, and
' finally lets the base Form finish. The remaining members are public WithEvents button and label
' fields, so other code can reach them directly and event handlers can bind to them with Handles
' clauses.
Partial Friend Class frmNormProp
    Inherits System.Windows.Forms.Form
	
#Region "Windows Form Designer generated code "
	Public Sub New()
		' The base Form is built first, so the later steps that add controls and assign MdiParent
		' work on a fully constructed form.
		MyBase.New()
		'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Setting MdiParent makes this window a child shown inside mdiDALDAREL rather than a separate
        ' top-level window.
        MdiParent = mdiDALDAREL
        ' Showing mdiDALDAREL keeps the parent visible behind this window, even if it was not already
        ' on screen.
        mdiDALDAREL.Show()
    End Sub
    ''' <summary>
    ''' Managed cleanup runs only when Disposing is True; on a finalizer call (False) only the base
    ''' Form's own cleanup runs.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                ' The shape container is torn down before components.Dispose, so its shapes are
                ' released while the rest of the designer's objects still exist; this happens only
                ' when components is not Nothing.
                DisposeShapeContainer(ShapeContainer1)
                components.Dispose()
            End If
        End If
        ' Runs on every call, whatever Disposing is, so the base Form always completes its own
        ' disposal.
        MyBase.Dispose(Disposing)
    End Sub
    ''' <summary>
    ''' Accepts Nothing and does nothing in that case; otherwise it disposes the shapes, their
    ''' collection, and then the container itself.
    ''' </summary>
    Protected Sub DisposeShapeContainer(ByVal AShapeContainer As PowerPacks.ShapeContainer)
        If AShapeContainer IsNot Nothing Then
            If AShapeContainer.Shapes IsNot Nothing Then
                ' The snapshot is required because Clear below empties the collection; without it
                ' the shapes would no longer be reachable and would never be disposed.
                Dim ShapeList As New List(Of PowerPacks.Shape)
                For Each shape As PowerPacks.Shape In AShapeContainer.Shapes
                    ShapeList.Add(shape)
                Next
                AShapeContainer.Shapes.Clear()    'Shapes are copied above.
                AShapeContainer.Shapes.Dispose()
                ' Each shape is disposed only after it has been detached from the cleared and
                ' disposed collection, working from the snapshot list rather than the live
                ' collection.
                For Each shape As PowerPacks.Shape In ShapeList
                    shape.Dispose()
                Next
            End If
            ' Reached even when Shapes is Nothing, so the container itself is still disposed.
            AShapeContainer.Dispose()
        End If
    End Sub
	''' <summary>
	''' Public WithEvents fields expose each control to other code and let handlers attach with
	''' Handles clauses.
	''' </summary>
	Public WithEvents cmdClose As System.Windows.Forms.Button
    ''' <summary>
    ''' The numeric suffixes on the _lblPcntl_ labels have gaps (for example 125, 127, 130 to 133,
    ''' 138 to 154), so no code should assume one label exists for every index in a range.
    ''' </summary>
    Public WithEvents _lblPcntl_154 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_153 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_152 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_151 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_150 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_149 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_148 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_147 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_146 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_145 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_144 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_143 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_142 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_141 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_140 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_139 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_138 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_133 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_132 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_131 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_130 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_127 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_125 As System.Windows.Forms.Label
    ''' <summary>
    ''' The _lblRange_ labels run from 7 to 30 but are declared in two separate blocks, with the
    ''' lower numbers further down the list.
    ''' </summary>
    Public WithEvents _lblRange_30 As System.Windows.Forms.Label
    Public WithEvents _lblRange_29 As System.Windows.Forms.Label
    Public WithEvents _lblRange_28 As System.Windows.Forms.Label
    Public WithEvents _lblRange_27 As System.Windows.Forms.Label
    Public WithEvents _lblRange_26 As System.Windows.Forms.Label
    Public WithEvents _lblRange_25 As System.Windows.Forms.Label
    Public WithEvents _lblRange_24 As System.Windows.Forms.Label
    Public WithEvents _lblRange_23 As System.Windows.Forms.Label
    Public WithEvents _lblRange_22 As System.Windows.Forms.Label
    Public WithEvents _lblRange_21 As System.Windows.Forms.Label
    Public WithEvents lblARTP As System.Windows.Forms.Label
    Public WithEvents _lblRange_20 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_27 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_23 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_22 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_19 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_18 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_17 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_15 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_14 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_13 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_12 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_11 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_10 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_9 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_8 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_7 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_6 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_5 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_4 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_2 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_1 As System.Windows.Forms.Label
    Public WithEvents _lblPcntl_0 As System.Windows.Forms.Label
    Public WithEvents lblNormName As System.Windows.Forms.Label
    Public WithEvents _lblRange_19 As System.Windows.Forms.Label
    Public WithEvents _lblRange_18 As System.Windows.Forms.Label
    Public WithEvents _lblRange_17 As System.Windows.Forms.Label
    Public WithEvents _lblRange_16 As System.Windows.Forms.Label
    Public WithEvents _lblRange_15 As System.Windows.Forms.Label
    Public WithEvents _lblRange_14 As System.Windows.Forms.Label
    Public WithEvents _lblRange_13 As System.Windows.Forms.Label
    Public WithEvents _lblRange_12 As System.Windows.Forms.Label
    Public WithEvents _lblRange_11 As System.Windows.Forms.Label
    Public WithEvents _lblRange_10 As System.Windows.Forms.Label
    Public WithEvents _lblRange_9 As System.Windows.Forms.Label
    Public WithEvents _lblRange_8 As System.Windows.Forms.Label
    Public WithEvents _lblRange_7 As System.Windows.Forms.Label
#End Region
End Class
