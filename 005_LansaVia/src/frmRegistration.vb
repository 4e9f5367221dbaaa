Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' Reminder dialog for unregistered users, with a register panel and an order panel placed at the
''' same spot.
''' </summary>
Friend Class frmRegistration
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' These values must match the cmdResponse indexes set in the designer.
	''' </summary>
	Const clbRgisterLater As Short = 0
	Const clbRgisterNow As Short = 1
	Const clbRgisterCancel As Short = 2
	Const clbOrdrNow As Short = 4
	Const clbOrdrCancelr As Short = 5
	
	Dim DarkColor As Integer
	Dim BrightColor As Integer
	
	Dim RKey As Object
	
	
	Private Sub cmdResponse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdResponse.Click
		Dim Index As Short = cmdResponse.GetIndex(eventSender)
		
		' Hiding and stopping the flash timer first applies to every response, so even Cancel
		' leaves the dialog hidden and still.
		Me.Hide()
		tmrRegister.Enabled = False
		
		' Index comes from SetIndex in the designer: 0 is Register Later, 4 Order Now, 5 Cancel.
		Select Case Index
			Case clbOrdrNow
				cjrefresh()
				SuperSet()
			Case clbRgisterLater
				Exit Select
			Case clbRgisterNow
				
				'UPGRADE_WARNING: Couldn't resolve default property of object gSuperRec.RegAlloc. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				'UPGRADE_WARNING: Couldn't resolve default property of object gSuperRec.MultiUser. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				LoggedIn = DALDARELLoginPassword("GUEST", gSuperRec.RegAlloc, 0, gSuperRec.MultiUser)
				cjrefresh()
				'UPGRADE_WARNING: Couldn't resolve default property of object gSuperRec. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				SuperSet()
				
			Case clbRgisterCancel
				' The database is closed before End, because End stops the process at once without
				' running any form close handlers.
				CloseDatabase()
				End
			Case clbOrdrCancelr
		End Select
	End Sub
	
	
	Private Sub frmRegistration_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		
		' Activated runs again each time the dialog is shown, so the flashing restarts after a
		' Hide.
		tmrRegister.Enabled = True
	End Sub
	
	Private Sub frmRegistration_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Centres the form on the primary screen; for example, a 1920-pixel screen and a 600-pixel
		' form give a left edge of 660.
		Me.SetBounds(CInt(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)), CInt(VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)), Me.Width, Me.Height)
		
		' QBColor 8 is dark grey and 15 bright white, both as OLE colours for FromOle.
		DarkColor = QBColor(8)
		BrightColor = QBColor(15)
		
	End Sub
	
	'UPGRADE_WARNING: Event frmRegistration.MouseMove may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub frmRegistration_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
	End Sub
	
	Private Sub lblRegister_Click()
		cmdResponse_Click(cmdResponse.Item(1), New System.EventArgs())
		
	End Sub
	
	Private Sub lblWWW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblWWW.Click
		
		Dim Index As Short = lblWWW.GetIndex(eventSender)
		
		Me.Hide()
		'UPGRADE_WARNING: Couldn't resolve default property of object gSuperRec.RegAlloc. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gSuperRec.MultiUser. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		LoggedIn = DALDARELLoginPassword("GUEST", gSuperRec.RegAlloc, 0, gSuperRec.MultiUser)
		
		' A failed guest login leaves the data as it was: no refresh and no SuperSet.
		If Not LoggedIn Then Exit Sub
		
		cjrefresh()
		'UPGRADE_WARNING: Couldn't resolve default property of object gSuperRec. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		SuperSet()
		
	End Sub
	
	'UPGRADE_WARNING: Event frmRegistration.MouseMove may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub lblWWW_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblWWW.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Index As Short
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Index = lblWWW.GetIndex(eventSender)
		
	End Sub
	
	
	Private Sub pnlUrl_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pnlUrl.ClickEvent
		Try
			If ShellExecute(0, "open", "http://www.brirolor.com/default.asp", vbNullString, vbNullString, 1) <= 32 Then Throw New ComponentModel.Win32Exception(2)
		Catch exc As Exception
			' If no browser can be started, the full exception is shown and the dialog stays as it
			' is.
			MessageBox.Show(exc.Message & vbCrLf & exc.ToString)
		End Try
		
	End Sub
	
	'UPGRADE_WARNING: Event pnlUrl.MouseMove may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub pnlUrl_MouseMoveEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxThreed.ISSPNCtrlEvents_MouseMoveEvent) Handles pnlUrl.MouseMoveEvent
		Dim X As Single = eventArgs.x
		Dim Y As Single = eventArgs.y
		'UPGRADE_WARNING: MouseIcon was upgraded to a picture object. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="4B2A4D1D-A8DA-4FC5-9660-9EBC7A73EC44"'
		pnlUrl.MouseIcon = CType(imlIcon.ListImages(getQuadrant(X, Y, CInt(VB6.PixelsToTwipsX(pnlUrl.Width)), CInt(VB6.PixelsToTwipsY(pnlUrl.Height))) + 1).Picture, System.Drawing.Image)
		
	End Sub
	
	Private Sub tmrRegister_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrRegister.Tick
		
		' Each 500 ms tick flips RegColor, so both link labels complete one bright and dark flash
		' per second.
		RegColor = Not RegColor
		
		If RegColor Then
			'UPGRADE_WARNING: Default property of object lblWWW.ForeColor may cause a change of behavior. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			lblWWW(0).ForeColor = System.Drawing.ColorTranslator.FromOle(BrightColor)
			'UPGRADE_WARNING: Default property of object lblWWW.ForeColor may cause a change of behavior. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			lblWWW(1).ForeColor = System.Drawing.ColorTranslator.FromOle(BrightColor)
		Else
			
			'UPGRADE_WARNING: Default property of object lblWWW.ForeColor may cause a change of behavior. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			lblWWW(0).ForeColor = System.Drawing.ColorTranslator.FromOle(DarkColor)
			'UPGRADE_WARNING: Default property of object lblWWW.ForeColor may cause a change of behavior. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			lblWWW(1).ForeColor = System.Drawing.ColorTranslator.FromOle(DarkColor)
		End If
		
	End Sub
	
End Class
