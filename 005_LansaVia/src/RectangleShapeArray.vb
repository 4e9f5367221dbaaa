Option Strict Off
Option Explicit On

''' <summary>
''' Control array of the RectangleShapes on frmNormProp (shpPcntl, the percentile bars). The
''' designer numbers each shape with SetIndex, and the code reaches it by that number, e.g. shpPcntl(27).
''' </summary>
Public Class RectangleShapeArray
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Private ReadOnly Shapes As New System.Collections.Generic.Dictionary(Of Short, Microsoft.VisualBasic.PowerPacks.RectangleShape)
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyBase.New()
        Container.Add(Me)
    End Sub
    Public Sub SetIndex(ByVal o As Microsoft.VisualBasic.PowerPacks.RectangleShape, ByVal Index As Short)
        Shapes(Index) = o
    End Sub
    Public ReadOnly Default Property Item(ByVal Index As Short) As Microsoft.VisualBasic.PowerPacks.RectangleShape
        Get
            Item = Shapes(Index)
        End Get
    End Property
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class
