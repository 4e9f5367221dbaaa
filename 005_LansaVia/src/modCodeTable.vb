' Encodes strings of digits and capital letters through a 32 by 32 table of Short values held in
' the shared TblCode.RC. setCodeTable fills that table from built-in digit strings and must run
' before CTEncrypt, which only reads it. CTEncrypt turns each character into a number with getVal,
' looks up a table cell chosen by that number and by the mode C, and turns the result back into a
' character with getChr. In mode 0 each output value becomes the column for the next lookup, so
' each output character depends on all earlier input.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module modCodeTable

    ''' <summary>
    ''' These two values match the Case branches for the C argument of CTEncrypt.
    ''' </summary>
    Public Const cpStringEncrypt As Short = 0
    Public Const cpNumEncrypt As Short = 1

    Public Table() As Short
    Public TblCode As TableRecord

    '==================================
    'Copy protection encryption methods

    Public Function CTEncrypt(ByRef Se As String, ByRef C As Short) As String
        Dim N As Short
        Dim Vl As Short
        Dim L As Short
        Dim Nxt As Short

        L = Len(Se)

        For N = 0 To L - 1
            Vl = getVal(Mid$(Se, N + 1, 1))
            ' Any C other than 0 or 1 leaves Nxt unchanged, so the previous output (or 0 at the
            ' start) is appended again.
            Select Case C
                Case 0
                    ' Nxt starts at 0, so the first lookup reads column 0 and each later lookup
                    ' uses the previous output as its column; subtracting 1 turns a stored 1 into
                    ' 0.
                    Nxt = TblCode.RC(Vl, Nxt) - 1

                Case 1
                    ' Mode 1 always reads column 0, so each character is encoded on its own, with
                    ' no link to its neighbours.
                    Nxt = TblCode.RC(Vl, 0) - 1
            End Select
            CTEncrypt = CTEncrypt & getChr(Nxt)
        Next N
    End Function

    Public Function getChr(ByRef X As Short) As String

        ' The inverse of getVal: 0 to 9 become digit characters, 10 becomes Chr(65), "A", and 31
        ' becomes Chr(86), "V".
        If X < 10 Then
            getChr = VB6.Format(X) 'As A Number
        Else 'as A Letter
            getChr = Chr(55 + X)
        End If
    End Function

    Public Function getVal(ByRef A As String) As Short
        Dim Tmp As Short
        Tmp = Asc(A)

        Select Case Tmp
            Case 48 To 57
                getVal = Tmp - 48
            ' For example "B" gives 66 - 65 + 10 = 11; a character outside both ranges matches no
            ' Case and returns 0.
            Case 65 To 90
                getVal = Tmp - 65 + 10
        End Select
    End Function

    Public Sub setCodeTable()
        Dim RecString(31) As String
        Dim I As Short
        Dim J As Short

        'Define Rows
        RecString(0) = "1917030811240727090802031125072709080203080516192109161108051619"
        RecString(1) = "2531231906162328140720263214232814072026272407092230322927240709"
        RecString(2) = "1232262917300223210922130703022321092213070824042722051707082404"
        RecString(3) = "2325310430252204172701112919220417270111231326023224280923132602"
        RecString(4) = "1308323032281907251232122229190725123212251115031218130825111503"
        RecString(5) = "0803181018211213323114012405121332311401050108142506242105010814"
        RecString(6) = "2614240514190909061403192817090906140319261929280228102526192928"
        RecString(7) = "3104190903080308232627043006030823262704012617102921153001261710"
        RecString(8) = "1715132604102014273230100924201427323010320212241825112832021224"
        RecString(9) = "0328051707141806041028241204180604102824191818290602080419181829"
        RecString(10) = "0511142813271522160425072331152216042507143014071414141614301407"
        RecString(11) = "2707092426233021260131251420302126013125131520322327122213152032"
        RecString(12) = "0627080316050419112824181710041911282418162123213123023216212321"
        RecString(13) = "2220073223031005182305141623100518230514280311052017061828031105"
        RecString(14) = "2922201425180515072111312711051507211131170701273016270217070127"
        RecString(15) = "1018170210290817241608273116081724160827221204120412042622120412"
        RecString(16) = "3206292321073116193026150227311619302615121603251115030712160325"
        RecString(17) = "0702223108042829031919080418282903191908102327222405011410232722"
        RecString(18) = "0905012012092631291713290501263129171329181430231511230318143023"
        RecString(19) = "2421041609010624300517090113062430051709291721011608201229172101"
        RecString(20) = "0129301202132503120212021302250312021202092732200819261909273220"
        RecString(21) = "0410282129321730051116280612173005111628202510161931091520251016"
        RecString(22) = "3026152727152120222221212128212022222121300628060707070630062806"
        RecString(23) = "2001271115203232082918230330323208291823042813182613182304281318"
        RecString(24) = "1113161820312401101315172022240110131517023131311720222402313131"
        RecString(25) = "2816110628222711201510052621271120151005151005260904252015100526"
        RecString(26) = "1424061531061626152407162507162615240716113202110110303111320211"
        RecString(27) = "2130251301171402021806321026140202180632210925131301170521092513"
        RecString(28) = "1512100705021310282523201815131028252320242219170503292724221917"
        RecString(29) = "1609022519120125130629221532012513062922062922150326191306292215"
        RecString(30) = "1819212224261112010304060809111201030406030406082829310103040608"
        RecString(31) = "0223120122112918312009301908291831200930312009301032211031200930"

        ' RC is not allocated until this ReDim, so CTEncrypt cannot read the table before
        ' setCodeTable has run.
        ReDim TblCode.RC(31, 31)

        For I = 0 To 31
            For J = 0 To 31
                ' Each row string holds 32 two-digit fields: J = 0 reads characters 1 and 2, J =
                ' 31 reads characters 63 and 64, and Val turns "08" into 8.
                TblCode.RC(I, J) = Val(Mid$(RecString(I), J * 2 + 1, 2))
            Next J
        Next I
    End Sub

    Public Structure TableRecord
        ''' <summary>
        ''' VBFixedArray sets a fixed 32 by 32 size for file records, but the array still has to be
        ''' created with ReDim, through Initialize or setCodeTable.
        ''' </summary>
        <VBFixedArray(31, 31)> Public RC(,) As Short

        Public Sub Initialize()
            ReDim RC(31, 31)
        End Sub
    End Structure

End Module
