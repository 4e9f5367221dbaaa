Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.EPP.My.MyProject.Forms.LoginForm
        End Sub
    End Class
End Namespace
