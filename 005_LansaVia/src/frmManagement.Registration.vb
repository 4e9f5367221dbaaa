Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmManagement
	Inherits System.Windows.Forms.Form
	
	' frmManagement
	'
	' lsspro management form, used for show or privide information of things
	' such as limitation of manage or info, reset manage and other specific
	' information
	'
	' Date of last revision : 18.09.04
	'
	' For updates see version history in file FrmVersionHistory
	
	'for checking whether the form has been loaded
	Private Sub txtRegister_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRegister.TextChanged
		Dim Index As Short = txtRegister.GetIndex(eventSender)
		
		'Managing RESET
		'-----------------------------------------------------------------------------
		'for the commited version we will not need to set up pin numbers for the
		'non-expert version as this has already been done. For the expert version
		'we will have to do some modification in this routine

		' ******************************************************************************************************************
		' Modify to analyse managing options
		' *******************************************************************************************************************
		If Not mblnIsFormLoaded Then Exit Sub
		
		Select Case Index
			Case 11
				'------- if the pin is already registered break this rotine
				If gSuperRec.PIN = Trim(txtRegister.Item(11).Text) Then Exit Sub
				
				'------- for register purposes, number and asterics may be used. if
				'the asterics sign is detected then, the originall number is
				'extracted from the text and placed again into the pin register on
				'gSuperRec and cmdUpdateResponse(3) perpare to RESET with the new number
				'entered. In other cases just enable th the option to reset
				If InStr(Me.txtRegister.Item(11).Text, "*") > 0 Then
					' A fully masked "****" is left alone, so the stored PIN is not replaced by
					' asterisks.
					If Not Me.txtRegister.Item(11).Text = "****" Then
						' Val keeps only the leading digits, so "12**" becomes "12".
						Me.txtRegister.Item(11).Text = CStr(Val(Me.txtRegister.Item(11).Text))
						gSuperRec.PIN = Trim(txtRegister.Item(11).Text)
					End If
					cmdUpdateResponse(3).Text = "Register by Net"
				End If
				
				'// if the pin has already been done the 4 digits then RESET can be performed
				If Len(Trim(txtRegister.Item(11).Text)) = 4 Then
					' The PIN is stored before SaveSuperRec so the saved record holds the new
					' value.
					gSuperRec.PIN = Trim(txtRegister.Item(11).Text)
					UpdateResponseShow(3)
					cmdUpdateResponse(3).Text = "Purchase by Net"
					'// Changes in the system updating
					
					SaveSuperRec()
				Else
					UpdateResponseShow(1)
				End If
		End Select
		
		'Enable options replace
		If FormFilled = False Then
			cmdUpdateResponse(3).Enabled = False
		Else
			cmdUpdateResponse(3).Enabled = True
		End If
		' Builds Supplier-PIN-Count-Key with a four-digit count, e.g. supplier "AB", PIN "1234"
		' and count 7 give "AB-1234-0007-" plus the key.
		txtUpdateString.Text = Trim(gSuperRec.Supplier) & "-" & Trim(gSuperRec.PIN) & "-" & VB6.Format(gtTnUsed(0), "0000") & "-" & Trim(gSuperRec.SoftwareKey)
	End Sub
	Public Function FormFilled() As Boolean

		Dim txtText As System.Windows.Forms.TextBox
		
		FormFilled = True
		For	Each txtText In txtRegister
			Select Case txtRegister.GetIndex(txtText)
				' Only these boxes must be non-blank; the others, including the PIN box, may be
				' empty.
				Case 0, 1, 2, 3, 4, 6, 7, 9, 10
					If Trim(txtText.Text) = "" Then FormFilled = False
			End Select
		Next 
		
	End Function
	Private Sub txtRegister_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRegister.Leave
		Dim Index As Short = txtRegister.GetIndex(eventSender)
	End Sub
	Private Sub frmManagement_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
		' Any resize snaps back, keeping the window at 392 by 724.
		Me.Size = New System.Drawing.Size(392, 724)
	End Sub
End Class
