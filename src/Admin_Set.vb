Option Strict Off
Option Explicit On

''' <summary>
''' Administrator dialog (AdminForm): one check box per giUserTab entry, indexed by the USER_
''' constants (index 5 has no box). A checked box lets users without administrator rights use that
''' setting; the choice is kept as USERTAB in the INI file.
''' </summary>
Module Admin_Set
    '******************************************************************************
    '　管理者設定フォーム初期表示処理
    '******************************************************************************
    Public Sub AdminSet_Init_Draw()
        ' チェックボックスを全てクリアする
        AdminForm.Check1(USER_NUMINIT).Checked = False
        AdminForm.Check1(USER_SETTING).Checked = False
        AdminForm.Check1(USER_RETRANSF).Checked = False
        AdminForm.Check1(USER_CARDFIX).Checked = False
        AdminForm.Check1(USER_MEDIA).Checked = False
        AdminForm.Check1(USER_OTHERS).Checked = False
        AdminForm.Check1(USER_SELECT).Checked = False
        AdminForm.Check1(USER_LAMINATE).Checked = False
        AdminForm.Check1(USER_SECLOCK).Checked = False
        AdminForm.Check1(USER_TESTPRINT).Checked = False
        AdminForm.Check1(USER_FIRMWARE).Checked = False
        AdminForm.Check1(USER_STARTUP).Checked = False
    End Sub

    '******************************************************************************
    '　管理者設定フォーム表示処理
    '******************************************************************************
    Public Sub AdminSet_Draw()
        ' 一般ユーザーに許可されている項目（giUserTab = 1）にチェックを付ける
        AdminForm.Check1(USER_NUMINIT).Checked = (giUserTab(USER_NUMINIT) = 1)
        AdminForm.Check1(USER_SETTING).Checked = (giUserTab(USER_SETTING) = 1)
        AdminForm.Check1(USER_RETRANSF).Checked = (giUserTab(USER_RETRANSF) = 1)
        AdminForm.Check1(USER_CARDFIX).Checked = (giUserTab(USER_CARDFIX) = 1)
        AdminForm.Check1(USER_MEDIA).Checked = (giUserTab(USER_MEDIA) = 1)
        AdminForm.Check1(USER_OTHERS).Checked = (giUserTab(USER_OTHERS) = 1)
        AdminForm.Check1(USER_SELECT).Checked = (giUserTab(USER_SELECT) = 1)
        AdminForm.Check1(USER_LAMINATE).Checked = (giUserTab(USER_LAMINATE) = 1)
        AdminForm.Check1(USER_SECLOCK).Checked = (giUserTab(USER_SECLOCK) = 1)
        AdminForm.Check1(USER_TESTPRINT).Checked = (giUserTab(USER_TESTPRINT) = 1)
        AdminForm.Check1(USER_FIRMWARE).Checked = (giUserTab(USER_FIRMWARE) = 1)
        AdminForm.Check1(USER_STARTUP).Checked = (giUserTab(USER_STARTUP) = 1)
    End Sub

    '******************************************************************************
    '　管理者設定　設定ボタンクリック処理
    '******************************************************************************
    Public Sub AdminSet_Click()
        ' チェックの状態を giUserTab に取り込む（CheckState は Checked が 1、Unchecked が 0）
        giUserTab(USER_NUMINIT) = AdminForm.Check1(USER_NUMINIT).CheckState
        giUserTab(USER_SETTING) = AdminForm.Check1(USER_SETTING).CheckState
        giUserTab(USER_RETRANSF) = AdminForm.Check1(USER_RETRANSF).CheckState
        giUserTab(USER_CARDFIX) = AdminForm.Check1(USER_CARDFIX).CheckState
        giUserTab(USER_MEDIA) = AdminForm.Check1(USER_MEDIA).CheckState
        giUserTab(USER_OTHERS) = AdminForm.Check1(USER_OTHERS).CheckState
        giUserTab(USER_SELECT) = AdminForm.Check1(USER_SELECT).CheckState
        giUserTab(USER_LAMINATE) = AdminForm.Check1(USER_LAMINATE).CheckState
        giUserTab(USER_SECLOCK) = AdminForm.Check1(USER_SECLOCK).CheckState
        giUserTab(USER_TESTPRINT) = AdminForm.Check1(USER_TESTPRINT).CheckState
        giUserTab(USER_FIRMWARE) = AdminForm.Check1(USER_FIRMWARE).CheckState
        giUserTab(USER_STARTUP) = AdminForm.Check1(USER_STARTUP).CheckState

        ' 設定ファイル（USERTAB）に保存する
        Call Profile.PutProfile_UserTab()
    End Sub

End Module
