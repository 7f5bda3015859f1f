Partial Class MainForm
	Inherits System.Windows.Forms.Form
	Public WithEvents Opt1_7 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Opt1_8 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Opt1_9 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Opt6 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Opt8_1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Opt8_2 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Opt8_3 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Opt8_4 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Opt9 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option7_1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option7_2 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option7_3 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option7_4 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option7_5 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option7_6 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Pic0 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents Text5 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents Text7 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents Text9_2 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
End Class
