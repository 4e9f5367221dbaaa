' Builds and shows graph windows for a score profile: a five-axis radar plot rendered into a
' bitmap, and a bar-graph form. plt2DGraph claims a free slot in the parallel slot arrays and
' creates a frm2DPlot. setPoints and setProfilePoints then move that form's line controls to each
' score's position, clrLines paints the background, and drwLines draws labels, spokes, polygons,
' grid and key onto the shared bitmap, which becomes picH's image. pltBarGraph does the same slot
' handling for frmGraph windows. The methods share iPFocus, the module-wide Graphics, bitmap and
' pen, so they must run in plt2DGraph's order and act on the newest plot.
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Drawing2D

Module modGraph

    ''' <summary>
    ''' Win32 GDI entry points for device contexts and block transfers; every handle is typed
    ''' Integer, and dwRop takes a raster-operation code.
    ''' </summary>
    Public Declare Function CreateCompatibleDC Lib "gdi32" (ByVal hdc As Integer) As Integer

    Public Declare Function SelectObject Lib "gdi32" (ByVal hdc As Integer, ByVal hObject As Integer) As Integer

    Public Declare Function Escape Lib "gdi32" (ByVal hdc As Integer, ByVal nEscape As Short, ByVal nCount As Short, ByRef LpInData As Object, ByRef LpOutData As Object) As Integer

    Public Declare Function DeleteDC Lib "gdi32" (ByVal hdc As Integer) As Integer

    Public Declare Function StretchBlt Lib "gdi32" (ByVal hdc As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As Integer, ByVal xSrc As Integer, _
         ByVal ySrc As Integer, ByVal nSrcWidth As Integer, ByVal nSrcHeight As Integer, ByVal dwRop As Integer) As Integer

    Public Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As Integer, ByVal xSrc As Integer, _
         ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer


    ''' <summary>
    ''' Highest index in use in the bar-graph slot arrays; pltBarGraph scans slots 0 to BiG and
    ''' raises BiG by one when none is free.
    ''' </summary>
    Public BiG As Short
    Public iGFocus As Short
    ''' <summary>
    ''' Per-slot flags stored as Short, where pltBarGraph writes -1 (the VB True value) for a slot
    ''' in use.
    ''' </summary>
    Public iGUsed() As Short
    Public iGUnSaved() As Short
    ''' <summary>
    ''' File name per bar-graph slot, built as "Graph" plus the slot number plus ".Bmp", e.g.
    ''' "Graph2.Bmp".
    ''' </summary>
    Public GFNm() As String
    Public frmG() As LansaVia.frmGraph
    ''' <summary>
    ''' Selector passed to setPoints to choose which polygon (average, high or low) it positions.
    ''' </summary>
    Public Const cpAv As Short = 0
    Public Const cpHi As Short = 1
    Public Const cpLo As Short = 2

    ''' <summary>
    ''' Indices into the plot form's chkShowLine check boxes; drwLines draws the profile with a
    ''' solid pen, the high line dashed, the low line dash-dot and the average dotted.
    ''' </summary>
    Public Const cpProLine As Short = 0
    Public Const cpHiLine As Short = 1
    Public Const cpLoLine As Short = 2
    Public Const cpAvLine As Short = 3
    Public frmProfileDetails As LansaVia.frmProfileDetails

    Public Const cpTnLines As Short = 5

    ''' <summary>
    ''' Slot of the 2D plot being built; clrLines, drwLines, drwTitles and the point setters all
    ''' work on frmP(iPFocus) alone.
    ''' </summary>
    Public iPFocus As Short
    ''' <summary>
    ''' Parallel arrays with one entry per 2D plot slot; plt2DGraph grows them together with ReDim
    ''' Preserve, so they keep equal bounds.
    ''' </summary>
    Public iPUsed() As Boolean
    Public iPUnSaved() As Boolean
    Public PFNm() As String
    Public frmP() As LansaVia.frm2DPlot
    Public HiCScore() As Short
    Public LoCScore() As Short
    Public SmCScore() As Short
    Public AvCScore() As Short
    Public PScore() As Short
    Public TeamCompare As Short
    Public CompPersonIndex As Short
    Public CompWithIndex As Short
    ''' <summary>
    ''' True only while plt2DGraph builds a plot, from its start until just before its final
    ''' DoEvents.
    ''' </summary>
    Public Plotting As Boolean
    Private bmp2DPlot As Bitmap
    ''' <summary>
    ''' One black pen shared by all line drawing; its DashStyle is changed between lines, so each
    ''' draw sets the style it needs first.
    ''' </summary>
    Private cPen As New Pen(Color.Black)
    Private Gr As Graphics
    ''' <summary>
    ''' Font rebuilt for each axis in drwLines; after that loop it holds the font of lblPcnt(4),
    ''' which the key texts and name labels then use.
    ''' </summary>
    Private FF As Font
    ''' <summary>
    ''' Passed as the gdiCharSet argument of each Font that drwLines builds; it is set to 0 there.
    ''' </summary>
    Private g As Byte
    ''' <summary>
    ''' Scratch drawing coordinates; when a line is drawn, CurrentWidth and CurrentHeight carry the
    ''' end point X2/Y2 rather than a size.
    ''' </summary>
    Private CurrentX As Integer
    Private CurrentY As Integer
    Private CurrentWidth As Integer
    Private CurrentHeight As Integer

    ''' <summary>
    ''' Win32 clipboard format number for plain text.
    ''' </summary>
    Public Const CF_TEXT As Short = 1
    Public Bip As Short

    ''' <summary>
    ''' Team record read through modDBTeam.gtrecTeam; VBFixedArray(5) gives each array bounds 0 to 5
    ''' (six slots), of which setPoints reads 0 to 4, and VBFixedString fixes Nm at 20 characters
    ''' for VB file I/O.
    ''' </summary>
    Structure TNmType
        <VBFixedArray(5)> Dim Hi() As Short
        <VBFixedArray(5)> Dim Lo() As Short
        <VBFixedArray(5)> Dim Av() As Short
        <VBFixedString(20)> Dim Nm As String
        <VBFixedArray(5)> Dim PHi() As String
        <VBFixedArray(5)> Dim PMd() As String
        <VBFixedArray(5)> Dim PLo() As String
        <VBFixedArray(5)> Dim WeakHML() As Short
        <VBFixedArray(5)> Dim StrgHML() As Short

        ''' <summary>
        ''' Array fields of a .NET structure stay Nothing until dimensioned, so this must run before
        ''' any index is read; plt2DGraph calls it right after declaring its record.
        ''' </summary>
        Public Sub Initialize()
            ReDim Hi(5)
            ReDim Lo(5)
            ReDim Av(5)
            ReDim PHi(5)
            ReDim PMd(5)
            ReDim PLo(5)
            ReDim WeakHML(5)
            ReDim StrgHML(5)
        End Sub

    End Structure

    ''' <summary>
    ''' Fills the whole plot bitmap with picH's background colour, wiping every earlier line and
    ''' text; it needs Gr, which plt2DGraph creates before calling it.
    ''' </summary>
    Public Sub clrLines()
        ' ******************************************************
        '   Clear lines and points
        ' ******************************************************

        Dim opcNo As Integer
        Dim hdc As Object
        Dim B As SolidBrush
        Dim iH, JW As Integer

        ' Late binding through CObj; only BackColor, Width and Height are read.
        With CObj(frmP(iPFocus).picH)
            ' ToWin32 keeps only red, green and blue, and FromWin32 returns an opaque colour, so a
            ' partly transparent BackColor is painted fully opaque.
            opcNo = System.Drawing.ColorTranslator.ToWin32(.BackColor)
            JW = .Width
            iH = .Height
        End With

        CurrentX = 0
        CurrentY = 0
        CurrentWidth = JW
        CurrentHeight = iH

        'erase lines & points

        B = New SolidBrush(System.Drawing.ColorTranslator.FromWin32(opcNo))
        Gr.FillRectangle(B, CurrentX, CurrentY, CurrentWidth, CurrentHeight)
        B.Dispose()

    End Sub
    ''' <summary>
    ''' Renders the plot from the form's controls: each control's position and text become drawing
    ''' calls on Gr, so the point setters must have run and the wanted labels must be visible
    ''' beforehand; the finished bitmap is assigned to picH at the end.
    ''' </summary>
    Public Sub drwLines()

        Dim X1, Y1, X2, Y2 As Short
        Dim I As Short
        Dim Left_Renamed, Top_Renamed As Short
        Dim a, J As Short

        With frmP(iPFocus)

            ' Axis, polygon and grid line coordinates are relative to picBk, so picBk's offset is
            ' added to place them on the bitmap; e.g. picBk at Left 10, Top 20 and a line X1 of 50
            ' give a drawn X of 60.
            Left_Renamed = .picBk.Left
            Top_Renamed = .picBk.Top

            'Print fonts
            g = 0
            ' One pass per axis (five axes, 0 to 4): its percent and trait labels, its spoke, and
            ' the segment of each shown polygon that starts on this axis.
            For J = 0 To 4

                ' The previous Font is disposed before FF is replaced, so only one font object is
                ' held between iterations and calls.
                If FF IsNot Nothing Then FF.Dispose()
                ' The four branches map the label's Bold and Italic flags to the matching
                ' FontStyle, with the same face and point size.
                If .lblPcnt(J).Font.Italic = True And .lblPcnt(J).Font.Bold = True Then
                    FF = New Font(.lblPcnt(J).Font.Name.ToString, .lblPcnt(J).Font.Size, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, g)
                ElseIf .lblPcnt(J).Font.Italic = True Then
                    FF = New Font(.lblPcnt(J).Font.Name.ToString, .lblPcnt(J).Font.Size, FontStyle.Italic, GraphicsUnit.Point, g)
                ElseIf .lblPcnt(J).Font.Bold = True Then
                    FF = New Font(.lblPcnt(J).Font.Name.ToString, .lblPcnt(J).Font.Size, FontStyle.Bold, GraphicsUnit.Point, g)
                Else
                    FF = New Font(.lblPcnt(J).Font.Name.ToString, .lblPcnt(J).Font.Size, FontStyle.Regular, GraphicsUnit.Point, g)
                End If

                CurrentY = .lblPcnt(J).Top
                CurrentX = .lblPcnt(J).Left
                Gr.DrawString(.lblPcnt(J).Text, FF, Brushes.Black, CurrentX, CurrentY)

                CurrentY = .lblTrait(J).Top
                CurrentX = .lblTrait(J).Left
                Gr.DrawString(.lblTrait(J).Text, FF, Brushes.Black, CurrentX, CurrentY)

                ' The spoke from the centre to this axis's score, in its colour and width.
                Using SpokePen As New Pen(.linLen(J).BorderColor, .linLen(J).BorderWidth)
                    Gr.DrawLine(SpokePen, .linLen(J).X1 + Left_Renamed, .linLen(J).Y1 + Top_Renamed, .linLen(J).X2 + Left_Renamed, .linLen(J).Y2 + Top_Renamed)
                End Using

                ' Segment J of a polygon is drawn only while its check box is checked, so
                ' unchecking a box leaves that whole polygon out of the picture.
                If .chkShowLine(cpProLine).CheckState = CheckState.Checked Then
                    cPen.DashStyle = DashStyle.Solid

                    X1 = .linP(J).X1 + Left_Renamed
                    Y1 = .linP(J).Y1 + Top_Renamed
                    X2 = .linP(J).X2 + Left_Renamed
                    Y2 = .linP(J).Y2 + Top_Renamed

                    CurrentX = X1
                    CurrentY = Y1
                    ' Width and Height slots carry the segment's end point, because DrawLine takes
                    ' two points, not a size.
                    CurrentWidth = X2
                    CurrentHeight = Y2

                    Gr.DrawLine(cPen, CurrentX, CurrentY, CurrentWidth, CurrentHeight)
                End If
                If .chkShowLine(cpHiLine).CheckState = CheckState.Checked Then
                    cPen.DashStyle = DashStyle.Dash

                    X1 = .linHi(J).X1 + Left_Renamed
                    Y1 = .linHi(J).Y1 + Top_Renamed
                    X2 = .linHi(J).X2 + Left_Renamed
                    Y2 = .linHi(J).Y2 + Top_Renamed

                    CurrentX = X1
                    CurrentY = Y1
                    CurrentWidth = X2
                    CurrentHeight = Y2

                    Gr.DrawLine(cPen, CurrentX, CurrentY, CurrentWidth, CurrentHeight)
                End If
                If .chkShowLine(cpLoLine).CheckState = CheckState.Checked Then
                    cPen.DashStyle = DashStyle.DashDot

                    X1 = .linLo(J).X1 + Left_Renamed
                    Y1 = .linLo(J).Y1 + Top_Renamed
                    X2 = .linLo(J).X2 + Left_Renamed
                    Y2 = .linLo(J).Y2 + Top_Renamed

                    CurrentX = X1
                    CurrentY = Y1
                    CurrentWidth = X2
                    CurrentHeight = Y2

                    Gr.DrawLine(cPen, CurrentX, CurrentY, CurrentWidth, CurrentHeight)
                End If
                If .chkShowLine(cpAvLine).CheckState = CheckState.Checked Then
                    cPen.DashStyle = DashStyle.Dot

                    X1 = .linAv(J).X1 + Left_Renamed
                    Y1 = .linAv(J).Y1 + Top_Renamed
                    X2 = .linAv(J).X2 + Left_Renamed
                    Y2 = .linAv(J).Y2 + Top_Renamed

                    CurrentX = X1
                    CurrentY = Y1
                    CurrentWidth = X2
                    CurrentHeight = Y2

                    Gr.DrawLine(cPen, CurrentX, CurrentY, CurrentWidth, CurrentHeight)
                End If

            Next J


            'Print lines 4 -
            ' The grid is cut to picBk's area, as on the screen.
            Gr.SetClip(New Rectangle(Left_Renamed, Top_Renamed, .picBk.Width, .picBk.Height))
            ' All 22 grid lines are drawn; a = J - 20 makes J = 20 and 21 (a = 0, 1) solid and
            ' every other line dotted, e.g. J = 5 gives a = -15, so dotted.
            For J = 0 To 21

                X1 = .line4(J).X1 + Left_Renamed
                Y1 = .line4(J).Y1 + Top_Renamed
                X2 = .line4(J).X2 + Left_Renamed
                Y2 = .line4(J).Y2 + Top_Renamed

                a = J - 20
                Select Case a
                    Case 0, 1
                        cPen.DashStyle = DashStyle.Solid
                    Case Else
                        cPen.DashStyle = DashStyle.Dot
                End Select

                CurrentX = X1
                CurrentY = Y1
                CurrentWidth = X2
                CurrentHeight = Y2

                Gr.DrawLine(cPen, CurrentX, CurrentY, CurrentWidth, CurrentHeight)

            Next J
            ' The clip is removed so the key and name labels, which lie outside picBk, are not cut
            ' off.
            Gr.ResetClip()

            ' Key entries use picKey's position as their offset. Each caption starts at its line's
            ' left end, raised by half the form font's height; with Font.Height 13 and Y1 100 the
            ' result 93.5 is stored in an Integer and rounds to 94.
            If .chkShowLine(cpProLine).CheckState = CheckState.Checked Then
                X1 = .picKey.Left + .linProfile.X1
                Y1 = .picKey.Top + .linProfile.Y1
                X2 = .picKey.Left + .linProfile.X2
                Y2 = .picKey.Top + .linProfile.Y2
                cPen.DashStyle = DashStyle.Solid
                CurrentX = X1
                CurrentY = Y1
                CurrentWidth = X2
                CurrentHeight = Y2
                Gr.DrawLine(cPen, CurrentX, CurrentY, CurrentWidth, CurrentHeight)
                CurrentY = CurrentY - .Font.Height / 2
                Gr.DrawString("Profile", FF, Brushes.Black, CurrentX, CurrentY)
            End If
            If .chkShowLine(cpHiLine).CheckState = CheckState.Checked Then
                X1 = .picKey.Left + .linMaximum.X1
                Y1 = .picKey.Top + .linMaximum.Y1
                X2 = .picKey.Left + .linMaximum.X2
                Y2 = .picKey.Top + .linMaximum.Y2
                cPen.DashStyle = DashStyle.Dash
                CurrentX = X1
                CurrentY = Y1
                CurrentWidth = X2
                CurrentHeight = Y2
                Gr.DrawLine(cPen, CurrentX, CurrentY, CurrentWidth, CurrentHeight)
                CurrentY = CurrentY - .Font.Height / 2
                Gr.DrawString("Maximum", FF, Brushes.Black, CurrentX, CurrentY)
            End If
            If .chkShowLine(cpLoLine).CheckState = CheckState.Checked Then
                X1 = .picKey.Left + .linMinimum.X1
                Y1 = .picKey.Top + .linMinimum.Y1
                X2 = .picKey.Left + .linMinimum.X2
                Y2 = .picKey.Top + .linMinimum.Y2
                cPen.DashStyle = DashStyle.DashDot
                CurrentX = X1
                CurrentY = Y1
                CurrentWidth = X2
                CurrentHeight = Y2
                Gr.DrawLine(cPen, CurrentX, CurrentY, CurrentWidth, CurrentHeight)
                CurrentY = CurrentY - .Font.Height / 2
                Gr.DrawString("Minimum", FF, Brushes.Black, CurrentX, CurrentY)
            End If
            If .chkShowLine(cpAvLine).CheckState = CheckState.Checked Then
                X1 = .picKey.Left + .linAverage.X1
                Y1 = .picKey.Top + .linAverage.Y1
                X2 = .picKey.Left + .linAverage.X2
                Y2 = .picKey.Top + .linAverage.Y2
                cPen.DashStyle = DashStyle.Dot
                CurrentX = X1
                CurrentY = Y1
                CurrentWidth = X2
                CurrentHeight = Y2
                Gr.DrawLine(cPen, CurrentX, CurrentY, CurrentWidth, CurrentHeight)
                CurrentY = CurrentY - .Font.Height / 2
                Gr.DrawString("Average", FF, Brushes.Black, CurrentX, CurrentY)
            End If


            ' Only labels that are visible are printed, which is why plt2DGraph shows the team
            ' label or hides it before this runs.
            If .lblPFirstName.Visible Then
                CurrentY = .lblPFirstName.Top
                CurrentX = .lblPFirstName.Left
                Gr.DrawString(.lblPFirstName.Text, FF, Brushes.Black, CurrentX, CurrentY)

            End If
            If .lblTeamName.Visible Then
                CurrentY = .lblTeamName.Top
                CurrentX = .lblTeamName.Left
                Gr.DrawString(.lblTeamName.Text, FF, Brushes.Black, CurrentX, CurrentY)

            End If
            If .lblTNormName.Visible Then
                CurrentY = .lblTNormName.Top
                CurrentX = .lblTNormName.Left
                Gr.DrawString(.lblTNormName.Text, FF, Brushes.Black, CurrentX, CurrentY)
            End If

            ' Nothing drawn on Gr reaches the screen until the bitmap is given to picH here.
            .picH.Image = bmp2DPlot

        End With

    End Sub

    ''' <summary>
    ''' Prints each visible name label at that label's own top-left onto picH, through late-bound
    ''' CurrentX, CurrentY and Print calls; it covers the same three labels that drwLines draws into
    ''' the bitmap.
    ''' </summary>
    Public Sub drwTitles()
        Dim Pic As Object
        With CObj(frmP(iPFocus))
            Pic = .picH
            If .lblPFirstName.Visible Then
                Pic.CurrentY = .lblPFirstName.Top
                Pic.CurrentX = .lblPFirstName.Left
                Pic.Print(.lblPFirstName)
            End If
            If .lblTeamName.Visible Then
                Pic.CurrentY = .lblTeamName.Top
                Pic.CurrentX = .lblTeamName.Left
                Pic.Print(.lblTeamName)
            End If
            If .lblTNormName.Visible Then
                Pic.CurrentY = .lblTNormName.Top
                Pic.CurrentX = .lblTNormName.Left
                Pic.Print(.lblTNormName)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Creates and shows one 2D plot window. CPN fills the person label, CWN fills the team label
    ''' and is either the team looked up (TC True) or the text shown as the norm name, and NPR
    ''' supplies the five profile scores.
    ''' </summary>
    Public Sub plt2DGraph(ByVal CPN As String, ByVal CWN As String, ByRef NPR As modProfileManager.NewProfileRecord, ByVal TC As Boolean)
        ' ***************************************************************
        '    Plot 2D Graph of Team or Group
        '   This form is a 5 axis graph
        ' ***************************************************************
        Dim U, I, J As Short
        Dim TnT As TNmType
        TnT.Initialize()

        Plotting = True

        ' Reuses the first free slot; e.g. iPUsed = {True, False, True} gives iPFocus = 1. UBound
        ' requires iPUsed to be dimensioned already.
        For U = 0 To UBound(iPUsed)
            If Not iPUsed(U) Then
                iPFocus = U
                Exit For
            End If
        Next U

        ' U passes UBound only when the loop found no free slot, since a finished For leaves its
        ' counter one past the limit; e.g. two used slots leave U = 2, and the arrays grow to
        ' three entries.
        If U > UBound(iPUsed) Then
            iPFocus = UBound(iPUsed) + 1
            ReDim Preserve iPUsed(iPFocus), iPUnSaved(iPFocus), PFNm(iPFocus)
        End If

        'Create new instance of graph

        iPUsed(iPFocus) = True
        iPUnSaved(iPFocus) = True
        ' e.g. slot 3 gives "2D-Plot3.Bmp", which also appears in the window caption.
        PFNm(iPFocus) = "2D-Plot" & VB6.Format(iPFocus, "") & ".Bmp"
        ' frmP grows only when it is missing or shorter than the slot index, so a reused slot
        ' keeps the array's size.
        If frmP Is Nothing OrElse UBound(frmP) < iPFocus Then ReDim Preserve frmP(iPFocus)
        ' The slot always gets a new frm2DPlot; any form held there before is no longer referenced
        ' from frmP.
        frmP(iPFocus) = Nothing
        If frmP(iPFocus) Is Nothing Then frmP(iPFocus) = New frm2DPlot
        ' bmp2DPlot and Gr are module-wide and always belong to the newest plot. clrLines and
        ' drwLines both act on frmP(iPFocus) through them.
        ' picH takes the plot's size, so the picture holds the names and the key.
        frmP(iPFocus).picH.Size = frmP(iPFocus).pic2DPlot.Size
        ' The earlier plot's Gr is let go with its bitmap, not left to a finalizer that may run after the bitmap's.
        If Gr IsNot Nothing Then Gr.Dispose()
        ' Each plot gets a bitmap the size of its picH, and Gr from here on draws only into that
        ' bitmap.
        bmp2DPlot = New Bitmap(frmP(iPFocus).picH.Width, frmP(iPFocus).picH.Height)
        Gr = Graphics.FromImage(bmp2DPlot)

        '<NewTeam>
        If TC Then 'New Team Created
            ' The record from gtrecTeam replaces the one initialised above; its Av, Hi and Lo
            ' scores feed the three setPoints calls.
            TnT = modDBTeam.gtrecTeam(CWN)
            'Team name is held in cprecPN.Nm in order to keep compatible with the profile/graph procedures
            'Load Team for CWN
            setPoints(TnT, cpAv)
            setPoints(TnT, cpHi)
            setPoints(TnT, cpLo)
            'profile name box
            frmP(iPFocus).lblTeamName.Visible = True
            frmP(iPFocus).picKey.Visible = True

            frmP(iPFocus).lblTNormName.Text = TnT.Nm
            ' Indices 0 to 3 are cpProLine to cpAvLine, so a team plot shows the profile with all
            ' three team polygons.
            For I = 0 To 3
                frmP(iPFocus).chkShowLine(I).CheckState = CheckState.Checked
            Next I

        Else
            '</NewTeam>
            frmP(iPFocus).lblTeamName.Visible = False
            frmP(iPFocus).picKey.Visible = False
            For I = 0 To 3
                frmP(iPFocus).chkShowLine(I).CheckState = CheckState.Unchecked
            Next I
            frmP(iPFocus).chkShowLine(0).CheckState = CheckState.Checked
            '<NewTeam>
            frmP(iPFocus).lblTNormName.Text = CWN
        End If
        '</NewTeam>
        setProfilePoints(NPR)
        ' Order matters here. The points above must be set before drawing. clrLines paints the
        ' background before drwLines draws on it. The name labels below are filled in before
        ' drwLines prints them, and the window is shown first, as drwLines prints only the labels
        ' that are visible.
        clrLines()
        ' Tag records the slot number as text, e.g. "2".
        frmP(iPFocus).Tag = VB6.Format(iPFocus, "")
        frmP(iPFocus).lblPFirstName.Text = CPN
        frmP(iPFocus).lblTeamName.Text = CWN

        frmP(iPFocus).Text = "2D-Plot :" & PFNm(iPFocus)

        frmP(iPFocus).picBk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        frmP(iPFocus).picBk.BackgroundImage = frmP(iPFocus).picBk.BackgroundImage
        frmP(iPFocus).Show()
        drwLines()

        Plotting = False
        ' Processes pending window messages so the new window can paint before this method
        ' returns.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Opens a new bar-graph window in a free or new slot, feeds it the five profile scores and
    ''' titles it with the trimmed person and norm names.
    ''' </summary>
    Public Sub pltBarGraph(ByRef CPN As String, ByRef CWN As String, ByRef NPR As modProfileManager.NewProfileRecord)
        ' ***************************************************************
        '    Plot 2D Graph of Team or Group
        '   This form is a 5 axis graph
        ' ***************************************************************
        Dim UFound As Short
        Dim U, I As Short
        UFound = 0
        ' UFound is a Short, so setting it to True stores -1. The scan indexes iGUsed up to BiG,
        ' so iGUsed must already hold at least BiG + 1 entries.
        For U = 0 To BiG
            If Not iGUsed(U) Then
                UFound = True
                iGFocus = U
                Exit For
            End If
        Next U

        ' With no free slot, BiG moves up one and the three slot arrays grow to match it, e.g. BiG
        ' 2 becomes 3 and the new slot is 3.
        If Not UFound Then
            BiG = BiG + 1
            iGFocus = BiG
            ReDim Preserve iGUsed(iGFocus), iGUnSaved(iGFocus), GFNm(iGFocus)
        End If

        GFNm(iGFocus) = "Graph" & VB6.Format(iGFocus, "") & ".Bmp"
        ' -1 is the VB True value, matching the Short flags tested by the scan above.
        iGUsed(iGFocus) = -1
        iGUnSaved(iGFocus) = -1

        If frmG Is Nothing OrElse UBound(frmG) < iGFocus Then ReDim Preserve frmG(iGFocus)
        frmG(iGFocus) = Nothing
        ' The form is created on the first pass only; GraphData is then assigned five times in
        ' turn, from NmScore(0) to NmScore(4).
        For I = 0 To 4
            If frmG(iGFocus) Is Nothing Then frmG(iGFocus) = New frmGraph
            frmG(iGFocus).Graph1.GraphData = NPR.NmScore(I)
        Next I


        frmG(iGFocus).Tag = VB6.Format(iGFocus, "")
        frmG(iGFocus).Graph1.GraphTitle = "Profile : " & Trim(CPN)
        frmG(iGFocus).Graph1.BottomTitle = "Learning Styles As Percentiles Of Norm : " & Trim(CWN)

        frmG(iGFocus).Text = "Graph :" & GFNm(iGFocus)

        frmG(iGFocus).Show()

    End Sub

    ''' <summary>
    ''' Positions the five segments of one team polygon (average, high or low) from the record's
    ''' scores. The centre sits at 1800 twips on both axes, and a score of 100 reaches 1500 twips
    ''' along its axis, scaled by that axis's factors. Any T other than the three selectors changes
    ''' nothing.
    ''' </summary>
    Public Sub setPoints(ByRef TnT As TNmType, ByVal T As Short)

        Dim Base_Renamed As Short
        Dim A As Single
        Dim B As Object
        Dim I As Short

        Base_Renamed = 1500

        Select Case T
            Case cpAv
                A = TnT.Av(0) / 100
                '<Offset>
                'Line1 (line ending on circumference, going clockwise from Horizontal) *)

                With frmP(iPFocus)
                    .linAv(0).Y1 = VB6.TwipsToPixelsY((1 - A) * 1800)
                    .linAv(3).Y2 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linAv(0).Y1))

                    A = TnT.Av(1) / 100
                    .linAv(0).X2 = VB6.TwipsToPixelsX(A * 1800 + 1800)
                    .linAv(1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linAv(0).X2))
                    A = TnT.Av(2) / 100
                    .linAv(1).Y2 = VB6.TwipsToPixelsY(A * 1800 + 1800)
                    .linAv(2).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linAv(1).Y2))

                    A = TnT.Av(3) / 100
                    .linAv(2).X2 = VB6.TwipsToPixelsX((1 - A) * 1800)
                    .linAv(3).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linAv(2).X2))
                    '</Offset>

                    'Line2 Points clockwise from first point
                    B = TnT.Av(0) / 100
                    .linAv(0).Y1 = VB6.TwipsToPixelsY((B * Base_Renamed) + 1800)
                    ' The end of each segment is copied into the start of the next, and segment 4
                    ' ends where segment 0 starts, so the five segments close into one polygon.
                    ' The copy goes through twips and back to pixels.
                    .linAv(4).Y2 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linAv(0).Y1))
                    .linAv(0).X1 = VB6.TwipsToPixelsX(1800)
                    .linAv(4).X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linAv(0).X1))

                    B = TnT.Av(1) / 100
                    ' Worked example: Av(1) = 50 gives B = 0.5, so X2 = 1800 + 0.5 × 1500 ×
                    ' 1.201056516 ≈ 2700.8 twips and Y2 = 1800 + 0.5 × 1500 × 0.309016994 ≈ 2031.8
                    ' twips, about 180 and 135 pixels at 96 DPI.
                    .linAv(0).X2 = VB6.TwipsToPixelsX(1800 + (B * Base_Renamed * 1.201056516))
                    .linAv(1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linAv(0).X2))
                    .linAv(0).Y2 = VB6.TwipsToPixelsY(1800 + (B * Base_Renamed * 0.309016994))
                    .linAv(1).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linAv(0).Y2))

                    B = TnT.Av(2) / 100
                    .linAv(1).X2 = VB6.TwipsToPixelsX(1800 + (B * Base_Renamed * 0.837785252))
                    .linAv(2).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linAv(1).X2))
                    ' The signs fix each axis's direction on screen, where Y grows downward: axis
                    ' 0 points straight down, axis 1 right and down, axis 2 right and up, axis 3
                    ' left and up, and axis 4 left and down.
                    .linAv(1).Y2 = VB6.TwipsToPixelsY(1800 - (B * Base_Renamed * 0.809016994))
                    .linAv(2).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linAv(1).Y2))

                    B = TnT.Av(3) / 100
                    .linAv(2).X2 = VB6.TwipsToPixelsX(1800 - (B * Base_Renamed * 0.837785252))
                    .linAv(3).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linAv(2).X2))
                    .linAv(2).Y2 = VB6.TwipsToPixelsY(1800 - (B * Base_Renamed * 0.809016994))
                    .linAv(3).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linAv(2).Y2))

                    B = TnT.Av(4) / 100
                    .linAv(3).X2 = VB6.TwipsToPixelsX(1800 - (B * Base_Renamed * 1.201056516))
                    .linAv(4).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linAv(3).X2))
                    .linAv(3).Y2 = VB6.TwipsToPixelsY(1800 + (B * Base_Renamed * 0.309016994))
                    .linAv(4).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linAv(3).Y2))
                End With
            Case cpHi
                A = TnT.Hi(0) / 100
                '<Offset>
                'Line1 (line ending on circumference, going clockwise from Horizontal) *)

                With frmP(iPFocus)
                    .linHi(0).Y1 = VB6.TwipsToPixelsY((1 - A) * 1800)
                    .linHi(3).Y2 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linHi(0).Y1))

                    A = TnT.Hi(1) / 100
                    .linHi(0).X2 = VB6.TwipsToPixelsX(A * 1800 + 1800)
                    .linHi(1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linHi(0).X2))
                    A = TnT.Hi(2) / 100
                    .linHi(1).Y2 = VB6.TwipsToPixelsY(A * 1800 + 1800)
                    .linHi(2).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linHi(1).Y2))

                    A = TnT.Hi(3) / 100
                    .linHi(2).X2 = VB6.TwipsToPixelsX((1 - A) * 1800)
                    .linHi(3).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linHi(2).X2))
                    '</Offset>

                    'Line2 Points clockwise from first point
                    B = TnT.Hi(0) / 100
                    .linHi(0).Y1 = VB6.TwipsToPixelsY((B * Base_Renamed) + 1800)
                    .linHi(4).Y2 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linHi(0).Y1))
                    .linHi(0).X1 = VB6.TwipsToPixelsX(1800)
                    .linHi(4).X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linHi(0).X1))

                    B = TnT.Hi(1) / 100
                    .linHi(0).X2 = VB6.TwipsToPixelsX(1800 + (B * Base_Renamed * 1.201056516))
                    .linHi(1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linHi(0).X2))
                    .linHi(0).Y2 = VB6.TwipsToPixelsY(1800 + (B * Base_Renamed * 0.309016994))
                    .linHi(1).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linHi(0).Y2))

                    B = TnT.Hi(2) / 100
                    .linHi(1).X2 = VB6.TwipsToPixelsX(1800 + (B * Base_Renamed * 0.837785252))
                    .linHi(2).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linHi(1).X2))
                    .linHi(1).Y2 = VB6.TwipsToPixelsY(1800 - (B * Base_Renamed * 0.809016994))
                    .linHi(2).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linHi(1).Y2))

                    B = TnT.Hi(3) / 100
                    .linHi(2).X2 = VB6.TwipsToPixelsX(1800 - (B * Base_Renamed * 0.837785252))
                    .linHi(3).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linHi(2).X2))
                    .linHi(2).Y2 = VB6.TwipsToPixelsY(1800 - (B * Base_Renamed * 0.809016994))
                    .linHi(3).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linHi(2).Y2))

                    B = TnT.Hi(4) / 100
                    .linHi(3).X2 = VB6.TwipsToPixelsX(1800 - (B * Base_Renamed * 1.201056516))
                    .linHi(4).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linHi(3).X2))
                    .linHi(3).Y2 = VB6.TwipsToPixelsY(1800 + (B * Base_Renamed * 0.309016994))
                    .linHi(4).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linHi(3).Y2))
                End With
            Case cpLo
                '<Offset>
                'Line1 (line ending on circumference, going clockwise from Horizontal) *)
                A = TnT.Lo(0) / 100
                With frmP(iPFocus)
                    .linLo(0).Y1 = VB6.TwipsToPixelsY((1 - A) * 1800)
                    .linLo(3).Y2 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linLo(0).Y1))

                    A = TnT.Lo(1) / 100
                    .linLo(0).X2 = VB6.TwipsToPixelsX(A * 1800 + 1800)
                    .linLo(1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linLo(0).X2))
                    A = TnT.Lo(2) / 100
                    .linLo(1).Y2 = VB6.TwipsToPixelsY(A * 1800 + 1800)
                    .linLo(2).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linLo(1).Y2))

                    A = TnT.Lo(3) / 100
                    .linLo(2).X2 = VB6.TwipsToPixelsX((1 - A) * 1800)
                    .linLo(3).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linLo(2).X2))
                    '</Offset>

                    'Line2 Points clockwise from first point
                    B = TnT.Lo(0) / 100
                    .linLo(0).Y1 = VB6.TwipsToPixelsY((B * Base_Renamed) + 1800)
                    .linLo(4).Y2 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linLo(0).Y1))
                    .linLo(0).X1 = VB6.TwipsToPixelsX(1800)
                    .linLo(4).X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linLo(0).X1))

                    B = TnT.Lo(1) / 100
                    .linLo(0).X2 = VB6.TwipsToPixelsX(1800 + (B * Base_Renamed * 1.201056516))
                    .linLo(1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linLo(0).X2))
                    .linLo(0).Y2 = VB6.TwipsToPixelsY(1800 + (B * Base_Renamed * 0.309016994))
                    .linLo(1).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linLo(0).Y2))

                    B = TnT.Lo(2) / 100
                    .linLo(1).X2 = VB6.TwipsToPixelsX(1800 + (B * Base_Renamed * 0.837785252))
                    .linLo(2).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linLo(1).X2))
                    .linLo(1).Y2 = VB6.TwipsToPixelsY(1800 - (B * Base_Renamed * 0.809016994))
                    .linLo(2).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linLo(1).Y2))

                    B = TnT.Lo(3) / 100
                    .linLo(2).X2 = VB6.TwipsToPixelsX(1800 - (B * Base_Renamed * 0.837785252))
                    .linLo(3).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linLo(2).X2))
                    .linLo(2).Y2 = VB6.TwipsToPixelsY(1800 - (B * Base_Renamed * 0.809016994))
                    .linLo(3).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linLo(2).Y2))

                    B = TnT.Lo(4) / 100
                    .linLo(3).X2 = VB6.TwipsToPixelsX(1800 - (B * Base_Renamed * 1.201056516))
                    .linLo(4).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linLo(3).X2))
                    .linLo(3).Y2 = VB6.TwipsToPixelsY(1800 + (B * Base_Renamed * 0.309016994))
                    .linLo(4).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linLo(3).Y2))
                End With
        End Select

    End Sub

    ''' <summary>
    ''' Positions the profile's five spokes (linLen, from the centre to each score) and its closed
    ''' polygon (linP), using the same centre, 1500-twip scale and axis factors as setPoints.
    ''' </summary>
    Public Sub setProfilePoints(ByRef NPR As modProfileManager.NewProfileRecord)
        Dim Base_Renamed As Short
        Dim A As Double

        Base_Renamed = 1500
        '<Offset>
        'Line1 (line ending on circumference, going clockwise from Horizontal)
        A = NPR.NmScore(0) / 100
        With frmP(iPFocus)
            ' Spoke 0 runs from the score point to the centre, while spokes 1 to 4 run from the
            ' centre outward.
            .linLen(0).Y1 = VB6.TwipsToPixelsY((A * Base_Renamed) + 1800)
            .linLen(0).Y2 = VB6.TwipsToPixelsY(1800)
            .linLen(0).X1 = VB6.TwipsToPixelsX(1800)
            .linLen(0).X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linP(0).X1))

            'Line2 Points clockwise from first point
            .linP(0).Y1 = VB6.TwipsToPixelsY((A * Base_Renamed) + 1800)
            .linP(4).Y2 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linP(0).Y1))
            .linP(0).X1 = VB6.TwipsToPixelsX(1800)
            .linP(4).X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linP(0).X1))

            A = NPR.NmScore(1) / 100
            ' Worked example: NmScore(1) = 100 gives A = 1, so the spoke ends at X = 1800 + 1500 ×
            ' 1.201056516 ≈ 3601.6 twips and Y = 1800 + 1500 × 0.309016994 ≈ 2263.5 twips.
            .linLen(1).X2 = VB6.TwipsToPixelsX(1800 + (A * Base_Renamed * 1.201056516))
            .linLen(1).X1 = VB6.TwipsToPixelsX(1800)
            .linLen(1).Y2 = VB6.TwipsToPixelsY(1800 + (A * Base_Renamed * 0.309016994))
            .linLen(1).Y1 = VB6.TwipsToPixelsY(1800)

            'Line2 Points clockwise from first point
            .linP(0).X2 = VB6.TwipsToPixelsX(1800 + (A * Base_Renamed * 1.201056516))
            .linP(1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linP(0).X2))
            .linP(0).Y2 = VB6.TwipsToPixelsY(1800 + (A * Base_Renamed * 0.309016994))
            .linP(1).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linP(0).Y2))

            A = NPR.NmScore(2) / 100
            .linLen(2).X2 = VB6.TwipsToPixelsX(1800 + (A * Base_Renamed * 0.837785252))
            .linLen(2).X1 = VB6.TwipsToPixelsX(1800)
            .linLen(2).Y2 = VB6.TwipsToPixelsY(1800 - (A * Base_Renamed * 0.809016994))
            .linLen(2).Y1 = VB6.TwipsToPixelsY(1800)

            'Line2 Points clockwise from first point
            .linP(1).X2 = VB6.TwipsToPixelsX(1800 + (A * Base_Renamed * 0.837785252))
            .linP(2).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linP(1).X2))
            .linP(1).Y2 = VB6.TwipsToPixelsY(1800 - (A * Base_Renamed * 0.809016994))
            .linP(2).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linP(1).Y2))

            A = NPR.NmScore(3) / 100
            .linLen(3).X2 = VB6.TwipsToPixelsX(1800 - (A * Base_Renamed * 0.837785252))
            .linLen(3).X1 = VB6.TwipsToPixelsX(1800)
            .linLen(3).Y2 = VB6.TwipsToPixelsY(1800 - (A * Base_Renamed * 0.809016994))
            .linLen(3).Y1 = VB6.TwipsToPixelsY(1800)

            'Line2 Points clockwise from first point
            .linP(2).X2 = VB6.TwipsToPixelsX(1800 - (A * Base_Renamed * 0.837785252))
            .linP(3).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linP(2).X2))
            .linP(2).Y2 = VB6.TwipsToPixelsY(1800 - (A * Base_Renamed * 0.809016994))
            .linP(3).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linP(2).Y2))

            A = NPR.NmScore(4) / 100
            .linLen(4).X2 = VB6.TwipsToPixelsX(1800 - (A * Base_Renamed * 1.201056516))
            .linLen(4).X1 = VB6.TwipsToPixelsX(1800)
            .linLen(4).Y2 = VB6.TwipsToPixelsY(1800 + (A * Base_Renamed * 0.309016994))
            .linLen(4).Y1 = VB6.TwipsToPixelsY(1800)

            'Line2 Points clockwise from first point
            .linP(3).X2 = VB6.TwipsToPixelsX(1800 - (A * Base_Renamed * 1.201056516))
            .linP(4).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linP(3).X2))
            .linP(3).Y2 = VB6.TwipsToPixelsY(1800 + (A * Base_Renamed * 0.309016994))
            .linP(4).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linP(3).Y2))
        End With

        '</Offset>
    End Sub

    ''' <summary>
    ''' Places only the linP points, on a square frame of 1800 twips about the centre (1800, 1800)
    ''' rather than on the radial axes; it leaves the linLen spokes untouched. A score of 0 puts a
    ''' point at the centre and 100 puts it 1800 twips out: up for score 0, right for score 1, down
    ''' for score 2 and left for score 3.
    ''' </summary>
    Public Sub setProfilePointsOri(ByRef NPR As modProfileManager.NewProfileRecord)
        ' **************************************************************
        '     Calculate points on surface of pie slice
        '     A 0% pie = 5 points on a line at 100% radius
        '
        'get points
        ' **************************************************************

        Dim D As Double

        '<Offset>
        'Point1 (points going clockwise from Horizontal) *)

        D = NPR.NmScore(0) / 100
        ' "/" is floating division, so e.g. NmScore(0) = 25 gives D = 0.25 and Y1 = 0.75 × 1800 =
        ' 1350 twips, 90 pixels at 96 DPI.
        With frmP(iPFocus)
            .linP(0).Y1 = VB6.TwipsToPixelsY(((1.0# - D) * 1800.0#))
            .linP(3).Y2 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linP(0).Y1))

            D = NPR.NmScore(1) / 100
            .linP(0).X2 = VB6.TwipsToPixelsX((D * 1800.0#) + 1800.0#)
            .linP(1).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linP(0).X2))
            D = NPR.NmScore(2) / 100
            .linP(1).Y2 = VB6.TwipsToPixelsY((D * 1800.0#) + 1800.0#)
            .linP(2).Y1 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.linP(1).Y2))

            D = NPR.NmScore(3) / 100
            .linP(2).X2 = VB6.TwipsToPixelsX((1.0# - D) * 1800.0#)
            .linP(3).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linP(2).X2))

            D = NPR.NmScore(4) / 100
            .linP(2).X2 = VB6.TwipsToPixelsX((1.0# - D) * 1800.0#)
            .linP(3).X1 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(.linP(2).X2))
        End With
        '</Offset>

    End Sub

End Module
