' Lets an administrator choose the questionnaire for the next session and stores that choice per
' profile in the Profiles table of EPP.mdb, matched on the shared Password value. On load the form
' lists each .qs file in ProgramPath as a custom set. It then restores the stored last_questionset
' and last_Qtype into the two drop-downs and the ShortLong radio buttons. The start button writes
' the choice back, derives Questiontype and hands control to SendFirstPage. The database objects,
' the reslogin flag and the chosen settings are shared module-level variables, so each handler
' opens and closes its own workspace and database.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class AdministratorsPage
	Inherits System.Windows.Forms.Form
	
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' Saves the current choice to the logged-in profile, then starts the questionnaire. Both
	''' updates run as parameterized query definitions, and appending an empty string turns a Null
	''' or Nothing value into empty text.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Dim qd As DAO.QueryDef
		
        nQuestionsAsked = 0

        'now make associated changes to last_questionset and last_Qtype fields in profiles table
        ws = DAODBEngine_definst.Workspaces(0)
		db = ws.OpenDatabase(ProgramPath & "\EPP.mdb", False, False)
		
		Dim lastQset As String
		lastQset = drpQuestionSetStnd.Text
		
		Querie = "PARAMETERS pValue Text, pPassword Text; Update Profiles set last_questionset = pValue WHERE [Password] = pPassword"
		qd = db.CreateQueryDef("", Querie)
		qd.Parameters("pValue").Value = lastQset & ""
		qd.Parameters("pPassword").Value = Password & ""
		qd.Execute()
		' Radio index 0 stores "short", 1 stores "long" and 2 stores the custom set name; if none
		' is checked, last_qtype keeps its earlier value.
		If ShortLong(0).Checked = True Then
			last_qtype = "short"
		End If
		If ShortLong(1).Checked = True Then
			last_qtype = "long"
		End If
		If ShortLong(2).Checked = True Then
			last_qtype = drpQuestionSet.Text
		End If
		Querie = "PARAMETERS pValue Text, pPassword Text; Update Profiles set last_qtype = pValue WHERE [Password] = pPassword"
		qd = db.CreateQueryDef("", Querie)
		qd.Parameters("pValue").Value = last_qtype & ""
		qd.Parameters("pPassword").Value = Password & ""
		qd.Execute()
		
		db.Close()
		ws.Close()
		
		' The default is "20". The text is tested for "6" and then for "12", so "Set 12" gives
		' "12", "Set 6" gives "6", and a name containing both ends as "12".
		Questiontype = "20"
		If InStr(1, drpQuestionSetStnd.Text, "6") > 0 Then Questiontype = "6"
		If InStr(1, drpQuestionSetStnd.Text, "12") > 0 Then Questiontype = "12"
		
		last_questionset = lastQset
		
		' The database is closed and the globals are set before the forms are hidden, so
		' SendFirstPage sees the final settings.
		Me.Hide()
		MainForm.Hide()
		SendFirstPage()
	End Sub
	
	Private Sub CreateNewQuestionset_Click()
        NewQuestionsetForm.Show()
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        NewQuestionsetForm.Show()
	End Sub
	
	''' <summary>
	''' Uses the same restore logic as the Load handler but with separate error labels. A failed
	''' read of last_questionset falls back to the first standard item, and a failed read of
	''' last_Qtype checks the long option.
	''' </summary>
	Private Sub Form1_Load()
        Dim i As Object
        Dim DefaultValue As Object
        Dim x As Object
		Dim qd As DAO.QueryDef
		DefaultValue = 0
		
		ws = DAODBEngine_definst.Workspaces(0)
		db = ws.OpenDatabase("" & ProgramPath & "\EPP.mdb", False, False)
		If reslogin = True Then
			Querie = "PARAMETERS pPassword Text; select * from Profiles WHERE [Password] = pPassword"
			qd = db.CreateQueryDef("", Querie)
			qd.Parameters("pPassword").Value = Password & ""
			rs = qd.OpenRecordset()
			On Error GoTo NoSetPrev
			drpQuestionSetStnd.Text = rs.Fields("last_questionset").Value
			GoTo NoSetPrev2
			NoSetPrev: 
			drpQuestionSetStnd.Text = VB6.GetItemString(drpQuestionSetStnd, 0)
			NoSetPrev2: 
			On Error GoTo ERRORHANDLERQ
			If rs.Fields("last_Qtype").Value = "long" Then
				ShortLong(1).Checked = True
			ElseIf rs.Fields("last_Qtype").Value = "short" Then 
				ShortLong(0).Checked = True
			Else 
				ShortLong(2).Checked = True
				drpQuestionSet.Text = rs.Fields("last_Qtype").Value
				drpQuestionSet.Enabled = False
			End If
			drpQuestionSet.Enabled = False
			GoTo FINISHED
			ERRORHANDLERQ: 
			ShortLong(1).Checked = True
			FINISHED: 
			db.Close()
			ws.Close()
		Else
			drpQuestionSetStnd.Text = VB6.GetItemString(drpQuestionSetStnd, 0)
			ShortLong(1).Checked = True
			For	i = 0 To 2
				ShortLong(i).Checked = False
			Next i
			ShortLong((DefaultValue)).Checked = True
			
			
			x = Dir(ProgramPath & "/*.qs")
			If x = "" Then
				drpQuestionSet.Enabled = False
				drpQuestionSet.Items.Clear()
				drpQuestionSet.Text = ""
				ShortLong(2).Enabled = False
			Else 
				Do While x <> ""
					If x <> "" Then
						x = Strings.Left(x, InStr(1, x, ".") - 1)
						drpQuestionSet.Items.Add(x)
						x = Dir
					End If
					drpQuestionSet.Text = VB6.GetItemString(drpQuestionSet, 0)
				Loop 
				On Error GoTo ERRORHANDLERO
				If rs.Fields("last_Qtype").Value = "long" Then
					ShortLong(1).Checked = True
				ElseIf rs.Fields("last_Qtype").Value = "short" Then 
					ShortLong(0).Checked = True
				Else 
					ShortLong(2).Checked = True
					drpQuestionSet.Text = rs.Fields("last_Qtype").Value
					drpQuestionSet.Enabled = False
				End If
			End If
			
			ERRORHANDLERO: 
		End If
		
	End Sub
	
	''' <summary>
	''' While reslogin is set, the selection is locked again each time the form gets focus.
	''' Otherwise the standard list is re-enabled if it has a non-empty first item.
	''' </summary>
	Private Sub AdministratorsPage_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.GotFocus
		If reslogin = True Then
			drpQuestionSetStnd.Enabled = False
			ShortLong(0).Enabled = False
			ShortLong(1).Enabled = False
			ShortLong(2).Enabled = False
		ElseIf VB6.GetItemString(drpQuestionSetStnd, 0) <> "" Then 
			drpQuestionSetStnd.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Fills the controls from the profile row. Any error after the On Error line, such as an empty
	''' recordset or a Null field assigned to Text, jumps to NoSet.
	''' </summary>
	Private Sub AdministratorsPage_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim x As String
		Dim DefaultValue As Object
        Dim i As Object
        Dim hold As Object
		Dim qd As DAO.QueryDef
		
		ws = DAODBEngine_definst.Workspaces(0)
		db = ws.OpenDatabase(ProgramPath & "\EPP.mdb", False, False)
		Querie = "PARAMETERS pPassword Text; select * from Profiles WHERE [Password] = pPassword"
		qd = db.CreateQueryDef("", Querie)
		qd.Parameters("pPassword").Value = Password & ""
		rs = qd.OpenRecordset()
		
		On Error GoTo NoSet
		
		x = Dir(ProgramPath & "/*.qs")
		If x = "" Then
			drpQuestionSet.Enabled = False
			ShortLong(2).Enabled = False
			drpQuestionSet.Items.Clear()
			drpQuestionSet.Text = ""
			drpQuestionSetStnd.Text = rs.Fields("last_questionset").Value
		Else
			' hold records whether the stored last_Qtype equals one of the listed .qs names, so a
			' set that no longer exists is not shown as selected.
			hold = False
			Do While x <> ""
				If x <> "" Then
					' Keeps the part before the first dot, so "Set1.qs" becomes "Set1" and
					' "a.b.qs" becomes "a".
					x = Strings.Left(x, InStr(1, x, ".") - 1)
					drpQuestionSet.Items.Add(x)
					If rs.Fields("last_Qtype").Value = x Then hold = True
					x = Dir
				End If
				' Runs on every pass, which leaves the first listed set as the text until the
				' stored value replaces it below.
				drpQuestionSet.Text = VB6.GetItemString(drpQuestionSet, 0)
			Loop 
			drpQuestionSetStnd.Enabled = True
			drpQuestionSetStnd.Text = rs.Fields("last_questionset").Value
			If rs.Fields("last_Qtype").Value = "long" Then
				ShortLong(1).Checked = True
			ElseIf rs.Fields("last_Qtype").Value = "short" Then 
				ShortLong(0).Checked = True
			Else 
				ShortLong(2).Checked = True
				If hold = True Then drpQuestionSet.Text = rs.Fields("last_Qtype").Value
				drpQuestionSet.Enabled = False
			End If
		End If
		
		
		GoTo finished
		' In the fallback the first standard set is selected, and after the clearing loop only
		' radio index 0 (short) remains checked.
		NoSet: 
		DefaultValue = 0
		
		drpQuestionSetStnd.Text = VB6.GetItemString(drpQuestionSetStnd, 0)
		ShortLong(1).Checked = True
        'v1.46 disable all radio boxes for non-standard questionnaire choice
        '(To override any optional questionnaires disable the following block)
        For	i = 0 To 2
            ShortLong(i).Checked = False
        Next i
        ShortLong((DefaultValue)).Checked = True

' Both paths arrive here, so the recordset, database and workspace are closed once. Under
' reslogin, every choice is then disabled.
finished: 
        rs.Close()
        db.Close()
        ws.Close()
        If reslogin = True Then
            drpQuestionSet.Enabled = False
            drpQuestionSetStnd.Enabled = False
            ShortLong(0).Enabled = False
            ShortLong(1).Enabled = False
            ShortLong(2).Enabled = False
        End If
		
	End Sub
	
	
	''' <summary>
	''' Only the button that became checked acts. Index 2 enables the custom list and the other
	''' indexes disable it, while under reslogin the standard list stays locked.
	''' </summary>
	Private Sub ShortLong_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShortLong.CheckedChanged
		Dim Index As Short
		If eventSender.Checked Then
			Index = ShortLong.GetIndex(eventSender)
			Dim tempLoadIndex As Short
			tempLoadIndex = Index
			If tempLoadIndex = 2 Then
				drpQuestionSet.Enabled = True
				drpQuestionSetStnd.Enabled = True
			Else
				drpQuestionSet.Enabled = False
				drpQuestionSetStnd.Enabled = True
			End If
			If reslogin = True Then
				drpQuestionSetStnd.Enabled = False
			End If
			
		End If
	End Sub
End Class
