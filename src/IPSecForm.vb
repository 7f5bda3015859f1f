''' <summary>
''' IPsec dialog opened from page 7 (USB printer). Combo1's index is the file type passed to
''' IPSec_FileSelect and IPSecSetting: 0 pre-shared key, 1 printer certificate, 2 authority
''' certificate. The drawing and the download are done by the module IPsec_Set.
''' </summary>
Friend Class IPSecForm
    Inherits System.Windows.Forms.Form

    '******************************************************************************
    '   機能　：  IPSecForm読込時の指定処理
    '   引数　：  ARG1 - IN       : Sender            - 
    '             ARG2 - IN       : Events            - Eventsイベント
    '   備考　：  なし
    '******************************************************************************
    Private Sub IPSecForm_Load(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles MyBase.Load
        'IPSec設定データの初期化
        Call IPsec_Set.IPSec_Init()

        'オブジェクトの初期化
        Call IPsec_Set.IPSec_Init_Draw()
    End Sub

    '******************************************************************************
    '   機能　：  ファイルの種類の変更時の処理
    '******************************************************************************
    Private Sub Combo1_SelectedIndexChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Combo1.SelectedIndexChanged
        Call IPsec_Set.IPSec_Change_Draw()
    End Sub

    '******************************************************************************
    '   機能　：  参照ボタンクリック時の処理
    '******************************************************************************
    Private Sub Button1_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Button1.Click
        Dim sFilename As String = ""

        ' キャンセルの場合は、表示中のファイル名をそのままにする
        If IPsec_Set.IPSec_FileSelect(Combo1.SelectedIndex, sFilename) Then
            TextBox1.Text = sFilename
        End If
    End Sub

    '******************************************************************************
    '   機能　：  設定ボタンクリック時の処理
    '******************************************************************************
    Private Sub Button2_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Button2.Click
        Dim sFilename As String
        Dim iRtn As Integer

        'プリンター未設定
        If giPrtMax = 0 Then
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
            Exit Sub
        End If

        iRtn = MsgBox("プリンターの設定を変更します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "K65ステータスモニター")
        If iRtn <> MsgBoxResult.Ok Then
            Exit Sub
        End If

        sFilename = TextBox1.Text
        If sFilename = "" Then
            MsgBox("読み取りファイルが指定されていません。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
            Exit Sub
        End If

        ' 結果のメッセージは IPSecSetting が表示する
        Call IPsec_Set.IPSecSetting(Combo1.SelectedIndex, sFilename)
    End Sub

    '******************************************************************************
    '   機能　：  閉じるボタンクリック時の処理
    '******************************************************************************
    Private Sub Button3_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    '******************************************************************************
    '   機能　：  IPSecForm終了時の処理（プリンター選択タブの IPSec 表示を更新）
    '******************************************************************************
    Private Sub IPSecForm_FormClosed(ByVal Sender As System.Object, ByVal Events As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call IPsec_Set.IPSec_Finish()
    End Sub

End Class
