Option Strict Off
Option Explicit On

''' <summary>
''' Wait dialog that reports its outcome through giSettingOkFlag: -2 means cancelled, 2 means the
''' printer responded.
''' </summary>
Friend Class WaitForm

	  '************************************************************************************
	  '   機能      : WaitForm のコンストラクタ
	  '   機能説明  : WaitForm を作成する
	 '************************************************************************************
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()

		InitializeComponent()

	End Sub
	
	'************************************************************************************
	'   機能      : WaitForm_Load
	'   返り値    : なし
	'　 機能説明  : タイマー値の初期化
	'   備考      : フォームロード時の処理
	'************************************************************************************
	Private Sub WaitForm_Load(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles MyBase.Load
		
		' Replaces the designer's 1 ms interval with 500 ms polling.
		Me.TimerWait.Enabled = False
		Me.TimerWait.Interval = 500
		Me.TimerWait.Enabled = True
		
	End Sub
	
	
	'************************************************************************************
	'   機能      : CmdCancel_Click
	'   返り値    : なし
	'　 機能説明  : キャンセルクリック時の処理
	'   		   　
	'   備考      : キャンセルクリック時のイベント
	'
	'************************************************************************************
    Private Sub CmdCancel_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles CmdCancel.Click

        ' The timer stops first so that a late tick cannot overwrite -2 with 2.
        Me.TimerWait.Enabled = False
        ' and unload this form
        giSettingOkFlag = -2
        Me.Close()

    End Sub
	
	
	'************************************************************************************
	'   機能      : TimerWait_Timer
	'   返り値    : なし
	'　 機能説明  : タイマーイベント
	'   備考      :
	'
	'************************************************************************************
	Private Sub TimerWait_Tick(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles TimerWait.Tick
		
		Dim ret As Boolean
		
		ret = True
		
		'コマンド待ち状態チェック
		ret = Check_Card_Position()
		
		' False means the printer responded; until then polling repeats every 500 ms.
		If ret = False Then
			
			'応答有りのため処理続行
			giSettingOkFlag = 2
			
			Me.TimerWait.Enabled = False
			
			' and unload this form
			Me.Close()
			
		End If
		
	End Sub
End Class
