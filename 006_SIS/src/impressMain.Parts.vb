Partial Module impressMain

    ''' <summary>
    ''' VB6 colour constant used by GraphOutput (OLE colour, white).
    ''' </summary>
    Public Const vbWhite As Integer = &HFFFFFF

    ''' <summary>
    ''' The form that asks for a password: the login form, where another password can be entered.
    ''' </summary>
    Public ReadOnly Property PasswordForm() As LoginForm
        Get
            Return LoginForm
        End Get
    End Property

End Module
