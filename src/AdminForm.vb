''' <summary>
''' Loads by initializing and then drawing the Admin_Set settings screen; a Cmd1 click runs
''' Admin_Set's click handler only for index 0, then closes.
''' </summary>
Friend Class AdminForm
    Inherits System.Windows.Forms.Form

    Private Sub AdminForm_Load(ByVal Sender As Object, ByVal Events As System.EventArgs) Handles MyBase.Load

        'フォームの初期化
        Call Admin_Set.AdminSet_Init_Draw()

        '管理者設定フォーム表示処理
        Call Admin_Set.AdminSet_Draw()

    End Sub

    Private Sub Cmd1_Click(ByVal Sender As Object, ByVal Events As System.EventArgs) Handles Cmd1.Click
        Dim Index As Integer
        Index = Cmd1.GetIndex(CType(Sender, System.Windows.Forms.Button))

        Select Case Index
            Case 0     '設定
                Call Admin_Set.AdminSet_Click()              '管理者設定項目クリック

        End Select

        ' Reached for every index, so the other buttons close the form without running the
        ' handler.
        Me.Close()

    End Sub

End Class
