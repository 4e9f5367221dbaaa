' Sets the maximum numbers of users and reports at compile time from the enFunctionality symbol,
' and holds an unregistered label and a shared bitmap path.
Option Strict Off
Option Explicit On


Module modUtility
    ''' <summary>
    ''' Within this module, TmpDir refers to this private field rather than the public one in
    ''' modFileIO.
    ''' </summary>
    Private TmpDir As String
    Public Const cpNotReg = "Unregistered"
#If enFunctionality = fcFull Then
    Public Const cMaxNumUsers = fcNumUsers
    Public Const cMaxNumReps = fcNumReports
#Else
#If enFunctionality = fcFeatureLimits Then
    Public Const cMaxNumUsers = fcNumUsers
    Public Const cMaxNumReps = fcNumReports
#Else
    Public Const cMaxNumUsers = 1
    Public Const cMaxNumReps = 1
#End If
#End If
    Public BMPPath As String
End Module
