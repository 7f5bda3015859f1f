Option Strict Off
Option Explicit On

''' <summary>
''' Administrator dialog (AdminForm): one check box per giUserTab entry, indexed by the USER_
''' constants (index 5 has no box). A checked box lets users without administrator rights use that
''' setting; the choice is kept as USERTAB in the INI file.
''' </summary>
Module Admin_Set
    ' チェックボックスの番号（USER_ 定数、5 は欠番）
    Private ReadOnly jiBoxes() As Integer = {USER_NUMINIT, USER_SETTING, USER_RETRANSF, USER_CARDFIX, USER_MEDIA, _
        USER_OTHERS, USER_SELECT, USER_LAMINATE, USER_SECLOCK, USER_TESTPRINT, USER_FIRMWARE, USER_STARTUP}

    '******************************************************************************
    '　管理者設定フォーム初期表示処理
    '******************************************************************************
    Public Sub AdminSet_Init_Draw()
        ' チェックボックスを全てクリアする
        For Each i As Integer In jiBoxes
            AdminForm.Check1(i).Checked = False
        Next
    End Sub

    '******************************************************************************
    '　管理者設定フォーム表示処理
    '******************************************************************************
    Public Sub AdminSet_Draw()
        ' 一般ユーザーに許可されている項目（giUserTab = 1）にチェックを付ける
        For Each i As Integer In jiBoxes
            AdminForm.Check1(i).Checked = (giUserTab(i) = 1)
        Next
    End Sub

    '******************************************************************************
    '　管理者設定　設定ボタンクリック処理
    '******************************************************************************
    Public Sub AdminSet_Click()
        ' チェックの状態を giUserTab に取り込む（CheckState は Checked が 1、Unchecked が 0）
        For Each i As Integer In jiBoxes
            giUserTab(i) = AdminForm.Check1(i).CheckState
        Next

        ' 設定ファイル（USERTAB）に保存する
        Call Profile.PutProfile_UserTab()
    End Sub

End Module
