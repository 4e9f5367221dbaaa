Module modQ
    '-------------------------------------------------------+
    'Desc.:  To globally maintain Random sequence of Qs    |
    '------------------------------------------------------+
    Public Structure QOrder
        ''' <summary>
        ''' VBFixedArray(75) gives indexes 0 to 75; only 0 to 74 are filled, so index 75 stays 0.
        ''' </summary>
        <VBFixedArray(75)> Dim QOrd() As Short

        Public Sub Initialize()
            ReDim QOrd(75)
        End Sub
    End Structure

    'when called with Zero arg (numeric), it returns regular sequence of Qs
    'when called with Non Zero arg, it returns random sequence of Qs
    Public Function GetOrder(ByRef S As Short) As QOrder
        Dim i As Short
        Dim Sq As QOrder, temp(75) As Object
        Dim X As Short, J As Short

        If Sq.QOrd Is Nothing Then ReDim Sq.QOrd(75)

        For i = 0 To 74
            Sq.QOrd(i) = i
        Next

        If S <> 0 Then
            ' Seeds from the timer so each call gives a different order.
            Randomize()
            ' Draws without replacement: X runs 0 to J-1, the drawn value goes to temp(J-1) and
            ' the last unused value fills its place. With J=75, X=10: temp(74)=10 and QOrd(10)=74.
            ' Each of 0 to 74 appears once.
            For J = 75 To 1 Step -1
                X = Int(J * Rnd())
                temp(J - 1) = Sq.QOrd(X)
                If X <> J - 1 Then Sq.QOrd(X) = Sq.QOrd(J - 1)
            Next

            For i = 0 To 74
                Sq.QOrd(i) = temp(i)
            Next
        End If

        GetOrder = Sq
    End Function

    '\\-- Profile Constants --\\
    Public SexOK As Short
    Public LastNameOK As Short
    Public firstNameOK As Short
    Public AgeOK As Short
    Public CategoryOK As Short
    Public ActScoreOK As Short
    Public PraScoreOK As Short
    Public RefScoreOK As Short
    Public TheScoreOK As Short
    Public INormOK As Short
    Public nQPerson As Short
End Module
