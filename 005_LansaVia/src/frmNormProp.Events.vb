' Shows a table of 31 rows by five columns of values from PA.P, each cell as a label and a bar
' shape whose width is that value taken as a percentage of the first label's width. Load numbers
' the 31 row labels and fixes the form size. Activated refills every cell each time the form comes
' forward. The close button only hides the form, so the same instance is reused.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmNormProp
	Inherits System.Windows.Forms.Form
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        ' Hiding keeps the instance and its controls, so the next Show raises Activated again
        ' rather than Load.
        Me.Hide()
    End Sub
    Private Sub frmNormProp_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Dim C As Short
        Dim E, S As Short
        Dim W As Short
        Dim I, n As Short

        ' The width is taken in twips so the percentage scaling works in VB6 units, then converted
        ' back to pixels for each shape.
        W = CShort(VB6.PixelsToTwipsX(lblPcntl(0).Width))
        lblNormName.Text = PropName

        For N = 0 To 3
            For C = 0 To 30
                ' Labels 0 to 123 run four per row, while PA.P holds five values per row; for
                ' example C=2, N=1 gives label 9 and value 11.
                I = (C * 4) + N
                S = (C * 5) + N
                lblPcntl(I).Text = CStr(PA.P(S))
                Select Case N
                Case 0, 3
                    If PA.P(S) < 40 Then
                        lblPcntl(I).ForeColor = System.Drawing.ColorTranslator.FromOle(QBColor(0))
                    Else
                        lblPcntl(I).ForeColor = System.Drawing.ColorTranslator.FromOle(QBColor(0))
                    End If
                Case 1, 2
                    If PA.P(S) < 40 Then
                        lblPcntl(I).ForeColor = System.Drawing.ColorTranslator.FromOle(QBColor(0))
                    Else
                        lblPcntl(I).ForeColor = System.Drawing.ColorTranslator.FromOle(QBColor(0))
                    End If
                End Select
                If PA.P(S) = 0 Then
                    shpPcntl(I).Width = 0
                Else
                    ' With W of 1000 twips, a value of 50 gives Int(500), a 500-twip bar.
                    shpPcntl(I).Width = CInt(VB6.TwipsToPixelsX(Int(W * (PA.P(S) / 100))))
                End If
            Next C
        Next N

        For C = 0 To 30
            ' The fifth column uses its own labels 124 to 154, one per row, reading every fifth
            ' value from index 4.
            I = C + 124
            S = (C * 5) + 4 '4,9,14,19 Cols
            lblPcntl(I).Text = CStr(PA.P(S))
            lblPcntl(I).ForeColor = System.Drawing.ColorTranslator.FromOle(QBColor(0))
            Select Case N
            Case 0 To 3, 5
                If PA.P(S) < 40 Then
                Else
                    lblPcntl(I).ForeColor = System.Drawing.ColorTranslator.FromOle(QBColor(0))
                End If
            End Select
            If PA.P(S) = 0 Then
                shpPcntl(I).Width = 0
            Else
                shpPcntl(I).Width = CInt(VB6.TwipsToPixelsX(Int(W * (PA.P(S) / 100))))
            End If
        Next C
    End Sub
    Private Sub frmNormProp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim C As Short
        For C = 0 To 30
            lblRange(C).Text = VB6.Format(C)
        Next C
        Me.Size = New System.Drawing.Size(348, 632)
    End Sub
End Class
