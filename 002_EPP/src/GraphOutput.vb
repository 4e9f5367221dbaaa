''' <summary>
''' A form that shows graphs and prints them. PrintGraph_Click hides the three buttons, whitens the
''' background and label text, and calls ChangeColors, which recolors the shapes and hides the
''' Graphs control. It then prints the client area and shows Graphs and the buttons again, whether
''' or not printing failed. PrintBW_Click calls sendgraphsbw2, shows Graphs and sets a teal
''' background. Every repaint of Graphs calls SendGraphs, so hiding and showing it decides whether
''' that drawing appears.
''' </summary>
Friend Class GraphOutput
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each group of seven shapes gets one primary hue, shaded by x counting down from 7. The shade
    ''' is 22 * x + 98, so the first shape gets 252 and the seventh gets 120, in steps of 22. Every
    ''' value stays within the 0 to 255 byte that RGB expects. RGB returns an OLE color, and FromOle
    ''' turns it into a .NET Color.
    ''' </summary>
    Public Sub ChangeColors()
        sendgraphscolor()

        x = 7
        e1.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(22 * x + 98, 0, 0))
        x = x - 1
        e2.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(22 * x + 98, 0, 0))
        x = x - 1
        e3.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(22 * x + 98, 0, 0))
        x = x - 1
        e4.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(22 * x + 98, 0, 0))
        x = x - 1
        e5.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(22 * x + 98, 0, 0))
        x = x - 1
        e6.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(22 * x + 98, 0, 0))
        x = x - 1
        e7.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(22 * x + 98, 0, 0))

        x = 7
        n1.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 22 * x + 98, 0))
        x = x - 1
        n2.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 22 * x + 98, 0))
        x = x - 1
        n3.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 22 * x + 98, 0))
        x = x - 1
        n4.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 22 * x + 98, 0))
        x = x - 1
        n5.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 22 * x + 98, 0))
        x = x - 1
        n6.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 22 * x + 98, 0))
        x = x - 1
        n7.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 22 * x + 98, 0))

        x = 7
        p1.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 22 * x + 98))
        x = x - 1
        p2.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 22 * x + 98))
        x = x - 1
        p3.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 22 * x + 98))
        x = x - 1
        p4.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 22 * x + 98))
        x = x - 1
        p5.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 22 * x + 98))
        x = x - 1
        p6.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 22 * x + 98))
        x = x - 1
        p7.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 22 * x + 98))

        ' The four named shapes get fixed colors: pure red, green and blue at 200, and black.
        EXTRA.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(200, 0, 0))
        NEURO.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 200, 0))
        PSYCO.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 200))
        LIE.FillColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 0))

        ' Graphs stays hidden until PrintDone, so its Paint handler does not draw over the
        ' printout.
        Graphs.Visible = False
    End Sub

    Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub GraphOutput_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub PrintBW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintBW.Click

        sendgraphsbw2()

        Graphs.Visible = True

        ' In OLE byte order red is the low byte, so &H808000 is the same teal that RGB(0, 128,
        ' 128) gives on the next line.
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(&H808000)
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))

    End Sub

    Private Sub PrintGraph_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintGraph.Click

        'prepare for first print
        PrintGraph.Visible = False
        ' The buttons are hidden because the whole client area is printed and they would otherwise
        ' show on paper.
        PrintBW.Visible = False
        CloseButton.Visible = False

        Me.BackColor = System.Drawing.Color.White
        CSLabel1.ForeColor = System.Drawing.Color.Black
        Label1.ForeColor = System.Drawing.Color.Black
        lblNorm.ForeColor = System.Drawing.Color.Black

        ChangeColors()

        ' Pumps pending messages so the white background and the new colors are painted before the
        ' form is captured.
        System.Windows.Forms.Application.DoEvents()

        'needed to add this to get color printing
        For ii As Integer = 1 To 10000
        Next ii

        ' A print failure jumps to PrintDone, so the buttons below are shown again.
        On Error GoTo PrintDone

        PrintForm1.DocumentName = "EPP" 'can be any string
        ' CompatibleModeClientAreaOnly prints only the client area, without the title bar or
        ' borders.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)

        'UPGRADE_WARNING: Application.DoEvents has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        System.Windows.Forms.Application.DoEvents()

        'UPGRADE_WARNING: Application.DoEvents has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        System.Windows.Forms.Application.DoEvents()

        ' Each DoEvents pump lets queued paint and print messages run before the form is restored.
        System.Windows.Forms.Application.DoEvents()

PrintDone:
        ' Err.Number is nonzero only when the print path jumped here, so a normal run falls
        ' through without a message box.
        If Err.Number <> 0 Then MsgBox(Err.Description)

        ' Graphs comes back before the buttons, which makes its Paint handler redraw through
        ' SendGraphs.
        Graphs.Visible = True

        'reset the form for next printing
        PrintGraph.Visible = True
        PrintBW.Visible = True

        CloseButton.Visible = True
    End Sub

    'UPGRADE_WARNING: Event Graphs.Paint may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub Graphs_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Graphs.Paint
        ' Runs on every repaint of Graphs, including any Paint that fires while the form is
        ' initializing.
        SendGraphs()
    End Sub
End Class
