' Drives the printer selection and network settings tab of MainForm, working entirely through
' shared globals such as gtInfo, gtScanPrinter, gcDirectIP and the giPrinterSelectIF selection
' flag. A scan or a combo choice fills the selection globals, queries the printer, and then calls
' Tab7_Draw to copy gtInfo into the controls and set which of them can be edited. Tab7_Cmd7_Click
' goes the other way: it reads the controls back into gtInfo and sends it with PutPrinterStatus.
' Manually typed addresses are kept in a ten-slot gcDirectIP table, which the scan handler adds to
' and the combo handler deletes from. The small click helpers are shared by these paths to keep
' radio buttons and enabled states consistent.
Option Compare Text
Option Strict Off
Option Explicit On

Module PrinterSelect
    '=========================================================================
    '   機能    : プリンター選択　タブ７　初期設定
    '   返り値  : なし
    '=========================================================================
    Public Sub Tab7_Init_Draw()

        ' セッションタイムアウト用コンボボックス
        MainForm.Combo7_2.Items.Clear()
        ' The item order is the stored value: gtInfo.iSessionTimeout is used directly as the combo
        ' index, so "30分" is 3, and Tab7_Cmd7_Click saves SelectedIndex back unchanged.
        MainForm.Combo7_2.Items.Add("なし")
        MainForm.Combo7_2.Items.Add("10分")
        MainForm.Combo7_2.Items.Add("20分")
        MainForm.Combo7_2.Items.Add("30分")
        MainForm.Combo7_2.Items.Add("60分")

        ' A non-admin user whose giUserTab(7) is zero loses the action buttons here; Tab7_Draw and
        ' PrinterSelect_IPSec0_Click repeat the same test, so the restriction holds after each
        ' redraw.
        If gbAdmin = False And giUserTab(7) = 0 Then
            MainForm.Command7_2.Enabled = False
            MainForm.Command7_3.Enabled = False
            MainForm.Cmd7.Item(0).Enabled = False
        End If

    End Sub

    '=========================================================================
    '   機能    : プリンター選択　タブ７　描画
    '   返り値  : なし
    '=========================================================================
    Public Sub Tab7_Draw()
        Dim i As Integer
        Dim strTemp As String

        ' giScanIPv6 is set by PrinterSelect_Scan_Click from these same radio buttons just before
        ' scanning, so a redraw keeps the IPv4/IPv6 choice the user last scanned with.
        If giScanIPv6 = 0 Then
            MainForm.Option7_5.Item(0).Checked = True
            MainForm.Option7_5.Item(1).Checked = False
        Else
            MainForm.Option7_5.Item(0).Checked = False
            MainForm.Option7_5.Item(1).Checked = True
        End If

        ' Zero scanned printers means gtInfo holds nothing to show, so every field is blanked and
        ' every input disabled.
        If giPrtMax = 0 Then
            ' すべてのデータを無効にしておく
            MainForm.Text7.Item(0).Text = ""                            ' 詳細設定：プリンター名

            MainForm.Option7_1.Item(0).Checked = False                  ' ホストインターフェース：有線LAN
            MainForm.Option7_1.Item(1).Checked = False                  ' ホストインターフェース：Wi-Fi

            MainForm.Option7_2.Item(0).Checked = False                  ' DHCP 0: DHCP Disable  1: Enable
            MainForm.Option7_2.Item(1).Checked = False                  ' DHCP 0: DHCP Disable  1: Enable

            MainForm.Text7.Item(1).Text = ""                            ' IPアドレス
            MainForm.Text7.Item(2).Text = ""                            ' サブネットマスク
            MainForm.Text7.Item(3).Text = ""                            ' デフォルトゲートウェイ

            MainForm.Label7_3.Item(6).Text = ""                         ' IPアドレス(IPv6)
            MainForm.Combo7_2.SelectedIndex = -1                        ' セッションタイムアウト
            MainForm.Label7_4.Item(2).Text = ""                         ' MACアドレス
            MainForm.Option7_3.Item(0).Checked = False                  ' IPSec　0: IPSec Disable 1: Enable
            MainForm.Option7_3.Item(1).Checked = False                  ' IPSec　0: IPSec Disable 1: Enable
            MainForm.Option7_4.Item(0).Checked = False                  ' IPSec Type Auth Key
            MainForm.Option7_4.Item(1).Checked = False                  ' IPSec Type Encrypt
            MainForm.Option7_6.Item(0).Checked = False                  ' IPv6　0: Enable 1: Disable
            MainForm.Option7_6.Item(1).Checked = False                  ' IPv6　0: Enable 1: Disable

            ' プリンター選択設定のドロダウンは無効にしておく。ローカルの場合は、有効にする
            MainForm.Option7_1.Item(0).Enabled = False
            MainForm.Option7_1.Item(1).Enabled = False
            MainForm.Option7_2.Item(0).Enabled = False
            MainForm.Option7_2.Item(1).Enabled = False

            MainForm.Label7_3.Item(0).Enabled = False
            MainForm.Label7_3.Item(1).Enabled = False
            MainForm.Label7_3.Item(2).Enabled = False
            ' Index 0 greys the address, mask and gateway boxes in the same way as a disabled DHCP
            ' choice.
            PrinterSelect_DHCPv4_Click(0)
            MainForm.Label7_3.Item(5).Enabled = False
            MainForm.Label7_3.Item(6).Enabled = False

            ' コンボボックス項目を無効にしておく
            MainForm.Combo7_2.Enabled = False
            MainForm.Combo7_2.BackColor = System.Drawing.ColorTranslator.FromOle(16777152)

            MainForm.Option7_3.Item(0).Enabled = False
            MainForm.Option7_3.Item(1).Enabled = False
            MainForm.Option7_4.Item(0).Enabled = False
            MainForm.Option7_4.Item(1).Enabled = False
            MainForm.Command7_2.Enabled = False
            MainForm.Command7_3.Enabled = False
            MainForm.Option7_6.Item(0).Enabled = False
            MainForm.Option7_6.Item(1).Enabled = False
            MainForm.Command7_4.Enabled = False

        Else
            ' giPrinterSelectIF is 1 when the selected scan entry has a nonzero iType; the
            ' settings are shown read-only, and only Command7_3 (when permitted) and Command7_4
            ' stay active.
            If giPrinterSelectIF = 1 Then
                ' プリンター選択設定のドロダウンを無効にしておく
                MainForm.Option7_1.Item(0).Enabled = False
                MainForm.Option7_1.Item(1).Enabled = False
                MainForm.Option7_2.Item(0).Enabled = False
                MainForm.Option7_2.Item(1).Enabled = False

                MainForm.Label7_3.Item(0).Enabled = False
                MainForm.Label7_3.Item(1).Enabled = False
                MainForm.Label7_3.Item(2).Enabled = False
                MainForm.Text7.Item(0).BackColor = System.Drawing.SystemColors.Window
                PrinterSelect_DHCPv4_Click(0)
                MainForm.Label7_3.Item(5).Enabled = True
                MainForm.Label7_3.Item(6).Enabled = True

                ' コンボボックス項目を無効にしておく
                MainForm.Combo7_2.Enabled = False
                MainForm.Combo7_2.BackColor = System.Drawing.ColorTranslator.FromOle(16777152)
                MainForm.Option7_3.Item(0).Enabled = False
                MainForm.Option7_3.Item(1).Enabled = False
                MainForm.Option7_4.Item(0).Enabled = False
                MainForm.Option7_4.Item(1).Enabled = False
                MainForm.Command7_2.Enabled = False
                If gbAdmin = False And giUserTab(7) = 0 Then
                    MainForm.Command7_3.Enabled = False
                Else
                    MainForm.Command7_3.Enabled = True
                End If

                MainForm.Option7_6.Item(0).Enabled = False
                MainForm.Option7_6.Item(1).Enabled = False
                MainForm.Command7_4.Enabled = True

            Else
                ' プリンター選択設定のドロダウンを有効にする
                MainForm.Option7_1.Item(0).Enabled = True
                MainForm.Option7_1.Item(1).Enabled = True
                MainForm.Option7_2.Item(0).Enabled = True
                MainForm.Option7_2.Item(1).Enabled = True

                MainForm.Label7_3.Item(0).Enabled = True
                MainForm.Label7_3.Item(1).Enabled = True
                MainForm.Label7_3.Item(2).Enabled = True
                MainForm.Text7.Item(0).BackColor = System.Drawing.SystemColors.Window
                ' For a local printer the three address boxes can be edited only when the stored
                ' iDHCP is nonzero, which matches the radio button set further down.
                PrinterSelect_DHCPv4_Click(gtInfo.iDHCP)
                MainForm.Label7_3.Item(5).Enabled = False
                MainForm.Label7_3.Item(6).Enabled = False

                ' コンボボックス項目を有効にする
                MainForm.Combo7_2.Enabled = True
                MainForm.Combo7_2.BackColor = System.Drawing.SystemColors.Window
                MainForm.Option7_3.Item(0).Enabled = True
                MainForm.Option7_3.Item(1).Enabled = True
                MainForm.Option7_4.Item(0).Enabled = True
                MainForm.Option7_4.Item(1).Enabled = True
                If gbAdmin = False And giUserTab(7) = 0 Then
                    MainForm.Command7_3.Enabled = False
                Else
                    MainForm.Command7_3.Enabled = True
                End If

                MainForm.Option7_6.Item(0).Enabled = True
                MainForm.Option7_6.Item(1).Enabled = True
                MainForm.Command7_4.Enabled = True

            End If

            ' 詳細設定カ表示する項目に情報を表示する

            Dim sPrinterName As String = ""

            ' The name is stored as at most ten bytes, ended early by a zero byte; for example
            ' bytes 80, 49, 0 give "P1", and ten nonzero bytes give a ten-character name.
            For i = 0 To 9
                If gtInfo.cPrinterName(i) = &H0 Then
                    Exit For
                End If
                sPrinterName = sPrinterName & Chr(gtInfo.cPrinterName(i))
            Next i

            MainForm.Text7.Item(0).Text = sPrinterName

            ' Any nonzero iHostIF is shown as Wi-Fi, not only 1.
            If gtInfo.iHostIF = 0 Then               ' ホストインターフェース
                MainForm.Option7_1.Item(0).Checked = True    ' 有線LAN
                MainForm.Option7_1.Item(1).Checked = False   ' Wi-Fi
            Else
                MainForm.Option7_1.Item(1).Checked = True    ' Wi-Fi
                MainForm.Option7_1.Item(0).Checked = False   ' 有線LAN
            End If

            If gtInfo.iDHCP = 0 Then                ' DHCP 0: DHCP Disable  1: Enable
                MainForm.Option7_2.Item(0).Checked = True
                MainForm.Option7_2.Item(1).Checked = False
            Else
                MainForm.Option7_2.Item(1).Checked = True
                MainForm.Option7_2.Item(0).Checked = False
            End If

            strTemp = ""
            ' strTemp is reset before each conversion so each text box gets only its own address.
            Call IPv4ToStringSp(gtInfo.cIPv4Addr, strTemp)       ' IPアドレス
            MainForm.Text7.Item(1).Text = strTemp
            strTemp = ""
            Call IPv4ToStringSp(gtInfo.cIPv4NetMask, strTemp)    ' サブネットマスク
            MainForm.Text7.Item(2).Text = strTemp
            strTemp = ""
            Call IPv4ToStringSp(gtInfo.cIPv4Gateway, strTemp)    ' デフォルトゲートウェイ
            MainForm.Text7.Item(3).Text = strTemp

            ' コンボボックス
            If gtInfo.iSessionTimeout < 0 Or gtInfo.iSessionTimeout >= MainForm.Combo7_2.Items.Count Then
                gtInfo.iSessionTimeout = 0
            End If

            ' For a network printer the address is shown in the read-only label instead; with IPv4
            ' and DHCP off the editable box is blanked, and with IPv6 all IPv4 fields are blanked.
            If giPrinterSelectIF = 1 Then     ' 前回グレーアウト条件と異なるため、スキャン時:IPv4アドレスを再設定
                If gbIPv6 = False Then
                    strTemp = ""
                    Call IPv4ToStringSp(gtInfo.cIPv4Addr, strTemp)       ' IPアドレス
                    MainForm.Label7_3.Item(6).Text = strTemp
                    If gtInfo.iDHCP = 0 Then   ' DHCP 0: DHCP Disable  1: Enable
                        MainForm.Text7.Item(1).Text = ""
                    End If
                Else
                    MainForm.Label7_3.Item(6).Text = "" ' IPアドレス
                    MainForm.Text7.Item(1).Text = "" ' IPアドレス
                    MainForm.Text7.Item(2).Text = "" ' サブネットマスク
                    MainForm.Text7.Item(3).Text = "" ' デフォルトゲートウェイ
                End If
            Else
                MainForm.Label7_3.Item(6).Text = ""
            End If

            ' This must follow the clamp above, because assigning an index outside the item range
            ' would raise an error.
            MainForm.Combo7_2.SelectedIndex = gtInfo.iSessionTimeout      ' セッションタイムアウト

            strTemp = ""
            ' Each of the six bytes becomes two hex digits joined by hyphens; a byte of 10 gives
            ' "A", padded to "0A", so bytes 0,10,255,1,2,3 give "00-0A-FF-01-02-03".
            For i = 0 To 5
                Dim sTemp As String
                sTemp = Hex(gtInfo.cMACAddr(i))
                If Len(sTemp) = 1 Then
                    sTemp = "0" & sTemp
                End If
                If i <> 5 Then
                    strTemp = strTemp & sTemp & "-"
                Else
                    strTemp = strTemp & sTemp
                End If
            Next i
            MainForm.Label7_4.Item(2).Text = strTemp                     ' MACアドレス

            ' giPrevIPSecMode remembers the mode as loaded from the printer, so Tab7_Cmd7_Click
            ' can tell whether IPSec is being switched off.
            giPrevIPSecMode = gtInfo.iIPSecMode
            PrinterSelect_IPSec0_Click(gtInfo.iIPSecMode)   ' IPSecモード

            ' The type radios are set from gtInfo.iIPSecType, so this must run after gtInfo has
            ' been loaded.
            PrinterSelect_IPSec_Type()                      ' IPSec認証/暗号化

            If gtInfo.iIPv6Config = 0 Then   ' IPv6　0: Enable 1: Disable
                MainForm.Option7_6.Item(0).Checked = True
                MainForm.Option7_6.Item(1).Checked = False
            Else
                MainForm.Option7_6.Item(1).Checked = True
                MainForm.Option7_6.Item(0).Checked = False
            End If
        End If
    End Sub

    '=========================================================================
    '   機能    : プリンター選択　タブ７　上書ボタン処理
    '   返り値  : なし
    '=========================================================================
    Public Sub Tab7_Cmd7_Click()

        Dim i As Integer                    ' カウンタ
        Dim ret As Integer                  ' リターンコード
        Dim cIPAddr(3) As Byte              ' IPアドレス
        Dim cMask(3) As Byte                ' サブネットマスク
        Dim cGate(3) As Byte                ' デフォルトゲートウェイ
        Dim strMsg As String
        Dim strTemp As String
        Dim iChar As Integer

        strMsg = ""

        ' The printer name is taken from the form for every interface type, before the local-only
        ' block below.
        strTemp = Trim(MainForm.Text7.Item(0).Text)  ' プリンター名
        Dim nLen As Integer = Len(strTemp)
        ' The name is padded with zero bytes to ten; any characters past the tenth are dropped.
        ' "ABC" is stored as 65, 66, 67 followed by seven zeros.
        For i = 0 To 9
            If i < nLen Then
                iChar = Asc(Mid(strTemp, i + 1, 1))
                ' When this check rejects a character, the characters before it have already been
                ' written into gtInfo.cPrinterName.
                If iChar < 0 Or iChar > 255 Then
                    MsgBox("プリンター名に使用できない文字が含まれています。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
                    Exit Sub
                End If
                gtInfo.cPrinterName(i) = iChar
            Else
                gtInfo.cPrinterName(i) = &H0
            End If
        Next

        ' Only a local printer (giPrinterSelectIF 0) takes network settings from the form; for a
        ' network entry only the name is changed before PutPrinterStatus.
        If giPrinterSelectIF = 0 Then     ' USB/ネットワークの時のみ
            ' IPアドレスの有効性の確認
            strTemp = Trim(MainForm.Text7.Item(1).Text)  ' IPアドレス
            ' A negative return marks a parse failure, but it blocks the save only when the second
            ' DHCP radio is checked; otherwise the error is ignored and cIPAddr is still copied
            ' into gtInfo below.
            ret = StringToIPv4(cIPAddr, strTemp, 255)
            If MainForm.Option7_2.Item(1).Checked = True And ret < 0 Then
                MsgBox("入力したパラメーターに誤りがあります。確認してください。" & vbCr & _
                    "詳細：<IP Address>" & MainForm.Text7.Item(1).Text, MsgBoxStyle.Exclamation, "K65ステータスモニター")
                Exit Sub
            End If
            ' サブネットマスクの有効性の確認
            strTemp = Trim(MainForm.Text7.Item(2).Text)  ' サブネットマスク
            ret = StringToIPv4(cMask, strTemp, 255)
            If MainForm.Option7_2.Item(1).Checked = True And ret < 0 Then
                MsgBox("入力したパラメーターに誤りがあります。確認してください。" & vbCr & _
                    "詳細：<Sub Net Mask>" & MainForm.Text7.Item(2).Text, MsgBoxStyle.Exclamation, "K65ステータスモニター")
                Exit Sub
            End If
            ' デフォルトゲートウェイの有効性の確認
            strTemp = Trim(MainForm.Text7.Item(3).Text)  ' デフォルトゲートウェイ
            ret = StringToIPv4(cGate, strTemp, 255)
            If MainForm.Option7_2.Item(1).Checked = True And ret < 0 Then
                MsgBox("入力したパラメーターに誤りがあります。確認してください。" & vbCr & _
                    "詳細：<Default Gateway>" & MainForm.Text7.Item(3).Text, MsgBoxStyle.Exclamation, "K65ステータスモニター")
                Exit Sub
            End If

            ' ラジオボタン
            If MainForm.Option7_1.Item(0).Checked = True Then   ' ホストインターフェース　1
                gtInfo.iHostIF = 0
            Else                                    ' 0: 有線LAN　1: Wi-Fi
                gtInfo.iHostIF = 1
            End If

            If MainForm.Option7_2.Item(0).Checked = True Then   ' DHCP 0: DHCP Disable  1: Enable　2
                gtInfo.iDHCP = 0
            Else
                gtInfo.iDHCP = 1
            End If

            ' IP
            gtInfo.cIPv4Addr(0) = cIPAddr(0)           ' ネットワーク接続設定　3
            gtInfo.cIPv4Addr(1) = cIPAddr(1)
            gtInfo.cIPv4Addr(2) = cIPAddr(2)
            gtInfo.cIPv4Addr(3) = cIPAddr(3)
            gtInfo.cIPv4NetMask(0) = cMask(0)
            gtInfo.cIPv4NetMask(1) = cMask(1)
            gtInfo.cIPv4NetMask(2) = cMask(2)
            gtInfo.cIPv4NetMask(3) = cMask(3)
            gtInfo.cIPv4Gateway(0) = cGate(0)
            gtInfo.cIPv4Gateway(1) = cGate(1)
            gtInfo.cIPv4Gateway(2) = cGate(2)
            gtInfo.cIPv4Gateway(3) = cGate(3)

            ' コンボボックス
            gtInfo.iSessionTimeout = MainForm.Combo7_2.SelectedIndex  ' セッションタイムアウト　4

            If MainForm.Option7_3.Item(0).Checked = True Then   ' 0: IPSec無効 1: IPSec有効　5
                gtInfo.iIPSecMode = 0
            Else
                gtInfo.iIPSecMode = 1
            End If

            ' Type codes: 1 for the first radio, 2 for the second, 0 when neither is checked.
            If MainForm.Option7_4.Item(0).Checked = True Then   ' IPSec作法認証法 6
                gtInfo.iIPSecType = 1
            ElseIf MainForm.Option7_4.Item(1).Checked = True Then   ' IPSec作法暗号化　7
                gtInfo.iIPSecType = 2
            Else
                gtInfo.iIPSecType = 0
            End If


            ' SetIPSecMode(0) is sent straight away only when the mode goes from on to off; a
            ' failure is only reported, the save continues, and giPrevIPSecMode becomes 0 either
            ' way.
            If gtInfo.iIPSecMode = 0 Then
                ' IPSecモード有効時は、無効にする
                If giPrevIPSecMode <> 0 Then


                    ret = SetIPSecMode(0)
                    If ret <> 0 Then
                        Call GetErrorMsg(ret, strMsg)
                        MsgBox("IPSecモードの設定に失敗しました。" & vbCr & _
                            "詳細：" & strMsg, MsgBoxStyle.Exclamation, "K65ステータスモニター")
                    End If
                    giPrevIPSecMode = 0
                End If
            End If

            ' These two rules tie mode and type together: afterwards both are zero or both
            ' nonzero. Mode on with no type chosen ends as mode 0, type 0, and both radio groups
            ' are redrawn to match.
            If gtInfo.iIPSecMode = 0 Then  ' IPSec無効時は、無効にする
                gtInfo.iIPSecType = 0
                PrinterSelect_IPSec_Type()
            End If
            If gtInfo.iIPSecType = 0 Then   ' IPSec作法の認証法が無効ならば、IPSecは、無効にする
                gtInfo.iIPSecMode = 0
                PrinterSelect_IPSec0_Click(0)
            End If

            ' 設定を変更した場合に設定したものが、フラッシュに書き込まれている前提で変更する。
            ' 変更の際は、直前に一回取得する必要がある。
            gtInfo.iMIPSecMode = gtInfo.iIPSecMode  ' iIPSecModeが０ならば、iMIPSecModeも０となる。
            ' The iM copies are made after the coupling above, so they hold the final mode and
            ' type.
            gtInfo.iMIPSecType = gtInfo.iIPSecType

            If MainForm.Option7_6.Item(0).Checked = True Then   ' IPv6　0: Enable 1: Disable
                gtInfo.iIPv6Config = 0
            Else
                gtInfo.iIPv6Config = 1
            End If

        End If

        ' The save is sent for both interface types; a nonzero code is turned into text by
        ' GetErrorMsg and shown.
        ret = PutPrinterStatus()
        If ret <> 0 Then
            Call GetErrorMsg(ret, strMsg)
            MsgBox(strMsg, MsgBoxStyle.Exclamation, "K65ステータスモニター")
            Exit Sub
        End If

    End Sub

    '=========================================================================
    '   機能    : プリンター選択　タブ１　コンボボックス項目　クリック処理
    '   返り値  : なし
    '=========================================================================
    '   変更    : 2007.02.15
    '             プリンター選択のコンボボックスにプリンターの追加、削除を反映する。
    '             また、どこに表示されているコンボボックスを使って、プリンターを
    '             選択するよう。共通変数も見直し、STATUSMONITORフォームの起動時、
    '             タブを切り替える時、スキャンの選択を切り替えた時、スキャンした時、
    '             ダイレクトプリンターを追加し選択した時、それぞれのケースの共通処理
    '             として使用している関数
    '   Call    : Common.GetPrinterInquiry
    '   Caller  : Common.GetScanPrinter
    '=========================================================================
    Public Sub PrinterSelect_CurrentPrinter()
        ' Combo7_1 lists the scanned printers first (indexes 0 to giPrtMax-1); later entries are
        ' described by giDeviceList codes.
        Dim ret, i, ComboIdx, SelectedDevice As Integer
        Dim DeleteIP As Integer = -1
        Dim cIPAddr(15) As Byte
        Dim strTemp As String = ""

        ComboIdx = MainForm.Combo7_1.SelectedIndex

        ' Nothing to select when the scan found nothing and the first entry is chosen.
        If giPrtMax <= 0 And ComboIdx = 0 Then
            ' プリンターが再スキャンできなかった場合、一番上の項目を自動選択
            Exit Sub
        End If

        ' The selection globals must be set before GetPrinterInquiry, status and information are
        ' fetched, and Tab7_Draw must come last so it shows the freshly loaded gtInfo.
        If giPrtMax > 0 And ComboIdx < giPrtMax Then    ' 再スキャンしたプリンターを選択した場合
            giPrtIdx = ComboIdx
            If gtScanPrinter(giPrtIdx).iType = 0 Then       ' ローカルの時
                giPrinterSelectIF = 0
                giSlot = gtScanPrinter(giPrtIdx).iSlot
                giScsi = gtScanPrinter(giPrtIdx).iSCSI
            Else                                            ' USB/ネットワークの時
                giPrinterSelectIF = 1
                If gbIPv6 = True Then               ' IPv6 on ?
                    For i = 0 To 15
                        gcIPAddr(i) = gtScanPrinter(giPrtIdx).cIPv6Addr(i)
                    Next i
                Else                                ' IPv4 on ?
                    ' Only four bytes are copied for IPv4 here; unlike PrinterSelect_Scan_Click,
                    ' bytes 4 to 15 of gcIPAddr keep their previous values.
                    For i = 0 To 3
                        gcIPAddr(i) = gtScanPrinter(giPrtIdx).cIPv4Addr(i)
                    Next i
                End If
            End If
            gsComboPrinterName = gtScanPrinter(giPrtIdx).sComboName
            ' プリンター照会
            Call GetPrinterInquiry()
            giSnsRetry = 1                                  ' リトライ回数：１回
            Call GetPrinterStatus(giResult, giStatus)       ' プリンターステータス取得
            Call GetPrinterInfomation()                     ' プリンター情報取得
            ' 画面を更新
            Call Tab7_Draw()
            ' ダイレクトプリンター選択時に再スキャンを行うのを阻止
            giSelectedPrinter = MainForm.Combo7_1.SelectedIndex

        Else ' ダイレクトプリンターを選択した場合

            ' ダイレクトプリンターの情報を取得
            If giDeviceList(ComboIdx) = 13 Then
                ' An entry coded 13 acts on the previously selected entry; its code maps to a
                ' direct-address slot by subtracting 200 or 100, so 203 gives slot 3, 105 gives
                ' slot 5, and codes below 100 give -1, which offers no deletion.
                SelectedDevice = giDeviceList(giSelectedPrinter)
                ' ※Universal Discoveryに対応のため、200以上の場合対応
                '   Universal Discoveryに対応のため、100以上の場合対応
                If SelectedDevice >= 200 Then
                    SelectedDevice -= 200
                ElseIf SelectedDevice >= 100 Then
                    SelectedDevice -= 100
                Else
                    SelectedDevice = -1
                End If
                ' Deletion is offered only for slots 0 to 9 whose stored length in column 16 (16
                ' or 4) matches the current gbIPv6 mode.
                If SelectedDevice >= 0 And SelectedDevice <= 9 Then
                    If gbIPv6 = True Then
                        If gcDirectIP(SelectedDevice, 16) = 16 Then
                            For i = 0 To 15
                                cIPAddr(i) = gcDirectIP(SelectedDevice, i)
                            Next
                            Call Common.IPv6ToString(cIPAddr, strTemp)
                            DeleteIP = SelectedDevice
                        End If
                    Else
                        If gcDirectIP(SelectedDevice, 16) = 4 Then
                            For i = 0 To 3
                                cIPAddr(i) = gcDirectIP(SelectedDevice, i)
                            Next
                            Call Common.IPv4ToString(cIPAddr, strTemp)
                            DeleteIP = SelectedDevice
                        End If
                    End If
                End If
                ' The combo goes back to the previous entry before the prompt, so cancelling
                ' leaves that entry shown.
                MainForm.Combo7_1.SelectedIndex = giSelectedPrinter
                If DeleteIP >= 0 Then
                    ret = MsgBox(strTemp & " " & "このプリンターを削除します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "K65ステータスモニター")
                    If ret = MsgBoxResult.Ok Then
                        ' A zero length in column 16 marks the slot as free, which is what
                        ' PrinterSelect_Scan_Click looks for when adding an address.
                        gcDirectIP(SelectedDevice, 16) = 0
                        giSelectedPrinter = 30

                        ' 重複項目を自動選択しないようにする
                        MainForm.Combo7_1.Text = "Scan Printer..."
                        giScanDirect = 0

                        ' The rescan rebuilds the list without the deleted slot, and index 0 of
                        ' both combos is selected afterwards.
                        Common.GetScanPrinter()

                        ' タブ7、ダイレクトプリンターの項目を選択
                        MainForm.Combo0.SelectedIndex = 0
                        MainForm.Combo7_1.SelectedIndex = 0
                    Else
                        giSelectedPrinter = MainForm.Combo7_1.SelectedIndex
                    End If
                Else
                    giSelectedPrinter = MainForm.Combo7_1.SelectedIndex
                End If
            ElseIf giDeviceList(ComboIdx) >= 100 Then ' Universal Discoveryのプリンターに対応
                ' Any other entry only records its index as the current selection; no query or
                ' redraw is done here.
                giSelectedPrinter = MainForm.Combo7_1.SelectedIndex
            Else
                giSelectedPrinter = MainForm.Combo7_1.SelectedIndex
            End If

        End If

    End Sub

    '=========================================================================
    '   機能    : プリンター選択　タブ１　スキャンボタン処理
    '   返り値  : なし
    '   変更    : 2007.02.15
    '             スキャン方法を確認し、タブ7と同様の形にした。
    '             他ほとんど修正。
    '=========================================================================
    Public Sub PrinterSelect_Scan_Click()
        Dim ret As Integer
        ' result ends as 0 for a general scan, 4 or 16 for a newly added direct address (its byte
        ' length), or -4/-16 for an address already in gcDirectIP.
        Dim result As Integer = 1                       ' NoErrer:0  Error:-1
        Dim SearchIP As Integer = -1
        Dim LineCount As Integer
        Dim i As Integer
        Dim cIPAddr(15) As Byte                         ' ユーザーが入力したIPアドレス
        Dim strTemp As String                           ' IPアドレス
        Dim strTemp2 As String

        ' The combo text is treated as an address typed by the user unless it matches one of the
        ' special values below.
        strTemp = Trim(MainForm.Combo7_1.Text)

        ' ※ プリンタ未検出とその他(不正なコメント無さそうだが)の判別
        If strTemp = "" Then
            result = 0
        End If

        If strTemp = "No Printer" Then
            result = 0
        End If

        ' ※Universal Discoveryに対応のため、"USB:"も対応
        ' USB対応
        strTemp2 = Strings.Left(strTemp, 4)
        ' Option Compare Text makes these prefix tests case-insensitive, so "usb:" also selects a
        ' general scan.
        If strTemp2 = "USB:" Then
            result = 0
        End If

        ' ※Universal Discoveryに対応のため、"NET:"も対応
        strTemp2 = Strings.Left(strTemp, 4)
        If strTemp2 = "NET:" Then
            result = 0
        End If

        If result > 0 Then
            For i = 0 To 15
                cIPAddr(i) = 0
            Next

            ' IPアドレスの有効性の確認
            If (MainForm.Option7_5.Item(0).Checked = True) Then
                ' Parsing follows the IPv4/IPv6 radio, and a valid address is rewritten to its
                ' normalised form for the prompts below.
                ret = StringToIPv4(cIPAddr, strTemp, 255)
                If (ret < 0) Then
                    result = 0
                Else
                    result = 4
                    Call IPv4ToString(cIPAddr, strTemp)
                End If
            Else
                ret = StringToIPv6(cIPAddr, strTemp)
                If (ret < 0) Then
                    result = 0
                Else
                    result = 16
                    Call IPv6ToString(cIPAddr, strTemp)
                End If
            End If
        End If

        If result > 0 Then
            ' A stored slot matches only when its length in column 16 equals result and every byte
            ' up to that length is the same.
            For i = 0 To 9
                If gcDirectIP(i, 16) = result Then
                    SearchIP = i
                    For LineCount = 0 To result - 1
                        If cIPAddr(LineCount) <> gcDirectIP(i, LineCount) Then
                            SearchIP = -1
                            Exit For
                        End If
                    Next
                    If SearchIP >= 0 Then
                        Exit For
                    End If
                End If
            Next

            ' A known address is searched for directly: giScanDirect gets the length and result
            ' turns negative to choose the "search" prompt.
            If SearchIP >= 0 Then      ' IPアドレスが見つかった場合
                giScanDirect = result
                result = -result
                For LineCount = 0 To 15
                    gcIPAddr(LineCount) = cIPAddr(LineCount)
                Next
            Else                        ' IPアドレスが見つからなかった場合
                ' MsgBox returns 1 for OK; any other answer leaves the table and globals
                ' unchanged.
                ret = MsgBox(strTemp & " " & "このプリンターを追加します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "K65ステータスモニター")
                If ret <> 1 Then
                    Exit Sub
                End If
                SearchIP = -1
                ' The first slot with length 0 receives all 16 bytes and the length; when all ten
                ' are in use, the code falls back to a general scan.
                For i = 0 To 9
                    If gcDirectIP(i, 16) = 0 Then
                        For LineCount = 0 To 15
                            gcDirectIP(i, LineCount) = cIPAddr(LineCount)
                            gcIPAddr(LineCount) = cIPAddr(LineCount)
                        Next
                        gcDirectIP(i, 16) = result
                        SearchIP = i
                        Exit For
                    End If
                Next

                If SearchIP >= 0 Then
                    giScanDirect = result
                Else
                    giScanDirect = 0
                    result = 0
                End If
            End If
        Else
            giScanDirect = 0
        End If

        If result = 0 Then
            ret = MsgBox("接続しているプリンターを検索します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "K65ステータスモニター")
        End If
        If result < 0 Then
            ret = MsgBox(strTemp & " " & "このプリンターを検索します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "K65ステータスモニター")
        End If
        ' After a new address was added, neither prompt above runs, so ret still holds the OK from
        ' the add prompt and the scan goes ahead.
        If ret <> 1 Then
            Exit Sub
        End If
        ' The radio choice is saved in giScanIPv6 so Tab7_Draw can restore it later.
        If MainForm.Option7_5.Item(0).Checked = True Then
            giScanIPv6 = 0
        Else
            giScanIPv6 = 1
        End If
        ' After the scan the first entry is selected and the same globals are set as in
        ' PrinterSelect_CurrentPrinter, then inquiry, status, information and redraw follow.
        Call Common.GetScanPrinter()
        ' プリンター個数が０の時を判断
        If giPrtMax <> 0 Then
            MainForm.Combo0.SelectedIndex = 0                                   ' モニターコンボボックス
            MainForm.Combo7_1.SelectedIndex = 0

            ' 共通変数にプリンター情報を設定する

            giPrtIdx = 0
            If gtScanPrinter(giPrtIdx).iType = 0 Then                           ' ローカルの時
                giPrinterSelectIF = 0
                giSlot = gtScanPrinter(giPrtIdx).iSlot
                giScsi = gtScanPrinter(giPrtIdx).iSCSI
            Else                                                                    ' ネットワークの時
                giPrinterSelectIF = 1
                If gbIPv6 = True Then                               ' IPv6 on ?
                    For i = 0 To 15
                        gcIPAddr(i) = gtScanPrinter(giPrtIdx).cIPv6Addr(i)
                    Next i
                Else                                ' IPv4 on ?
                    For i = 0 To 3
                        gcIPAddr(i) = gtScanPrinter(giPrtIdx).cIPv4Addr(i)
                    Next i
                    ' Clearing the unused bytes keeps an earlier IPv6 address from remaining in
                    ' gcIPAddr after switching to IPv4.
                    For i = 4 To 15
                        gcIPAddr(i) = 0     ' 不正な値クリア
                    Next i
                End If
            End If
            gsComboPrinterName = gtScanPrinter(giPrtIdx).sComboName
            ' プリンター照会
            Call GetPrinterInquiry()
            giSnsRetry = 1                                                      ' リトライ回数：１回
            Call GetPrinterStatus(giResult, giStatus)                           ' プリンターステータス取得
            Call GetPrinterInfomation()                                 ' プリンター情報取得
            ' 画面を更新
            Call Tab7_Draw()
        Else                                ' 見つかったプリンター台数 = 0
            ' With no printers found, Tab7_Draw takes its blank-and-disable path.
            Call Tab7_Draw()                ' 画面（タブ１）を初期化
        End If

    End Sub

    '=========================================================================
    '   機能    : プリンター選択　タブ７　DHCPv4クリック時
    '   返り値  : なし
    '=========================================================================
    Public Sub PrinterSelect_DHCPv4_Click(ByVal Index As Integer)

        ' Any nonzero Index makes the three IPv4 boxes editable; only 0 greys them.
        If Index = 0 Then
            MainForm.Text7.Item(1).Enabled = False
            MainForm.Text7.Item(2).Enabled = False
            MainForm.Text7.Item(3).Enabled = False
            MainForm.Text7.Item(1).BackColor = System.Drawing.ColorTranslator.FromOle(16777152)
            MainForm.Text7.Item(2).BackColor = System.Drawing.ColorTranslator.FromOle(16777152)
            MainForm.Text7.Item(3).BackColor = System.Drawing.ColorTranslator.FromOle(16777152)
        Else
            MainForm.Text7.Item(1).Enabled = True
            MainForm.Text7.Item(2).Enabled = True
            MainForm.Text7.Item(3).Enabled = True
            MainForm.Text7.Item(1).BackColor = System.Drawing.SystemColors.Window
            MainForm.Text7.Item(2).BackColor = System.Drawing.SystemColors.Window
            MainForm.Text7.Item(3).BackColor = System.Drawing.SystemColors.Window
        End If

    End Sub

    '=========================================================================
    '   機能    : プリンター選択　タブ７　IPSecの段落で「ＥＮＡＢＬＥ」ボタンを押した時の処理
    '   返り値  : なし
    '=========================================================================
    Public Sub PrinterSelect_IPSec0_Click(ByVal Index As Integer)

        ' Command7_2 is enabled only when the mode is on, the user has tab 7 rights or is admin,
        ' and the printer is local.
        If Index = 0 Then       ' IPSecモード無効
            MainForm.Option7_3.Item(0).Checked = True
            MainForm.Option7_3.Item(1).Checked = False
            MainForm.Command7_2.Enabled = False
        Else                    ' IPSecモード有効
            MainForm.Option7_3.Item(1).Checked = True
            MainForm.Option7_3.Item(0).Checked = False
            If gbAdmin = False And giUserTab(7) = 0 Then
                MainForm.Command7_2.Enabled = False
            ElseIf giPrinterSelectIF = 1 Then
                MainForm.Command7_2.Enabled = False
            Else
                MainForm.Command7_2.Enabled = True
            End If
        End If

    End Sub

    '=========================================================================
    '   機能    : プリンター選択　タブ７　IPSec作法の段落で「認証」ボタンを押した時の処理
    '   返り値  : なし
    '=========================================================================
    Public Sub PrinterSelect_IPSec_Type()

        ' Any value other than 1 or 2 clears both type radios.
        If gtInfo.iIPSecType = 1 Then       ' IPSec作法　認証法
            MainForm.Option7_4.Item(0).Checked = True
            MainForm.Option7_4.Item(1).Checked = False
        ElseIf gtInfo.iIPSecType = 2 Then   ' IPSec作法　暗号化
            MainForm.Option7_4.Item(0).Checked = False
            MainForm.Option7_4.Item(1).Checked = True
        Else                                ' IPSec作法　無効
            MainForm.Option7_4.Item(0).Checked = False
            MainForm.Option7_4.Item(1).Checked = False
        End If

    End Sub

    '=========================================================================
    '   機能    : プリンター選択　タブ７　DateTimeの段落で「パソコンと同期」ボタンを押した時の処理
    '   返り値  : なし
    '=========================================================================
    Public Sub PrinterSelect_SyncTime_Click()
        Dim ret As Integer
        Dim strMsg As String

        strMsg = ""
        ' The time is sent by PutSyncTime; a nonzero code is only reported, and nothing on the
        ' form changes.
        ret = PutSyncTime()                 ' 時刻データ転送
        If ret <> 0 Then
            Call GetErrorMsg(ret, strMsg)
            MsgBox("時刻データの設定に失敗しました。" & vbCr & _
                "詳細：" & strMsg, MsgBoxStyle.Exclamation, "K65ステータスモニター")
        End If
    End Sub
End Module
