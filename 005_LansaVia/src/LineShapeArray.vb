Option Strict Off
Option Explicit On

''' <summary>
''' Control array of the LineShapes on frm2DPlot (linP, linHi, linLo, linAv, linLen, line4). The
''' designer numbers each shape with SetIndex, and the code reaches it by that number, e.g. linP(2).
''' </summary>
Public Class LineShapeArray
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize
    Private ReadOnly Shapes As New System.Collections.Generic.Dictionary(Of Short, Microsoft.VisualBasic.PowerPacks.LineShape)
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyBase.New()
        Container.Add(Me)
    End Sub
    Public Sub SetIndex(ByVal o As Microsoft.VisualBasic.PowerPacks.LineShape, ByVal Index As Short)
        Shapes(Index) = o
    End Sub
    Public ReadOnly Default Property Item(ByVal Index As Short) As Microsoft.VisualBasic.PowerPacks.LineShape
        Get
            Item = Shapes(Index)
        End Get
    End Property
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class
