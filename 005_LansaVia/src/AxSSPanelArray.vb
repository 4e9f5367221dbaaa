Option Strict Off
Option Explicit On

''' <summary>
''' Control array of the AxSSPanel frames around the four lists of frmPro (pnlList), built like
''' AxTListArray: the designer numbers each panel with SetIndex, code reads it back as pnlList(i).
''' </summary>
<System.ComponentModel.ProvideProperty("Index", GetType(AxThreed.AxSSPanel))> _
Public Class AxSSPanelArray
    Inherits Microsoft.VisualBasic.Compatibility.VB6.BaseOcxArray
    Implements System.ComponentModel.IExtenderProvider
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyBase.New(Container)
    End Sub
    Public Function CanExtend(ByVal target As Object) As Boolean Implements System.ComponentModel.IExtenderProvider.CanExtend
        If TypeOf target Is AxThreed.AxSSPanel Then
            CanExtend = MyBase.BaseCanExtend(target)
        End If
    End Function
    Public Function GetIndex(ByVal o As AxThreed.AxSSPanel) As Short
        GetIndex = MyBase.BaseGetIndex(o)
    End Function
    Public Sub SetIndex(ByVal o As AxThreed.AxSSPanel, ByVal Index As Short)
        MyBase.BaseSetIndex(o, Index, False)
    End Sub
    Public ReadOnly Default Property Item(ByVal Index As Short) As AxThreed.AxSSPanel
        Get
            Item = CType(MyBase.BaseGetItem(Index), AxThreed.AxSSPanel)
        End Get
    End Property
    Protected Overrides Function GetControlInstanceType() As System.Type
        Return GetType(AxThreed.AxSSPanel)
    End Function
End Class
