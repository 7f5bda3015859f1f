Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' IPv6 dialogs of page 7. IPv6SetForm (USB printer) shows and sets the address, default gateway
''' and prefix length of mode page 45 through PutPrinterStatus; IPv6GetForm (network printer)
''' shows the valid addresses 1 to 3. An all-zero address is shown as an empty field, and an empty
''' field is sent as all zeros.
''' </summary>
Module IPv6_SetGet

    '******************************************************************************
    '　IPv6設定フォーム初期表示処理
    '******************************************************************************
    Public Sub IPv6Set_Init_Draw()
        ' Text1 uses only indexes 0, 4 and 5 here. IPv6Set_Draw also calls this when no printer is
        ' connected, so stale values are cleared from the fields.
        IPv6SetForm.Text1(0).Text = ""                  ' IPv6 アドレス
        IPv6SetForm.Text1(4).Text = ""                  ' デフォルト ゲートウェイ
        IPv6SetForm.Text1(5).Text = ""                  ' サブネット プレフィックスの長さ

        ' ユーザーレベルでの操作可能レベルに無い場合、「設定」ボタンを無効にする
        If gbAdmin = False And giUserTab(USER_SELECT) = 0 Then
            ' The button is disabled only for a non-administrator whose USER_SELECT entry in
            ' giUserTab is 0. This routine never sets Enabled back to True.
            IPv6SetForm.Cmd1(0).Enabled = False
        End If
    End Sub

    '******************************************************************************
    '　IPv6設定フォーム表示処理
    '******************************************************************************
    Public Sub IPv6Set_Draw()
        Dim strTemp As String

        ' With no printer found, the empty fields are shown instead of gtInfo values.
        If giPrtMax = 0 Then
            Call IPv6Set_Init_Draw()
            Exit Sub
        End If

        strTemp = ""
        ' strTemp is reset before each IPv6ToString call, which writes its text into that
        ' argument.
        Call IPv6ToString(gtInfo.cIPv6Addr0, strTemp)       ' IPv6 アドレス
        IPv6SetForm.Text1(0).Text = strTemp
        strTemp = ""
        Call IPv6ToString(gtInfo.cIPv6Gateway, strTemp)     ' デフォルト ゲートウェイ
        IPv6SetForm.Text1(4).Text = strTemp
        ' The prefix length is shown as a plain number, so 64 shows as "64".
        IPv6SetForm.Text1(5).Text = CStr(gtInfo.iIPv6PrefixLen)    ' サブネット プレフィックスの長さ
    End Sub

    '******************************************************************************
    '　IPv6設定フォーム　設定ボタンクリック処理
    '******************************************************************************
    Public Sub IPv6Set_Click()
        Dim i As Integer
        Dim ret As Integer
        ' Dim fills both arrays with zeros, so a field left empty keeps its array all zero when
        ' the values are copied into gtInfo.
        Dim cIPAddr(COMM_IPV6 - 1) As Byte  ' IPv6 アドレス
        Dim cGate(COMM_IPV6 - 1) As Byte    ' デフォルト ゲートウェイ
        Dim iPrefixLen As Integer           ' サブネット プレフィックスの長さ
        Dim strMsg As String
        Dim strTemp As String

        strMsg = ""

        ' IPv6アドレスの有効性の確認（空欄はアドレスなし：すべて０）
        strTemp = Trim(IPv6SetForm.Text1(0).Text)
        If strTemp <> "" Then
            ' StringToIPv6 signals bad input with a negative return. On that path the routine
            ' exits before gtInfo is touched and before anything is sent.
            ret = StringToIPv6(cIPAddr, strTemp)
            If ret < 0 Then
                MsgBox("入力したパラメーターに誤りがあります。確認してください。" & vbCr & _
                    "詳細：<IPv6 Address>" & IPv6SetForm.Text1(0).Text, MsgBoxStyle.Exclamation, "K65ステータスモニター")
                Exit Sub
            End If
        End If
        ' デフォルトゲートウェイの有効性の確認
        strTemp = Trim(IPv6SetForm.Text1(4).Text)
        If strTemp <> "" Then
            ret = StringToIPv6(cGate, strTemp)
            If ret < 0 Then
                MsgBox("入力したパラメーターに誤りがあります。確認してください。" & vbCr & _
                    "詳細：<Default Gateway>" & IPv6SetForm.Text1(4).Text, MsgBoxStyle.Exclamation, "K65ステータスモニター")
                Exit Sub
            End If
        End If
        ' サブネットプレフィックスの長さの有効性の確認（0 ～ 128）
        strTemp = Trim(IPv6SetForm.Text1(5).Text)
        ' Like "*[!0-9]*" matches any text with a non-digit character. So "-1", "6 4" and "64a"
        ' all become -1 and fail the range check. "64" becomes 64 and passes, while "200" becomes
        ' 200 and fails the check against 128.
        If (strTemp = "") Or (strTemp Like "*[!0-9]*") Then
            iPrefixLen = -1
        Else
            iPrefixLen = CInt(strTemp)
        End If
        If (iPrefixLen < 0) Or (iPrefixLen > 128) Then
            MsgBox("入力したパラメーターに誤りがあります。確認してください。" & vbCr & _
                "詳細：<Prefix Length>" & IPv6SetForm.Text1(5).Text, MsgBoxStyle.Exclamation, "K65ステータスモニター")
            Exit Sub
        End If

        ' IPv6
        For i = 0 To COMM_IPV6 - 1
            ' gtInfo is changed only after all three checks pass, so rejected input leaves the
            ' stored values as they were.
            gtInfo.cIPv6Addr0(i) = cIPAddr(i)
            gtInfo.cIPv6Gateway(i) = cGate(i)
        Next i
        gtInfo.iIPv6PrefixLen = iPrefixLen

        ' タブ７（モードページ45）の設定をプリンターに書き込む
        ret = PutPrinterStatus()
        ' A nonzero result from PutPrinterStatus is turned into text by GetErrorMsg. gtInfo keeps
        ' the new values on this path.
        If ret <> 0 Then
            Call GetErrorMsg(ret, strMsg)
            MsgBox(strMsg, MsgBoxStyle.Exclamation, "K65ステータスモニター")
            Exit Sub
        End If
    End Sub

    '******************************************************************************
    '　IPv6プロパティフォーム初期表示処理
    '******************************************************************************
    Public Sub IPv6Get_Init_Draw()
        ' Labels 1 to 3 hold the three addresses, and label 0 is not touched.
        IPv6GetForm.Label1(1).Text = ""                 ' IPv6 アドレス 1
        IPv6GetForm.Label1(2).Text = ""                 ' IPv6 アドレス 2
        IPv6GetForm.Label1(3).Text = ""                 ' IPv6 アドレス 3
    End Sub

    '******************************************************************************
    '　IPv6プロパティフォーム表示処理
    '******************************************************************************
    Public Sub IPv6Get_Draw()
        Dim strTemp As String

        ' With no printer found, the labels are cleared instead of showing gtInfo values.
        If giPrtMax = 0 Then
            Call IPv6Get_Init_Draw()
            Exit Sub
        End If

        ' 有効なIPv6アドレス（すべて０のアドレスは空欄）
        strTemp = ""
        Call IPv6ToString(gtInfo.cIPv6Addr1, strTemp)
        ' Each label gets a leading space before the text from IPv6ToString.
        IPv6GetForm.Label1(1).Text = " " & strTemp
        strTemp = ""
        Call IPv6ToString(gtInfo.cIPv6Addr2, strTemp)
        IPv6GetForm.Label1(2).Text = " " & strTemp
        strTemp = ""
        Call IPv6ToString(gtInfo.cIPv6Addr3, strTemp)
        IPv6GetForm.Label1(3).Text = " " & strTemp
    End Sub

End Module
