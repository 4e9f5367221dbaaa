Partial Class frmManagement
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public WithEvents lblPStatus As System.Windows.Forms.Label
	Public WithEvents _picManagement_2 As System.Windows.Forms.Panel
	Public WithEvents txtUpdateString As System.Windows.Forms.TextBox
	Public WithEvents Inet1 As AxInetCtlsObjects.AxInet
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents cmdSuperSettings As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents cmdUpdateResponse As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents lblRegistration As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents optUpdateType As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents picManagement As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents txtRegister As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
#End Region
End Class
