<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents Combo6_1 As System.Windows.Forms.ComboBox
	Friend WithEvents Check2_0 As System.Windows.Forms.CheckBox
	Friend WithEvents Check2_1 As System.Windows.Forms.CheckBox
	Private bInitializing As Boolean
End Class
