''' <summary>
''' Displays graphs drawn by SendGraphs, which runs on every paint of the Graphs control and on
''' every Timer1 tick, and prints the form's client area. PrintBW and PrintGraph share the
''' monochromeflag value: PrintBW sets it and draws with sendgraphsbw2, and the next PrintGraph then
''' skips the colour redraw so the printout keeps that version. Label9 repeats the job chosen in
''' frmOptions.ComboJob.
''' </summary>
Friend Class GraphOutput
    Inherits System.Windows.Forms.Form
    Dim pgPath As Object
    Dim temp1 As Object
    Dim temp2 As String


    ''' <summary>
    ''' Calls sendgraphscolor, then leaves the Graphs control hidden until some other code shows it
    ''' again.
    ''' </summary>
    Sub ChangeColors()
        Call sendgraphscolor()

        Graphs.Visible = False


    End Sub


    Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub GraphOutput_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Click
        ' Label9 is reloaded on click and on focus as well as on load, so it picks up a job
        ' changed in frmOptions while this form stays open.
        Label9.Text = frmOptions.ComboJob.Text
    End Sub

    Private Sub GraphOutput_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.GotFocus
        Label9.Text = frmOptions.ComboJob.Text
    End Sub

    Private Sub GraphOutput_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Label9.Text = frmOptions.ComboJob.Text
        ' Mono draws only whole lines of a label's text: the norm's label holds one line of its font.
        Label9.Height = Label9.Font.Height
    End Sub

    Private Sub GraphOutput_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    Private Sub PrintBW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintBW.Click
        ' PrintGraph reads this flag on its next run and skips sendgraphscolor, so the output from
        ' sendgraphsbw2 is what gets printed.
        monochromeflag = True

        Call sendgraphsbw2()

        Graphs.Visible = True
        ' FromOle reads the RGB value as an OLE colour with red 0, green 128 and blue 128, which
        ' gives teal.
        BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))

        Label1.ForeColor = System.Drawing.Color.White
        Label2.ForeColor = System.Drawing.Color.White
        Label3.ForeColor = System.Drawing.Color.White
        Label4.ForeColor = System.Drawing.Color.White
        Label5.ForeColor = System.Drawing.Color.White
        Label6.ForeColor = System.Drawing.Color.White
        CSLabel1.ForeColor = System.Drawing.Color.White
        A1.ForeColor = System.Drawing.Color.White
        J1.ForeColor = System.Drawing.Color.White
        D1.ForeColor = System.Drawing.Color.White
        E1.ForeColor = System.Drawing.Color.White
        F1.ForeColor = System.Drawing.Color.White

        ' The labels get the same teal as the form, so they show no separate boxes behind their
        ' white text.
        Label1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
        Label2.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
        Label3.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
        Label4.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
        Label5.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
        Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
        CSLabel1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
        A1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
        J1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
        D1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
        E1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
        F1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
    End Sub
    Sub PrintGraph_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintGraph.Click
        Dim msg As String
        Dim b As Integer
        ' The buttons are hidden so they stay out of the printed client area; every one of them is
        ' made visible again on both the normal path and the error path.
        PrintGraph.Visible = False
        PrintBW.Visible = False
        CloseButton.Visible = False
        Graphs.Visible = False

        If monochromeflag = False Then
            sendgraphscolor()
        End If
        ' The flag is cleared at this point, so the print after this one uses colour unless
        ' PrintBW is clicked again first.
        monochromeflag = False
        ' Lets pending repaints of the redrawn form run before PrintForm captures it.
        Application.DoEvents()

        For b = 1 To 10000
        Next


        On Error GoTo ErrHand_Renamed
        Me.PrintForm1.DocumentName = "DALDAREL Lite"
        ' Prints only the client area, so the title bar and border are left out.
        Me.PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly) 'Me is the graph screen
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()



        Graphs.Visible = True
        PrintGraph.Visible = True
        PrintBW.Visible = True
        CloseButton.Visible = True


        Exit Sub
' If printing fails, a message is shown and the hidden controls are restored, so the form stays
' usable.
ErrHand_Renamed:
        On Error GoTo 0
        msg = "The form can't be printed.  "
        MsgBox(msg)

        PrintGraph.Visible = True
        PrintBW.Visible = True
        CloseButton.Visible = True
        Graphs.Visible = True

    End Sub


    Private Sub Graphs_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Graphs.Paint
        Call SendGraphs()
    End Sub

    ''' <summary>
    ''' Redraws the graphs on every tick, in addition to the redraws done by the Graphs paint
    ''' handler.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Call SendGraphs()
    End Sub
End Class
