' Builds a questionset file from a name box and a grid of subsection checkboxes. Command1 checks
' the name and confirms any overwrite, then joins a code for each checked box into a
' space-separated string, counts the boxes and derives a question total. It writes all three
' values to a .qs file under ProgramPath and reopens the administrators page with the new set
' selected. Command2 closes the form after confirmation without writing anything. result,
' Questiontype, NoOfQuestions, ff and ProgramPath are declared outside this class and are shared
' with it.
Option Strict Off
Option Explicit On
Friend Class NewQuestionsetForm
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim qset As String
		Dim qname As String
		If QSName.Text = "" Then
			result = MsgBox("you must enter a name for this questionset")
			Exit Sub
		Else
			'test if a qs with this name alreay exists....
			If Dir(ProgramPath & "/" & QSName.Text & ".qs") <> "" Then 
				result = MsgBox("This Questionset file already exists, overwrite with new data?", MsgBoxStyle.YesNo)
				If result = MsgBoxResult.No Then
					Exit Sub
				ElseIf result = MsgBoxResult.Yes Then 
					result = MsgBox("ATTENTION!  Overwriting a questionset file will irriversably destroy any candidate profiles generated with the original questionset - do you wish to proceed?", MsgBoxStyle.YesNo, "WARNING!!!")
					If result = MsgBoxResult.No Then
						Exit Sub
					End If
				End If
			End If
				
				
			''name is in variable Qname    format is created in the variable qset
			If ce1.CheckState = CheckState.Checked Then
				qset = qset & "E1 "
			End If
			
			
			If ce2.CheckState = CheckState.Checked Then
				qset = qset & "E2 "
			End If
			If ce3.CheckState = CheckState.Checked Then
				qset = qset & "E3 "
			End If
			
			If ce4.CheckState = CheckState.Checked Then
				qset = qset & "E4 "
			End If
			If ce5.CheckState = CheckState.Checked Then
				qset = qset & "E5 "
			End If
			If ce6.CheckState = CheckState.Checked Then
				qset = qset & "E6 "
				
			End If
			If ce7.CheckState = CheckState.Checked Then
				qset = qset & "E7 "
				
			End If
			If cn1.CheckState = CheckState.Checked Then
				qset = qset & "N1 "
			End If
			If cn2.CheckState = CheckState.Checked Then
				qset = qset & "N2 "
			End If
			If cn3.CheckState = CheckState.Checked Then
				qset = qset & "N3 "
			End If
			If cn4.CheckState = CheckState.Checked Then
				qset = qset & "N4 "
			End If
			If cn5.CheckState = CheckState.Checked Then
				qset = qset & "N5 "
			End If
			If cn6.CheckState = CheckState.Checked Then
				qset = qset & "N6 "
			End If
			If cn7.CheckState = CheckState.Checked Then
				qset = qset & "N7 "
			End If
			If cp1.CheckState = CheckState.Checked Then
				qset = qset & "P1 "
			End If
			If cp2.CheckState = CheckState.Checked Then
				qset = qset & "P2 "
			End If
			If cp3.CheckState = CheckState.Checked Then
				qset = qset & "P3 "
			End If
			If cp4.CheckState = CheckState.Checked Then
				qset = qset & "P4 "
			End If
			If cp5.CheckState = CheckState.Checked Then
				qset = qset & "P5 "
			End If
			If cp6.CheckState = CheckState.Checked Then
				qset = qset & "P6 "
			End If
			If cp7.CheckState = CheckState.Checked Then
				qset = qset & "P7 "
			End If
			' Counts the same checkboxes as qset, so it equals the number of codes before LL is
			' appended.
			Questiontype = 0
			If ce1.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If ce2.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If ce3.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If ce4.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If ce5.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If ce6.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If ce7.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cn1.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cn2.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cn3.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cn4.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cn5.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cn6.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cn7.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cp1.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cp2.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cp3.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cp4.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cp5.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cp6.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			If cp7.CheckState = CheckState.Checked Then
				Questiontype = Questiontype + 1
			End If
			
			' Len/3 gives the number of checked subsections, and each one is worth 20 questions.
			' For example, with E1 and N3 checked, qset is "E1 N3 ", so 6/3*20 = 40. With nothing
			' checked, Len returns 0, so the total is 0 and the message below fires.
			NoOfQuestions = Len(qset) / 3 * 20
			If NoOfQuestions < 20 Then
				result = MsgBox("You have selected no questions for this questionset - please select at least one questionnaire subsection before proceeding")
				Exit Sub
			End If
			
			qname = QSName.Text
			CGI4RTN.scantext(qname)
			' The test runs on qname after it is passed through CGI4RTN.scantext, but the file
			' name below is still built from QSName.Text.
			If InStr(1, qname, "?") <> 0 Then 
				MsgBox("your filename contains illegal characters; please use only letters or numbers in your designation.")
				Exit Sub
			End If
			' LL is appended after the count and the empty check, so it never counts as a
			' subsection and cannot satisfy the minimum on its own. It adds 20 questions and no
			' trailing space, so 40 becomes 60.
			If cl.CheckState = CheckState.Checked Then
				qset = qset & "LL"
				NoOfQuestions = NoOfQuestions + 20
			End If
			' Closes all open files before FreeFile picks a number. Output mode then replaces any
			' existing file with the same name.
			Reset() 'close all open files
			ff = FreeFile() 'get a filenumber
			FileOpen(ff, ProgramPath & "/" & QSName.Text & ".qs", OpenMode.Output, OpenAccess.Default, OpenShare.Shared)
			' The file holds three lines in this order: the subsection count, the code string and
			' the question total.
			PrintLine(ff, Questiontype)
			PrintLine(ff, qset)
			PrintLine(ff, NoOfQuestions)
			FileClose(ff)
			Reset()
			' The page is closed and shown again before the option and the drop-down text are set
			' to the new questionset.
			AdministratorsPage.Close()
			AdministratorsPage.Show()
			AdministratorsPage.ShortLong(2).Checked = True
			AdministratorsPage.drpQuestionSet.Text = QSName.Text
			Me.Close()
		End If
		
	End Sub
	
	''' <summary>
	''' Closes only after a Yes answer; nothing entered on the form is saved.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		result = MsgBox("Exit without saving?", MsgBoxStyle.YesNo)
		If result = MsgBoxResult.No Then
			Exit Sub
		End If
		Me.Close()
		
	End Sub
End Class
