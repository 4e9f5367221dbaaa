Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.LansaVia.My.MyProject.Forms.mdiDALDAREL
        End Sub
    End Class
End Namespace
