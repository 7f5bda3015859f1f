''' <summary>
''' Fetches printer information when the form opens and draws the IPv6 properties from it, then lets
''' the user repeat that fetch-and-draw or close the form. GetPrinterInfomation always runs before
''' IPv6Get_Draw so the drawing uses freshly fetched data, and giPrtMax gates only the display
''' action.
''' </summary>
Friend Class IPv6GetForm

    ''' <summary>
    ''' The initial drawing step runs only here at load; later refreshes from the button call
    ''' IPv6Get_Draw alone.
    ''' </summary>
    Private Sub IPv6GetForm_Load(ByVal Sender As Object, ByVal Events As System.EventArgs) Handles MyBase.Load

        '******************************************************
        '*  処理：起動時に有効な情報を取得し、描画する              *
        '******************************************************

        ' プリント情報を取得
        GetPrinterInfomation()

        ' 有効なIPv6プロパティを描画する
        IPv6Get_Init_Draw()
        IPv6Get_Draw()

    End Sub

    ''' <summary>
    ''' Index 1 refetches and redraws only after the user confirms with OK; Cancel leaves the
    ''' display unchanged.
    ''' </summary>
    Private Sub Cmd1_Click(ByVal Sender As Object, ByVal Events As System.EventArgs) Handles Cmd1.Click

        '************************************************
        '*  処理：取得→表示                               *
        '*        閉じる                                  *
        '************************************************

        Dim Index As Short = Cmd1.GetIndex(Sender)

        ' 有効なプリンターが無い場合は
        If giPrtMax = 0 AndAlso Index = 1 Then
            ' メッセージを表示して終了する
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
            ' The printer count is checked only for the display button, so close still
            ' works with no printer.
            Return
        End If

        Select Case Index
            Case 1
                ' 設定を表示するボタン
                If MsgBox("プリンターの設定を表示します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "K65ステータスモニター") = MsgBoxResult.Ok Then
                    ' プリント情報を取得
                    GetPrinterInfomation()

                    ' 有効なプロパティを表示
                    IPv6Get_Draw()
                End If

            ' Any index other than 1, for example 0 or 2, closes the form.
            Case Else
                ' 閉じる
                Me.Close()
        End Select

    End Sub
End Class
