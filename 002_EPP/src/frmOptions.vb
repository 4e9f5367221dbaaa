Option Strict Off
Option Explicit On
''' <summary>
''' Report output option of this administrator: Display_Options True shows reports in the default
''' browser, False in the program's own window (read into bBrowser before each report).
''' </summary>
Friend Class frmOptions
	Inherits System.Windows.Forms.Form

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim qd As DAO.QueryDef
		db = DAODBEngine_definst.Workspaces(0).OpenDatabase(ProgramPath & "\EPP.mdb")
		Querie = "PARAMETERS pDisplay Bit, pPassword Text ( 255 ); Update Profiles set Display_Options = pDisplay where Password = pPassword"
		qd = db.CreateQueryDef("", Querie)
		qd.Parameters("pDisplay").Value = Option2.Checked
		qd.Parameters("pPassword").Value = Password
		qd.Execute()
		qd.Close()
		db.Close()
		Me.Close()
	End Sub
End Class
