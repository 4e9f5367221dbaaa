Option Strict Off
Option Explicit On
Module CGI4RTN
	
	' Makes typed text safe for the SQL, HTML and list lines it ends up in. An apostrophe becomes
	' "=" (the stored form of names; the lists show it as "'" again). Any other character that is
	' not a letter, digit, space, "-", "." or "_" becomes "?", which the callers reject.
	Public Sub scantext(ByRef text As String)
		Dim i As Integer
		Dim c As String
		Dim scanned As String = ""
		For i = 1 To Len(text)
			c = Mid(text, i, 1)
			If c = "'" Then
				c = "="
			ElseIf Not (Char.IsLetterOrDigit(c, 0) Or InStr(" -._", c) > 0) Then
				c = "?"
			End If
			scanned = scanned & c
		Next i
		text = scanned
	End Sub
	
	' Splits a delimited string (such as the comma-separated scores) into a zero-based array.
	Public Function ParseToArray(ByVal text As String, ByVal delimiter As String) As String()
		ParseToArray = Split(text, delimiter)
	End Function
End Module
