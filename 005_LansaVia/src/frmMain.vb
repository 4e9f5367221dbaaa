''' <summary>
''' Declares the main form, adding no members beyond the inherited Form behavior.
''' </summary>
Friend Class frmMain
    Inherits System.Windows.Forms.Form
End Class
