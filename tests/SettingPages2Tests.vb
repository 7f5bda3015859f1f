Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Setting pages 6 to 9 over USB (ラミネーター, プリンター選択 with its IPv6 dialog, ロック, その他 with
''' the administrator dialog): each sets through its own buttons with the confirmation answered,
''' and a new start shows what the simulated printer kept.
''' </summary>
Public Class SettingPages2Tests

    ' The program started again on the printer as the last run left it, opened on page iPage.
    Private Shared Function Restart(ByVal iPage As Integer) As MainForm
        ' The state text is read before the new start, so the program sees every value the earlier
        ' steps of the test left in the simulated printer. The page is selected only after that,
        ' on the new form.
        Dim frm As MainForm = StartProgram(ReadState("PDR43CX.state.txt"))
        frm.SSTab1.SelectedIndex = iPage
        Return frm
    End Function

    <Fact>
    Public Sub LaminatorPageSetsModeFilmAndTemperatureAndShowsThemWithItsCountersAfterARestart()
        Dim frm As MainForm = StartProgram()
        frm.SSTab1.SelectedIndex = 6
        frm.Opt8_1(1).Checked = True
        frm.Opt8_3(1).Checked = True
        Scroll(frm.HScroll8(0), 10)
        frm.Combo8_2.SelectedIndex = 16
        frm.Combo8_3.SelectedIndex = 6
        Answer(True)
        frm.Cmd8(0).PerformClick()
        ' Page 44: laminate mode, bottom film type and stop position, top temperature, speed.
        Dim aiPage() As Integer = UsbBytes("mode_page_44")
        ' The two options chosen as index 1 appear at bytes 6 and 18, the scroll value 10 at byte
        ' 19, and the combo indexes 16 and 6 at bytes 9 and 10.
        Assert.Equal({1, 1, 10, 16, 6}, {aiPage(6), aiPage(18), aiPage(19), aiPage(9), aiPage(10)})

        frm = Restart(6)
        ' Combo8_3 is moved off its stored index before 表示, so the later check of index 6 shows
        ' the value was read back from the printer rather than left over from the change.
        frm.Combo8_3.SelectedIndex = 0
        Answer(True)
        frm.Cmd8(1).PerformClick()
        Assert.True(frm.Opt8_1(1).Checked)
        Assert.True(frm.Opt8_3(1).Checked)
        ' The shown counter texts keep a leading space before the number, so the expected strings
        ' include it.
        Assert.Equal(" 3", frm.Label8(8).Text)
        Assert.Equal(16, frm.Combo8_2.SelectedIndex)
        Assert.Equal(6, frm.Combo8_3.SelectedIndex)
        Assert.Equal(" 12", frm.Label8(3).Text)
    End Sub

    <Fact>
    Public Sub LockPageSetsAPasswordLocksAndAfterARestartUnlocksWithIt()
        Dim frm As MainForm = StartProgram()
        frm.SSTab1.SelectedIndex = 8
        frm.Opt9(2).Checked = True
        frm.Text9_2(0).Text = "pw12"
        frm.Text9_2(1).Text = "pw12"
        Answer(True)
        frm.Cmd9(0).PerformClick()
        Assert.Equal("pw12", UsbValue("security_password"))
        ' The page is drawn again from the printer, which offers locking now.
        Assert.True(frm.Opt9(0).Checked)
        Answer(True)
        frm.Cmd9(0).PerformClick()
        Assert.Equal("1", UsbValue("security_lock"))

        ' After the restart, Cmd9(1) with its confirmation reads the lock state back, and the
        ' checks of Label9_1 and Opt9(1) follow that click.
        frm = Restart(8)
        Answer(True)
        frm.Cmd9(1).PerformClick()
        Assert.Equal("セキュリティロック 施錠中", frm.Label9_1.Text)
        Assert.True(frm.Opt9(1).Checked)
        ' With Opt9(1) selected, unlocking takes the key in the first entry alone. The stored
        ' password must still be pw12 afterwards.
        frm.Text9_2(0).Text = "pw12"
        Answer(True)
        frm.Cmd9(0).PerformClick()
        Assert.Equal("0", UsbValue("security_lock"))
        Assert.Equal("pw12", UsbValue("security_password"))
        Assert.Equal("セキュリティロック 解除中", frm.Label9_1.Text)
        ' Only the two confirmations after the restart are expected, so messages from before it do
        ' not count here. A refused key would have added a message and broken this equality.
        Assert.Equal({"プリンターの設定を表示します。", "プリンターの設定を変更します。"}, Messages)
    End Sub

    <Fact>
    Public Sub OtherPageSetsLcdBuzzerAndCounterAndRecordsTestPrintsAndAFirmwareDownload()
        Dim frm As MainForm = StartProgram()
        frm.SSTab1.SelectedIndex = 9
        frm._Opt6_3_1.Checked = True
        ' The scroll value 6 reappears at byte 55 of page 40 and the combo index 4 at byte 58. The
        ' two options chosen as index 1 appear at page 40 byte 49 and page 25 byte 9.
        Scroll(frm._HScroll6_0, 6)
        frm.Combo6_2.SelectedIndex = 4
        frm._Opt6_4_1.Checked = True
        Answer(True)
        frm._Cmd6_4.PerformClick()
        ' Page 40: buzzer, LCD backlight, counter on the LCD; page 25: LCD font.
        Dim aiPage() As Integer = UsbBytes("mode_page_40")
        Assert.Equal({1, 6, 4}, {aiPage(49), aiPage(55), aiPage(58)})
        Assert.Equal(1, UsbBytes("mode_page_25")(9))

        ' One-sided, then two-sided standard pattern.
        Answer(True)
        frm.Cmd6(0).PerformClick()
        Assert.Equal("7", UsbValue("test_print"))
        frm.Opt6(1).Checked = True
        Answer(True)
        frm.Cmd6(0).PerformClick()
        ' Choosing Opt6(1) changes the pattern value the printer records, and test_prints reaching
        ' 2 shows that each click sent one print.
        Assert.Equal("23", UsbValue("test_print"))
        Assert.Equal("2", UsbValue("test_prints"))

        ' 参照... leaves the chosen file in the text box; 開始, then yes to the restart.
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "smfirm" & Guid.NewGuid().ToString("N") & ".prf")
        ' New Byte(2999) holds 3000 bytes (indexes 0 to 2999), which is the size the printer is
        ' expected to record.
        IO.File.WriteAllBytes(sFile, New Byte(2999) {})
        frm.Text6.Text = sFile
        ' One answer is given for each of the two prompts, 開始 and the restart question.
        Answer(True, True)
        frm.Cmd6(2).PerformClick()
        Assert.Equal(sFile, UsbValue("firmware_file"))
        Assert.Equal("3000", UsbValue("firmware_size"))
        Assert.Equal("1", UsbValue("restarts"))
        Assert.Equal("31", UsbValue("rezero_action"))

        frm = Restart(9)
        ' _Opt6_3_0 is selected before 表示 (_Cmd6_5), so finding _Opt6_3_1 checked afterwards
        ' proves the value came back from the printer.
        frm._Opt6_3_0.Checked = True
        Answer(True)
        frm._Cmd6_5.PerformClick()
        Assert.True(frm._Opt6_3_1.Checked)
        Assert.Equal(6, frm._HScroll6_0.Value)
        Assert.Equal(4, frm.Combo6_2.SelectedIndex)
        Assert.True(frm._Opt6_4_1.Checked)
    End Sub

    <Fact>
    Public Sub AdministratorDialogChoiceIsSavedAndLimitsAnAccountWithoutRightsAtItsNextStart()
        ' The tests run as root, whom the program counts as administrator.
        Dim oRoot As New Security.Principal.WindowsPrincipal(Security.Principal.WindowsIdentity.GetCurrent())
        ' The Finally restores the administrator principal even when an assert fails, so the later
        ' tests, which run one at a time, are not left running as an ordinary account.
        Try
            Threading.Thread.CurrentPrincipal = oRoot
            Dim frm As MainForm = StartProgram()
            frm.SSTab1.SelectedIndex = 9
            StatusMonitor.My.MyProject.Forms.AdminForm = Nothing
            Dim dlg As AdminForm = StatusMonitor.My.MyProject.Forms.AdminForm
            dlg.Show()
            dlg.Check1(Define.USER_LAMINATE).Checked = True
            dlg.Check1(Define.USER_TESTPRINT).Checked = True
            dlg.Cmd1(0).PerformClick()
            Assert.Contains("USERTAB=8A", IO.File.ReadAllText(IO.Path.Combine(Folder, "StatusMonitor.ini")))

            ' An account without administrator rights is warned, then may set only what was chosen.
            Threading.Thread.CurrentPrincipal = New Security.Principal.GenericPrincipal(New Security.Principal.GenericIdentity("user"), {})
            ' The start keeps the INI holding the USERTAB value saved by the dialog, so the rights
            ' shown come from the new principal together with that saved choice.
            frm = StartProgram(bKeepIni:=True)
            Assert.False(Define.gbAdmin)
            Assert.Equal({"プリンター設定情報を更新する権限が制限されています。よろしいですか？"}, Messages)
            frm.SSTab1.SelectedIndex = 6
            ' The laminator page was chosen and stays settable, but page 7 and the 設定 of page 9
            ' were not. Of page 9's buttons, only the test print stays visible.
            Assert.True(frm.Cmd8(0).Enabled)
            frm.SSTab1.SelectedIndex = 7
            Assert.False(frm.Cmd7(0).Enabled)
            frm.SSTab1.SelectedIndex = 9
            Assert.False(frm._Cmd6_4.Enabled)
            Assert.True(frm.Cmd6(0).Visible)
            Assert.False(frm.Cmd6(2).Visible)
            Assert.False(frm.Cmd6(3).Visible)
        Finally
            Threading.Thread.CurrentPrincipal = oRoot
        End Try
    End Sub

    <Fact>
    Public Sub PrinterSelectPageSetsNameAddressTimeoutAndIPv6OffTurnsIPsecOffAndSyncsTheClock()
        ' IPsec is on with a pre-shared key (only the IPsec dialog turns it on).
        Dim frm As MainForm = StartProgram("[printer 0]" & vbLf & "buffer_160 = 01 00 00 00" & vbLf)
        frm.SSTab1.SelectedIndex = 7
        ' A first byte of 1 in buffer 160 is what IPsecTests writes for a pre-shared key, and page
        ' 7 shows it as IPsec on with Option7_4(0).
        Assert.True(frm.Option7_3(1).Checked)
        Assert.True(frm.Option7_4(0).Checked)
        frm.Text7(0).Text = "CARDPRT"
        frm.Option7_2(1).Checked = True
        frm.Text7(1).Text = "127.0.0.42"
        frm.Text7(2).Text = "255.255.255.0"
        frm.Combo7_2.SelectedIndex = 3
        ' Turning IPsec off here is carried out by 設定 writing 0 to the first byte of buffer 160,
        ' as checked below.
        frm.Option7_3(0).Checked = True
        frm.Option7_6(1).Checked = True
        Answer(True)
        frm.Cmd7(0).PerformClick()
        ' Page 45: address, mask, session timeout, DHCP, name, IPsec mode, IPv6 off.
        Dim aiPage() As Integer = UsbBytes("mode_page_45")
        Assert.Equal({127, 0, 0, 42, 255, 255, 255, 0}, aiPage.Skip(6).Take(8).ToArray())
        ' Bytes 6 to 13 hold the typed address and mask byte for byte. Bytes 18 and 19 hold the
        ' timeout combo index 3 and the 1 chosen by Option7_2(1).
        Assert.Equal({3, 1}, aiPage.Skip(18).Take(2).ToArray())
        ' The name field is ten characters, so CARDPRT, with seven letters, comes back padded with
        ' three spaces.
        Assert.Equal("CARDPRT   ", New String(aiPage.Skip(21).Take(10).Select(Function(i) ChrW(i)).ToArray()))
        Assert.Equal(1, aiPage(34))
        Assert.Equal(0, UsbBytes("buffer_160")(0))
        ' No answer is queued and Messages still holds one entry afterwards, so the clock sync
        ' asks nothing. The first byte of buffer 161 holds the year less 1900.
        frm.Command7_3.PerformClick()
        Assert.Equal(Date.Now.Year - 1900, UsbBytes("buffer_161")(0))
        Assert.Equal({"プリンターの設定を変更します。"}, Messages)

        frm = Restart(7)
        ' Text7(1) is emptied before 表示, so the spaced address text can only have been read back
        ' from the printer.
        frm.Text7(1).Text = ""
        Answer(True)
        frm.Cmd7(1).PerformClick()
        Assert.Equal("CARDPRT", frm.Text7(0).Text.Trim())
        Assert.Equal(" 127. 0. 0. 42", frm.Text7(1).Text)
        Assert.Equal(" 255. 255. 255. 0", frm.Text7(2).Text)
        Assert.True(frm.Option7_2(1).Checked)
        Assert.Equal(3, frm.Combo7_2.SelectedIndex)
        Assert.True(frm.Option7_3(0).Checked)
        Assert.True(frm.Option7_6(1).Checked)
        Assert.Equal({"プリンターの設定を表示します。"}, Messages)
    End Sub

    ' IPv6SetForm opened from page 7 as 詳細設定... opens it (shown without waiting).
    Private Shared Function OpenIPv6(ByVal frm As MainForm) As IPv6SetForm
        frm.SSTab1.SelectedIndex = 7
        ' Setting the My.Forms default instance to Nothing makes the next read create a new
        ' IPv6SetForm, so no form from an earlier test is reused. Show returns at once, unlike
        ' ShowDialog, so the test can go on to use the dialog.
        StatusMonitor.My.MyProject.Forms.IPv6SetForm = Nothing
        Dim dlg As IPv6SetForm = StatusMonitor.My.MyProject.Forms.IPv6SetForm
        dlg.Show()
        Return dlg
    End Function

    <Fact>
    Public Sub IPv6DialogShowsAndSetsAddressGatewayAndPrefixAndRefusesAMalformedAddress()
        Dim dlg As IPv6SetForm = OpenIPv6(StartProgram())
        Assert.Equal({"0::1", "", "64"}, {dlg.Text1(0).Text, dlg.Text1(4).Text, dlg.Text1(5).Text})
        dlg.Text1(0).Text = "2001:db8::42"
        dlg.Text1(4).Text = "fe80::1"
        dlg.Text1(5).Text = "48"
        Answer(True)
        dlg.Cmd1(0).PerformClick()
        Dim aiPage() As Integer = UsbBytes("mode_page_45")
        Assert.Equal(48, aiPage(33))
        ' Worked layout: fe80::1 puts FE 80 at bytes 35 and 36 and its last group 00 01 at bytes
        ' 49 and 50, which span 16 bytes. 2001:db8::42 puts 20 01 0D B8 at bytes 51 to 54 and 00
        ' 42 at bytes 65 and 66. Byte 33 is the prefix 48.
        Assert.Equal({&HFE, &H80, 0, 1}, {aiPage(35), aiPage(36), aiPage(49), aiPage(50)})
        Assert.Equal({&H20, 1, &HD, &HB8, 0, &H42}, {aiPage(51), aiPage(52), aiPage(53), aiPage(54), aiPage(65), aiPage(66)})

        ' Two "::" gaps make the address malformed. The message names the field and the typed
        ' text, and comparing page 45 whole shows nothing was written.
        dlg.Text1(0).Text = "2001:db8::4::2"
        Answer(True)
        dlg.Cmd1(0).PerformClick()
        Assert.Equal("入力したパラメーターに誤りがあります。確認してください。" & vbCr & "詳細：<IPv6 Address>2001:db8::4::2", Messages.Last())
        Assert.Equal(aiPage, UsbBytes("mode_page_45"))
        dlg.Close()

        dlg = OpenIPv6(Restart(0))
        ' Upper case and the shortened zero run show that the dialog formats the address from the
        ' stored bytes rather than keeping the typed text.
        Assert.Equal({"2001:DB8::42", "FE80::1", "48"}, {dlg.Text1(0).Text, dlg.Text1(4).Text, dlg.Text1(5).Text})
        dlg.Close()
    End Sub

    <Fact>
    Public Sub LockRefusesPasswordEntriesThatDifferEvenInCaseAndAWrongPassword()
        Dim frm As MainForm = StartProgram("[printer 0]" & vbLf & "security_lock = 1" & vbLf & "security_password = pw12" & vbLf)
        frm.SSTab1.SelectedIndex = 8
        Assert.True(frm.Opt9(1).Checked)
        frm.Text9_2(0).Text = "pw13"
        Answer(True)
        frm.Cmd9(0).PerformClick()
        Assert.Equal("1", UsbValue("security_lock"))
        Assert.Equal("設定されているセキュリティキーと一致しません。", Messages.Last())

        ' Deleting the key needs the key too; setting a new one needs both entries alike, in case too.
        frm.Opt9(3).Checked = True
        frm.Text9_2(0).Text = "pw1"
        Answer(True)
        frm.Cmd9(0).PerformClick()
        Assert.Equal("pw12", UsbValue("security_password"))
        ' "new2" differs from "new1" in a letter and "NEW1" only in case, and both are refused the
        ' same way.
        For Each sSecond As String In {"new2", "NEW1"}
            frm.Opt9(2).Checked = True
            frm.Text9_2(0).Text = "new1"
            frm.Text9_2(1).Text = sSecond
            Answer(True)
            frm.Cmd9(0).PerformClick()
            Assert.Equal("入力されたパスワードは一致しません。", Messages.Last())
        Next
        Assert.Equal("pw12", UsbValue("security_password"))
        ' Eight messages are four clicks with two each, a confirmation and a refusal, so the
        ' refused delete with pw1 also showed a message.
        Assert.Equal(8, Messages.Count)
    End Sub

    <Fact>
    Public Sub PrinterSelectRefusesABadAddressMaskOrGatewayWithItsMessage()
        Dim frm As MainForm = StartProgram()
        frm.SSTab1.SelectedIndex = 7
        Dim aiPage() As Integer = UsbBytes("mode_page_45")
        frm.Option7_2(1).Checked = True
        frm.Text7(0).Text = "TYPED"
        ' Each case has one bad field: 256 is over 255, the mask has three parts, and the gateway
        ' holds a letter. The message names that field and its text.
        For Each asCase As String() In {({"127.0.0.256", "255.0.0.0", "127.0.0.1", "<IP Address>127.0.0.256"}),
                                        ({"127.0.0.2", "255.0.0", "127.0.0.1", "<Sub Net Mask>255.0.0"}),
                                        ({"127.0.0.2", "255.0.0.0", "127.x.0.1", "<Default Gateway>127.x.0.1"})}
            frm.Text7(1).Text = asCase(0)
            frm.Text7(2).Text = asCase(1)
            frm.Text7(3).Text = asCase(2)
            Answer(True)
            frm.Cmd7(0).PerformClick()
            Assert.Equal("入力したパラメーターに誤りがあります。確認してください。" & vbCr & "詳細：" & asCase(3), Messages.Last())
        Next
        ' A name the printer's one-byte field cannot hold, as typed under a Japanese locale.
        Dim oCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The Finally puts the previous culture back, so later tests do not run under ja-JP.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ja-JP")
        Try
            frm.Text7(0).Text = "カードあ"
            frm.Text7(1).Text = "127.0.0.2"
            frm.Text7(3).Text = "127.0.0.1"
            Answer(True)
            frm.Cmd7(0).PerformClick()
            Assert.Equal("プリンター名に使用できない文字が含まれています。", Messages.Last())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = oCulture
        End Try
        Assert.Equal(aiPage, UsbBytes("mode_page_45"))
        ' Eight messages are the four refused 設定 clicks, each a confirmation plus its refusal, and
        ' page 45 stays as it was first read.
        Assert.Equal(8, Messages.Count)

        ' A read that fails once the printer stops answering keeps the name last read, not the refused one.
        WriteState("PDR43CX.state.txt", ReadState("PDR43CX.state.txt").Replace("printers = 2", "printers = 0"))
        ' With no printers answering, GetModeSense(45) returns nonzero, and gtInfo keeps the name
        ' from the last good read, padded to ten characters. Neither TYPED nor カードあ ever reached
        ' it.
        Assert.NotEqual(0, Common.GetModeSense(45))
        Assert.Equal("USBPRT1   ", New String(Define.gtInfo.cPrinterName.Take(10).Select(Function(c) ChrW(c)).ToArray()))

        ' A part may be 0 only when it is written as 0.
        Dim cIPv4(3) As Byte
        ' The third part "00" is written with zeros only, so it is accepted as 0, giving
        ' 10.0.0.255.
        Assert.Equal(0, Common.StringToIPv4(cIPv4, "10.0.00.255", 255))
        Assert.Equal({10, 0, 0, 255}, cIPv4.Select(Function(b) CInt(b)).ToArray())
    End Sub

    <Fact>
    Public Sub IPv6TextRulesForGapsGroupsAndZeroRuns()
        Dim cIPv6(15) As Byte
        Dim sText As String = ""
        Assert.Equal(1, Common.StringToIPv6(cIPv6, "ffff::1:0"))
        Assert.Equal(1, Common.IPv6ToString(cIPv6, sText))
        Assert.Equal("FFFF::1:0", sText)
        ' Each text breaks one rule: a leading empty group, two gaps, seven groups without a gap,
        ' nine groups, eight groups plus a gap, a gap after seven groups, a non-hex letter, a
        ' group over four digits, and a trailing gap.
        For Each sBad As String In {"::1", "1::2::3", "1:2:3:4:5:6:7", "1:2:3:4:5:6:7:8:9", "1:2:3::4:5:6:7:8", "1:2:3:4:5:6:7::",
                                    "1:g::2", "1:10000::2", "1::"}
            Assert.Equal(-1, Common.StringToIPv6(cIPv6, sBad))
        Next
        ' A run of zeros at the start stays, the first longest inner run is shortened, all zeros is empty.
        Assert.Equal(0, Common.StringToIPv6(cIPv6, "0:0:0:1:0:0:0:2"))
        Common.IPv6ToString(cIPv6, sText)
        Assert.Equal("0:0:0:1::2", sText)
        Dim cZero(15) As Byte
        Assert.Equal(-1, Common.IPv6ToString(cZero, sText))
        Assert.Equal("", sText)
    End Sub

End Class
