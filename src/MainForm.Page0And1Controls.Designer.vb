Partial Class MainForm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		bInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Form_Initialize_Renamed()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents Timer2 As System.Windows.Forms.Timer
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents CmdMin As System.Windows.Forms.Button
	Public WithEvents _Pic0_4 As System.Windows.Forms.PictureBox
	Public WithEvents _Pic0_5 As System.Windows.Forms.PictureBox
	Public WithEvents Label0_1 As System.Windows.Forms.Label
	Public WithEvents Label0_6 As System.Windows.Forms.Label
	Public WithEvents _Frame0_11 As MyUserControl.GroupBoxEx
	Public WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
	Public WithEvents _Pic0_0 As System.Windows.Forms.PictureBox
	Public WithEvents _Frame0_0 As System.Windows.Forms.GroupBox
	Public WithEvents _Combo2_0 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo2_1 As System.Windows.Forms.ComboBox
	Public WithEvents _Label0_9_1 As System.Windows.Forms.Label
	Public WithEvents _Label0_9_2 As System.Windows.Forms.Label
	Public WithEvents _Frame0_9 As System.Windows.Forms.GroupBox
	Public WithEvents Combo0 As System.Windows.Forms.ComboBox
    Public WithEvents Cmd0_2 As System.Windows.Forms.Button
    Public WithEvents _Frame0_8 As System.Windows.Forms.GroupBox
    Public WithEvents Cmd0_1 As System.Windows.Forms.Button
    Public WithEvents Label0_8 As System.Windows.Forms.Label
    Public WithEvents _Frame0_7 As System.Windows.Forms.GroupBox
    Public WithEvents Label0_7 As System.Windows.Forms.Label
    Public WithEvents _Frame0_6 As System.Windows.Forms.GroupBox
    Public WithEvents _Pic0_3 As System.Windows.Forms.PictureBox
    Public WithEvents _Label0_5_1 As System.Windows.Forms.Label
    Public WithEvents _Label0_5_0 As System.Windows.Forms.Label
    Public WithEvents _Frame0_5 As System.Windows.Forms.GroupBox
    Public WithEvents Label0_2 As System.Windows.Forms.Label
	Public WithEvents _Frame0_2 As System.Windows.Forms.GroupBox
	Public WithEvents _Pic0_1 As System.Windows.Forms.PictureBox
	Public WithEvents _Label0_3_0 As System.Windows.Forms.Label
	Public WithEvents _Label0_3_2 As System.Windows.Forms.Label
	Public WithEvents _Label0_3_1 As System.Windows.Forms.Label
    Public WithEvents _Frame0_3 As System.Windows.Forms.GroupBox
    Public WithEvents _Pic0_2 As System.Windows.Forms.PictureBox
    Public WithEvents _Label0_4_0 As System.Windows.Forms.Label
    Public WithEvents _Label0_4_2 As System.Windows.Forms.Label
    Public WithEvents _Label0_4_1 As System.Windows.Forms.Label
    Public WithEvents _Frame0_4 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame0_1 As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Combo1_1 As System.Windows.Forms.ComboBox
    Public WithEvents _Frame1_11 As System.Windows.Forms.GroupBox
    Public WithEvents _Opt1_5_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Opt1_5_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Frame1_14 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame1_17 As System.Windows.Forms.GroupBox
    Public WithEvents _HScroll1_4 As System.Windows.Forms.HScrollBar
    Public WithEvents _Label1_3_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_2_4 As System.Windows.Forms.Label
    Public WithEvents _Frame1_7 As System.Windows.Forms.GroupBox
    Public WithEvents _Opt1_2_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Opt1_2_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Frame1_8 As System.Windows.Forms.GroupBox
    Public WithEvents _Opt1_4_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Opt1_4_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Frame1_13 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame1_6 As System.Windows.Forms.GroupBox
    Public WithEvents _HScroll1_3 As System.Windows.Forms.HScrollBar
    Public WithEvents _Label1_3_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_2_3 As System.Windows.Forms.Label
    Public WithEvents _Frame1_5 As System.Windows.Forms.GroupBox
    Public WithEvents _HScroll1_0 As System.Windows.Forms.HScrollBar
    Public WithEvents _Label1_3_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_2_0 As System.Windows.Forms.Label
	Public WithEvents _Frame1_1 As System.Windows.Forms.GroupBox
    Public WithEvents _HScroll1_1 As System.Windows.Forms.HScrollBar
#End Region

	<STAThread()> Public Shared Sub Main()
		Application.Run(MainForm)
	End Sub
End Class
