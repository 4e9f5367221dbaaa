Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module DALDARELMain

	Public Sub GraphicalOutputOriginal()
		' Replaces any earlier form in the shared variable, so later calls to the other routines
		' act on this new instance.
		GraphOutput = New GraphOutput()
		GraphOutput.Graphs.Refresh()
		GraphOutput.A1.Text = ""
		GraphOutput.D1.Text = ""
		GraphOutput.E1.Text = ""
		GraphOutput.F1.Text = ""
		GraphOutput.J1.Text = ""
		GraphOutput.CSLabel1.Text = ""

		GraphOutput.Show()

		GraphOutput.CSLabel1.Text = Client
		' Only a password equal to demo adds the note to the client caption.
		If Password = "demo" Then GraphOutput.CSLabel1.Text = GraphOutput.CSLabel1.Text & " (demo mode - profile inaccuracies)"
		SendGraphs()
	End Sub

	Public Sub SendGraphs()
		' RGB builds an OLE colour value and FromOle turns it into a Color, giving light green
		' behind the bars.
		GraphOutput.Graphs.BackColor = ColorTranslator.FromOle(RGB(180, 255, 180))

		GraphOutput.E1.Text = CStr(ActivistNorm) & "%"
		GraphOutput.D1.Text = CStr(ReflectorNorm) & "%"
		GraphOutput.A1.Text = CStr(PragmatistNorm) & "%"
		GraphOutput.F1.Text = CStr(TheoristNorm) & "%"
		GraphOutput.J1.Text = CStr(GOAlNorm) & "%"

		' Each call passes a caption, an empty second text, the score and three colour components.
		Call DrawBar("Sensation Seeker", "", ActivistNorm, 0, 255, 0)
		Call DrawBar("Goal Oriented Achiever", "", GOAlNorm, 0, 0, 255)
		Call DrawBar("Conscientious Achiever", "", ReflectorNorm, 150, 150, 150)
		Call DrawBar("Emotionally Intelligent Achiever", "", TheoristNorm, 255, 0, 0)
		Call DrawBar("Deep Learning Achiever", "", PragmatistNorm, 300, 0, 0)
	End Sub

	Public Sub sendgraphsbw2()
		GraphOutput.Shape1.Visible = True
		GraphOutput.Shape3.Visible = True
		GraphOutput.Shape5.Visible = True
		GraphOutput.Shape7.Visible = True

		' FromOle(&HFFFFFF) is white and FromOle(0) is black, so every label and percentage box is
		' switched to black on white.
		GraphOutput.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.Label1.ForeColor = ColorTranslator.FromOle(0)
		GraphOutput.Label2.ForeColor = ColorTranslator.FromOle(0)
		GraphOutput.Label3.ForeColor = ColorTranslator.FromOle(0)
		GraphOutput.Label4.ForeColor = ColorTranslator.FromOle(0)
		GraphOutput.Label5.ForeColor = ColorTranslator.FromOle(0)
		GraphOutput.Label6.ForeColor = ColorTranslator.FromOle(0)
		GraphOutput.CSLabel1.ForeColor = ColorTranslator.FromOle(0)
		GraphOutput.Label1.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.Label2.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.Label3.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.Label4.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.Label5.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.Label6.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.CSLabel1.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.A1.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.D1.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.E1.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.F1.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.J1.BackColor = ColorTranslator.FromOle(&HFFFFFF)
		GraphOutput.J1.ForeColor = ColorTranslator.FromOle(0)
		GraphOutput.A1.ForeColor = ColorTranslator.FromOle(0)
		GraphOutput.D1.ForeColor = ColorTranslator.FromOle(0)
		GraphOutput.E1.ForeColor = ColorTranslator.FromOle(0)
		GraphOutput.F1.ForeColor = ColorTranslator.FromOle(0)

		' A full bar is 7000 twips, scaled by the score as a fraction. Because "/" yields a
		' Double, a score of 45 gives 3150 twips, which is 210 pixels at 15 twips per pixel (96
		' DPI).
		GraphOutput.Shape1.Width = CInt(VB6.TwipsToPixelsX(7000 * (ActivistNorm / 100)))
		GraphOutput.Shape3.Width = CInt(VB6.TwipsToPixelsX(7000 * (ReflectorNorm / 100)))
		GraphOutput.Shape5.Width = CInt(VB6.TwipsToPixelsX(7000 * (PragmatistNorm / 100)))
		GraphOutput.Shape7.Width = CInt(VB6.TwipsToPixelsX(7000 * (TheoristNorm / 100)))
		GraphOutput.Shape9.Width = CInt(VB6.TwipsToPixelsX(7000 * (GOAlNorm / 100)))

		' The even-numbered shapes are collapsed to zero width and then hidden, so that only the
		' scaled bars remain.
		GraphOutput.Shape2.Width = CInt(VB6.TwipsToPixelsX(0))
		GraphOutput.Shape4.Width = CInt(VB6.TwipsToPixelsX(0))
		GraphOutput.Shape6.Width = CInt(VB6.TwipsToPixelsX(0))
		GraphOutput.Shape8.Width = CInt(VB6.TwipsToPixelsX(0))
		GraphOutput.Shape10.Width = CInt(VB6.TwipsToPixelsX(0))

		GraphOutput.Shape1.FillColor = Color.Black
		GraphOutput.Shape3.FillColor = Color.Black
		GraphOutput.Shape5.FillColor = Color.Black
		GraphOutput.Shape7.FillColor = Color.Black
		GraphOutput.Shape9.FillColor = Color.Black

		GraphOutput.Shape2.Visible = False
		GraphOutput.Shape4.Visible = False
		GraphOutput.Shape6.Visible = False
		GraphOutput.Shape8.Visible = False
		GraphOutput.Shape10.Visible = False

		GraphOutput.Graphs.Visible = False

		' Lets the form repaint with the new colours and widths before the print handler runs.
		System.Windows.Forms.Application.DoEvents()

		Dim i As Integer
		For i = 1 To 10000
		Next i


		' Calls the print button's Click handler directly, passing the button as sender, instead
		' of raising a click.
		GraphOutput.PrintGraph_Click(GraphOutput.PrintGraph, New System.EventArgs())
	End Sub

	Public Sub sendgraphscolor()

		GraphOutput.Shape1.Visible = True
		GraphOutput.Shape3.Visible = True
		GraphOutput.Shape5.Visible = True
		GraphOutput.Shape7.Visible = True
		GraphOutput.Shape9.Visible = True

		GraphOutput.Shape1.Width = CInt(VB6.TwipsToPixelsX(7000 * (ActivistNorm / 100)))
		GraphOutput.Shape3.Width = CInt(VB6.TwipsToPixelsX(7000 * (ReflectorNorm / 100)))
		GraphOutput.Shape5.Width = CInt(VB6.TwipsToPixelsX(7000 * (PragmatistNorm / 100)))
		GraphOutput.Shape7.Width = CInt(VB6.TwipsToPixelsX(7000 * (TheoristNorm / 100)))
		GraphOutput.Shape9.Width = CInt(VB6.TwipsToPixelsX(7000 * (GOAlNorm / 100)))


		' Each call takes 100 twips off the current height, so repeated calls keep shrinking the
		' bars. At 96 DPI a 30 pixel bar is 450 twips, minus 100 gives 350 twips, which is about
		' 23 pixels.
		GraphOutput.Shape1.Height = CInt(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(GraphOutput.Shape1.Height) - 100))
		GraphOutput.Shape3.Height = CInt(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(GraphOutput.Shape3.Height) - 100))
		GraphOutput.Shape5.Height = CInt(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(GraphOutput.Shape5.Height) - 100))
		GraphOutput.Shape7.Height = CInt(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(GraphOutput.Shape7.Height) - 100))
		GraphOutput.Shape9.Height = CInt(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(GraphOutput.Shape9.Height) - 100))

		GraphOutput.Shape2.Visible = False
		GraphOutput.Shape4.Visible = False
		GraphOutput.Shape6.Visible = False
		GraphOutput.Shape8.Visible = False
		GraphOutput.Shape10.Visible = False

		GraphOutput.Shape2.Width = CInt(VB6.TwipsToPixelsX(0))
		GraphOutput.Shape4.Width = CInt(VB6.TwipsToPixelsX(0))
		GraphOutput.Shape6.Width = CInt(VB6.TwipsToPixelsX(0))
		GraphOutput.Shape8.Width = CInt(VB6.TwipsToPixelsX(0))
		GraphOutput.Shape10.Width = CInt(VB6.TwipsToPixelsX(0))


		' Each bar gets its own colour here, whereas sendgraphsbw2 fills every bar with black
		' before printing.
		GraphOutput.Shape1.FillColor = Color.Blue
		GraphOutput.Shape3.FillColor = Color.Magenta
		GraphOutput.Shape5.FillColor = Color.Cyan
		GraphOutput.Shape7.FillColor = Color.Red
		GraphOutput.Shape9.FillColor = Color.Lime


		GraphOutput.Graphs.Visible = False

	End Sub

End Module
