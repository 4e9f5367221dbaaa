' Translates between job labels shown in ComboJob and short codes held in the shared expl_mat
' value, then saves the user's choices. On load, the stored code picks the label to show. On
' Command1 click, the chosen label is turned back into a code, and two separate database sessions
' update the Users and Passwords rows that match the current Password.
Option Strict Off
Option Explicit On
Friend Class frmOptions
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim qd As DAO.QueryDef
		' If the text matches none of these labels, expl_mat keeps its earlier value, and that
		' value is what gets saved.
		If ComboJob.Text = "Workers" Then
			expl_mat = "Worker"
		End If 
		If ComboJob.Text = "University Students" Then
			expl_mat = "University"
		End If 
		If ComboJob.Text = "US Workers" Then
			expl_mat = "USW"
		End If 
		If ComboJob.Text = "School Children" Then
			expl_mat = "School"
		End If 
		If ComboJob.Text = "US Doctors" Then
			expl_mat = "USD"
		End If 
		If ComboJob.Text = "Indonesian Blue Collar Workers" Then
			expl_mat = "Indonesianbcw"
		End If 
        db = DAODBEngine_definst.Workspaces.Item(0).OpenDatabase(ProgramPath & "\LSP_Lite.mdb")
        Try
            ' Option2.Checked is joined into the SQL as the text True or False, while the password
            ' goes in as a typed parameter.
            Querie = "PARAMETERS pPassword Text(255); Update Users set Display_Options =" & Option2.Checked & " where Password = pPassword"
            qd = db.CreateQueryDef("", Querie)
            qd.Parameters.Item("pPassword").Value = Password
            qd.Execute()
        Finally
            If Not qd Is Nothing Then qd.Close()
            qd = Nothing
            db.Close()
        End Try
        db = DAODBEngine_definst.Workspaces.Item(0).OpenDatabase(ProgramPath & "\LSP_Lite.mdb")
        Try
            Querie = "PARAMETERS pPassword Text(255); Update Passwords set expl_mat ='" & expl_mat & "' where Password = pPassword"
            qd = db.CreateQueryDef("", Querie)
            qd.Parameters.Item("pPassword").Value = Password
            qd.Execute()
        Finally
            If Not qd Is Nothing Then qd.Close()
            db.Close()
        End Try
		
	End Sub
	
	
    Private Sub frmOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' An unrecognised code leaves ComboJob's text as it was.
        If expl_mat = "Worker" Then
            ComboJob.Text = "Workers"
        End If
        If expl_mat = "University" Then
            ComboJob.Text = "University Students"
        End If
        If expl_mat = "USW" Then
            ComboJob.Text = "US Workers"
        End If
        If expl_mat = "School" Then
            ComboJob.Text = "School Children"
        End If
        If expl_mat = "USD" Then
            ComboJob.Text = "US Doctors"
        End If
        If expl_mat = "Indonesianbcw" Then
            ComboJob.Text = "Indonesian Blue Collar Workers"
        End If

    End Sub
End Class
