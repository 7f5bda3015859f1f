' Runs the status monitor's main form lifecycle through shared state in Define. Startup first
' resets the shared state, checks that at least one of two driver DLLs is present, checks
' command-line switches and user rights, and reads the profile. Load then scans printers, restores
' the saved selection, draws every tab, queries the printer and starts Timer1. Each Timer1 tick
' either polls status and redraws or handles minimize, restore and exit requests. Tab changes, the
' rescan button and combo selection each query the printer again and refresh the snapshot fields
' that decide between a full redraw and a variable-only redraw.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Module Main
	
	''' <summary>
	''' Set when the port manager cannot be reached or the scan fails; MainForm_Activate_Sub ends
	''' the process while it is True.
	''' </summary>
	Private jbEmgStop As Boolean = False
	''' <summary>
	''' Tick counter for Timer1; it grows by 2 per tick and polling runs each time it reaches 20.
	''' </summary>
	Private jiTCount1 As Integer = 0
	
	''' <summary>
	''' This field and the four below hold the values shown at the last full Tab0_Draw. MainTimer1
	''' compares them with the current Define values to decide whether a full redraw is needed.
	''' </summary>
	Private jiPrtMax As Integer
	Private jiErrorCode As Integer
	Private jiPrtStatus As Integer
    Private jiLamStatus As Integer
	Private jiCleanIcon As Integer

    Public Sub MainForm_Initialize_Sub()
        Dim i As Integer
        Dim rtn As Integer
        Dim bFind As Boolean
        Dim strModule As String

        ' These must be reset before anything reads Define, because the profile and DLL checks
        ' below write into it.
        Define.gtInfo.Initialize() : Define.gtInfoBK.Initialize() : Define.gtGuide.Initialize()  ' v1.0.0.1

        ' Clears all 31 scan slots (0 to 30) and the 10 entries of the printer list.
        For i = 0 To 30
            Define.gtScanPrinter(i).Initialize()
        Next i
        Define.gtPrinterList.Initialize()
        For i = 0 To 9
            Define.gtPrinterList.tInfo(i).Initialize()
        Next i

        Define.gsSystemPath = System.Environment.SystemDirectory
        Define.gsAppPath = My.Application.Info.DirectoryPath
        Define.gsAppName = My.Application.Info.AssemblyName
        ' For example, with the application folder C:\App and assembly Mon, the settings file is
        ' C:\App\Mon.ini.
        Define.gsIniFileName = Define.gsAppPath & "\" & Define.gsAppName & ".ini"

        ' Loads giUserTab, which the rights check below reads, so it must run before that check.
        Profile.GetProfile_UserTab()

        ' The system directory is checked first and the bare file name second. gbUSBdll is True if
        ' either check finds the file.
        strModule = Define.gsSystemPath & "\PDR43CX.dll"
        bFind = My.Computer.FileSystem.FileExists(strModule)
        If bFind = False Then
            strModule = "PDR43CX.dll"
            bFind = My.Computer.FileSystem.FileExists(strModule)
            If bFind = False Then
                Define.gbUSBdll = False
            Else
                Define.gbUSBdll = True
            End If
        Else
            Define.gbUSBdll = True
        End If

        ' Same two-place search for the second DLL, recorded in gbNETdll.
        strModule = Define.gsSystemPath & "\PDR44CX.dll"
        bFind = My.Computer.FileSystem.FileExists(strModule)
        If bFind = False Then
            strModule = "PDR44CX.dll"
            bFind = My.Computer.FileSystem.FileExists(strModule)
            If bFind = False Then
                Define.gbNETdll = False
            Else
                Define.gbNETdll = True
            End If
        Else
            Define.gbNETdll = True
        End If

        ' Startup stops only when both DLLs are missing. If one is missing, its flag stays False
        ' and MainForm_Load_Sub skips the matching probe.
        If Define.gbUSBdll = False And Define.gbNETdll = False Then
            MsgBox("PDR43CX.dll と PDR44CX.dllが両方見つかりません。処理を終了します。", _
                    MsgBoxStyle.Critical, "K65ステータスモニター")
            End
        End If

        ' 二重起動の確認
        Dim bFlg As Boolean = False
        ' Any argument starting with -t, in any case, skips the duplicate-instance check.
        For Each sWk As String In My.Application.CommandLineArgs
            If sWk.ToLower.StartsWith("-t") Then
                bFlg = True
            End If
        Next
        If bFlg = False Then
            ' GetProcessesByName includes this process. UBound > 0 therefore means at least two
            ' processes share the name, and the user may continue or quit.
            If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess().ProcessName)) > 0 Then
                rtn = MsgBox("ステータスモニターは二重起動禁止の設定です。継続しますか？", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "K65ステータスモニター")
                If rtn = MsgBoxResult.Cancel Then
                    End
                End If
            End If
        End If

        ' When several switches are given, the last matching one wins because the loop overwrites
        ' the value: "-s -i" gives 2. StartsWith also matches longer words such as "-silent".
        Define.giCmdLineArg = 0
        For Each sWk As String In My.Application.CommandLineArgs
            If sWk.ToLower.StartsWith("-s") Then
                Define.giCmdLineArg = 1
            End If
            If sWk.ToLower.StartsWith("-i") Then
                Define.giCmdLineArg = 2
            End If
        Next

        ' IsInRole can only report the Windows administrator role once the principal policy is set
        ' to WindowsPrincipal.
        AppDomain.CurrentDomain.SetPrincipalPolicy(Security.Principal.PrincipalPolicy.WindowsPrincipal)
        Define.gbAdmin = My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator)

        If Define.gbAdmin = False Then
            ' Only non-administrators with giUserTab(12) = 0 are warned. Since element 12 is zero,
            ' a sum of zero over 0 to 12 means every entry is zero, which gives the display-only
            ' message; any nonzero entry gives the restricted-rights message.
            If Define.giUserTab(12) = 0 Then
                rtn = 0
                For i = 0 To 12
                    rtn = rtn + Define.giUserTab(i)
                Next i
                If rtn = 0 Then
                    rtn = MsgBox("プリンター設定情報を更新する権限はありません。表示のみになりますがよろしいですか？", _
                                MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "K65ステータスモニター")
                    If rtn = MsgBoxResult.Cancel Then
                        End
                    End If
                Else
                    rtn = MsgBox("プリンター設定情報を更新する権限が制限されています。よろしいですか？", _
                                MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "K65ステータスモニター")
                    If rtn = MsgBoxResult.Cancel Then
                        End
                    End If
                End If
            End If
        End If

        Define.giNetErrorCount = 0

        'KP51-0090
        Define.giSeqNumber = 0

        Define.giScanRunning = 0

        ' Loads the IP table last; MainForm_Closing_Sub writes it back on a confirmed exit.
        Profile.GetProfile_IPTable()

    End Sub


    Public Sub MainForm_Load_Sub()
        Dim i As Integer
        Dim bNoScan As Boolean

        ' A test scan call detects an unreachable port manager. Any exception sets jbEmgStop and
        ' returns, and MainForm_Activate_Sub then ends the process.
        If Define.gbUSBdll = True Then
            Dim scan As Integer = 0
            Dim top As Integer = 0
            Dim err As Integer
            Try
                err = CXCMD_ScanPrinter(scan, top)
            Catch ex As Exception
                jbEmgStop = True
                MsgBox("CX Port Managerが見つかりません。処理を終了します。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
                Exit Sub
            End Try
        End If

        Define.giScanDirect = 0
        Define.giScanIPv6 = Profile.GetProfile_SettingIPType()

        ' Printer_Scan returns False only when GetScanPrinter returns -1. In that case load stops
        ' before any tab is drawn.
        bNoScan = Printer_Scan()

        If bNoScan = False Then
            jbEmgStop = True
            Exit Sub
        End If

        If Define.giPrtMax <> 0 Then
            Dim sWk As String = ""
            Profile.GetProfile_PrinterName(sWk)
            ' The saved name is matched case-insensitively (CompareMethod.Text) against the first
            ' giPrtMax combo names. If nothing matches, the index 0 chosen by Printer_Scan stays
            ' selected.
            If Len(sWk) > 0 Then ' プロファイルに記録したプリンタ名あり
                Dim iCurSel As Integer = -1
                For i = 0 To (Define.giPrtMax - 1)
                    If StrComp(Define.gtScanPrinter(i).sComboName, sWk, CompareMethod.Text) = 0 Then
                        iCurSel = i
                        Exit For
                    End If
                Next
                If iCurSel >= 0 Then
                    Define.giPrtIdx = iCurSel
                    ' gbComboFlg stays True while both combos are set, so MainCombo0_Click ignores
                    ' the change and does not query the printer a second time.
                    Define.gbComboFlg = True
                    MainForm.Combo0.SelectedIndex = iCurSel
                    MainForm.Combo7_1.SelectedIndex = iCurSel
                    '--------------------
                    '   選択IFの切り替え
                    '--------------------
                    If (Define.gtScanPrinter(iCurSel).iType = 0) Then
                        Define.giPrinterSelectIF = 0
                        Define.giSlot = Define.gtScanPrinter(iCurSel).iSlot
                        Define.giScsi = Define.gtScanPrinter(iCurSel).iSCSI
                    Else
                        Define.giPrinterSelectIF = 1
                        ' giPrtIdx was set to iCurSel above, so the same entry is read. Its
                        ' 16-byte IPv6 or 4-byte IPv4 address is copied into gcIPAddr.
                        If Define.gbIPv6 = True Then
                            For i = 0 To 15
                                Define.gcIPAddr(i) = Define.gtScanPrinter(Define.giPrtIdx).cIPv6Addr(i)
                            Next i
                        Else
                            For i = 0 To 3
                                Define.gcIPAddr(i) = Define.gtScanPrinter(Define.giPrtIdx).cIPv4Addr(i)
                            Next i
                        End If
                    End If

                    Define.gsComboPrinterName = Define.gtScanPrinter(iCurSel).sComboName
                    Define.gbComboFlg = False
                End If
            End If
        End If

        '---------------
        ' Flip 初期表示
        '---------------
        Other.Tab6_init_Draw()
        ' Every tab gets its initial layout before the error table, tray icon and first inquiry
        ' are set up.
        SecurityLock_Set.Tab9_Init_Draw()
        PrinterSelect.Tab7_Init_Draw()
        Laminator_Set.Tab8_Init_Draw()
        Printer_Property.Tab5_Init_Draw()
        Media_Detail.Tab4_Init_Draw()
        Card_Fix.Tab3_Init_Draw()
        Card_Retransfer.Tab2_Init_Draw()
        Condition_Set.Tab1_Init_Draw()
        Status_Display.Tab0_Init_Draw()

        CXError.CreateErrMsgTable() ''KP51-0037

        TaskbarIcon.CreateIcon()

        ' 初期表示 フォーカス反映より先にCX Commandでプリンタを問い合わせ
        Define.giSnsRetry = 1
        ' The printer is queried before a tab is focused, so the first drawing shows real status.
        ' giSnsRetry is set to 1 just before the query.
        GetPrinterInquiry()
        GetPrinterStatus(Define.giResult, Define.giStatus)

        '------------------------------------------------
        '  初期表示 フォーカス反映
        '------------------------------------------------
        MainForm.SSTab1.SelectedIndex = 0
        GetPrinterInfomation()        ' フォーカスされたTabを初期表示

        Status_Display.Tab0_Draw()

        ' The snapshot is taken right after Tab0_Draw, so the first timer poll compares against
        ' what is actually on screen.
        jiPrtMax = Define.giPrtMax
        jiErrorCode = Define.giResult + Define.giLamiResult
        jiPrtStatus = Define.giStatus
        jiLamStatus = Define.giLamiStatus ' 'Add 2012.05.16()
        jiCleanIcon = Define.gtInfo.iCleanIcon

        MainForm.Visible = True

        ' コマンドラインより、最小化
        If Define.giCmdLineArg = 1 Then
            ' The -s switch starts minimized to the tray. The -i switch opens index 7, the
            ' printer-select tab, after fetching its data.
            TaskbarIcon.iconMenu_Change(1)
        ElseIf Define.giCmdLineArg = 2 Then
            MainForm.SSTab1.SelectedIndex = 7
            GetPrinterInfomation()
            PrinterSelect.Tab7_Draw()
            Define.giMinForm = 0
        Else
            Define.giMinForm = 0
        End If

        jbEmgStop = False

        ' At 200 ms per tick with a step of 2, jiTCount1 reaches 20 after 10 ticks, so status is
        ' polled about every 2 seconds.
        MainForm.Timer1.Interval = 200
        MainForm.Timer1.Enabled = True

    End Sub

	
	''' <summary>
	''' Called when the form activates; it ends the process if load or a scan set the emergency
	''' flag.
	''' </summary>
	Public Sub MainForm_Activate_Sub()
		If jbEmgStop = True Then
			End
		End If
	End Sub
	
	
	''' <summary>
	''' When bUnloadMode is True, the user is asked to confirm. Yes saves the selected printer and
	''' the IP table; No sets bCancel so the caller keeps the form open. When bUnloadMode is False,
	''' only the tray icon is released.
	''' </summary>
	Public Sub MainForm_Closing_Sub( ByRef bCancel As Boolean,  bUnloadMode As Boolean)
        If bUnloadMode = True Then
            ' The timer is stopped while the message box is open, so no poll runs during the
            ' question; it is restarted only on No.
            MainForm.Timer1.Enabled = False

            Dim rtn As MsgBoxResult = MsgBox("プログラムを終了します。", vbQuestion + vbYesNo, "K65ステータスモニター")
            If rtn = MsgBoxResult.Yes Then
                TaskbarIcon.Dispose()

                Define.gbCmdWait = False

                ''' KP51-0022
                Profile.PutProfile_SettingPrinter()

                ''' KP51-0090
                Profile.PutProfile_IPTable()
            Else
                bCancel = True
                MainForm.Timer1.Enabled = True
            End If
        Else
            TaskbarIcon.Dispose()
        End If
	End Sub
	
	''' <summary>
	''' Ends the whole process; the trailing comment explains why a plain close is not enough.
	''' </summary>
	Public Sub MainForm_Closed_Sub()
		End	' 簡易タスクトレイによる終了時にはメモリに常駐しているため、Endで終了する必要がある。
	End Sub
	
	Public Sub MainTimer1()
		Dim errorLevel As Integer
        Dim bCancel As Boolean

        ' Ticks that do not reach 20 take the Else branch, which handles exit, restore and
        ' minimize requests every 200 ms.
        jiTCount1 = jiTCount1 + 2

        If jiTCount1 >= 20 Then
            jiTCount1 = 0

            ' コマンドが使用中の場合、処理をゆずる
            If Define.gbCmdWait = True Then Exit Sub

            If Define.giScanRunning > 0 Then
                Exit Sub
            End If

            '------------------------------------------------------------------------
            ' 1. プリンターの接続数0で、定周期でプリンタを問い合わせ
            '    接続されていたらフォーカスされているタブを初期表示
            ' 2. 更新ボタンでプリンタを問い合わせ
            '    メインフォームが表示中、表示されているタブを更新
            ' 3. コンボボックス0でプリンターを選択
            '    メインフォームが表示中、表示されているタブを更新
            '------------------------------------------------------------------------
            Dim tabCond As Integer = 0 '' 0:更新せず, 1:フォーカスされているタブのみ, 2:フォーカスされているタブ

            ' With no printer known, every poll rescans. When one appears, tabCond becomes 1 so
            ' the printer-select tab gets its initial drawing.
            If Define.giPrtMax = 0 Then
                ' プリンターが見つかっていないとき定周期で問い合わせ
                Printer_Scan()
                If Define.giPrtMax <> 0 Then
                    tabCond = 1
                    GetPrinterInquiry()
                    Define.giSnsRetry = 1
                End If
            Else
                tabCond = 2
            End If

            If Define.giPrtMax <> 0 Then
                GetPrinterStatus(Define.giResult, Define.giStatus)
                ' 表示されているTabの内容取得はTabが開かれるまで行わないよう修正(2015.01.19)
                If MainForm.Visible = True And MainForm.SSTab1.SelectedIndex = 0 Then
                    GetPrinterInfomation()
                End If
                ' プリンタセレクト
                If tabCond = 1 And MainForm.Visible = True And MainForm.SSTab1.SelectedIndex = 7 Then
                    ' プリンタ設定のLoad_Subを踏むため、tabCondが1のとき処理を行う
                    GetPrinterInfomation()
                    PrinterSelect.Tab7_Draw()
                End If
            End If

            ' With no printer, result and status are zeroed so no earlier error keeps driving
            ' error levels or pop-ups.
            If Define.giPrtMax = 0 Then
                Define.giResult = 0
                Define.giStatus = 0

                If tabCond <> 0 And MainForm.Visible = True And MainForm.SSTab1.SelectedIndex = 7 Then
                    PrinterSelect.Tab7_Draw()
                End If
            End If
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


            With Define.giResult
                If .CompareTo(0) < 0 Then
                    ' The negated result is masked to its upper 16 bits; for example, -&H12340056
                    ' gives &H12340000. If that value or the full result matches one of the listed
                    ' codes, giPrtMax is cleared and the next poll rescans.
                    Dim errCode As Integer = -(Define.giResult) And &HFFFF0000
                    If errCode = &H2010000 Or errCode = &H2020000 Or Define.giResult = -33554436 Or Define.giResult = -150994946 Then
                        Define.giPrtMax = 0
                    End If
                    errorLevel = CXError.GetErrorLevel(Define.giResult) ''KP51-0037
                Else
                    errorLevel = 0
                End If
            End With

            If MainForm.Visible = True Then
                If MainForm.SSTab1.SelectedIndex = 0 Then
                    ' A full redraw runs when the combined result, either status, the printer
                    ' count or the clean icon changed, or when the error level is 4 or more.
                    ' Otherwise only the variable parts are redrawn.
                    If (jiErrorCode <> Define.giResult + Define.giLamiResult) Or (jiPrtStatus <> Define.giStatus) Or (jiLamStatus <> Define.giLamiStatus) Or (jiPrtMax <> Define.giPrtMax) Or (jiCleanIcon <> Define.gtInfo.iCleanIcon) _
                    Or errorLevel >= 4 Then  'Add 2012.04.13 放電不能エラー
                        Status_Display.Tab0_Draw()

                        jiPrtMax = Define.giPrtMax
                        jiErrorCode = Define.giResult + Define.giLamiResult
                        jiPrtStatus = Define.giStatus
                        jiLamStatus = Define.giLamiStatus ' 'Add 2012.05.16()
                        jiCleanIcon = Define.gtInfo.iCleanIcon
                    Else
                        Status_Display.Tab0_Variable_Draw()
                    End If
                End If
            Else
                ' While hidden, an error level of 3 or more brings the form back on tab 0 and
                ' redraws it.
                If errorLevel >= 3 Then 'エラー発生(CX_COMMAND_BUSY以外)して最小化したとき 'Upd 20130420
                    MainForm.Visible = True
                    MainForm.SSTab1.SelectedIndex = 0
                    Define.giMinForm = 0

                    Status_Display.Tab0_Draw()

                    jiPrtMax = Define.giPrtMax
                    jiErrorCode = Define.giResult + Define.giLamiResult
                    jiPrtStatus = Define.giStatus
                    jiLamStatus = Define.giLamiStatus ' 'Add 2012.05.16()
                    jiCleanIcon = Define.gtInfo.iCleanIcon
                End If
            End If


            'エラー発生時のメッセージ表示
            If errorLevel >= 4 Then 'Dhange 2013.05.21()
                ' The timer is paused so the modal error message does not pile up across ticks.
                ' The message repeats on each poll while the level stays at 4 or more.
                MainForm.Timer1.Enabled = False
                Dim sMsg As String = ""
                CXError.GetErrorMsg(Define.giResult, sMsg)
                MsgBox(sMsg, MsgBoxStyle.Critical, "K65ステータスモニター") 'Upd 20130420
                MainForm.Timer1.Enabled = True
            End If
        Else
            ' giMinForm = -1 asks for exit through the same confirmation as a close; a cancel
            ' resets it to 0 and restarts the timer.
            If Define.giMinForm = -1 Then '終了時
                MainForm.Timer1.Enabled = False

                MainForm_Closing_Sub(bCancel, True)

                If bCancel Then
                    Define.giMinForm = 0
                    MainForm.Timer1.Enabled = True
                Else
                    MainForm_Closed_Sub()
                End If
            End If

            If MainForm.Visible = False Then
                ' 再表示
                If Define.giMinForm = 0 Then
                    MainForm.Visible = True
                    ' Setting the counter to 20 makes the very next tick poll, so the restored
                    ' form is refreshed at once.
                    jiTCount1 = 20
                End If
            Else
                ' 最小化
                If Define.giMinForm = 1 Then
                    MainForm.Visible = False
                End If
            End If
        End If

    End Sub
	
	''' <summary>
	''' One-shot handler: Printer_Scan starts Timer2 at 10 ms on failure, and this clears gbCmdWait
	''' and disables the timer again.
	''' </summary>
	Public Sub MainTimer2()
		Define.gbCmdWait = False
		MainForm.Timer2.Enabled = False
	End Sub
	
	' Tab Click
	Public Sub MainTab_Click()
        ' 裏にまわったTABの情報に変更が無いかを確認する
        GetPrinterInquiry()
        ' All three queries run before any branch, so whichever tab is drawn sees fresh data.
        GetPrinterStatus(Define.giResult, Define.giStatus)
        GetPrinterInfomation()

        ' Selected indexes do not follow the tab routine numbers: index 9 draws Tab6, 6 draws
        ' Tab8, 8 draws Tab9 and 7 draws Tab7.
        Select Case MainForm.SSTab1.SelectedIndex
            Case 0
                ' With more than one printer, the combo is moved back to giPrtIdx if it differs; a
                ' combo with no selection (-1) is left alone.
                If Define.giPrtMax > 1 And MainForm.Combo0.SelectedIndex <> Define.giPrtIdx Then
                    If MainForm.Combo0.SelectedIndex < 0 Then
                    Else
                        MainForm.Combo0.SelectedIndex = Define.giPrtIdx ' Modify 2010-01-26, 気持ち悪いので
                    End If
                End If
                ' Only tab 0 refreshes the snapshot, because only Status_Display is compared
                ' against it by the timer.
                Status_Display.Tab0_Draw()

                jiPrtMax = Define.giPrtMax
                jiErrorCode = Define.giResult + Define.giLamiResult
                jiPrtStatus = Define.giStatus
                jiLamStatus = Define.giLamiStatus ' 'Add 2012.05.16()
                jiCleanIcon = Define.gtInfo.iCleanIcon

            Case 1
                Condition_Set.Tab1_Draw()
            Case 2
                Card_Retransfer.Tab2_Draw()
            Case 3
                Card_Fix.Tab3_Draw()
            Case 4
                Media_Detail.Tab4_Draw()
            Case 5
                Printer_Property.Tab5_Draw()
            Case 9
                Other.Tab6_Draw()
            Case 7
                If Define.giPrtMax > 1 And MainForm.Combo7_1.SelectedIndex <> Define.giPrtIdx Then
                    If MainForm.Combo7_1.SelectedIndex < 0 Then
                    Else
                        MainForm.Combo7_1.SelectedIndex = Define.giPrtIdx ' Modify 2010-01-26, 気持ち悪いので
                    End If
                End If
                PrinterSelect.Tab7_Draw()
            Case 6
                Laminator_Set.Tab8_Draw()
            Case 8
                SecurityLock_Set.Tab9_Draw()
        End Select
	End Sub
	
	' 最小化
	Public Sub MainMini_Click()
        TaskbarIcon.iconMenu_Change(1)
	End Sub

	''' <summary>
	''' On success the selection is reset to index 0 even when the count is unchanged, and the
	''' interface flags follow that entry. giPrinterSelectIF becomes -1 when no printer was found.
	''' </summary>
	Public Function Printer_Scan() As Boolean
        Dim rtn As Integer
        rtn = GetScanPrinter()
        ' A -1 from GetScanPrinter sets jbEmgStop and starts Timer2 to clear gbCmdWait. Only this
        ' failure returns False; every other value counts as success.
        If rtn = -1 Then
            MsgBox("CX Port Managerが見つかりません。処理を終了します。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
            jbEmgStop = True

            MainForm.Timer2.Interval = 10  ' タイマー 2 起動
            MainForm.Timer2.Enabled = True

            Printer_Scan = False
        Else
            ' gbComboFlg guards both SelectedIndex writes so MainCombo0_Click does not react to
            ' them.
            Define.gbComboFlg = True
            jbEmgStop = False
            Define.giPrtIdx = 0

            MainForm.Combo0.SelectedIndex = 0
            MainForm.Combo7_1.SelectedIndex = 0 'Add 2012.07.10()
            '--------------------
            '   選択IFの切り替え Add 2012.07.10()
            '--------------------
            If Define.giPrtMax <> 0 Then
                If (Define.gtScanPrinter(Define.giPrtIdx).iType = 0) Then
                    Define.giPrinterSelectIF = 0
                    Define.giSlot = Define.gtScanPrinter(Define.giPrtIdx).iSlot
                    Define.giScsi = Define.gtScanPrinter(Define.giPrtIdx).iSCSI
                Else
                    Define.giPrinterSelectIF = 1
                    If Define.gbIPv6 = True Then
                        Dim i As Integer
                        For i = 0 To 15
                            Define.gcIPAddr(i) = Define.gtScanPrinter(Define.giPrtIdx).cIPv6Addr(i)
                        Next i
                    Else
                        Dim i As Integer
                        For i = 0 To 3
                            Define.gcIPAddr(i) = Define.gtScanPrinter(Define.giPrtIdx).cIPv4Addr(i)
                        Next i
                    End If
                End If

                Define.gsComboPrinterName = Define.gtScanPrinter(Define.giPrtIdx).sComboName
            Else
                Define.giPrinterSelectIF = -1
            End If
            Define.gbComboFlg = False
            Return True
        End If
    End Function

	Public Sub MainCmd0_2_Click()
        Dim rtn As Integer

        rtn = MsgBox("接続しているプリンターを検索します。", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "K65ステータスモニター")
        If rtn = MsgBoxResult.Ok Then
            Printer_Scan()

            ' The new count is compared with the last drawn count. Tab 0 is redrawn and the
            ' snapshot renewed only when they differ.
            If jiPrtMax = Define.giPrtMax Then ' プリンター数に変化がない
                ' 何もしない
            Else
                ' プリンター数0 又は 数が増えた場合
                If Define.giPrtMax = 0 Then   ' 数が0
                    Define.giResult = 0
                    Define.giStatus = 0
                Else      ' 数が0でない
                    Define.giSnsRetry = 1
                    GetPrinterInquiry()
                    GetPrinterStatus(Define.giResult, Define.giStatus)
                    GetPrinterInfomation()
                End If

                Status_Display.Tab0_Draw()

                jiPrtMax = Define.giPrtMax
                jiErrorCode = Define.giResult + Define.giLamiResult
                jiPrtStatus = Define.giStatus
                jiLamStatus = Define.giLamiStatus ' 'Add 2012.05.16()
                jiCleanIcon = Define.gtInfo.iCleanIcon
            End If
        End If
    End Sub
	
	Public Sub MainCombo0_Click()
        ' Only user changes are handled; when gbComboFlg is True the change was made by code in
        ' this module.
        If Define.gbComboFlg = False Then
            Define.giPrtIdx = MainForm.Combo0.SelectedIndex
            '--------------------
            '   選択IFの切り替え
            '--------------------
            If (Define.gtScanPrinter(Define.giPrtIdx).iType = 0) Then
                Define.giPrinterSelectIF = 0
                Define.giSlot = Define.gtScanPrinter(Define.giPrtIdx).iSlot
                Define.giScsi = Define.gtScanPrinter(Define.giPrtIdx).iSCSI
            Else
                Define.giPrinterSelectIF = 1
                If Define.gbIPv6 = True Then
                    Dim i As Integer
                    For i = 0 To 15
                        Define.gcIPAddr(i) = Define.gtScanPrinter(Define.giPrtIdx).cIPv6Addr(i)
                    Next i
                Else
                    Dim i As Integer
                    For i = 0 To 3
                        Define.gcIPAddr(i) = Define.gtScanPrinter(Define.giPrtIdx).cIPv4Addr(i)
                    Next i
                End If
            End If
            Define.gsComboPrinterName = Define.gtScanPrinter(Define.giPrtIdx).sComboName
            ' The new printer is queried with giSnsRetry reset to 1, then tab 0 is redrawn and the
            ' snapshot renewed so the next poll does not redraw again.
            Define.giSnsRetry = 1
            GetPrinterInquiry()
            GetPrinterStatus(Define.giResult, Define.giStatus)
            GetPrinterInfomation()

            Status_Display.Tab0_Draw()

            jiPrtMax = Define.giPrtMax
            jiErrorCode = Define.giResult + Define.giLamiResult
            jiPrtStatus = Define.giStatus
            jiLamStatus = Define.giLamiStatus ' 'Add 2012.05.16()
            jiCleanIcon = Define.gtInfo.iCleanIcon
        End If

    End Sub

End Module
