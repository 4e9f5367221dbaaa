Option Explicit

Imports Microsoft.VisualBasic.FileIO
Module modRegister
    ''' <summary>
    ''' VB file I/O writes fixed-length fields at the full 255 characters, so changing a size or the
    ''' field order changes the record layout on disk; QtyReqd has no fixed length.
    ''' </summary>
    Public Structure RegRecord
        <VBFixedString(255)> Public FirstName As String
        <VBFixedString(255)> Public Lastname As String
        <VBFixedString(255)> Public Company As String
        <VBFixedString(255)> Public Position As String
        <VBFixedString(255)> Public Address1 As String
        <VBFixedString(255)> Public Address2 As String
        <VBFixedString(255)> Public PostCode As String
        <VBFixedString(255)> Public Telephone As String
        <VBFixedString(255)> Public Email As String
        <VBFixedString(255)> Public Fax As String
        <VBFixedString(255)> Public Purchase As String
        <VBFixedString(255)> Public Country As String
        Public QtyReqd As String
    End Structure

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Int32, _
                                                                                 ByVal lpOperation As String, _
                                                                                 ByVal lpFile As String, _
                                                                                 ByVal lpParameters As String, _
                                                                                 ByVal lpDirectory As String, _
                                                                                 ByVal nShowCmd As Int32) As Int32


    Public Const SW_SHOWNORMAL As Short = 1


    Public Declare Function GetDesktopWindow Lib "USER32" () As Int32

    'Registration-related constants 
    Public Const cpUnregistered As Short = -1
    Public Const cpRegistered As Short = 0


    Public Const cpLoginHelp As Short = 2
    Public Const cpCancelClose As Short = 1

    Public Const cpOK As Short = 0

    Public Const cpMulti As Short = 1
    Public Const cpSingle As Short = 0

    ' \\--Quadrant Calculations--//
    Public Function getQuadrant(ByVal X As Single, ByVal Y As Single, ByRef W As Int32, ByRef H As Int32)
        If X < (W / 2) And Y < (H / 2) Then getQuadrant = 0
        If X >= (W / 2) And Y < (H / 2) Then getQuadrant = 1
        If X < (W / 2) And Y >= (H / 2) Then getQuadrant = 2
        If X >= (W / 2) And Y >= (H / 2) Then getQuadrant = 3
    End Function
    Public Sub ShowAbout(ByRef S As Short)
        'Before showing the form: customize it
        Select Case S
            ' Only cpUnregistered shows the first panel; cpRegistered and any other value show the
            ' second.
            Case cpUnregistered

                'Change the text to label
                frmRegistration.picUpdate(0).Visible = True
                frmRegistration.picUpdate(1).Visible = False
            Case Else
                frmRegistration.picUpdate(0).Visible = False
                frmRegistration.picUpdate(1).Visible = True
        End Select
        'Show the form
        'Explicit show method is needed here to 
        'prevent the form from staying open as a modeless form

        frmRegistration.ShowDialog()
    End Sub

    ''' <summary>
    ''' Leaves letters, digits and . - _ * as they are, turns spaces into "+", and other characters
    ''' into "%" plus the hex of their character code, padded to two digits.
    ''' </summary>
    Function UrlEncode(ByVal sSource As String) As String

        Dim sChr As String
        Dim sHex As String
        Dim i As Int32
        Dim N As Int32
        Dim iPos As Int32


        i = 1
        Do While i <= Len(sSource)             ' convert individual characters to a "%xx" form if necessary

            sChr = Mid$(sSource, i, 1)
            ' Text comparison lets capital letters pass unchanged too. Space stays for now and
            ' becomes "+" in the second pass.
            If InStr(1, "abcdefghijklmnopqrstuvwxyz0123456789.-_* ", sChr, CompareMethod.Text) Then  ' if character is in this list leave it as it is

                i = i + 1

            Else  'otherwise convert it to a % form        

                ' For example "=" has code 61, giving "%3D"; a literal "%" becomes "%25".
                sHex = Hex$(Asc(sChr))

                If Len(sHex) = 1 Then sHex = "0" & sHex      ' add first zero for codes shorter than 16 (which gave one digit only). 

                sSource = Left$(sSource, i - 1) & "%" & sHex & Mid$(sSource, i + 1)  ' replace character by the converted sequence, 

                ' Skipping three positions steps over the inserted "%xx" so its digits are not
                ' examined again.
                i = i + 3

            End If

        Loop

        iPos = 1
        Do

            N = InStr(iPos, sSource, " ")   ' convert spaces to "+"

            If N = 0 Then Exit Do

                Mid$(sSource, N, 1) = "+"

            ' Searching resumes after the replaced space. Empty input skips both loops and returns
            ' "".
            iPos = N + 1

        Loop

        UrlEncode = sSource

    End Function

End Module
