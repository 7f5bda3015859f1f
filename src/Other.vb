' Handles the printer-settings tab of MainForm: it fills the tab's lists, shows or hides controls
' by user rights, runs test prints and firmware downloads, and writes the buzzer, LCD and counter
' settings back to the printer. Tab6_init_Draw fills the combo boxes once, and Tab6_Draw then
' syncs the controls from gtInfo each time the tab is shown. The click handlers read those same
' controls and send commands through CxCmd on giSlot and giScsi. The LCD backlight value travels
' through the label text, offset by 3, between Tab6_Draw, Tab6_HScroll6_0_Change and
' Tab6_Cmd6_4_Click.
Option Compare Text

Module Other

    Public Sub Tab6_init_Draw()
        ' The order of these items must match the Select Case in Tab6_Cmd6_TestPrint_Click, which
        ' maps each index to a diagnostic command.
        MainForm.Combo6_1.Items.Clear()
        MainForm.Combo6_1.Items.Add("標準パターン（片面／両面）")
        MainForm.Combo6_1.Items.Add("印刷／メディア設定値")
        MainForm.Combo6_1.Items.Add("インターフェース設定値")
        MainForm.Combo6_1.Items.Add("オプション／ラミネーター設定値")
        MainForm.Combo6_1.Items.Add("プリンター情報設定値")
        MainForm.Combo6_1.Items.Add("デバイス設定値")
        MainForm.Combo6_1.Items.Add("すべての設定値（５枚）")
        MainForm.Combo6_1.SelectedIndex = 0

        ' Each item's index here is stored directly as gtInfo.iDisplayCounter, so the order must
        ' stay fixed.
        MainForm.Combo6_2.Items.Clear()
        MainForm.Combo6_2.Items.Add("トータルカウンター")
        MainForm.Combo6_2.Items.Add("ヘッドカウンター")
        MainForm.Combo6_2.Items.Add("フリーカウンター")
        MainForm.Combo6_2.Items.Add("クリーニングカウンター")
        MainForm.Combo6_2.Items.Add("エラーカウンター")

        ' A non-admin user without the right in giUserTab(6) cannot write settings, because the
        ' button is disabled for the whole session.
        If Not gbAdmin And giUserTab(6) = 0 Then
            MainForm._Cmd6_4.Enabled = False
        End If
    End Sub

    Public Sub Tab6_Draw()
        MainForm.Opt6(0).Checked = True
        MainForm.Opt6(1).Checked = False

        ' When giPrinterSelectIF is 1, the test-print and download controls are hidden whatever
        ' the user's rights are.
        If giPrinterSelectIF = 1 Then
            MainForm.Frame6(0).Visible = False
            MainForm.Opt6(0).Visible = False
            MainForm.Opt6(1).Visible = False
            MainForm.Cmd6(0).Visible = False
            MainForm.Frame6(2).Visible = False
            MainForm.Text6.Visible = False
            MainForm.Cmd6(2).Visible = False
        Else
            If Not gbAdmin And giUserTab(10) = 0 Then
                MainForm.Frame6(0).Visible = False
                MainForm.Opt6(0).Visible = False
                MainForm.Opt6(1).Visible = False
                MainForm.Cmd6(0).Visible = False
            Else
                MainForm.Frame6(0).Visible = True
                MainForm.Opt6(0).Visible = True
                MainForm.Opt6(1).Visible = True
                MainForm.Cmd6(0).Visible = True
            End If

            If Not gbAdmin And giUserTab(11) = 0 Then
                MainForm.Frame6(2).Visible = False
                MainForm.Text6.Visible = False
                MainForm.Cmd6(2).Visible = False
            Else
                MainForm.Frame6(2).Visible = True
                MainForm.Text6.Visible = True
                MainForm.Cmd6(2).Visible = True
            End If
        End If

        If gbAdmin Then
            MainForm.Frame6(5).Visible = True
            MainForm.Cmd6(3).Visible = True
        Else
            MainForm.Frame6(5).Visible = False
            MainForm.Cmd6(3).Visible = False
        End If

        ' With no printer (giPrtMax = 0), every control is disabled and cleared so that no handler
        ' can act on stale values.
        If giPrtMax = 0 Then
            MainForm.Combo6_1.SelectedIndex = -1
            MainForm.Combo6_1.Enabled = False
            MainForm.Opt6(0).Enabled = False
            MainForm.Opt6(1).Enabled = False
            MainForm.Opt6(0).Checked = False
            MainForm.Opt6(1).Checked = False
            MainForm.Cmd6(0).Enabled = False
            MainForm.Cmd6(2).Enabled = False
            MainForm._Opt6_3_0.Enabled = False
            MainForm._Opt6_3_1.Enabled = False
            MainForm._Opt6_3_0.Checked = False
            MainForm._Opt6_3_1.Checked = False
            MainForm._HScroll6_0.Enabled = False
            MainForm._Label6_3_2.Text = ""
            MainForm.Combo6_2.SelectedIndex = -1
            MainForm.Combo6_2.Enabled = False
            MainForm._Opt6_4_0.Enabled = False
            MainForm._Opt6_4_1.Enabled = False
            MainForm._Opt6_4_0.Checked = False
            MainForm._Opt6_4_1.Checked = False
        Else
            MainForm.Combo6_1.SelectedIndex = 0
            MainForm.Combo6_1.Enabled = True
            MainForm.Opt6(0).Enabled = True
            MainForm.Opt6(1).Enabled = True
            MainForm.Opt6(0).Checked = True
            MainForm.Cmd6(0).Enabled = True
            MainForm.Cmd6(2).Enabled = True
            MainForm._Opt6_3_0.Enabled = True
            MainForm._Opt6_3_1.Enabled = True
            If gtInfo.iBuzzerMode = 0 Then
                MainForm._Opt6_3_0.Checked = True
                MainForm._Opt6_3_1.Checked = False
            Else
                MainForm._Opt6_3_0.Checked = False
                MainForm._Opt6_3_1.Checked = True
            End If
            MainForm._HScroll6_0.Enabled = True
            MainForm._HScroll6_0.Value = gtInfo.iLCDBackLight
            ' The label shows the backlight value minus 3, for example 5 becomes " 2", since Str
            ' puts a leading space before non-negative numbers. Tab6_Cmd6_4_Click adds the 3 back.
            MainForm._Label6_3_2.Text = Str(gtInfo.iLCDBackLight - 3)
            ' An out-of-range counter index leaves the combo as it was, so it stays disabled if an
            ' earlier no-printer draw disabled it.
            If 0 <= gtInfo.iDisplayCounter And gtInfo.iDisplayCounter < MainForm.Combo6_2.Items.Count Then
                MainForm.Combo6_2.Enabled = True
                MainForm.Combo6_2.SelectedIndex = gtInfo.iDisplayCounter
            End If
            MainForm._Opt6_4_0.Enabled = True
            MainForm._Opt6_4_1.Enabled = True
            If gtInfo.iLCDFont = 0 Then
                MainForm._Opt6_4_0.Checked = True
                MainForm._Opt6_4_1.Checked = False
            Else
                MainForm._Opt6_4_0.Checked = False
                MainForm._Opt6_4_1.Checked = True
            End If
        End If

    End Sub

    Public Sub Tab6_Cmd6_TestPrint_Click()
        Dim iRet As Integer
        Dim counter As Integer
        Dim iCommand As Integer
        Dim strMsg As String = ""

        ' If Case 0 has neither option checked, iCommand keeps its default of 0.
        Select Case MainForm.Combo6_1.SelectedIndex
            Case 0
                If MainForm.Opt6(0).Checked = True Then
                    iCommand = 7								'片面標準パターン
                ElseIf MainForm.Opt6(1).Checked = True Then
                    iCommand = 23								'両面標準パターン
                End If
            Case 1
                iCommand = 9								'印刷／メディア設定値
            Case 2
                iCommand = 10								'インターフェース設定値
            Case 3
                iCommand = 11								'オプション／ラミネーター設定値
            Case 4
                iCommand = 32								'プリンター情報設定値
            Case 5
                iCommand = 33								'デバイス設定値
            Case 6
                iCommand = 44								'全部
            Case Else
                Exit Sub
        End Select

        counter = 1
        ' The command is tried at most three times. A result of zero or below ends the loop at
        ' once, and a positive result waits for the printer to stop being busy before retrying.
        ' After three positive results, the last one is reported as an error.
        Do
            iRet = CxCmd.CXCMD_SendDiagnostic(giSlot, giScsi, 1, iCommand, 1)
            If iRet <= 0 Then
                Exit Do
            End If
            Common.Wait_PrinterBusy()
            counter = counter + 1
            If counter > 3 Then
                Exit Do
            End If
        Loop
        ' Any nonzero result, negative or a positive one left after the retries, is shown as a
        ' failure.
        If iRet Then
            CxError.GetErrorMsg(iRet, strMsg)
            MsgBox("テスト印刷を開始できません。" & vbCr & "詳細：" & strMsg, 48 + 0, "K65ステータスモニター")
        End If

    End Sub


    Public Sub Tab6_Cmd6_FileSelect_Click()

        Dim objDialog As New OpenFileDialog()

        objDialog.Filter = "プリンター|*.prf|コンフィグ|*.cfg|テーブル|*.tbl|ラミネーター|*.lmf"
        objDialog.FilterIndex = 0
        If objDialog.ShowDialog() = DialogResult.OK Then
            MainForm.Text6.Text = objDialog.FileName
        End If
        ' The dialog is disposed after use whether or not a file was chosen.
        objDialog.Dispose()

    End Sub

    Public Sub Tab6_Cmd6_Download_Click()
        Dim iRet As Integer
        Dim iCounter As Integer

        Dim strMsg As String = ""
        Dim strFile As String

        Dim bDiagFlag As Boolean = False
        Dim answer As DialogResult

        'Check FileName
        strFile = MainForm.Text6.Text

        If strFile = "" Then
            MsgBox("読み取りファイルが指定されていません。", 48 + 0, "K65ステータスモニター")
            Exit Sub
        End If

        ' Common.FileName_Check decides whether the path is usable. When it returns False, the
        ' download is skipped without a message here.
        If Not Common.FileName_Check(strFile) Then
            Exit Sub
        End If

        iRet = CxCmd.CXCMD_TestUnitReady(giSlot, giScsi)
        ' Only when the unit-ready result differs from this specific code is the preparatory
        ' diagnostic sent. bDiagFlag records that, so the later steps send the follow-up
        ' diagnostic and offer a restart.
        If iRet <> -16964864 Then
            iRet = CxCmd.CXCMD_SendDiagnostic(giSlot, giScsi, 16, &H1000, 0) ' Firmware update prep
            If iRet Then
                CxError.GetErrorMsg(iRet, strMsg)
                MsgBox("ファームウェアをダウンロードできません。" & vbCr & "詳細：" & strMsg, 48 + 0, "K65ステータスモニター")
                Exit Sub
            End If
            bDiagFlag = True
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        iCounter = 1
        ' Uses the same three-attempt retry as the test print, with the wait cursor shown for the
        ' whole update.
        Do
            iRet = CxCmd.CXCMD_UpdateFirmware(giSlot, giScsi, strFile, 0)
            If iRet <= 0 Then
                Exit Do
            End If
            Common.Wait_PrinterBusy()
            iCounter = iCounter + 1
            If iCounter > 3 Then
                Exit Do
            End If
        Loop
        System.Windows.Forms.Cursor.Current = Cursors.Default

        If iRet Then
            CxError.GetErrorMsg(iRet, strMsg)
            MsgBox("ファームウェアをダウンロードできません。" & vbCr & "詳細：" & strMsg, 48 + 0, "K65ステータスモニター")
            ' After a failed update, the follow-up diagnostic is still sent when preparation was
            ' done, but its result is ignored so that only the update error is reported.
            If bDiagFlag Then
                iRet = CxCmd.CXCMD_SendDiagnostic(giSlot, giScsi, 22, &HFFFF8000, 0) ' reboot
            End If
        Else
            If bDiagFlag Then
                iRet = CxCmd.CXCMD_SendDiagnostic(giSlot, giScsi, 22, &HFFFF8000, 0) ' reboot
                If iRet Then
                    CxError.GetErrorMsg(iRet, strMsg)
                    MsgBox("プリンターをリブートできません。" & vbCr & "詳細：" & strMsg, 48 + 0, "K65ステータスモニター")
                    Exit Sub
                End If
                answer = MsgBox("ファームウェアを更新しました｡" & vbCr & "新しいファームウェアでプリンターを動作させるには､プリンターの再起動が必要です。" & vbCr & "プリンターを再起動しますか？", vbYesNo Or vbInformation, "K65ステータスモニター")
                If answer = DialogResult.Yes Then
                    ' The restart runs only if the user answers Yes. Otherwise the new firmware
                    ' waits until the printer restarts by other means.
                    iRet = CxCmd.CXCMD_RezeroUnit(giSlot, giScsi, 31)
                    If iRet Then
                        CxError.GetErrorMsg(iRet, strMsg)
                        MsgBox("プリンターをリブートできません。" & vbCr & "詳細：" & strMsg, 48 + 0, "K65ステータスモニター")
                    End If
                End If
            Else
                ' Without the preparatory diagnostic, no restart can be offered, so the user is
                ' told to power-cycle the printer.
                MsgBox("ファームウェアを更新しました｡" & vbCr & "新しいファームウェアでプリンターを動作させるには､プリンターの電源を入れなおしてください。", 64 + 0, "K65ステータスモニター")
            End If
        End If

    End Sub

    Public Sub Tab6_Cmd6_4_Click()
        Dim iRet As Integer
        Dim strMsg As String = ""

        If MainForm._Opt6_3_0.Checked = True Then
            gtInfo.iBuzzerMode = 0
        Else
            gtInfo.iBuzzerMode = 1
        End If

        ' The backlight is rebuilt from the label text rather than the scrollbar, for example " 2"
        ' gives 5. This relies on the label being kept in sync by Tab6_HScroll6_0_Change.
        gtInfo.iLCDBackLight = Val(MainForm._Label6_3_2.Text) + 3

        ' With no counter selected (index -1), the stored counter value is left unchanged.
        If MainForm.Combo6_2.SelectedIndex >= 0 Then
            gtInfo.iDisplayCounter = MainForm.Combo6_2.SelectedIndex
        End If

        If MainForm._Opt6_4_0.Checked = True Then
            gtInfo.iLCDFont = 0
        Else
            gtInfo.iLCDFont = 1
        End If

        ' All four fields in gtInfo must be set before this call, which sends them to the printer.
        iRet = Common.PutPrinterStatus()
        If iRet Then
            CxError.GetErrorMsg(iRet, strMsg)
            MsgBox(strMsg, 48 + 0, "K65ステータスモニター")
        End If

    End Sub

    Public Sub Tab6_HScroll6_0_Change(ByVal iValue As Integer)

        ' Keeps the label equal to the scrollbar value minus 3, for example 7 shows " 4", which is
        ' the form Tab6_Cmd6_4_Click reads back.
        MainForm._Label6_3_2.Text = Str(iValue - 3)
    End Sub
End Module
