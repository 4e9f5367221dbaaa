' Prints the active MDI child window, either as a multi-page rich-text report or as a single
' picture scaled to the page. PrintFocus reads the child's caption to pick a mode. It stores the
' form, the picture box and the mode flag in module fields, then calls PrintDocument1.Print. The
' BeginPrint and PrintPage handlers read those fields back, so the fields must be set before Print
' is called.
Option Explicit On

Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Module modPrint

    Public Const cpDefLeftOffset As Short = 240
    Public Const cpDefPrinterWidth As Short = 11904
    Private Const WM_USER As Int32 = &H400
    ''' <summary>
    ''' Rich edit message numbers are expressed as offsets from WM_USER.
    ''' </summary>
    Private Const EM_FORMATRANGE As Int32 = WM_USER + 57
    Private Const EM_SETTARGETDEVICE As Int32 = WM_USER + 72

    ''' <summary>
    ''' These are GetDeviceCaps indices for a printer's physical left and top offsets.
    ''' </summary>
    Private Const PHYSICALOFFSETX As Int32 = 112
    Private Const PHYSICALOFFSETY As Int32 = 113

    Private Declare Function GetDeviceCaps Lib "gdi32" (ByVal hdc As Int32, ByVal nIndex As Int32) As Int32
    Private Declare Function SendMessage Lib "USER32" Alias "SendMessageA" (ByVal hwnd As Int32, ByVal msg As Int32, ByVal wp As Int32, ByRef lp As Object) As Int32

    Private Declare Function CreateDC Lib "gdi32" _
        Alias "CreateDCA" (ByVal lpDriverName As String, _
                            ByVal lpDeviceName As String, _
                            ByVal lpOutput As Int32, _
                            ByVal lpInitData As Int32) As Int32


    Private Structure Rect
        Dim Left_Renamed As Int32
        Dim Top As Int32
        Dim Right_Renamed As Int32
        Dim Bottom As Int32
    End Structure

    Private Structure CharRange
        Dim cpMin As Int32
        Dim cpMax As Int32
    End Structure

    ''' <summary>
    ''' Field order follows the Win32 FORMATRANGE layout that EM_FORMATRANGE expects, so the order
    ''' must not change.
    ''' </summary>
    Private Structure FormatRange
        Dim hdc As Int32
        Dim hdcTarget As Int32
        Dim RC As Rect
        Dim rcPage As Rect
        Dim chrg As CharRange
    End Structure

    ''' <summary>
    ''' Holds the character index where the next report page starts; it is carried from one
    ''' PrintPage call to the next.
    ''' </summary>
    Private checkPrint As Integer

    ''' <summary>
    ''' WithEvents is what connects the BeginPrint and PrintPage handlers below to this document.
    ''' </summary>
    Private WithEvents PrintDocument1 As New System.Drawing.Printing.PrintDocument()
    Private WithEvents PrintDialog1 As New PrintDialog()
    ''' <summary>
    ''' Typed as Object so that members such as Graph1, picG and rtbReport are resolved late, on
    ''' whichever child form is active.
    ''' </summary>
    Private frmActiveForm As Object

    Private ActivePictureBox As PictureBox
    Private blnPrintPicture As Boolean

    Sub PrintFocus()
        Dim X As Int16, x1 As Int16, x2 As Int16, x3 As Int16, X4 As Int16, nCopies As Short

        Dim sTitle, sCaption As String

        On Error GoTo ErrTrap
        frmActiveForm = mdiDALDAREL.ActiveMdiChild
        If frmActiveForm Is Nothing Then Exit Sub

        If frmActiveForm.Tag = "" Then x3 = -1

        ' X is the position of the first colon. For "Graph :Run1", X=7 and X4=11-7=4, which gives
        ' sCaption "Graph :" and sTitle "Run1".
        X = InStr(1, frmActiveForm.Text, ":")
        X4 = Len(frmActiveForm.Text) - X

        sCaption = Left(frmActiveForm.Text, X)
        sTitle = Right(frmActiveForm.Text, X4)

        ' Known captions replace sTitle with a report kind. Any other caption keeps the text after
        ' the colon, which prints only if it equals one of the names in the later Select.
        Select Case sCaption
            Case "Team (Interaction):", "Team (Strengths):", "Team (Weakness):", "Team (All):"
                sTitle = "Team Report"
            Case "Profile (Summary) :", "Profile (Short) :", "Profile (Long) :"
                sTitle = "Profile Report"
            Case "Graph :"
                sTitle = "Graph"
            Case "2D-Plot :"
                sTitle = "2D-Plot"
            Case Else
                x1 = -1
        End Select

        PrintDialog1.Document = PrintDocument1
        ' When the dialog's printer is not the default, control jumps to ErrTrap, which shows the
        ' no-printer message.
        If PrintDialog1.PrinterSettings.IsDefaultPrinter = False Then
            GoTo ErrTrap
        Else
            If PrintDialog1.ShowDialog = DialogResult.OK Then
                nCopies = mdiDALDAREL.cdgOSPPrint.PrinterSettings.Copies
                Select Case sTitle
                    Case "Team Report", "Profile Report"
                        blnPrintPicture = False
                        PrintDocument1.DocumentName = "LSP Pro"
                        PrintDocument1.Print()
                    Case "Graph"
                        blnPrintPicture = True

                        'Print Graph model, etc. in TMP file
                        On Error Resume Next
                        ' The temporary bitmap is deleted first, and a missing file is ignored.
                        Kill("~tg.bmp")
                        On Error GoTo ErrTrap

                        frmActiveForm.Graph1.DrawStyle = 0
                        frmActiveForm.Graph1.DrawMode = 3
                        frmActiveForm.Graph1.ImageFile = "~tg.bmp"

                        frmActiveForm.Graph1.DrawMode = 6
                        ' The graph is written to a bitmap file and then loaded into picG, so
                        ' PrintPage can draw it like any other picture.
                        frmActiveForm.picG.Image = Image.FromFile("~tg.bmp")

                        ' A failed delete is ignored, for example while the loaded image still
                        ' holds the file open.
                        On Error Resume Next
                        Kill("~tg.bmp")
                        On Error GoTo ErrTrap
                        frmActiveForm.Graph1.DrawStyle = 1
                        frmActiveForm.Graph1.DrawMode = 3
                        ActivePictureBox = frmActiveForm.picG
                    Case "2D-Plot"
                        blnPrintPicture = True
                        ActivePictureBox = frmActiveForm.picH
                End Select
                If blnPrintPicture Then PrintDocument1.Print()
            End If
        End If
        Exit Sub

ErrTrap:
        Select Case Err.Number
            Case 32755  'Cancel
                Exit Sub
            Case Else
                ' This message appears for every error except cancellation, including the jump
                ' made for a non-default printer.
                MsgBox("LSP Pro can not print this selection or Printer is not found.", MsgBoxStyle.Exclamation, "No Printer")
                Err.Clear()
        End Select

    End Sub

    '-----------------------------------------------------------
    'All For Printing 

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Resetting here makes each print job start from the first character, even after an
        ' earlier job stopped partway.
        checkPrint = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If (Not blnPrintPicture) Then
            ' The returned index becomes the next page's start. For example, with TextLength 5000,
            ' a first page that returns 2100 requests another page, and that page starts at 2100.
            checkPrint = frmActiveForm.rtbReport.Print(checkPrint, frmActiveForm.rtbReport.TextLength, e)
            If (checkPrint < frmActiveForm.rtbReport.TextLength) Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
        Else
            If (blnPrintPicture) Then
                ' Pictures are stretched to the page margins and always fit on one page.
                e.Graphics.DrawImage(ActivePictureBox.Image, e.MarginBounds)
                e.HasMorePages = False
            End If
        End If
    End Sub

End Module
