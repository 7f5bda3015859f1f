''' <summary>
''' Shows and changes printer IPv6 settings, leaving the field work to IPv6_SetGet. On load it
''' fetches printer information, initialises the controls, then draws the current values, in that
''' order. One button array handles clicks: index 0 writes the settings, index 1 refetches and
''' redraws, and any other index closes the form.
''' </summary>
Friend Class IPv6SetForm
	Inherits System.Windows.Forms.Form
    '******************************************************************************
    '   機能　：  IPv6SetForm読込時の指定処理
    '   引数　：  ARG1 - IN       : Sender            - 
    '             ARG2 - IN       : Events            - Eventsイベント
    '   備考　：  なし
    '******************************************************************************
    Private Sub IPv6SetForm_Load(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles MyBase.Load
        'プリンター情報MNo0を取得する
        Common.GetPrinterInfomation()

        'オブジェクトの初期化
        Call IPv6_SetGet.IPv6Set_Init_Draw()

        'IPv6設定値の表示
        Call IPv6_SetGet.IPv6Set_Draw()
    End Sub

   '******************************************************************************
    '   機能　：  コマンドボタンクリック時の処理
    '   引数　：  ARG1 - IN       : Sender     - Object ｲﾍﾞﾝﾄを発生させたコントロール
    '             ARG2 - IN       : Events     - Eventｲﾍﾞﾝﾄ(MouseDown,MouseMove,...)
    Private Sub Cmd1_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd1.Click
        ' Index is the pressed button's position in the Cmd1 array and picks the branch in the
        ' Select below.
        Dim Index As Integer = Cmd1.GetIndex(CType(Sender, System.Windows.Forms.Button))
        'プリンター未設定
        If giPrtMax = 0 AndAlso (Index = 0 OrElse Index = 1) Then
            ' When giPrtMax is 0, the write and reload buttons only show this warning, but any
            ' other button still reaches Close.
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
        Else
            Dim iRtn As Integer
            Select Case Index
                Case 0
                    'プリンターSP値変更
                    iRtn = MsgBox("プリンターの設定を変更します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "K65ステータスモニター")
                    ' MsgBox returns 1 for OK, so Cancel skips the write.
                    If iRtn = 1 Then
                        'SP値のセット
                        Call IPv6_SetGet.IPv6Set_Click()
                    End If
                Case 1
                    iRtn = MsgBox("プリンターの設定を表示します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "K65ステータスモニター")
                    ' On OK, printer information is read again before redrawing, so the display
                    ' reflects a fresh fetch.
                    If iRtn = 1 Then
                        'プリンター情報MNo0を取得する
                        Call GetPrinterInfomation()

                        'IPv6設定値の表示
                        Call IPv6_SetGet.IPv6Set_Draw()
                    End If
                Case Else
                    Me.Close()
            End Select
        End If
    End Sub
End Class
