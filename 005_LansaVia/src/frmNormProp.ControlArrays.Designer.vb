Partial Friend Class frmNormProp
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents _shpPcntl_73 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_77 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_81 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _lblPcntl_3 As System.Windows.Forms.Label
	Public WithEvents _lblPcntl_124 As System.Windows.Forms.Label
	Public WithEvents _shpPcntl_127 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_125 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_124 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_130 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_131 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_132 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_133 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _lblPcntl_134 As System.Windows.Forms.Label
	Public WithEvents _shpPcntl_134 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_138 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_140 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_139 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_144 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_143 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_142 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_141 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_148 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_147 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_146 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_145 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _lblPcntl_137 As System.Windows.Forms.Label
	Public WithEvents _lblPcntl_136 As System.Windows.Forms.Label
	Public WithEvents _shpPcntl_136 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_137 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_154 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_153 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_152 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_151 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_150 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_149 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _lblPcntl_135 As System.Windows.Forms.Label
	Public WithEvents _lblPcntl_129 As System.Windows.Forms.Label
	Public WithEvents _lblPcntl_128 As System.Windows.Forms.Label
	Public WithEvents _lblPcntl_126 As System.Windows.Forms.Label
	Public WithEvents _shpPcntl_129 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_128 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_126 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _shpPcntl_135 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents lblPcntl As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblRange As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents shpPcntl As LansaVia.RectangleShapeArray
	Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
#End Region
End Class
