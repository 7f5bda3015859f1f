Imports System.Drawing
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Setting pages 1-5 over USB: 設定 writes the page to the stand-in printer, 表示 after a fresh
''' start shows it; the wait for the card position; then the rules these pages rest on.
''' </summary>
Public Class SettingPagesTests

    Private Const USB As String = "PDR43CX.state.txt"
    Private Const LIME As Integer = &HFF00, CYAN As Integer = &HFFFF00, RED As Integer = &HFF

    ' Runs a private event handler of MainForm as its control calls it.
    Private Shared Sub Raise(ByVal frm As MainForm, ByVal sHandler As String, ByVal oSender As Object, ByVal e As EventArgs)
        GetType(MainForm).GetMethod(sHandler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {oSender, e})
    End Sub

    ' Starts again on the stand-in's state as it stands, opens the page and presses its 表示.
    Private Shared Function ShowAfterRestart(ByVal iTab As Integer, ByVal show As Func(Of MainForm, Button)) As MainForm
        Dim frm As MainForm = StartProgram(ReadState(USB))
        frm.SSTab1.SelectedIndex = iTab
        Answer(True)
        show(frm).PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub Page1PrinterSettingsAreSetAndShownAfterARestart()
        Dim frm As MainForm = StartProgram()
        frm.SSTab1.SelectedIndex = 1
        frm.Combo1_1.SelectedIndex = 5                          ' power save 30 minutes
        frm._Opt1_10_1.PerformClick()                           ' fast printing
        Scroll(frm.HScroll1(3), 5)                              ' YMC density +2
        Answer(True)
        frm._Cmd1_0.PerformClick()
        Assert.Equal({5, 5}, {UsbBytes("mode_page_" & 40)(50), UsbBytes("mode_page_" & 40)(54)})
        Assert.Equal(1, UsbBytes("mode_page_" & 24)(6))

        frm = ShowAfterRestart(1, Function(f) f._Cmd1_1)
        Assert.Equal(5, frm.Combo1_1.SelectedIndex)
        Assert.True(frm._Opt1_10_1.Checked)
        Assert.Equal(5, frm.HScroll1(3).Value)
        Assert.Equal(" 2", frm.Label1_3(3).Text)
    End Sub

    ' Page 1 drawn with no printer greys its options; drawn again once one is found, they take clicks.
    <Fact>
    Public Sub Page1OptionsCanBeSetAgainOnceThePrinterIsBack()
        Dim frm As MainForm = StartProgram("printers = 0" & vbLf, "")
        frm.SSTab1.SelectedIndex = 1
        WriteState(USB, "printers = 1" & vbLf)
        frm.SSTab1.SelectedIndex = 0
        Answer(True)
        frm.Cmd0_2.PerformClick()
        frm.SSTab1.SelectedIndex = 1
        Assert.True({frm.Opt1_1(0), frm.Opt1_6(0), frm.Opt1_5(0), frm._Opt1_10_0}.All(Function(o) o.Enabled))
        frm._Opt1_10_1.PerformClick()                           ' fast printing
        Answer(True)
        frm._Cmd1_0.PerformClick()
        Assert.Equal(1, UsbBytes("mode_page_" & 24)(6))
    End Sub

    <Fact>
    Public Sub Page2RetransferIsSetFromTheGridsAndCheckBoxesAndShownAfterARestart()
        Dim frm As MainForm = StartProgram()
        frm.SSTab1.SelectedIndex = 2
        Raise(frm, "Label2_3_Click", frm.Label2_3(18), EventArgs.Empty)    ' temperature 3, front speed 5
        Raise(frm, "Label2_4_Click", frm.Label2_4(22), EventArgs.Empty)    ' back speed 1
        frm.Check2_0.Checked = True                                         ' front overcoat off
        frm.Check2_1.Checked = False
        frm._HScroll2_3.Value = 4                                           ' back overcoat 4
        Answer(True)
        frm._Cmd2_0.PerformClick()
        Assert.Equal({3, 5, 1}, UsbBytes("mode_page_" & 40).Skip(37).Take(3).ToArray())
        Assert.Equal({10, 4}, UsbBytes("mode_page_" & 24).Skip(10).Take(2).ToArray())

        frm = ShowAfterRestart(2, Function(f) f._Cmd2_1)
        Assert.Equal("*", frm.Label2_3(18).Text)
        Assert.Equal("*", frm.Label2_4(22).Text)
        Assert.True(frm.Check2_0.Checked)
        Assert.False(frm.Check2_1.Checked)
        Assert.Equal(4, frm._HScroll2_3.Value)
        ' The colour guidance marks the standard cell for PVC, temperature 2 and speed 2.
        Assert.Equal(LIME, ColorTranslator.ToOle(frm.Label2_3(15).BackColor))
    End Sub

    <Fact>
    Public Sub Page3CardFixIsSetFromTheGridAndShownAfterARestart()
        Dim frm As MainForm = StartProgram()
        frm.SSTab1.SelectedIndex = 3
        Raise(frm, "Label3_1_Click", frm.Label3_1(9), EventArgs.Empty)     ' temperature 1, speed 4
        Answer(True)
        frm._Cmd3_0.PerformClick()
        Assert.Equal({1, 4}, UsbBytes("mode_page_" & 40).Skip(40).Take(2).ToArray())

        frm = ShowAfterRestart(3, Function(f) f._Cmd3_1)
        Assert.Equal("*", frm.Label3_1(9).Text)
        Assert.False(frm.Opt3_1.Checked)
    End Sub

    <Fact>
    Public Sub Page4MediaIsSetAndShownAfterARestart()
        Dim frm As MainForm = StartProgram()
        frm.SSTab1.SelectedIndex = 4
        frm.Combo4(0).SelectedIndex = 2                         ' HR-PET-G
        frm.Combo4(2).SelectedIndex = 1                         ' thin cards
        Answer(True)
        frm._Cmd4_0.PerformClick()
        Assert.Equal(2, UsbBytes("mode_page_" & 24)(12))
        Assert.Equal(2, UsbBytes("mode_page_" & 40)(26))

        frm = ShowAfterRestart(4, Function(f) f._Cmd4_1)
        Assert.Equal(2, frm.Combo4(0).SelectedIndex)
        Assert.Equal(1, frm.Combo4(2).SelectedIndex)
    End Sub

    ' The property page has no 設定 (its buttons are hidden); opening it reads the printer again.
    <Fact>
    Public Sub Page5PropertiesShowWhatThePrinterHoldsWhenOpened()
        Dim frm As MainForm = StartProgram()
        ' magnetic encoder JIS, free counter 77
        StateByte(0, "inquiry", 40, 2)
        StateByte(0, "log_page_56", 19, 77)
        frm.SSTab1.SelectedIndex = 5
        Assert.Equal("JIS", frm.Label5(6).Text)
        Assert.Equal(" 77", frm.Label5(32).Text)
        Assert.Equal(" 1.10", frm.Label5(2).Text)
        Assert.Equal(" 1234", frm.Label5(12).Text)
    End Sub

    <Fact>
    Public Sub WaitFormHoldsAWriteWhileACardIsInItsCancelDropsItAndTheCardInPlaceLetsItGoOn()
        StartProgram()
        Dim frm As MainForm = StartProgram(ReadState(USB).Replace("printer_status = 0", "printer_status = 3"))
        frm.SSTab1.SelectedIndex = 1
        frm._Opt1_10_1.PerformClick()
        Dim sBefore As String = ReadState(USB)
        Dim bHeld As Boolean

        Using WhileWaiting(Sub(w)
                               bHeld = ReadState(USB) = sBefore
                               w.CmdCancel.PerformClick()
                           End Sub)
            Answer(True)
            frm._Cmd1_0.PerformClick()
        End Using
        Assert.True(bHeld)
        Assert.Equal(sBefore, ReadState(USB))

        ' The stand-in reports the card in place: the dialog closes by itself and the write goes on.
        Using WhileWaiting(Sub(w) WriteState(USB, sBefore.Replace("printer_status = 3", "printer_status = 0")))
            Answer(True)
            frm._Cmd1_0.PerformClick()
        End Using
        Assert.Equal(1, UsbBytes("mode_page_" & 24)(6))
    End Sub

    ' Runs the action once the wait dialog is up (from inside its modal loop); a dialog still up
    ' 5 seconds later is cancelled, so a wait that never ends fails the test instead of hanging it.
    Private Shared Function WhileWaiting(ByVal action As Action(Of WaitForm)) As Timer
        Dim t As New Timer With {.Interval = 50}
        Dim iSeen As Integer
        AddHandler t.Tick, Sub()
                               Dim w As WaitForm = Application.OpenForms.OfType(Of WaitForm)().FirstOrDefault(Function(f) f.Visible)
                               If w IsNot Nothing Then
                                   iSeen += 1
                                   If iSeen = 1 Then action(w)
                                   If iSeen = 100 Then w.CmdCancel.PerformClick()
                               End If
                           End Sub
        t.Start()
        Return t
    End Function

    ' ---------------------------------------------------------------- rules the pages rest on

    <Fact>
    Public Sub ModeSelectPutsEachFieldWhereModeSenseReadsItBack()
        StartProgram()
        ' page, ModeSense offset, gtInfo field, a value no other field of the page has
        Dim fields(,) As Object = {
            {40, 37, "iRTTemp", 1}, {40, 38, "iRTSpeedF", 4}, {40, 39, "iRTSpeedB", 5}, {40, 40, "iCFTemp", 10},
            {40, 41, "iCFSpeed", 0}, {40, 20, "iMGPrint", 11}, {40, 27, "iStandbyMode", 12}, {40, 45, "iKBlackLevel", 6},
            {40, 46, "iKBlackMode", 13}, {40, 47, "iA0Level", 2}, {40, 48, "iA1Level", 14}, {40, 24, "iFilmCode", 15},
            {40, 12, "iHRTempControl", 16}, {40, 26, "iCardCode", 17}, {40, 49, "iBuzzerMode", 18}, {40, 50, "iPowerSaveMode", 7},
            {40, 54, "iYMCLevel", 19}, {40, 55, "iLCDBackLight", 20}, {40, 58, "iDisplayCounter", 21},
            {40, 60, "iRTSpeedUVF", 22}, {40, 61, "iRTSpeedUVB", 23}, {40, 62, "iBackCooling", 24},
            {24, 6, "iPrtQuality", 1}, {24, 10, "iOvercoatModeF", 9}, {24, 11, "iOvercoatModeB", 7},
            {24, 12, "iCardMatl", 2}, {24, 14, "iLEjectSpeed", 8}, {24, 16, "iOftAntenna", 52},
            {42, 6, "iISOMode", 1}, {42, 7, "iJISMode", 3}, {42, 11, "iMGRetry", 2}}
        For i As Integer = 0 To fields.GetUpperBound(0)
            SetInfo(CStr(fields(i, 2)), CInt(fields(i, 3)))
        Next
        For Each iPage As Integer In {40, 24, 42}
            Assert.Equal(0, Common.PutModeSelect(iPage))
        Next
        For i As Integer = 0 To fields.GetUpperBound(0)
            Assert.True(CInt(fields(i, 3)) = UsbBytes("mode_page_" & CInt(fields(i, 0)))(CInt(fields(i, 1))), CStr(fields(i, 2)) & " sent")
            SetInfo(CStr(fields(i, 2)), 99)
        Next
        For Each iPage As Integer In {40, 24, 42}
            Assert.Equal(0, Common.GetModeSense(iPage))
        Next
        For i As Integer = 0 To fields.GetUpperBound(0)
            Dim iRead As Integer = CInt(GetType(typINFORMATION).GetField(CStr(fields(i, 2))).GetValue(Define.gtInfo))
            Assert.True(CInt(fields(i, 3)) = iRead, CStr(fields(i, 2)) & " read back")
        Next
    End Sub

    Private Shared Sub SetInfo(ByVal sField As String, ByVal iValue As Integer)
        Dim o As ValueType = Define.gtInfo          ' not Object: VB would set a copy of the box
        GetType(typINFORMATION).GetField(sField).SetValue(o, iValue)
        Define.gtInfo = CType(o, typINFORMATION)
    End Sub

    <Fact>
    Public Sub GuidelineColoursFollowTheCardTheSelectedCellsOfBothGridsAndTheCardFix()
        ' The standard cell (temperature 2, speed 2 + card) moves with the card material.
        Define.gtInfo.iCardMatl = 0 : Define.gtInfo.iRTIdxF = 15 : Define.gtInfo.iRTIdxB = 15 : Define.gtInfo.iCFIdx = 30
        Common.SetGuidelineB()
        Assert.Equal(LIME, Define.gtGuide.iRTGuideF(15))
        Assert.Equal(LIME, Define.gtGuide.iRTGuideB(15))
        Define.gtInfo.iCardMatl = 1
        Common.SetGuidelineB()
        Assert.Equal(LIME, Define.gtGuide.iRTGuideF(14))
        Assert.NotEqual(LIME, Define.gtGuide.iRTGuideF(15))

        ' A front cell (temperature 3, speed 3) judged with the back speed chosen on the other grid
        ' and the card fix chosen on page 3: fast back and no card fix warp too much.
        Define.gtInfo.iCardMatl = 0 : Define.gtInfo.iRTIdxF = 20 : Define.gtInfo.iRTIdxB = 18
        Common.SetGuidelineB()
        Assert.Equal(RED, Define.gtGuide.iRTGuideF(20))
        Define.gtInfo.iRTIdxB = 23
        Common.SetGuidelineB()
        Assert.Equal(CYAN, Define.gtGuide.iRTGuideF(20))
        Define.gtInfo.iRTIdxB = 18 : Define.gtInfo.iCFIdx = 29
        Common.SetGuidelineB()
        Assert.Equal(CYAN, Define.gtGuide.iRTGuideF(20))

        ' Card-fix cells: temperature 5 and speed 0 (cell 25) is the strongest, 0 and 4 (cell 4)
        ' the weakest.
        Assert.Equal(ColorTranslator.ToOle(Color.FromArgb(255, 102, 0)), Define.gtGuide.iCFGuide(25))
        Assert.Equal(ColorTranslator.ToOle(Color.FromArgb(255, 255, 204)), Define.gtGuide.iCFGuide(4))
    End Sub

    <Fact>
    Public Sub Page1ScrollBarsShowTheirValuesAndSetSendsThemBackWithTheirOffsetsOrKeepsThoseOfAMissingOption()
        Dim frm As MainForm = StartProgram()
        frm.SSTab1.SelectedIndex = 1
        Scroll(frm.HScroll1(0), 6)                              ' K black density: shown -3
        Scroll(frm.HScroll1(4), 3)                              ' retries: as they are
        Scroll(frm.HScroll1(5), -2)                             ' antenna offset: sent as 50 - n
        Scroll(frm._HScroll1_6, 1)                              ' eject speed: sent as 8 + n
        Assert.Equal({" 3", " 3", "-2", " 1"}, {frm.Label1_3(0).Text, frm.Label1_3(4).Text, frm.Label1_3(5).Text, frm._Label1_3_6.Text})
        ' A move still under way does not change the label.
        Scroll(frm.HScroll1(2), 6, ScrollEventType.ThumbTrack)
        Assert.Equal(" 0", frm.Label1_3(2).Text)

        Answer(True)
        frm._Cmd1_0.PerformClick()
        Assert.Equal(6, UsbBytes("mode_page_" & 40)(45))
        Assert.Equal(3, UsbBytes("mode_page_" & 42)(11))
        Assert.Equal({9, 52}, {UsbBytes("mode_page_" & 24)(14), UsbBytes("mode_page_" & 24)(16)})
        Assert.Equal(3, UsbBytes("mode_page_" & 40)(48))

        ' Without the media guard and antenna options their bars are off and blank, and 設定 keeps
        ' what the printer holds.
        StateByte(0, "inquiry", 40, 0)
        StateByte(0, "inquiry", 43, 0)
        frm = StartProgram(ReadState(USB))
        frm.SSTab1.SelectedIndex = 1
        Answer(True)
        frm._Cmd1_0.PerformClick()
        Assert.Equal({3, 52}, {UsbBytes("mode_page_" & 42)(11), UsbBytes("mode_page_" & 24)(16)})
    End Sub

    <Fact>
    Public Sub CardFixOffIsSentAsTemperature10AndAnyTemperatureFrom6ShowsAsOff()
        Dim frm As MainForm = StartProgram()
        frm.SSTab1.SelectedIndex = 3
        frm.Opt3_1.PerformClick()
        Answer(True)
        frm._Cmd3_0.PerformClick()
        Assert.Equal({10, 4}, UsbBytes("mode_page_" & 40).Skip(40).Take(2).ToArray())

        StateByte(0, "mode_page_40", 40, 6)
        frm = StartProgram(ReadState(USB))
        frm.SSTab1.SelectedIndex = 3
        Assert.True(frm.Opt3_1.Checked)
        Assert.DoesNotContain(Enumerable.Range(0, 30), Function(i) frm.Label3_1(CShort(i)).Text = "*")
    End Sub

    <Fact>
    Public Sub FilmIsChosenByHandOnlyWhenThePrinterDoesNotReadItsTag()
        StartProgram()
        StateByte(0, "inquiry", 87, 0)
        Dim frm As MainForm = StartProgram(ReadState(USB))
        frm.SSTab1.SelectedIndex = 4
        Assert.True(frm.Combo4(1).Enabled)
        frm.Combo4(1).SelectedIndex = 1                         ' standard 750
        Answer(True)
        frm._Cmd4_0.PerformClick()
        Assert.Equal(2, UsbBytes("mode_page_" & 40)(24))

        StateByte(0, "inquiry", 87, 1)
        frm = StartProgram(ReadState(USB))
        frm.SSTab1.SelectedIndex = 4
        Assert.False(frm.Combo4(1).Enabled)
        Assert.Equal(1, frm.Combo4(1).SelectedIndex)
    End Sub

End Class
