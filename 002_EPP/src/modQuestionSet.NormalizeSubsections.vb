' Builds a norm-table path from the scale picked in MainForm and the shared Qtype2 code, then
' fills global array pairs with a raw value and its norm for each of 21 subscale files: E1 to E7,
' N1 to N7 and P1 to P7. Qtype2 is normalized first, and the result picks both the folder and the
' suffix added to the scale name. The files are read in a fixed sequence that shares one line
' counter and the file number ff. Each block therefore resets the counter and takes a fresh
' FreeFile before it opens its file. A Profiles recordset for NewReplyTo is also opened on epp.mdb
' along the way.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports RichTextBoxPrintCtrl
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Module modQuestionSet
	
	''' <summary>
	''' Loads the 21 norm tables (E1-E7, N1-N7, P1-P7) into paired value/norm arrays and opens the
	''' profiles for NewReplyTo into a local recordset. Each table file is named scale name + version
	''' suffix + subscale code, in a folder chosen by Qtype2.
	''' </summary>
	Public Sub NormalizeSubsections()
		Dim CurrentScale As String
		Dim curData As String
		' The combo text is the start of every file name, so a blank selection gives names made
		' only of the suffix and the subscale code, such as 12E1.
		CurrentScale = MainForm.cmbNormScale.Text
		' x counts the lines read from the current table and also serves as the array bound, so it
		' must start at 0 before the first file.
		x = 0
		ff = FreeFile
		     ' "06" is folded to "6", so the tests below only need to handle "6". Qtype2 is shared
		     ' state, so callers also see the changed value.
		     If Qtype2 = "06" Then
		      Qtype2 = "6"
		     End If
		  ' Any code other than 6, 12 or 20 is cleared, so it adds nothing to the file name and
		  ' later falls through to the plain \norms\ folder. For example, "15" ends up reading
		  ' \norms\ with the bare scale name.
		  If Qtype2 = "06" Or Qtype2 = "6" Or Qtype2 = "12" Or Qtype2 = "20" Then
		  Else
		      Qtype2 = ""
		  End If
		  If Qtype2 = "06" Then strNormDir = "\norms06\"
		  If Qtype2 = "6" Then strNormDir = "\norms06\"
		  If Qtype2 = "12" Then strNormDir = "\norms12\"
		' Opens epp.mdb under ProgramPath through the default DAO workspace, with the exclusive
		' and read-only arguments both False.
		Dim db As DAO.Database = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath + "\epp.mdb", False, False)
		Dim rs As DAO.Recordset
		' Doubling each apostrophe keeps NewReplyTo inside the SQL string literal. The Jet LIKE
		' pattern with a trailing * also matches any ReplyTo that starts with NewReplyTo, so "ab"
		' matches both "ab" and "abc".
		Querie = "SELECT * FROM Profiles WHERE ReplyTo ='" + Replace(NewReplyTo, "'", "''") + "' or ReplyTo LIKE '" + Replace(NewReplyTo, "'", "''") + "*'"
		' The recordset is stored in the local rs, so Profiles keeps the chosen profile that the
		' analysis reads.
		rs = db.OpenRecordset(Querie)
        ' Folder choice: "6" goes to \norms06\, "12" goes to \norms12\, and both "20" and the
        ' cleared code go to \norms\.
        If Qtype2 = "6" Then
            strNormDir = "\norms06\"
        ElseIf Qtype2 = "12" Then
            strNormDir = "\norms12\"
        Else
            strNormDir = "\norms\"
        End If
        ' Only "20" keeps the bare scale name. With scale text S, code "6" opens \norms06\S6E1,
        ' "12" opens \norms12\S12E1 and "20" opens \norms\SE1.
        If Qtype2 <> "20" Then CurrentScale &= Qtype2
        ' All 21 opens share this folder and scale prefix, followed by a two-character subscale
        ' code. Nothing here catches a missing file, so a FileOpen error leaves this table and all
        ' later tables unloaded.
        FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "E1", OpenMode.Input)
		' The loop body runs before EOF is tested, so an empty table file makes LineInput fail at
		' end of file instead of leaving the arrays empty.
		Do
            EPPMain.x += 1
            curData = LineInput(ff)
            ' ReDim Preserve to upper bound x keeps the rows already read and leaves one spare
            ' slot. After three lines, each array has indices 0 to 3, with the rows in 0 to 2 and
            ' index 3 left at 0.
            ReDim Preserve e1value(x)
            ReDim Preserve E1norm(x)
            ' The value column is the text up to and including the first comma, and Val stops at
            ' that comma. For the line "12, 45", InStr gives 3, Mid gives "12," and the value
            ' stored is 12.
            e1value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
            ' The norm column is everything after the first comma, so "12, 45" yields " 45", which
            ' is trimmed to 45. A line with no comma hands its whole text to the norm column.
            E1norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		
		FileClose(ff)
		' Reset closes every file opened through FileOpen before the next table asks FreeFile for
		' a number.
		Reset()
		' The counter must return to 0 before each table, because it is both the row index and the
		' array bound for the next pair.
		x = 0
		ff = FreeFile
		     ' E2 through E7 repeat the same read pattern, each filling its own lower-case value
		     ' array and matching norm array.
		     FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "E2", OpenMode.Input)
		Do
			x = x + 1
			curData = LineInput(ff)
			ReDim Preserve e2value(x)
			ReDim Preserve E2norm(x)
			e2value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			E2norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "E3", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve e3value(x)
			ReDim Preserve E3norm(x)
			e3value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			E3norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "E4", OpenMode.Input)
		Do
			x = x + 1
			curData = LineInput(ff)
			ReDim Preserve e4value(x)
			ReDim Preserve E4norm(x)
			e4value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			E4norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "E5", OpenMode.Input)
		Do
			x = x + 1
			curData = LineInput(ff)
			ReDim Preserve e5value(x)
			ReDim Preserve E5norm(x)
			e5value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			E5norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "E6", OpenMode.Input)
		Do
			x = x + 1
			curData = LineInput(ff)
			ReDim Preserve e6value(x)
			ReDim Preserve E6norm(x)
			e6value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			E6norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		x = 0
		ff = FreeFile
		FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "E7", OpenMode.Input)
		Do
			x = x + 1
			curData = LineInput(ff)
			ReDim Preserve e7value(x)
			ReDim Preserve E7norm(x)
			e7value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			E7norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         ' The N1 to N7 blocks repeat the pattern for the n arrays, each starting again from a
         ' zero counter and a new file number.
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "N1", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve n1value(x)
			ReDim Preserve N1norm(x)
			n1value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			N1norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "N2", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve n2value(x)
			ReDim Preserve N2norm(x)
			n2value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			N2norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "N3", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve n3value(x)
			ReDim Preserve N3norm(x)
			n3value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			N3norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "N4", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve n4value(x)
			ReDim Preserve N4norm(x)
			n4value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			N4norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "N5", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve n5value(x)
			ReDim Preserve N5norm(x)
			n5value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			N5norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "N6", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve n6value(x)
			ReDim Preserve N6norm(x)
			n6value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			N6norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "N7", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve n7value(x)
			ReDim Preserve N7norm(x)
			n7value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			N7norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         ' The P1 to P7 blocks fill the p arrays the same way. Each table's row count sets the
         ' size of its own pair, so tables of different lengths give arrays of different lengths.
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "P1", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve p1value(x)
			ReDim Preserve P1norm(x)
			p1value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			P1norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "P2", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve p2value(x)
			ReDim Preserve P2norm(x)
			p2value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			P2norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "P3", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve p3value(x)
			ReDim Preserve P3norm(x)
			p3value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			P3norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "P4", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve p4value(x)
			ReDim Preserve P4norm(x)
			p4value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			P4norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "P5", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve p5value(x)
			ReDim Preserve P5norm(x)
			p5value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			P5norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "P6", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve p6value(x)
			ReDim Preserve P6norm(x)
			p6value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			P6norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
		Reset()
		EPPMain.x = 0
		ff = FreeFile
         ' P7 is the last table read. The order of the 21 blocks does not matter for the results,
         ' since each block writes only its own pair of arrays.
         FileOpen(ff, ProgramPath + strNormDir & CurrentScale & "P7", OpenMode.Input)
		Do
			EPPMain.x = EPPMain.x + 1
			curData = LineInput(ff)
			ReDim Preserve p7value(x)
			ReDim Preserve P7norm(x)
			p7value(x - 1) = Val(Trim(Mid(curData, 1, InStr(1, curData, ",", CompareMethod.Binary))))
			P7norm(x - 1) = Val(Trim(Mid(curData, InStr(1, curData, ",", CompareMethod.Binary) + 1)))
		Loop Until EOF(ff)
		FileClose(ff)
        ' The final Reset leaves no norm file open when the routine returns.
        Reset()
	End Sub
End Module
