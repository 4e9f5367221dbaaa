Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DALDAREL_Lite.My.MyProject.Forms.LoginForm
        End Sub
    End Class
End Namespace
