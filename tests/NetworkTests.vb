Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Network printers (PDR44CX.dll): the search listing, addresses added by hand and kept in the
''' INI's IP table, the status page, every setting page, the lock and the IPv6 address view over
''' the network, driven through the program's own handlers.
''' </summary>
Public Class NetworkTests

    Private Const ONE_USB As String = "printers = 1"
    Private Const NO_USB As String = "printers = 0"
    ' The stand-in's first default printer only: NETPRN1 at 127.0.0.2 and ::1, with a laminator.
    Private Const ONE_NET As String = "[printer 0]" & vbLf
    ' The two default printers and a third at 127.0.0.4 that the search does not list.
    Private Const NET_AND_DIRECT As String = "[printer 0]" & vbLf & "[printer 1]" & vbLf &
        "[printer 2]" & vbLf & "ipv4 = 127.0.0.4" & vbLf & "listed = 0" & vbLf & "name = DIRECT4" & vbLf

    Private Shared Function StateHas(ByVal sLine As String) As Boolean
        Return Regex.IsMatch(ReadState("PDR44CX.state.txt"), "(?m)^" & Regex.Escape(sLine) & "\s*(#|$)")
    End Function

    Private Shared Sub EditState(ByVal sPattern As String, ByVal sLine As String)
        Dim sPath As String = IO.Path.Combine(Folder, "PDR44CX.state.txt")
        IO.File.WriteAllText(sPath, Regex.Replace(IO.File.ReadAllText(sPath), "(?m)^" & sPattern & ".*$", sLine))
    End Sub

    Private Shared Sub WriteIni(ByVal sText As String)
        IO.File.WriteAllText(IO.Path.Combine(Folder, "StatusMonitor.ini"), sText)
    End Sub

    ' One 2-second poll, with Timer1 itself stopped.
    Private Shared Sub Poll(ByVal frm As MainForm)
        frm.Timer1.Enabled = False
        TestSupport.Poll()
    End Sub

    ' Closes with 「はい」 (the printer and the IP table go to the INI) and starts again on the
    ' printers' present state and the INI, with the printer values and the address family empty
    ' as a new process has them, so whatever shows was read again.
    Private Shared Function Restart(ByVal sUsb As String) As MainForm
        Answer(True)
        StatusMonitor.Main.MainForm_Closing_Sub(False, True)
        Define.gtInfo = Nothing
        Define.gbIPv6 = False
        Return StartProgram(sUsb, ReadState("PDR44CX.state.txt"), True)
    End Function

    ' On page iTab, the user changes a control, then 設定 with the confirmation accepted.
    Private Shared Sub SetOnPage(ByVal frm As MainForm, ByVal iTab As Integer, ByVal change As Action, ByVal btnSet As Button)
        frm.SSTab1.SelectedIndex = iTab
        change()
        Answer(True)
        btnSet.PerformClick()
    End Sub

    ' Types an address into the printer box of page 7 and presses 検索, answering the prompt.
    Private Shared Sub Search(ByVal frm As MainForm, ByVal sTyped As String, ByVal bAccept As Boolean)
        frm.Combo7_1.Text = sTyped
        Answer(bAccept)
        frm.Command7_1.PerformClick()
    End Sub

    Private Shared Function Items(ByVal combo As ComboBox) As String()
        Return combo.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray()
    End Function

    ' The search lists the network printers beside the USB one; IPTYPE=6 searches IPv6.
    <Fact>
    Public Sub SearchListsTheNetworkPrintersBesideTheUsbOneInTheFamilyTheIniNames()
        Dim frm As MainForm = StartProgram(ONE_USB)
        Assert.Equal({"USB:Unit1", "NET:NETPRN1", "NET:NETPRN2"}, Items(frm.Combo0))
        Assert.Equal({"USB:Unit1", "NET:NETPRN1", "NET:NETPRN2"}, Items(frm.Combo7_1))
        frm.Combo0.SelectedIndex = 2
        Assert.Equal(1, Define.giPrinterSelectIF)
        Assert.Equal(New Byte() {127, 0, 0, 3}, Define.gcIPAddr.Take(4).ToArray())

        WriteIni("[PRINTERSETTING]" & vbCrLf & "IPTYPE=6" & vbCrLf)
        frm = StartProgram(ONE_USB, Nothing, True)
        Assert.Equal({"USB:Unit1", "NET:NETPRN1"}, Items(frm.Combo7_1))
        frm.Combo0.SelectedIndex = 1
        Assert.True(Define.gbIPv6)
        Assert.Equal(1, CInt(Define.gcIPAddr(15)))
        Assert.Equal("印刷できます", frm.Label0_1.Text)
    End Sub

    ' An address typed on page 7 is added, kept in the INI across a restart and deleted.
    <Fact>
    Public Sub TypedAddressIsAddedKeptAcrossARestartAndDeleted()
        Dim frm As MainForm = StartProgram(ONE_USB, NET_AND_DIRECT)
        frm.SSTab1.SelectedIndex = 7
        Search(frm, "127.0.0.4", True)
        Assert.Equal({"127.0.0.4 このプリンターを追加します。"}, Messages)
        Assert.Equal("127.0.0.4", frm.Combo7_1.Items(0))
        Assert.Equal("DIRECT4", frm.Text7(0).Text)

        frm = Restart(ONE_USB)
        Dim iStored As Integer = frm.Combo7_1.Items.IndexOf("127.0.0.4")
        Assert.True(iStored > 2)
        frm.SSTab1.SelectedIndex = 7
        frm.Combo7_1.SelectedIndex = iStored
        Answer(True)
        frm.Combo7_1.SelectedIndex = frm.Combo7_1.Items.IndexOf("Delete Printer")
        Assert.Equal({"127.0.0.4 このプリンターを削除します。"}, Messages)
        Assert.DoesNotContain("127.0.0.4", Items(frm.Combo7_1))

        frm = Restart(ONE_USB)
        Assert.DoesNotContain("127.0.0.4", Items(frm.Combo7_1))
        Assert.DoesNotContain("IPTABLE", IO.File.ReadAllText(IO.Path.Combine(Folder, "StatusMonitor.ini")))
    End Sub

    ' The status page over the network follows the printer; one that stops answering is
    ' kept through the three retries Common.GetPrinterStatus counts and is dropped at the fourth.
    <Fact>
    Public Sub StatusPageFollowsTheNetworkPrinterUntilItStopsAnswering()
        Dim frm As MainForm = StartProgram(NO_USB, ONE_NET)
        Assert.Equal("印刷できます", frm.Label0_1.Text)
        Assert.Equal("ラミネートできます", frm.Label0_6.Text)
        Assert.Equal("70", frm.Label0_3(0).Text)
        Assert.Equal(" 56", frm.Label0_8.Text)
        Assert.Equal({"Member card 0012", "Visitor pass 0345"}, Items(frm.Combo2(1)))
        ' The queue reply holds five jobs of 108 bytes after a 4-byte header.
        EditState("job =", "")
        EditState("\[printer 0\]", "[printer 0]" & String.Concat(Enumerable.Range(1, 5).Select(Function(i) vbLf & "job = op" & i & " | card " & i)))
        Poll(frm)
        Assert.Equal({"op1", "op5"}, {Items(frm.Combo2(0)).First(), Items(frm.Combo2(0)).Last()})
        Assert.Equal(Enumerable.Range(1, 5).Select(Function(i) "card " & i).ToArray(), Items(frm.Combo2(1)))

        EditState("status 1 =", "status 1 = FF 02 D0 00")
        Poll(frm)
        Assert.StartsWith("プリンターエラー(0102D000) :", frm.Label0_1.Text)

        EditState("answers =", "answers = 0")
        For i As Integer = 1 To 3
            Poll(frm)
            Assert.Equal(1, Define.giPrtMax)
        Next
        Assert.StartsWith("プリンターエラー(0102D000) :", frm.Label0_1.Text)
        Poll(frm)
        Assert.Equal(0, Define.giPrtMax)
        Assert.Equal("プリンターが接続されていません。", frm.Label0_1.Text)
        Poll(frm)
        Assert.Equal({"No Printer"}, Items(frm.Combo0))
    End Sub

    ' 設定 on each setting page reaches the network printer, and after a restart each
    ' page reads it back (page 5 only shows, page 8 has its own test).
    <Fact>
    Public Sub EachSettingPageSetsTheNetworkPrinterAndShowsItAfterARestart()
        Dim frm As MainForm = StartProgram(NO_USB, ONE_NET)
        SetOnPage(frm, 1, Sub() frm._Opt1_10_1.Checked = True, frm.Cmd1(0))
        SetOnPage(frm, 2, Sub() Card_Retransfer.Tab2_Label2_3_Click(25), frm.Cmd2(0))
        SetOnPage(frm, 3, Sub() frm.Opt3_1.Checked = True, frm.Cmd3(0))
        SetOnPage(frm, 4, Sub() frm.Combo4(0).SelectedIndex = 2, frm.Cmd4(0))
        SetOnPage(frm, 6, Sub() frm.Opt8_1(1).Checked = True, frm.Cmd8(0))
        SetOnPage(frm, 9, Sub() frm._Opt6_3_1.Checked = True, frm._Cmd6_4)
        SetOnPage(frm, 7, Sub() frm.Text7(0).Text = "PRNX", frm.Cmd7(0))
        Assert.Equal(Enumerable.Repeat("プリンターの設定を変更します。", 7), Messages)
        Assert.True(StateHas("setting 107 = 01"))
        Assert.True(StateHas("setting 76 = 04") And StateHas("setting 77 = 04"))
        Assert.True(StateHas("setting 79 = 0A") And StateHas("setting 80 = 04"))
        Assert.True(StateHas("setting 103 = 02"))
        Assert.True(StateHas("setting 200 = 01"))
        Assert.True(StateHas("setting 22 = 01"))
        Assert.True(StateHas("name = PRNX"))

        frm = Restart(NO_USB)
        Assert.Equal("NET:PRNX", frm.Combo0.Text)
        frm.SSTab1.SelectedIndex = 1
        Assert.True(frm._Opt1_10_1.Checked)
        frm.SSTab1.SelectedIndex = 2
        Assert.Equal("*", frm.Label2_3(25).Text)
        frm.SSTab1.SelectedIndex = 3
        Assert.True(frm.Opt3_1.Checked)
        frm.SSTab1.SelectedIndex = 4
        Assert.Equal(2, frm.Combo4(0).SelectedIndex)
        frm.SSTab1.SelectedIndex = 6
        Assert.True(frm.Opt8_1(1).Checked)
        frm.SSTab1.SelectedIndex = 9
        Assert.True(frm._Opt6_3_1.Checked)
        frm.SSTab1.SelectedIndex = 7
        Answer(True)
        frm.Cmd7(1).PerformClick()
        Assert.Equal("PRNX", frm.Text7(0).Text)
    End Sub

    ' The lock page sets a password and locks the network printer through Px_SecurityLock.
    <Fact>
    Public Sub LockPageSetsAPasswordAndLocksTheNetworkPrinter()
        Dim frm As MainForm = StartProgram(NO_USB, ONE_NET)
        SetOnPage(frm, 8, Sub()
                              frm.Opt9(2).Checked = True
                              frm.Text9_2(0).Text = "abc"
                              frm.Text9_2(1).Text = "abc"
                          End Sub, frm.Cmd9(0))
        Assert.True(StateHas("security_password = abc"))
        SetOnPage(frm, 8, Sub() frm.Opt9(0).Checked = True, frm.Cmd9(0))
        Assert.True(StateHas("security_lock = 1"))
        Answer(True)
        frm.Cmd9(1).PerformClick()
        Assert.Equal("セキュリティロック 施錠中", frm.Label9_1.Text)
        Assert.Equal(3, Messages.Count)
    End Sub

    ' 詳細設定... of page 7 opens IPv6GetForm with the printer's addresses (setting 14
    ' holds as many as its data code counts), and its 表示 reads them again.
    <Fact>
    Public Sub IPv6ViewShowsTheAddressesThePrinterReports()
        Dim frm As MainForm = StartProgram(NO_USB, ONE_NET & "setting 14 = " &
            "00 00 00 00 00 00 00 00 00 00 00 00 00 00 00 01 FE 80 00 00 00 00 00 00 00 00 00 00 00 00 00 02" & vbLf)
        frm.SSTab1.SelectedIndex = 7
        StatusMonitor.My.MyProject.Forms.IPv6GetForm = Nothing
        Dim dlg As IPv6GetForm = StatusMonitor.My.MyProject.Forms.IPv6GetForm
        dlg.Show()
        Assert.Equal(" 0::1", dlg.Label1(1).Text)
        Assert.Equal(" FE80::2", dlg.Label1(2).Text)

        EditState("setting 14 =", "setting 14 = 20 01 0D B8 00 00 00 00 00 00 00 00 00 00 00 09")
        Answer(True)
        dlg.Cmd1(1).PerformClick()
        Assert.Equal(" 2001:DB8::9", dlg.Label1(1).Text)
        Assert.Equal({"プリンターの設定を表示します。"}, Messages)
        dlg.Close()
    End Sub

    ' Add Printer's other branches: text that is no address of the chosen family searches all
    ' printers, an address already in the table is searched, not added twice, and only an
    ' administrator is offered Delete Printer.
    <Fact>
    Public Sub AddPrinterSearchesAllForBadTextAndDoesNotStoreAnAddressTwice()
        Dim frm As MainForm = StartProgram(ONE_USB, NET_AND_DIRECT)
        frm.SSTab1.SelectedIndex = 7
        Search(frm, "127.0.0", False)
        Search(frm, "0::1", False)
        Search(frm, "127.0.0.4", True)
        Search(frm, "127.0.0.4", True)
        Assert.Equal({"接続しているプリンターを検索します。", "接続しているプリンターを検索します。",
                      "127.0.0.4 このプリンターを追加します。", "127.0.0.4 このプリンターを検索します。"}, Messages)
        Assert.Equal(4, CInt(Define.gcDirectIP(0, 16)))
        Assert.Equal(0, CInt(Define.gcDirectIP(1, 16)))
        Assert.Contains("Delete Printer", Items(frm.Combo7_1))

        Define.gbAdmin = False
        frm.SSTab1.SelectedIndex = 0
        Answer(True)
        frm.Cmd0_2.PerformClick()
        Assert.Contains("127.0.0.4", Items(frm.Combo7_1))
        Assert.DoesNotContain("Delete Printer", Items(frm.Combo7_1))
    End Sub

    ' With IPTYPE=6, an added IPv6 address is listed again after a restart although no IPv6
    ' printer answers the search, and can be deleted.
    <Fact>
    Public Sub StoredIPv6AddressIsListedAfterARestartWhenNoIPv6PrinterAnswers()
        Dim sNet As String = "[printer 0]" & vbLf & "ipv4 = 127.0.0.2" & vbLf &
            "[printer 1]" & vbLf & "ipv6 = ::1" & vbLf & "listed = 0" & vbLf & "name = DIRECT6" & vbLf
        WriteIni("[PRINTERSETTING]" & vbCrLf & "IPTYPE=6" & vbCrLf)
        Dim frm As MainForm = StartProgram(ONE_USB, sNet, True)
        Assert.Equal({"USB:Unit1"}, Items(frm.Combo7_1))
        frm.SSTab1.SelectedIndex = 7
        ' StringToIPv6 refuses "::1" (under 4 characters, first group empty), so all are searched.
        Search(frm, "::1", False)
        Search(frm, "0:0:0:0:0:0:0:1", True)
        Assert.Equal({"接続しているプリンターを検索します。", "0::1 このプリンターを追加します。"}, Messages)
        Assert.Equal("DIRECT6", frm.Text7(0).Text)

        frm = Restart(ONE_USB)
        Dim iStored As Integer = frm.Combo7_1.Items.IndexOf("0::1")
        Assert.True(iStored > 0)
        frm.SSTab1.SelectedIndex = 7
        frm.Combo7_1.SelectedIndex = iStored
        Answer(True)
        frm.Combo7_1.SelectedIndex = frm.Combo7_1.Items.IndexOf("Delete Printer")
        Assert.Equal({"0::1 このプリンターを削除します。"}, Messages)
        Assert.Equal(0, CInt(Define.gcDirectIP(0, 16)))
    End Sub

    ' The lock refuses a wrong password over the network.
    <Fact>
    Public Sub LockRefusesAWrongPassword()
        Dim frm As MainForm = StartProgram(NO_USB, ONE_NET & "security_lock = 1" & vbLf & "security_password = abc" & vbLf)
        SetOnPage(frm, 8, Sub() frm.Text9_2(0).Text = "xyz", frm.Cmd9(0))
        Assert.Equal("設定されているセキュリティキーと一致しません。", Messages(1))
        Assert.True(StateHas("security_lock = 1"))
    End Sub

    ' A counter with its top bit set shows -1, and the reply entries after it are still read.
    <Fact>
    Public Sub CounterWithTheTopBitSetShowsMinusOneAndLaterEntriesStillParse()
        Dim frm As MainForm = StartProgram(NO_USB, ONE_NET & "status 31 = 80 00 00 00" & vbLf & "status 32 = 00 00 01 2C" & vbLf)
        frm.SSTab1.SelectedIndex = 5
        Assert.Equal("-1", frm.Label5(12).Text)
        Assert.Equal(" 300", frm.Label5(13).Text)
    End Sub

End Class
