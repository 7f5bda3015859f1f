' Reads and writes the settings, counters, job names and status of the selected printer, and finds
' the printers that can be selected. giPrinterSelectIF picks the route. With 0, CXCMD_ commands go
' to the unit in giSlot and giScsi. With 1, item lists built with U_ calls go to the address in
' gcIPAddr, and the P_Connect handle is closed before each function returns. GetPrinterInfomation
' and PutPrinterStatus use the tab selected on MainForm.SSTab1 to choose which pages or items move
' between the printer and the shared records gtInq and gtInfo, so the UI edits gtInfo between a
' read and a write. GetScanPrinter sets giPrtMax, which most printer calls test first, and
' GetPrinterStatus clears it on certain errors; the functions at the end parse reply bytes and
' convert IP addresses and wide strings.
Option Compare Text
Option Strict Off
Option Explicit On
''***************************************************************************
''* ファイル名	: Common.BAS
''* 機能		: KP65 Application Common Program
''* 作成日		: 2008/05/21
''* 更新日		: 2009/12/09
''* 貼付先		: 
''* 注意		: 
''***************************************************************************
''' <summary>
''' Shared code for printer access through USB commands (CXCMD_*) and the network library (P_*,
''' U_*). The buffers below belong to the whole module and are reused by every call, so one exchange
''' must finish before the next one starts.
''' </summary>
Module Common

    ''' <summary>
    ''' Error output of P_Close only; every other network call in this module reports into
    ''' giNetErrorCode instead.
    ''' </summary>
    Private iNetErrorCode As Integer
    ''' <summary>
    ''' Sequence number handed to the flush and P_CheckReply calls of the current exchange; it is
    ''' loaded from the wrapped giSeqNumber before each request.
    ''' </summary>
    Private iSeqNumber As Integer
    ''' <summary>
    ''' iReplyDataType and iReplyDataLen are filled by P_CheckReply; the reply parsers use
    ''' iReplyDataLen as the upper bound of their entry loops.
    ''' </summary>
    Private iReplyDataType As Integer
    Private iReplyDataLen As Integer
    ''' <summary>
    ''' Timeout passed to P_CheckReply: 300 for almost every request, 3000 for the printer-name
    ''' query made while scanning.
    ''' </summary>
    Private iReplyTMO As Integer
    ''' <summary>
    ''' Keeps a copy of the sequence number that was sent, so that after P_CheckReply it can be
    ''' compared with iSeqNumber; a difference is reported as -16.
    ''' </summary>
    Private iSeqNumberReq As Integer
    ''' <summary>
    ''' Scratch page for the CXCMD_ calls, indices 0 to 255. Inquiry, Mode Sense and Log Sense
    ''' replies are parsed from it, and PutModeSelect builds its outgoing page in it, so each
    ''' command overwrites what the previous one left.
    ''' </summary>
    Private cBuffer(255) As Byte
    ''' <summary>
    ''' 272 16-bit words, indices 0 to 271. Holds the job names read by CXCMD_JobInfo and the queue
    ''' reply of GetNetworkInfomation0, whose 544 bytes fill it exactly.
    ''' </summary>
    Private wBuffer(271) As Short
    ''' <summary>
    ''' Colour guide tables filled by ColorGuid.GetGuidanceColorCode in SetGuidelineB; each has 129
    ''' entries, of which the first 30 are copied out.
    ''' </summary>
    Private iColor1(128) As Integer
    Private iColor2(128) As Integer
    Private iColor3(128) As Integer
    ''' <summary>
    ''' Request buffer, indices 0 to 512, given to P_Connect. Every network request here starts a
    ''' fresh list with a U_Set1st... call on it and adds items with U_SetNext... calls before the
    ''' flush.
    ''' </summary>
    Private cPrinterInfo(512) As Byte
    ''' <summary>
    ''' Reply buffer, indices 0 to 512, for P_CheckReply; ReplyEntryFits checks every entry read
    ''' from it against this upper index.
    ''' </summary>
    Private cReplyBuf(512) As Byte

    ''' <summary>
    ''' Fills gtInq through the interface in giPrinterSelectIF. With giPrtMax 0, or an interface
    ''' other than 0 or 1, it returns 0 and leaves gtInq as it was.
    ''' </summary>
    Function GetPrinterInquiry() As Integer

        Dim iResult As Integer

        GetPrinterInquiry = 0

        If giPrtMax = 0 Then Exit Function

        If (giPrinterSelectIF = 0) Then

            ' Sets the sense retry flag before the inquiry; GetStandardInquiry retries busy
            ' results on its own anyway, and nothing here puts the flag back to 0.
            giSnsRetry = 1

            iResult = GetStandardInquiry()

        End If

        If (giPrinterSelectIF = 1) Then
            iResult = GetNetworkInquiry()
        End If

        GetPrinterInquiry = iResult

    End Function

    ''' <summary>
    ''' Refreshes gtInfo for the tab now shown in MainForm.SSTab1. On interface 0 each tab index
    ''' maps to a fixed set of Mode Sense, Log Sense and buffer reads; on interface 1 it maps to one
    ''' GetNetworkInfomation function. Every call overwrites iResult, so only the final read's
    ''' result is returned.
    ''' </summary>
    Function GetPrinterInfomation() As Integer

        Dim iResult As Integer

        ' With On Error Resume Next, an exception in one read moves on to the next statement, so
        ' one failing read does not stop the rest of the tab.
        On Error Resume Next

        GetPrinterInfomation = 0

        If giPrtMax = 0 Then Exit Function

        If (giPrinterSelectIF = 0) Then
            ' Tab indices are matched by value, so the order of the Case branches is free. Pages
            ' are read in the listed order, and later pages overwrite gtInfoBK through
            ' GetModeSense's copy step.
            Select Case MainForm.SSTab1.SelectedIndex
                ' Tab 0 reads counters (log page 56), the ink and film pages 35 and 36, page 40,
                ' the job names (buffer 96) and page 30. It does not set giSnsRetry, so its sense
                ' calls use whatever value the flag holds.
                Case 0
                    iResult = GetLogSense(56)
                    iResult = GetModeSense(35)
                    iResult = GetModeSense(36)

                    iResult = GetModeSense(40)
                    iResult = GetReadBuffer(96)
                    iResult = GetModeSense(30)
                Case 1
                    giSnsRetry = 1

                    iResult = GetModeSense(35)
                    iResult = GetModeSense(40)
                    iResult = GetModeSense(42)
                    iResult = GetModeSense(24)
                Case 2
                    giSnsRetry = 1

                    iResult = GetModeSense(40)
                    iResult = GetModeSense(24)
                Case 3                      'Color Adjust
                    giSnsRetry = 1
                    iResult = GetModeSense(40)
                    iResult = GetModeSense(24)
                Case 4                  'Card/Film
                    giSnsRetry = 1

                    iResult = GetModeSense(35)
                    iResult = GetModeSense(36)
                    iResult = GetModeSense(40)
                    iResult = GetModeSense(24)
                Case 5
                    giSnsRetry = 1

                    iResult = GetLogSense(56)
                    iResult = GetModeSense(40)
                ' Like tab 0, tab 9 leaves giSnsRetry as it is; it reads page 40 and the LCD font
                ' page 25.
                Case 9
                    iResult = GetModeSense(40)
                    iResult = GetModeSense(25)
                Case 7
                    giSnsRetry = 1

                    ' Tab 7 reads network page 45, the MAC address (buffer 112, which is &H70) and
                    ' the IPsec mode through GetIPSecMode.
                    iResult = GetModeSense(45)
                    iResult = GetReadBuffer(112)
                    iResult = GetIPSecMode()
                Case 6
                    giSnsRetry = 1

                    iResult = GetLogSense(58)
                    iResult = GetModeSense(44)
                Case 8
                    giSnsRetry = 1

                    iResult = GetModeSense(40)
            End Select

            ' Cleared after every tab, so sense calls made later outside this dispatcher try only
            ' once unless their caller sets the flag again.
            giSnsRetry = 0
        End If

        ' Interface 1 covers the same tabs through GetNetworkInfomation0 to 9; tab 9 maps to 6,
        ' tab 7 to 7, tab 6 to 8 and tab 8 to 9.
        If (giPrinterSelectIF = 1) Then
            Select Case MainForm.SSTab1.SelectedIndex
                Case 0                          'Print Cumpus
                    iResult = GetNetworkInfomation0()
                Case 1                          'Print Driver
                    iResult = GetNetworkInfomation1()
                Case 2                          'Color Tone
                    iResult = GetNetworkInfomation2()
                Case 3                          'Color Adjust
                    iResult = GetNetworkInfomation3()
                Case 4                          'Card Type
                    iResult = GetNetworkInfomation4()
                Case 5                          'Ink Panel Counter
                    iResult = GetNetworkInfomation5()
                Case 9
                    iResult = GetNetworkInfomation6()
                Case 7
                    iResult = GetNetworkInfomation7()
                Case 6
                    iResult = GetNetworkInfomation8()
                Case 8
                    iResult = GetNetworkInfomation9()
            End Select
        End If

        GetPrinterInfomation = iResult

    End Function

    ''' <summary>
    ''' Writes the edited gtInfo values of the current tab back to the printer. Check_Card_In runs
    ''' first and may hold the write behind WaitForm. When it returns False nothing is sent, and 0
    ''' is returned, the same value as a write that succeeded.
    ''' </summary>
    Function PutPrinterStatus() As Integer

        Dim iResult As Integer

        PutPrinterStatus = 0

        If giPrtMax = 0 Then Exit Function

        If Not Check_Card_In() Then
            PutPrinterStatus = 0
            Exit Function
        End If

        ' Tabs 0 and 5 have no branch and tab 8's branch is empty, so on those tabs nothing is
        ' written and the result stays 0. The pages are built from gtInfo as the last read and the
        ' UI left it.
        If (giPrinterSelectIF = 0) Then

            Select Case MainForm.SSTab1.SelectedIndex
                Case 1
                    iResult = PutModeSelect(40)
                    iResult = PutModeSelect(24)
                    iResult = PutModeSelect(42)
                Case 2
                    iResult = PutModeSelect(40)
                    iResult = PutModeSelect(24)
                Case 3                          'Color Adjust
                    iResult = PutModeSelect(40)
                Case 4                          'Card/Film
                    iResult = PutModeSelect(40)
                    iResult = PutModeSelect(24)
                Case 9
                    iResult = PutModeSelect(40)
                    iResult = PutModeSelect(25)
                Case 7
                    iResult = PutModeSelect(45)
                Case 6
                    iResult = PutModeSelect(44)
                Case 8
            End Select
        End If

        If (giPrinterSelectIF = 1) Then

            ' On interface 1, tab 5 has no branch and tab 8's branch is empty; tabs 9, 7 and 6 map
            ' to PutNetworkInfomation6, 7 and 8.
            Select Case MainForm.SSTab1.SelectedIndex
                Case 1
                    iResult = PutNetworkInfomation1()
                Case 2                          'Color Tone
                    iResult = PutNetworkInfomation2()
                Case 3                          'Color Adjust
                    iResult = PutNetworkInfomation3()
                Case 4                          'Card Type
                    iResult = PutNetworkInfomation4()
                Case 9
                    iResult = PutNetworkInfomation6()
                Case 7
                    iResult = PutNetworkInfomation7()
                Case 6
                    iResult = PutNetworkInfomation8()
                Case 8
            End Select
        End If

        PutPrinterStatus = iResult

    End Function

    ''' <summary>
    ''' Sends a standard inquiry and decodes fixed byte positions of the reply into gtInq: four text
    ''' fields of up to eight characters, eight option bytes and a firmware id byte.
    ''' </summary>
    Function GetStandardInquiry() As Integer

        Dim iResult As Integer
        Dim lTmp As Integer
        Dim iCount As Integer

        Dim i As Integer


        GetStandardInquiry = 0

        If giPrtMax = 0 Then Exit Function

        ' This retry pattern is shared by the CXCMD_ wrappers here. A positive result is retried
        ' up to three times with Wait_PrinterBusy between tries, while zero or a negative result
        ' ends the loop at once. The wait follows every positive result, including the third, so
        ' three busy replies cost three waits.
        For iCount = 1 To 3

            iResult = CXCMD_StandardInquiry(giSlot, giScsi, cBuffer(0))

            If iResult <= 0 Then Exit For

            Wait_PrinterBusy()

        Next iCount

        ' Any nonzero result, negative or still positive after the retries, returns it at once and
        ' leaves gtInq unchanged.
        If iResult Then GetStandardInquiry = iResult : Exit Function

        gtInq.sPrtFirmVer = ""
        ' Bytes 32 to 39 hold the printer firmware text. The copy stops at the first zero byte, so
        ' a shorter version ends at its terminator and one of exactly eight characters fills the
        ' field.
        For i = 32 To 39
            If cBuffer(i) = 0 Then Exit For
            gtInq.sPrtFirmVer = gtInq.sPrtFirmVer & Chr(cBuffer(i))
        Next


        ' Bytes 40 to 47 are option bytes kept as raw values. Byte 87 is read here, ahead of the
        ' laminator text at 50 to 57.
        gtInq.iOptMG = cBuffer(40)
        gtInq.iOptICContact = cBuffer(41)
        gtInq.iOptICRW = cBuffer(42)
        gtInq.iOptICAntena = cBuffer(43)
        gtInq.iOptTurnOver = cBuffer(44)
        gtInq.iOptBRHeater = cBuffer(45)
        gtInq.iOptSLock = cBuffer(46)
        gtInq.iLaminator = cBuffer(47)

        gtInq.iFirmID1 = cBuffer(87)

        gtInq.sLamiFirmVer = ""
        For i = 50 To 57
            If cBuffer(i) = 0 Then Exit For
            gtInq.sLamiFirmVer = gtInq.sLamiFirmVer & Chr(cBuffer(i))
        Next

        ' Bytes 71 to 78 and 79 to 86 hold two more eight-character text fields, each ending early
        ' at a zero byte.
        gtInq.sPrtCfgVer = ""
        For i = 71 To 78
            If cBuffer(i) = 0 Then Exit For
            gtInq.sPrtCfgVer = gtInq.sPrtCfgVer & Chr(cBuffer(i))
        Next
        gtInq.sPrtTblVer = ""
        For i = 79 To 86
            If cBuffer(i) = 0 Then Exit For
            gtInq.sPrtTblVer = gtInq.sPrtTblVer & Chr(cBuffer(i))
        Next

        GetStandardInquiry = iResult

    End Function

    ''' <summary>
    ''' Reads one Mode Sense page into cBuffer and copies its fields into gtInfo. On a zero result
    ''' the page is decoded at fixed offsets. On any other result the fields belonging to that page
    ''' are set back from gtInfoBK, so edits held in gtInfo for that page are replaced.
    ''' </summary>
    Function GetModeSense(ByVal iPage As Integer) As Integer

        Dim lTmp As Integer
        Dim iResult As Integer
        Dim iCount As Integer
        Dim i As Integer
        Dim iBit As Integer


        GetModeSense = 0

        If giPrtMax = 0 Then Exit Function

        ' The loop can also stop after one try: with giSnsRetry 0 a positive result is kept
        ' without waiting or retrying.
        For iCount = 1 To 3

            iResult = CXCMD_ModeSense(giSlot, giScsi, 1, iPage, cBuffer(0))

            If iResult <= 0 Then Exit For

            If giSnsRetry = 0 Then Exit For

            Wait_PrinterBusy()

        Next iCount

        If iResult = 0 Then
            ' The reply carries the page code at byte 4, after four leading bytes. If it differs
            ' from the page asked for, nothing is decoded and 0 is returned, the same value as
            ' success.
            If iPage <> cBuffer(4) Then GetModeSense = 0 : Exit Function

            Select Case iPage
                Case 35                     'Ink Counter
                    gtInfo.iInkCode = cBuffer(6)
                    ' Two bytes, high byte first: bytes 1 and 44 give 1 * 256 + 44 = 300 panels.
                    gtInfo.iSetInkPanel = cBuffer(8) * 256 + cBuffer(9)

                    gtInfo.sLotNumber = ""
                    ' Up to six ASCII characters from bytes 12 to 17, ending at the first zero
                    ' byte.
                    For i = 12 To 17
                        If cBuffer(i) = 0 Then Exit For
                        gtInfo.sLotNumber = gtInfo.sLotNumber & Chr(cBuffer(i))
                    Next
                Case 36                     'Film Counter
                    gtInfo.iTagFilmCode = cBuffer(6)
                    gtInfo.iFilmQuantDetail = cBuffer(7)
                    ' The film panel count uses the same high-byte-first pair as the ink count,
                    ' and the film lot number the same six-byte text at 12 to 17.
                    gtInfo.iSetFilmPanel = cBuffer(8) * 256 + cBuffer(9)

                    gtInfo.sFilmLotNumber = ""
                    For i = 12 To 17
                        If cBuffer(i) = 0 Then Exit For
                        gtInfo.sFilmLotNumber = gtInfo.sFilmLotNumber & Chr(cBuffer(i))
                    Next
                ' Page 40 fields are single raw bytes at fixed offsets; bytes such as 42, 44, 56
                ' and 57 lie between fields and are not read.
                Case 40
                    gtInfo.iHRTempControl = cBuffer(12)
                    gtInfo.iMGPrint = cBuffer(20)
                    gtInfo.iFilmCode = cBuffer(24)
                    gtInfo.iCardCode = cBuffer(26)
                    gtInfo.iStandbyMode = cBuffer(27)
                    gtInfo.iRTTemp = cBuffer(37)
                    gtInfo.iRTSpeedF = cBuffer(38)
                    gtInfo.iRTSpeedB = cBuffer(39)
                    gtInfo.iCFTemp = cBuffer(40)
                    gtInfo.iCFSpeed = cBuffer(41)

                    gtInfo.iPeelWaitTime = cBuffer(43)

                    gtInfo.iKBlackLevel = cBuffer(45)
                    gtInfo.iKBlackMode = cBuffer(46)
                    gtInfo.iA0Level = cBuffer(47)
                    gtInfo.iA1Level = cBuffer(48)
                    gtInfo.iBuzzerMode = cBuffer(49)
                    gtInfo.iPowerSaveMode = cBuffer(50)
                    gtInfo.iFilmQuantity = cBuffer(51)
                    gtInfo.iInkQuantity = cBuffer(52)
                    gtInfo.iCardQuantity = cBuffer(53)
                    gtInfo.iYMCLevel = cBuffer(54)
                    gtInfo.iLCDBackLight = cBuffer(55)
                    gtInfo.iDisplayCounter = cBuffer(58)

                    gtInfo.iSecurityLock = cBuffer(59)

                    gtInfo.iRTSpeedUVF = cBuffer(60)
                    gtInfo.iRTSpeedUVB = cBuffer(61)
                    gtInfo.iBackCooling = cBuffer(62)

                Case 42
                    gtInfo.iISOMode = cBuffer(6)
                    gtInfo.iJISMode = cBuffer(7)

                    gtInfo.iMGRetry = cBuffer(11)

                Case 44
                    gtInfo.iLaminateMode = cBuffer(6)
                    gtInfo.iLamiFilmTypeT = cBuffer(7)
                    gtInfo.iLamiFilmPosT = cBuffer(8)
                    gtInfo.iLamiHRTempT = cBuffer(9)
                    gtInfo.iLamiSpeed = cBuffer(10)
                    gtInfo.iLamiCassette = cBuffer(11)
                    gtInfo.iLamiCoolTime = cBuffer(12)
                    gtInfo.iLamiHRControl = cBuffer(13)
                    gtInfo.iLamiFilmTypeB = cBuffer(18)
                    gtInfo.iLamiFilmPosB = cBuffer(19)
                    gtInfo.iLamiHRTempB = cBuffer(20)

                Case 45                                 'Print Campus
                    ' IPv4 address, mask and gateway take four bytes each, in order, from byte 6
                    ' to byte 17.
                    gtInfo.cIPv4Addr(0) = cBuffer(6)
                    gtInfo.cIPv4Addr(1) = cBuffer(7)
                    gtInfo.cIPv4Addr(2) = cBuffer(8)
                    gtInfo.cIPv4Addr(3) = cBuffer(9)

                    gtInfo.cIPv4NetMask(0) = cBuffer(10)
                    gtInfo.cIPv4NetMask(1) = cBuffer(11)
                    gtInfo.cIPv4NetMask(2) = cBuffer(12)
                    gtInfo.cIPv4NetMask(3) = cBuffer(13)

                    gtInfo.cIPv4Gateway(0) = cBuffer(14)
                    gtInfo.cIPv4Gateway(1) = cBuffer(15)
                    gtInfo.cIPv4Gateway(2) = cBuffer(16)
                    gtInfo.cIPv4Gateway(3) = cBuffer(17)

                    gtInfo.iSessionTimeout = cBuffer(18)
                    gtInfo.iDHCP = cBuffer(19)
                    gtInfo.iHostIF = cBuffer(20)

                    ' Ten name bytes come from bytes 21 to 30. Bytes below &H20, a zero terminator
                    ' included, become spaces, so the stored name is padded to ten bytes with no
                    ' terminator.
                    lTmp = 0
                    For iBit = 21 To 30
                        If cBuffer(iBit) >= &H20 Then
                            gtInfo.cPrinterName(lTmp) = cBuffer(iBit)
                        Else
                            gtInfo.cPrinterName(lTmp) = &H20
                        End If
                        lTmp = lTmp + 1
                    Next

                    gtInfo.iMIPSecMode = cBuffer(31)
                    gtInfo.iMIPSecType = cBuffer(32)
                    gtInfo.iIPv6PrefixLen = cBuffer(33)
                    gtInfo.iIPv6Config = cBuffer(34)

                    lTmp = 0
                    ' Sixteen bytes of IPv6 gateway at 35 to 50, then sixteen of IPv6 address at
                    ' 51 to 66, copied unchanged.
                    For iBit = 35 To 50
                        gtInfo.cIPv6Gateway(lTmp) = cBuffer(iBit)
                        lTmp = lTmp + 1
                    Next iBit

                    lTmp = 0
                    For iBit = 51 To 66
                        gtInfo.cIPv6Addr0(lTmp) = cBuffer(iBit)
                        lTmp = lTmp + 1
                    Next iBit
                Case 24
                    gtInfo.iPrtQuality = cBuffer(6)
                    gtInfo.iOvercoatModeF = cBuffer(10)
                    gtInfo.iOvercoatModeB = cBuffer(11)
                    gtInfo.iCardMatl = cBuffer(12)

                    gtInfo.iLEjectSpeed = cBuffer(14)

                    gtInfo.iOftAntenna = cBuffer(16)

                Case 25
                    gtInfo.iLCDFont = cBuffer(9)

                Case 30
                    gtInfo.iCleanIcon = cBuffer(11)


            End Select

            ' gtInfo.Copy receives gtInfoBK and gtInfo after every decoded page; the failure
            ' branch below reads that same gtInfoBK record back.
            gtInfo.Copy(gtInfoBK, gtInfo)
        Else
            ' Only the fields of the requested page are restored. Page 30, pages 37, 38, 39, 41
            ' and 43, and any other page leave gtInfo as it is.
            Select Case iPage
                Case 35                     'Ink Counter
                    gtInfo.iInkCode = gtInfoBK.iInkCode
                    gtInfo.iSetInkPanel = gtInfoBK.iSetInkPanel

                    gtInfo.sLotNumber = gtInfoBK.sLotNumber
                Case 36                     'Film Counter
                    gtInfo.iTagFilmCode = gtInfoBK.iTagFilmCode
                    gtInfo.iFilmQuantDetail = gtInfoBK.iFilmQuantDetail
                    gtInfo.iSetFilmPanel = gtInfoBK.iSetFilmPanel

                    gtInfo.sFilmLotNumber = gtInfoBK.sFilmLotNumber
                Case 40
                    gtInfo.iHRTempControl = gtInfoBK.iHRTempControl
                    gtInfo.iMGPrint = gtInfoBK.iMGPrint
                    gtInfo.iFilmCode = gtInfoBK.iFilmCode
                    gtInfo.iCardCode = gtInfoBK.iCardCode
                    gtInfo.iStandbyMode = gtInfoBK.iStandbyMode
                    gtInfo.iRTTemp = gtInfoBK.iRTTemp
                    gtInfo.iRTSpeedF = gtInfoBK.iRTSpeedF
                    gtInfo.iRTSpeedB = gtInfoBK.iRTSpeedB
                    gtInfo.iCFTemp = gtInfoBK.iCFTemp
                    gtInfo.iCFSpeed = gtInfoBK.iCFSpeed
                    gtInfo.iPeelWaitTime = gtInfoBK.iPeelWaitTime

                    gtInfo.iKBlackLevel = gtInfoBK.iKBlackLevel
                    gtInfo.iKBlackMode = gtInfoBK.iKBlackMode
                    gtInfo.iA0Level = gtInfoBK.iA0Level
                    gtInfo.iA1Level = gtInfoBK.iA1Level
                    gtInfo.iBuzzerMode = gtInfoBK.iBuzzerMode
                    gtInfo.iPowerSaveMode = gtInfoBK.iPowerSaveMode
                    gtInfo.iFilmQuantity = gtInfoBK.iFilmQuantity
                    gtInfo.iInkQuantity = gtInfoBK.iInkQuantity
                    gtInfo.iCardQuantity = gtInfoBK.iCardQuantity
                    gtInfo.iYMCLevel = gtInfoBK.iYMCLevel
                    gtInfo.iLCDBackLight = gtInfoBK.iLCDBackLight
                    gtInfo.iDisplayCounter = gtInfoBK.iDisplayCounter

                    gtInfo.iSecurityLock = gtInfoBK.iSecurityLock

                    gtInfo.iRTSpeedUVF = gtInfoBK.iRTSpeedUVF
                    gtInfo.iRTSpeedUVB = gtInfoBK.iRTSpeedUVB
                    gtInfo.iBackCooling = gtInfoBK.iBackCooling

                Case 42
                    gtInfo.iISOMode = gtInfoBK.iISOMode
                    gtInfo.iJISMode = gtInfoBK.iJISMode

                    gtInfo.iMGRetry = gtInfoBK.iMGRetry

                Case 44
                    gtInfo.iLaminateMode = gtInfoBK.iLaminateMode
                    gtInfo.iLamiFilmTypeT = gtInfoBK.iLamiFilmTypeT
                    gtInfo.iLamiFilmPosT = gtInfoBK.iLamiFilmPosT
                    gtInfo.iLamiHRTempT = gtInfoBK.iLamiHRTempT
                    gtInfo.iLamiSpeed = gtInfoBK.iLamiSpeed
                    gtInfo.iLamiCassette = gtInfoBK.iLamiCassette
                    gtInfo.iLamiCoolTime = gtInfoBK.iLamiCoolTime
                    gtInfo.iLamiHRControl = gtInfoBK.iLamiHRControl
                    gtInfo.iLamiFilmTypeB = gtInfoBK.iLamiFilmTypeB
                    gtInfo.iLamiFilmPosB = gtInfoBK.iLamiFilmPosB
                    gtInfo.iLamiHRTempB = gtInfoBK.iLamiHRTempB

                Case 45                     'Print  Campas
                    For iBit = 0 To 3
                        gtInfo.cIPv4Addr(iBit) = gtInfoBK.cIPv4Addr(iBit)
                        gtInfo.cIPv4NetMask(iBit) = gtInfoBK.cIPv4NetMask(iBit)
                        gtInfo.cIPv4Gateway(iBit) = gtInfoBK.cIPv4Gateway(iBit)
                    Next
                    gtInfo.iSessionTimeout = gtInfoBK.iSessionTimeout
                    gtInfo.iDHCP = gtInfoBK.iDHCP
                    gtInfo.iHostIF = gtInfoBK.iHostIF

                    ' The name copy stops right after copying a zero byte, so name bytes beyond a
                    ' terminator keep their current gtInfo values.
                    For iBit = 0 To 9
                        gtInfo.cPrinterName(iBit) = gtInfoBK.cPrinterName(iBit)
                        If gtInfo.cPrinterName(iBit) = 0 Then Exit For
                    Next iBit

                    gtInfo.iMIPSecMode = gtInfoBK.iMIPSecMode
                    gtInfo.iMIPSecType = gtInfoBK.iMIPSecType
                    gtInfo.iIPv6PrefixLen = gtInfoBK.iIPv6PrefixLen
                    gtInfo.iIPv6Config = gtInfoBK.iIPv6Config

                    For iBit = 0 To 15
                        gtInfo.cIPv6Gateway(iBit) = gtInfoBK.cIPv6Gateway(iBit)
                        gtInfo.cIPv6Addr0(iBit) = gtInfoBK.cIPv6Addr0(iBit)
                    Next iBit

                Case 24
                    gtInfo.iPrtQuality = gtInfoBK.iPrtQuality
                    gtInfo.iOvercoatModeF = gtInfoBK.iOvercoatModeF
                    gtInfo.iOvercoatModeB = gtInfoBK.iOvercoatModeB
                    gtInfo.iCardMatl = gtInfoBK.iCardMatl

                    gtInfo.iLEjectSpeed = gtInfoBK.iLEjectSpeed

                    gtInfo.iOftAntenna = gtInfoBK.iOftAntenna
                Case 25
                    gtInfo.iLCDFont = gtInfoBK.iLCDFont
                Case 37
                Case 38
                Case 39
                Case 41
                Case 43
            End Select

        End If

        ' Returns the last CXCMD_ModeSense result, with the busy retry already applied.
        GetModeSense = iResult

    End Function

    ''' <summary>
    ''' Builds a Mode Select page in cBuffer from gtInfo and sends it with the usual three-try busy
    ''' retry. Byte 0 holds the page code and byte 1 the number of bytes after the first two. Every
    ''' byte not set from gtInfo is sent as &amp;HFF.
    ''' </summary>
    Function PutModeSelect(ByVal iPage As Integer) As Integer

        Dim lTmp As Integer
        Dim iResult As Integer
        Dim iCount As Integer
        Dim i As Integer
        Dim j As Integer

        Dim iBit As Integer
        Dim cTmp As Integer

        PutModeSelect = 0

        If giPrtMax = 0 Then Exit Function

        Select Case iPage
            Case 40
                ' Page 40 spans bytes 0 to 31: 32 bytes, so byte 1 is &H1E, which is 30.
                For i = 0 To &H1F
                    cBuffer(i) = &HFF
                Next

                cBuffer(0) = iPage
                cBuffer(1) = &H1E
                cBuffer(4) = gtInfo.iRTTemp
                cBuffer(5) = gtInfo.iRTSpeedF
                cBuffer(6) = gtInfo.iRTSpeedB
                cBuffer(7) = gtInfo.iCFTemp
                cBuffer(8) = gtInfo.iCFSpeed
                ' Bytes 2, 3, 9, 10, 20, 25, 26 and 31 go out as &HFF; the other bytes up to 30
                ' carry gtInfo values.
                cBuffer(10) = &HFF
                cBuffer(11) = gtInfo.iMGPrint
                cBuffer(12) = gtInfo.iStandbyMode
                cBuffer(13) = gtInfo.iKBlackLevel
                cBuffer(14) = gtInfo.iKBlackMode
                cBuffer(15) = gtInfo.iA0Level
                cBuffer(16) = gtInfo.iA1Level
                cBuffer(17) = gtInfo.iFilmCode
                cBuffer(18) = gtInfo.iHRTempControl
                cBuffer(19) = gtInfo.iCardCode
                cBuffer(21) = gtInfo.iBuzzerMode
                cBuffer(22) = gtInfo.iPowerSaveMode
                cBuffer(23) = gtInfo.iYMCLevel
                cBuffer(24) = gtInfo.iLCDBackLight
                cBuffer(27) = gtInfo.iDisplayCounter

                cBuffer(28) = gtInfo.iRTSpeedUVF
                cBuffer(29) = gtInfo.iRTSpeedUVB
                cBuffer(30) = gtInfo.iBackCooling
            ' Page 42 is 10 bytes with length 8. Only bytes 2, 3 and 7 carry values, each four
            ' below its sense offset: iISOMode read at 6 is written at 2.
            Case 42
                For i = 0 To 9
                    cBuffer(i) = &HFF
                Next

                cBuffer(0) = iPage
                cBuffer(1) = 8
                cBuffer(2) = gtInfo.iISOMode
                cBuffer(3) = gtInfo.iJISMode
                cBuffer(7) = gtInfo.iMGRetry

            ' Page 44 is 24 bytes with length 22, laid out as the sense page shifted down by four:
            ' iLaminateMode read at byte 6 is written at byte 2. iLamiCassette, read at sense byte
            ' 11, has no byte here and goes out as &HFF at byte 7.
            Case 44
                For i = 0 To 23
                    cBuffer(i) = &HFF
                Next

                cBuffer(0) = iPage
                cBuffer(1) = 22
                cBuffer(2) = gtInfo.iLaminateMode
                cBuffer(3) = gtInfo.iLamiFilmTypeT
                cBuffer(4) = gtInfo.iLamiFilmPosT
                cBuffer(5) = gtInfo.iLamiHRTempT
                cBuffer(6) = gtInfo.iLamiSpeed
                cBuffer(8) = gtInfo.iLamiCoolTime
                cBuffer(9) = gtInfo.iLamiHRControl
                cBuffer(14) = gtInfo.iLamiFilmTypeB
                cBuffer(15) = gtInfo.iLamiFilmPosB
                cBuffer(16) = gtInfo.iLamiHRTempB

            ' Page 45 is 80 bytes with length 78, again four bytes lower than the sense reply: the
            ' IPv4 address sits at 2 to 5 here and at 6 to 9 there.
            Case 45                                 'Print Campas
                For i = 0 To 79
                    cBuffer(i) = &HFF
                Next

                cBuffer(0) = iPage
                cBuffer(1) = 78

                cBuffer(2) = gtInfo.cIPv4Addr(0)
                cBuffer(3) = gtInfo.cIPv4Addr(1)
                cBuffer(4) = gtInfo.cIPv4Addr(2)
                cBuffer(5) = gtInfo.cIPv4Addr(3)

                cBuffer(6) = gtInfo.cIPv4NetMask(0)
                cBuffer(7) = gtInfo.cIPv4NetMask(1)
                cBuffer(8) = gtInfo.cIPv4NetMask(2)
                cBuffer(9) = gtInfo.cIPv4NetMask(3)

                cBuffer(10) = gtInfo.cIPv4Gateway(0)
                cBuffer(11) = gtInfo.cIPv4Gateway(1)
                cBuffer(12) = gtInfo.cIPv4Gateway(2)
                cBuffer(13) = gtInfo.cIPv4Gateway(3)

                cBuffer(14) = gtInfo.iSessionTimeout
                cBuffer(15) = gtInfo.iDHCP
                cBuffer(16) = gtInfo.iHostIF

                ' Name bytes below &H20, such as a zero terminator, are sent as spaces, so the
                ' name always fills ten bytes.
                lTmp = 0
                For iBit = 17 To 26
                    If gtInfo.cPrinterName(lTmp) >= &H20 Then
                        cBuffer(iBit) = gtInfo.cPrinterName(lTmp)
                    Else
                        cBuffer(iBit) = &H20
                    End If
                    lTmp = lTmp + 1
                Next

                ' iMIPSecType has no byte here; byte 28 and bytes 63 to 79 go out as &HFF.
                cBuffer(27) = gtInfo.iMIPSecMode
                cBuffer(29) = gtInfo.iIPv6PrefixLen
                cBuffer(30) = gtInfo.iIPv6Config

                lTmp = 0
                For iBit = 31 To 46
                    cBuffer(iBit) = gtInfo.cIPv6Gateway(lTmp)
                    lTmp = lTmp + 1
                Next iBit

                lTmp = 0
                For iBit = 47 To 62
                    cBuffer(iBit) = gtInfo.cIPv6Addr0(lTmp)
                    lTmp = lTmp + 1
                Next iBit


            ' Page 24 is 20 bytes with length 18; iPrtQuality, for example, read from sense byte
            ' 6, is written to byte 2.
            Case 24
                For i = 0 To 19
                    cBuffer(i) = &HFF
                Next

                cBuffer(0) = iPage
                cBuffer(1) = 18
                cBuffer(2) = gtInfo.iPrtQuality
                cBuffer(6) = gtInfo.iOvercoatModeF
                cBuffer(7) = gtInfo.iOvercoatModeB
                cBuffer(8) = gtInfo.iCardMatl
                cBuffer(10) = gtInfo.iLEjectSpeed
                cBuffer(12) = gtInfo.iOftAntenna
            ' Page 25 is 26 bytes with length 24; only byte 5 carries a value, iLCDFont from sense
            ' byte 9.
            Case 25
                For i = 0 To 25
                    cBuffer(i) = &HFF
                Next

                cBuffer(0) = iPage
                cBuffer(1) = 24
                cBuffer(5) = gtInfo.iLCDFont
            ' Pages 41 and 43, and any page without a branch, send cBuffer as the previous command
            ' left it.
            Case 41
            Case 43
        End Select

        ' Same busy retry as the other wrappers; zero or a negative result ends it at once.
        For iCount = 1 To 3

            iResult = CXCMD_ModeSelect(giSlot, giScsi, 1, iPage, cBuffer(0))

            If iResult <= 0 Then Exit For

            Wait_PrinterBusy()

        Next iCount

        PutModeSelect = iResult

    End Function

    ''' <summary>
    ''' Reads one of three buffers chosen by iPage. Page 96 gives the job owner and document names
    ''' in gsOwnerName and gsDocName, &amp;H70 the six-byte MAC address, and &amp;HA0 the IPsec
    ''' setting. Any other page sends nothing and returns 0.
    ''' </summary>
    Function GetReadBuffer(ByVal iPage As Integer) As Integer


        Dim iResult As Integer
        Dim iCount As Integer
        Dim i As Short
        Dim lTmp As Integer

        Dim s As String
        Dim sTmp As String

        GetReadBuffer = 0

        If giPrtMax = 0 Then Exit Function

        Select Case iPage
            Case 96
                ' The 48 words are zeroed first, so a call that writes nothing leaves both names
                ' empty, which sets giJobMax to 0 below. Decoding does not depend on the command's
                ' result.
                For i = 0 To 47
                    wBuffer(i) = 0
                Next

                For iCount = 1 To 3
                    iResult = CXCMD_JobInfo(giSlot, giScsi, 2, iPage, wBuffer(0), 0, 96)

                    If iResult <= 0 Then Exit For

                    Wait_PrinterBusy()

                Next iCount

                ' ReDim without Preserve drops any names from earlier reads, leaving one empty
                ' slot in each array.
                ReDim gsOwnerName(0)
                ReDim gsDocName(0)

                s = ""
                ' Words 0 to 15 hold up to 16 UTF-16 characters of the owner name, and words 16 to
                ' 47 up to 32 of the document name. Each ends at a zero word.
                For i = 0 To 15
                    If wBuffer(i) = 0 Then Exit For
                    s = s & ChrW(wBuffer(i))
                Next i
                gsOwnerName(0) = s
                s = ""

                For i = 16 To 47
                    If wBuffer(i) = 0 Then Exit For
                    s = s & ChrW(wBuffer(i))
                Next i
                gsDocName(0) = s

                ' At most one job is reported this way: giJobMax becomes 1 when either name is
                ' present, 0 when both are empty.
                If Len(gsOwnerName(0)) = 0 And Len(gsDocName(0)) = 0 Then
                    giJobMax = 0
                Else
                    giJobMax = 1
                End If

            Case &H70
                ' The six bytes are cleared first, so a read that writes nothing yields an
                ' all-zero MAC address.
                For i = 0 To 5
                    cBuffer(i) = 0
                Next

                For iCount = 1 To 3

                    iResult = CXCMD_ReadBuffer(giSlot, giScsi, 2, iPage, cBuffer(0), 0, 6)

                    If iResult <= 0 Then Exit For

                    Wait_PrinterBusy()

                Next iCount

                For i = 0 To 5
                    gtInfo.cMACAddr(i) = cBuffer(i)
                Next

            Case &HA0                       'IpSec Inquiry       
                cBuffer(0) = 0

                For iCount = 1 To 3

                    iResult = CXCMD_ReadBuffer(giSlot, giScsi, 2, iPage, cBuffer(0), 0, 4)

                    If iResult <= 0 Then Exit For

                    Wait_PrinterBusy()

                Next iCount

                ' A zero first byte means IPsec is off. Any other value is kept as the type and
                ' turns the mode on, even after a failed read.
                If cBuffer(0) = 0 Then
                    gtInfo.iIPSecMode = 0                   'IpSec Disable

                    gtInfo.iIPSecType = 0

                Else
                    gtInfo.iIPSecMode = 1                   'IpSec Enable
                    gtInfo.iIPSecType = cBuffer(0)
                End If


        End Select


        GetReadBuffer = iResult

    End Function

    ''' <summary>
    ''' Reads a Log Sense page and, when it succeeds and echoes the page code in byte 0, stores its
    ''' 32-bit counters in gtInfo. Page 56 gives five counters at 8-byte spacing, offsets 8 to 40,
    ''' and page 58 gives two. Other pages are fetched but not decoded.
    ''' </summary>
    Function GetLogSense(ByVal iPage As Integer) As Integer


        Dim lTmp As Integer
        Dim iResult As Integer
        Dim iCount As Integer


        GetLogSense = 0

        If giPrtMax = 0 Then Exit Function

        For iCount = 1 To 3

            iResult = CXCMD_LogSense(giSlot, giScsi, iPage, cBuffer(0))

            If iResult <= 0 Then Exit For

            If giSnsRetry = 0 Then Exit For

            Wait_PrinterBusy()

        Next iCount

        If iResult = 0 Then
            ' Unlike GetModeSense, the page code is checked at byte 0. A mismatch returns 0, and a
            ' mismatch or a failure leaves gtInfo untouched, with no restore from gtInfoBK.
            If iPage <> cBuffer(0) Then Exit Function

            Select Case iPage
                Case 56
                    gtInfo.iTotalCount = BytesToInt32(cBuffer, 8)
                    gtInfo.iFreeCount = BytesToInt32(cBuffer, 16)
                    gtInfo.iHeadCount = BytesToInt32(cBuffer, 24)
                    gtInfo.iCleanCount = BytesToInt32(cBuffer, 32)
                    gtInfo.iErrorCount = BytesToInt32(cBuffer, 40)
                Case 58
                    gtInfo.iLamiTotalCount = BytesToInt32(cBuffer, 8)
                    gtInfo.iLamiCleanCount = BytesToInt32(cBuffer, 16)
            End Select

        End If

        GetLogSense = iResult

    End Function

    ''' <summary>
    ''' Sends iDataLen bytes, starting at the element passed as pcBuffer, to write-buffer page
    ''' iPage, between two diagnostic commands. The first diagnostic must return 0 or nothing is
    ''' written. The closing diagnostic runs only after the write returns 0, and its result is
    ''' returned.
    ''' </summary>
    Function DownLoadData(ByRef pcBuffer As Byte, ByVal iPage As Integer, ByVal iDataLen As Integer) As Integer


        Dim lTmp As Integer
        Dim iResult As Integer
        Dim iCount As Integer


        DownLoadData = 0

        ' With no printer listed, returns -150994946, the same value the network functions below
        ' give in that case, rather than the 0 most functions here return.
        If giPrtMax = 0 Then DownLoadData = -150994946 : Exit Function

        iResult = CXCMD_SendDiagnostic(giSlot, giScsi, &H10, &H1000, 0)

        If iResult Then DownLoadData = iResult : Exit Function

        ' The wait cursor covers only the write and its retries, and it is reset before the result
        ' is checked, so a failed write does not leave it on.
        Cursor.Current = Cursors.WaitCursor


        For iCount = 1 To 3

            iResult = CXCMD_WriteBuffer(giSlot, giScsi, 2, iPage, pcBuffer, 0, iDataLen)

            If iResult <= 0 Then Exit For

            Wait_PrinterBusy()

        Next iCount

        Cursor.Current = Cursors.Default

        If iResult Then DownLoadData = iResult : Exit Function

        ' &H8000S is a Short literal, so the value passed is -32768, not 32768.
        iResult = CXCMD_SendDiagnostic(giSlot, giScsi, &H16, &H8000S, 0)

        DownLoadData = iResult

    End Function

    ''' <summary>
    ''' Writes the IPsec mode as the first of four bytes to buffer &amp;HA0, the buffer that
    ''' GetIPSecMode and GetReadBuffer read; the other three bytes are zero. gtInfo is not updated
    ''' here.
    ''' </summary>
    Function SetIPSecMode(ByVal iIPSecMode As Integer) As Integer

        Dim lTmp As Integer
        Dim iResult As Integer
        Dim iCount As Integer
        Dim pcBuff(3) As Byte

        If giPrtMax = 0 Then
            SetIPSecMode = -150994946
            Exit Function
        End If

        ' iIPSecMode must fit in a byte, 0 to 255; a larger value raises an overflow exception on
        ' this assignment.
        pcBuff(0) = iIPSecMode
        pcBuff(1) = 0
        pcBuff(2) = 0
        pcBuff(3) = 0

        For iCount = 1 To 3

            iResult = CXCMD_WriteBuffer(giSlot, giScsi, 2, &HA0, pcBuff(0), 0, 4)

            If iResult <= 0 Then Exit For

            Wait_PrinterBusy()

        Next iCount

        SetIPSecMode = iResult

    End Function

    ''' <summary>
    ''' Reads buffer &amp;HA0 into a local four-byte array. Only a zero result updates iIPSecMode,
    ''' iIPSecType and giPrevIPSecMode; GetReadBuffer(&amp;HA0) decodes the same byte but updates
    ''' gtInfo whatever the result.
    ''' </summary>
    Function GetIPSecMode() As Integer

        Dim lTmp As Integer
        Dim iResult As Integer
        Dim iCount As Integer
        Dim pcBuff(3) As Byte

        If giPrtMax = 0 Then
            GetIPSecMode = -150994946
            Exit Function
        End If

        pcBuff(0) = 0
        pcBuff(1) = 0
        pcBuff(2) = 0
        pcBuff(3) = 0

        For iCount = 1 To 3

            iResult = CXCMD_ReadBuffer(giSlot, giScsi, 2, &HA0, pcBuff(0), 0, 4)

            If iResult <= 0 Then Exit For

            Wait_PrinterBusy()

        Next iCount

        If iResult = 0 Then

            If pcBuff(0) = 0 Then
                gtInfo.iIPSecMode = 0
                gtInfo.iIPSecType = 0
            Else
                gtInfo.iIPSecMode = 1
                gtInfo.iIPSecType = pcBuff(0)
            End If
            ' The mode just read is also kept in giPrevIPSecMode, which changes only on a
            ' successful read.
            giPrevIPSecMode = gtInfo.iIPSecMode

        End If

        GetIPSecMode = iResult


    End Function

    ''' <summary>
    ''' On interface 0, sends a Log Select with the usual retry. On interface 1, calls
    ''' PutNetworkCounter, which writes four zero bytes to setting items 50 and 54. gtInfo keeps the
    ''' old counts until they are read again.
    ''' </summary>
    Function ClearFreeCounter() As Integer


        Dim iCount As Integer
        Dim iResult As Integer

        ClearFreeCounter = 0

        If giPrtMax = 0 Then Exit Function

        If (giPrinterSelectIF = 0) Then
            For iCount = 1 To 3

                iResult = CXCMD_LogSelect(giSlot, giScsi, 0)

                If iResult <= 0 Then Exit For

                Wait_PrinterBusy()

            Next iCount
        End If

        If (giPrinterSelectIF = 1) Then iResult = PutNetworkCounter()

        ClearFreeCounter = iResult

    End Function

    ''' <summary>
    ''' Refreshes counters in gtInfo: log page 56 on interface 0, which yields five counters, or
    ''' status items 30 and 35 on interface 1, which yield only the free and error counts.
    ''' </summary>
    Function GetFreeCounter() As Integer

        Dim iResult As Integer


        GetFreeCounter = 0

        If giPrtMax = 0 Then Exit Function

        If (giPrinterSelectIF = 0) Then iResult = GetLogSense(56)

        If (giPrinterSelectIF = 1) Then iResult = GetNetworkCounter()

        GetFreeCounter = iResult

    End Function

    ''' <summary>
    ''' Returns the printer's status pair in iError and iPrinterStatus, and the laminator pair in
    ''' giLamiResult and giLamiStatus. It also decides when the printer is gone: several results set
    ''' giPrtMax to 0, and the rest of the module then skips the printer until GetScanPrinter runs
    ''' again.
    ''' </summary>
    Sub GetPrinterStatus(ByRef iError As Integer, ByRef iPrinterStatus As Integer)

        Dim lTmp As Integer
        Dim iResult As Integer
        Dim iStatus As Integer
        Dim iSubResult As Integer
        Dim iSubStatus As Integer

        Dim iRes As Integer
        Dim iInit As Integer
        Dim sTmp As String

        Dim i As Integer
        Dim iCount As Integer
        Dim iDataType As Integer

        Dim iLamiResult As Integer
        Dim iLamiStatus As Integer

        Dim pcReason() As Byte
        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer

        On Error GoTo ERR_Renamed

        If giPrtMax = 0 Then iError = -150994946 : iPrinterStatus = 0 : Exit Sub


        If (giPrinterSelectIF = 0) Then
            ' Test Unit Ready runs only on interface 0; on interface 1, giResult keeps its
            ' previous value.
            giResult = CXCMD_TestUnitReady(giSlot, giScsi)

            ' Negating the error and masking off the low 16 bits leaves its upper half. giResult =
            ' -&H2010005 gives &H2010005, then &H2010000, which matches the first value tested
            ' below and drops the printer.
            iTmp = -giResult And &HFFFF0000

            If (iTmp = &H2010000 Or iTmp = &H2020000 Or giResult = -&H2000004 Or giResult = -150994946) Then giPrtMax = 0
        End If


        ' These defaults are what the caller receives if giPrtMax is now 0; on interface 1 they
        ' are simply the previous giResult and giStatus.
        iError = giResult
        iPrinterStatus = giStatus

        If giPrtMax = 0 Then Exit Sub

        If (giPrinterSelectIF = 0) Then
            ' This loop works the other way round from the command retries. A nonzero result ends
            ' it, while a zero result is followed by DoEvents and another try, three calls at
            ' most. iResult is not returned; the caller gets iStatus and iSubStatus from the last
            ' call.
            For iCount = 1 To 3

                iResult = CXCMD_GetPrinterStatus(giSlot, giScsi, iStatus, iSubStatus, iLamiResult, iLamiStatus)


                If (iResult) Then

                    ' A laminator status of &HFF turns the laminator result into a negative code:
                    ' iLamiResult 3 becomes -&H5000003, and the status becomes 0.
                    If (iLamiStatus = &HFF) Then

                        iLamiResult = -(&H5000000 + iLamiResult)

                        iLamiStatus = 0

                    End If

                    Exit For

                End If


                System.Windows.Forms.Application.DoEvents()

            Next iCount
        End If

        If (giPrinterSelectIF = 1) Then

            ' The outputs start at zero, so items missing from the reply read as 0.
            iStatus = 0

            iSubStatus = 0

            iLamiResult = 0
            iLamiStatus = 0

            ' One status flush asks for items 1 and 62, which the parser below turns into the
            ' printer pair and the laminator pair.
            iResult = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

            iResult = U_Set1stPrinterInfo(1, cPrinterInfo(0))
            iResult = U_SetNextPrinterInfo(62, cPrinterInfo(0))

            ' Sequence numbers run from 1 to 32767 and wrap: 32767 Mod 32767 is 0, so the next
            ' number is 1, and zero is never sent.
            giSeqNumber = (giSeqNumber Mod 32767) + 1

            iSeqNumber = giSeqNumber
            iSeqNumberReq = giSeqNumber

            ' A failed flush keeps giNetErrorCode as iSubStatus; the close step checks it when
            ' iStatus is -2.
            iResult = P_FlushStatusReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0)

            If (iResult < 0) Then iStatus = iResult : iSubStatus = giNetErrorCode : GoTo SKP_NTWKSTS

            iReplyTMO = 300
            iResult = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)

            ' Result codes: a negative reply result is kept, a positive one becomes -6, and a
            ' reply carrying another sequence number becomes -16.
            If (iResult < 0) Then iStatus = iResult : GoTo SKP_NTWKSTS

            If (iResult > 0) Then iStatus = -6 : GoTo SKP_NTWKSTS

            If (iSeqNumberReq <> iSeqNumber) Then iStatus = -16 : GoTo SKP_NTWKSTS

            ' Each reply entry is a page code byte, a length byte, a data code byte and then data.
            ' An entry takes length + 2 bytes, so iOffset advances by iLenCode + 2.
            iOffset = 0

            For i = 0 To iReplyDataLen - 1

                ' The three header bytes, offset to offset + 2, must lie inside cReplyBuf before
                ' they are read.
                If Not ReplyEntryFits(iOffset, 2) Then Exit For

                iPageCode = cReplyBuf(iOffset + 0)
                iLenCode = cReplyBuf(iOffset + 1)
                iDataCode = cReplyBuf(iOffset + 2)

                ' The entry must fit up to offset + iLenCode + 1, and at least up to offset + 6,
                ' because case 1 reads that far. With iLenCode 2, the check still covers offset +
                ' 6.
                If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

                Select Case iPageCode
                    Case 1
                        ' &HFF in byte 3 marks an error, and the next three bytes form its code:
                        ' 2, 1 and 5 give -(&H1000000 + &H20000 + &H100 + 5) = -&H1020105. Any
                        ' other byte 3 is the status itself.
                        If (cReplyBuf(iOffset + 3) <> &HFF) Then
                            iStatus = 0
                            iSubStatus = cReplyBuf(iOffset + 3)
                        Else
                            iStatus = -(&H1000000 + cReplyBuf(iOffset + 4) * &H10000 + cReplyBuf(iOffset + 5) * &H100 + cReplyBuf(iOffset + 6))
                            iSubStatus = 0
                        End If
                    Case 62
                        If (cReplyBuf(iOffset + 3) <> &HFF) Then
                            iLamiResult = 0
                            iLamiStatus = cReplyBuf(iOffset + 3)
                        Else
                            iLamiResult = -(&H5000000 + cReplyBuf(iOffset + 4))
                            iLamiStatus = 0
                        End If
                End Select

                ' i moves by iLenCode + 1 here and by 1 at Next, iLenCode + 2 in all. That keeps
                ' it equal to iOffset, so the loop ends once the offset passes iReplyDataLen. An
                ' entry of length 4 at offset 0 moves both to 6.
                iOffset = iOffset + iLenCode + 2
                i = i + iLenCode + 1


            Next


' Every exit of the network path arrives here. The checks below run only when a handle is open, so
' a zero ghUDPCCB also skips the error counting.
SKP_NTWKSTS:
            ' Close the socket.
            If ghUDPCCB Then

                iRes = P_Close(ghUDPCCB, iNetErrorCode)

                ghUDPCCB = 0
                ' Status -2 with one of these sub-codes drops the printer at once. The large
                ' negative status that replaces it lies outside -16 to -1, so the next check
                ' resets the error count.
                If (iStatus = -2) Then
                    If (iSubStatus = 10049 Or iSubStatus = 10050 Or iSubStatus = 10051 Or iSubStatus = 10060 Or iSubStatus = 10064 Or iSubStatus = 10065) Then
                        iStatus = -150994946
                        giPrtMax = 0
                    End If

                End If
                ' Transient errors from -16 to -1 are absorbed three times in a row by reporting
                ' the previous giResult and giStatus instead. The fourth consecutive one drops the
                ' printer. Any other status resets the count.
                If (iStatus >= -16) And (iStatus < 0) Then
                    giNetErrorCount += 1
                    If (giNetErrorCount > 3) Then
                        iStatus = -150994946
                        giPrtMax = 0
                    Else
                        iStatus = giResult
                        iSubStatus = giStatus
                    End If
                Else
                    giNetErrorCount = 0
                End If

            End If

        End If

        iError = iStatus
        iPrinterStatus = iSubStatus
        giLamiResult = iLamiResult
        giLamiStatus = iLamiStatus

        Exit Sub

' Any runtime error drops the printer; iError and iPrinterStatus keep whatever was last assigned
' to them.
ERR_Renamed:
        Err.Clear()   ' Clear the error.
        giPrtMax = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the printer list from scratch: first an optional directly addressed network
    ''' printer, then up to ten USB units, then the printers answering a network search. It fills
    ''' gtScanPrinter, sets giPrtMax to the count, reloads Combo0 and Combo7_1, and writes a code
    ''' for each Combo7_1 row into giDeviceList. The return value is whatever the last stage to
    ''' assign it left.
    ''' </summary>
    Function GetScanPrinter() As Integer

        Dim i As Integer
        Dim iResult As Integer
        Dim lTmp As Integer
        Dim lHandle As Integer
        Dim iCount As Integer

        Dim iSlot As Integer
        Dim iScsi As Integer
        Dim iCnt As Integer


        Dim iRes As Integer
        Dim iInfoCount As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult2 As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim s As String
        Dim sv(3) As String
        Dim bDispOK As Boolean


        Dim iCntMax As Integer
        Dim iCntIdx As Integer

        Dim bShowIP As Boolean
        Dim bShowIPhead As Boolean


        On Error GoTo ERR_Renamed

        GetScanPrinter = 0

        ' With giPrtMax cleared, calls that test it skip the printer until this scan has filled
        ' the list again; giScanRunning stays 1 until the end of this function.
        giPrtMax = 0
        giScanRunning = 1   ' Set scanning is running.

        ' The list restarts with one initialized entry. The first printer found fills it, and each
        ' later one grows the array by one.
        ReDim gtScanPrinter(0)
        gtScanPrinter(0).Initialize()

        ' The direct printer is queried through GetNetworkPrinterName, which does not test
        ' giPrtMax, so the query works while giPrtMax is still 0.
        If (gbNETdll And giScanDirect) Then

            gbIPv6 = CBool(giScanIPv6)

            iResult = GetNetworkPrinterName()

            If (iResult >= 0) Then

                ' Type 2 marks the direct entry; the device-list pass below recognises it by this
                ' code in giDeviceList(0).
                gtScanPrinter(giPrtMax).iType = 2

                If giScanIPv6 Then

                    For iCount = 0 To 15
                        gtScanPrinter(giPrtMax).cIPv6Addr(iCount) = gcIPAddr(iCount)
                    Next iCount

                    s = ""
                    IPv6ToString(gcIPAddr, s)

                    For iCount = 0 To 3
                        ' IPv6 entries carry a zero IPv4 address, and IPv4 entries leave cIPv6Addr
                        ' as Initialize left it.
                        gtScanPrinter(giPrtMax).cIPv4Addr(iCount) = 0
                    Next iCount

                Else

                    For iCount = 0 To 3
                        gtScanPrinter(giPrtMax).cIPv4Addr(iCount) = gcIPAddr(iCount)
                    Next iCount

                    s = ""
                    IPv4ToString(gcIPAddr, s)

                End If

                gtScanPrinter(giPrtMax).sComboName = s

                ' The name is the one GetNetworkPrinterName has just stored in gtInfo, up to ten
                ' bytes ending at a zero.
                s = ""
                For iCount = 0 To 9
                    If gtInfo.cPrinterName(iCount) = 0 Then Exit For
                    s = s & Chr(gtInfo.cPrinterName(iCount))
                Next iCount

                gtScanPrinter(giPrtMax).sPrinterName = s

                giPrtMax += 1
            Else
                GetScanPrinter = iResult
            End If
        End If


        If (gbUSBdll) Then

            iSlot = 0
            iScsi = 0

            ' Up to ten USB units are probed, the first with CXCMD_ScanPrinter and later ones with
            ' CXCMD_ScanPrinterNext, each with the busy retry. The iSlot and iScsi each probe
            ' leaves are stored in the new entry.
            For iCnt = 0 To 9

                If (iCnt = 0) Then
                    For iCount = 1 To 3
                        GetScanPrinter = CXCMD_ScanPrinter(iSlot, iScsi)
                        If (GetScanPrinter <= 0) Then Exit For
                        Wait_PrinterBusy()
                    Next iCount
                Else
                    For iCount = 1 To 3
                        GetScanPrinter = CXCMD_ScanPrinterNext(iSlot, iScsi)
                        If (GetScanPrinter <= 0) Then Exit For
                        Wait_PrinterBusy()
                    Next iCount
                    ' From ScanPrinterNext, -150994946 ends the search normally with result 0; any
                    ' other nonzero result ends it with that result kept.
                    If (GetScanPrinter = -150994946) Then GetScanPrinter = 0 : Exit For
                End If

                If (GetScanPrinter) Then Exit For


                ' The first entry reuses element 0. Each later one appends an initialized element,
                ' so the new element's index always equals giPrtMax.
                If (giPrtMax) Then

                    iCntIdx = UBound(gtScanPrinter) + 1


                    ReDim Preserve gtScanPrinter(iCntIdx)

                    gtScanPrinter(iCntIdx).Initialize()

                End If

                gtScanPrinter(giPrtMax).iType = 0
                gtScanPrinter(giPrtMax).iSlot = iSlot
                gtScanPrinter(giPrtMax).iSCSI = iScsi
                ' Units are numbered from 1: SCSI id 0 gives "USB:Unit1". Trim removes the leading
                ' space that Str puts before a positive number.
                gtScanPrinter(giPrtMax).sComboName = "USB:Unit" & Trim(Str(iScsi + 1))

                giPrtMax += 1

            Next iCnt

        End If


        If (gbNETdll) Then

            iResult = U_OpenPrinterList(gpPrinterList)

            ' Successive scans pass 3000, 1000 and then 500 as the last argument of
            ' P_RefreshPrinterList, cycling giScanTmoFlg through 0, 1 and 2.
            If (giScanTmoFlg = 0) Then
                iCntMax = 3000 : giScanTmoFlg = 1
            ElseIf (giScanTmoFlg = 1) Then
                iCntMax = 1000 : giScanTmoFlg = 2
            Else
                iCntMax = 500 : giScanTmoFlg = 0
            End If

            iResult = P_RefreshPrinterList(giScanIPv6, gpPrinterList, giNetErrorCode, iCntMax)

            If (iResult < 0) Then
                GetScanPrinter = iResult
            Else

                iPValue = 0
                ' The list is read in two steps: its size into iPValue, then the data into
                ' gtPrinterList using that size.
                iResult = U_GetPrinterListSize(gpPrinterList, iPValue)

                iResult = U_GetPrinterListData(gpPrinterList, gtPrinterList, iPValue)


                If (iResult) Then
                    GetScanPrinter = iResult
                Else

                    GetScanPrinter = 0
                    iInfoCount = gtPrinterList.iInfoCount

                    If (iInfoCount <> 0) Then

                        gbIPv6 = CBool(giScanIPv6)

                        For i = 0 To iInfoCount - 1

                            If (giPrtMax) Then

                                iCntIdx = UBound(gtScanPrinter) + 1

                                ReDim Preserve gtScanPrinter(iCntIdx)

                                gtScanPrinter(iCntIdx).Initialize()

                            End If

                            gtScanPrinter(giPrtMax).iType = 1


                            If (giScanIPv6) Then    ' Save an IPv6 address.

                                For iCnt = 0 To 15
                                    gtScanPrinter(giPrtMax).cIPv6Addr(iCnt) = gtPrinterList.tInfo(i).cIPv6Addr1(iCnt)
                                Next iCnt

                                ' Check whether the first IP address is a linklocal IP address(fe80::/16).
                                If (gtScanPrinter(giPrtMax).cIPv6Addr(0) = &HFE) And (gtScanPrinter(giPrtMax).cIPv6Addr(1) = &H80) Then
                                    ' The link-local test above compares only the first two bytes.
                                    ' If the second address has any nonzero byte, the loop exits
                                    ' early with iCnt below 16 and that address replaces the
                                    ' first. An all-zero second address leaves iCnt at 16 and
                                    ' keeps the first.
                                    For iCnt = 0 To 15
                                        If (gtPrinterList.tInfo(i).cIPv6Addr2(iCnt)) Then Exit For
                                    Next iCnt
                                    If (iCnt < 16) Then
                                        For iCnt = 0 To 15
                                            gtScanPrinter(giPrtMax).cIPv6Addr(iCnt) = gtPrinterList.tInfo(i).cIPv6Addr2(iCnt)
                                        Next iCnt
                                    End If
                                End If

                                For iCnt = 0 To 3
                                    gtScanPrinter(giPrtMax).cIPv4Addr(iCnt) = 0
                                Next iCnt

                            Else

                                For iCnt = 0 To 3
                                    gtScanPrinter(giPrtMax).cIPv4Addr(iCnt) = gtPrinterList.tInfo(i).cIPAddr(iCnt)
                                Next iCnt

                            End If


                            ' Names are taken up to ten bytes or the first zero byte; the combo
                            ' shows them after "NET:".
                            s = ""
                            For iCnt = 0 To 9
                                If gtPrinterList.tInfo(i).cPrinterName(iCnt) = 0 Then Exit For
                                s = s & Chr(gtPrinterList.tInfo(i).cPrinterName(iCnt))

                            Next iCnt


                            gtScanPrinter(giPrtMax).sPrinterName = s
                            gtScanPrinter(giPrtMax).sComboName = "NET:" & s

                            giPrtMax += 1

                        Next i

                    End If

                End If

            End If


            ' The list opened at the start of this branch is freed on every path through it.
            iResult = U_FreePrinterList(gpPrinterList)


        End If

        MainForm.Combo0.Items.Clear()
        MainForm.Combo7_1.Items.Clear()


        iCnt = 0
        ' With nothing found, Combo0 is disabled and both lists show "No Printer", coded 10 in
        ' giDeviceList.
        If (giPrtMax <= 0) Then


            MainForm.Combo0.Enabled = False

            MainForm.Combo0.Items.Add("No Printer")
            MainForm.Combo7_1.Items.Add("No Printer")

            giDeviceList(iCnt) = 10
            iCnt = iCnt + 1

        Else

            MainForm.Combo0.Enabled = True

            iCntMax = giPrtMax - 1
            giPrtIdx = 0
            ' Rows of Combo7_1 line up with giDeviceList, and each printer row stores its entry
            ' type: 0 USB, 1 network, 2 direct. iCnt stops at 30, so any rows past that share the
            ' last slot.
            While (giPrtIdx <= iCntMax)
                MainForm.Combo0.Items.Add(gtScanPrinter(giPrtIdx).sComboName)
                MainForm.Combo7_1.Items.Add(gtScanPrinter(giPrtIdx).sComboName)

                giDeviceList(iCnt) = gtScanPrinter(giPrtIdx).iType

                If (iCnt < 30) Then iCnt += 1

                giPrtIdx += 1

            End While


        End If


        If (gbNETdll) Then

            bDispOK = False
            bShowIPhead = False

            ' iResult is reused as the address length, 16 bytes for IPv6 or 4 for IPv4. A stored
            ' direct address is listed only when the length in its column 16 matches the family
            ' searched, also when no network printer answered the search.
            gbIPv6 = CBool(giScanIPv6)
            If (gbIPv6) Then
                iResult = 16
            Else
                iResult = 4
            End If

            ' Up to ten stored direct addresses are checked, one per row of gcDirectIP.
            For i = 0 To 9

                If (gcDirectIP(i, 16) = iResult) Then

                    ' If the first entry is the direct printer and its address equals this stored
                    ' one, the stored index is recorded as 100 + i in giDeviceList(0) and no new
                    ' row is added. A For loop that finishes normally leaves iCount at the length,
                    ' 4 or 16, which marks the match.
                    If (giDeviceList(0) = 2) Then

                        For iCount = 0 To iResult - 1
                            If gcIPAddr(iCount) <> gcDirectIP(i, iCount) Then iCount = -1 : Exit For
                        Next iCount

                        If (iCount >= 0) Then
                            giDeviceList(0) = 100 + i
                            bDispOK = True
                        End If

                    Else
                        iCount = -1
                    End If

                    ' Each stored address not matched that way is added, as text, to Combo7_1 only
                    ' and coded 200 + i. The first such row is preceded by a separator coded 11.
                    If (iCount < 0) Then
                        If (gbIPv6) Then
                            For iCount = 0 To 15
                                pcDataBuff(iCount) = gcDirectIP(i, iCount)
                            Next iCount

                            s = ""
                            IPv6ToString(pcDataBuff, s)

                        Else
                            For iCount = 0 To 3
                                pcDataBuff(iCount) = gcDirectIP(i, iCount)
                            Next iCount

                            s = ""
                            IPv4ToString(pcDataBuff, s)

                        End If
                        If (bShowIPhead = False) Then

                            MainForm.Combo7_1.Items.Add("--------------")

                            giDeviceList(iCnt) = 11
                            If (iCnt < 30) Then iCnt += 1

                            bShowIPhead = True

                        End If

                        MainForm.Combo7_1.Items.Add(s)
                        giDeviceList(iCnt) = 200 + i
                        bDispOK = True

                        If (iCnt < 30) Then iCnt += 1

                    End If


                End If

            Next i


            ' Administrators also get a separator, coded 12, and a "Delete Printer" row, coded 13,
            ' but only when some stored address was shown or matched.
            If (bDispOK) Then

                If (gbAdmin) Then


                    MainForm.Combo7_1.Items.Add("--------------")
                    giDeviceList(iCnt) = 12
                    If (iCnt < 30) Then iCnt += 1


                    MainForm.Combo7_1.Items.Add("Delete Printer")
                    giDeviceList(iCnt) = 13
                    If (iCnt < 30) Then iCnt += 1

                End If

            End If

        End If


        ' Remaining slots up to index 30 are set to -1, so giDeviceList must have at least 31
        ' elements.
        For i = iCnt To (30)
            giDeviceList(i) = -1
        Next i

        giPrtIdx = 0

        giScanRunning = 0   ' Reset scanning is not running.

        Exit Function

' Resume Next continues after the failing statement with the result set to -150994946; a later
' stage can still overwrite it.
ERR_Renamed:
        Err.Clear()
        GetScanPrinter = -150994946
        Resume Next

    End Function

    ''' <summary>
    ''' Blocks while keeping the UI responsive. It starts Timer2 with a 1000 ms interval and pumps
    ''' messages until gbCmdWait turns False. The flag is cleared outside this method, and DoEvents
    ''' lets events such as Timer2's tick run in the meantime. The loop spins without sleeping for
    ''' the whole wait.
    ''' </summary>
    Sub Wait_PrinterBusy()


        gbCmdWait = True
        MainForm.Timer2.Interval = 1000
        MainForm.Timer2.Enabled = True

        While (gbCmdWait)
            System.Windows.Forms.Application.DoEvents()
        End While

    End Sub

    ''' <summary>
    ''' Decides whether a settings write may go ahead. When Check_Card_Position returns True, Timer1
    ''' is paused, WaitForm is shown modally and the outcome is read from giSettingOkFlag: 2 allows
    ''' the write, and -2 or any other value refuses it. Otherwise the write is allowed at once and
    ''' the flag is set to 2.
    ''' </summary>
    Function Check_Card_In() As Boolean

        Dim bOk As Boolean

        Check_Card_In = False

        bOk = Check_Card_Position()

        If (bOk) Then
            MainForm.Timer1.Enabled = False

            giSettingOkFlag = 1
            WaitForm.ShowDialog()
            ' After the dialog returns, messages keep being pumped while the flag is still 1, so
            ' the outcome may be set after WaitForm has closed.
            While (giSettingOkFlag = 1)
                System.Windows.Forms.Application.DoEvents()
            End While
            If (giSettingOkFlag = 2) Then
                Check_Card_In = True
            ElseIf (giSettingOkFlag = -2) Then
                Check_Card_In = False
            End If
            ' Timer1 restarts only on this path, the only one that stopped it.
            MainForm.Timer1.Enabled = True
        Else
            Check_Card_In = True
            giSettingOkFlag = 2
        End If

    End Function

    ''' <summary>
    ''' Refreshes giResult and giStatus through GetPrinterStatus, then returns True only for
    ''' statuses 3, 51, 52, 53, 55, 56, 57, 61 and 63. With no printer listed it returns False
    ''' without asking the printer.
    ''' </summary>
    Function Check_Card_Position() As Boolean


        Dim lTmp As Integer
        Dim iResult As Integer
        Dim iStatus As Integer
        Dim iSubResult As Integer
        Dim iSubStatus As Integer
        Dim iCount As Integer

        Dim iLamiResult As Integer
        Dim iLamiStatus As Integer

        Check_Card_Position = False

        If giPrtMax = 0 Then Exit Function

        GetPrinterStatus(giResult, giStatus)

        Check_Card_Position = True

        Select Case giStatus

            Case 3
            Case 51
            Case 52
            Case 53
            Case 55
            Case 56
            Case 57
            Case 61
            Case 63
            Case Else
                Check_Card_Position = False
        End Select

    End Function

    ''' <summary>
    ''' Sends the PC's local time as eight bytes: year - 1900, month - 1, day - 1, hour, minute,
    ''' second and two zero bytes. Interface 0 writes them to buffer &amp;HA1. Interface 1 sends
    ''' them as one 8-byte setting, item 10.
    ''' </summary>
    Function PutSyncTime() As Integer

        Dim lTmp As Integer
        Dim iResult As Integer
        Dim iCount As Integer

        Dim pcInfo(16) As Byte

        ' timeNow is declared As Object, so Year, Month and the other members are resolved at run
        ' time, which Option Strict Off allows.
        Dim timeNow As Object

        PutSyncTime = 0

        timeNow = Now

        If giPrtMax = 0 Then Exit Function

        ' Each value must fit in a byte: the year as an offset of 0 to 255 from 1900, the month as
        ' 0 to 11 and the day as 0 to 30.
        pcInfo(0) = timeNow.Year - 1900
        pcInfo(1) = timeNow.month - 1
        pcInfo(2) = timeNow.day - 1
        pcInfo(3) = timeNow.hour
        pcInfo(4) = timeNow.minute
        pcInfo(5) = timeNow.second
        pcInfo(6) = 0
        pcInfo(7) = 0

        If (giPrinterSelectIF = 0) Then
            For iCount = 1 To 3

                iResult = CXCMD_WriteBuffer(giSlot, giScsi, 2, &HA1, pcInfo(0), 0, 8)

                If iResult <= 0 Then Exit For

                Wait_PrinterBusy()

            Next iCount
        End If

        If (giPrinterSelectIF = 1) Then

            iResult = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

            iResult = U_Set1stSettingValue(10, 8, pcInfo(0), cPrinterInfo(0))

            giSeqNumber = (giSeqNumber Mod 32767) + 1

            iSeqNumber = giSeqNumber
            iSeqNumberReq = giSeqNumber


            iResult = P_FlushSettingValue(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0, 0)


            ' A failed flush skips the reply and is returned as is. A positive reply result is
            ' also returned unchanged, unlike the readers, which map it to -6.
            If (iResult = 0) Then
                iReplyTMO = 300
                iResult = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)

                If (iResult = 0) Then
                    If (iSeqNumberReq <> iSeqNumber) Then
                        iResult = -16
                    End If
                End If
            End If

            ' Close the socket.
            If ghUDPCCB Then

                lTmp = P_Close(ghUDPCCB, iNetErrorCode)

                ghUDPCCB = 0

            End If

        End If

        PutSyncTime = iResult

    End Function

    ''' <summary>
    ''' Fills the colour guide tables gtGuide.iRTGuideF, iRTGuideB and iCFGuide for the card
    ''' material and index settings in gtInfo. Six indices are derived. ColorGuid turns them into a
    ''' guidance id and then into three 30-entry tables, and each table marked in the returned mask
    ''' is copied in reverse order. A negative id or mask returns before anything is copied.
    ''' </summary>
    Sub SetGuidelineB()
        Dim idx As Integer
        Dim iRet As Integer


        Dim cardMatl As Integer
        Dim fTemp As Integer
        Dim bTemp As Integer
        Dim uvTemp As Integer
        Dim cfIdx As Integer
        Dim cfSpeed As Integer
        Dim guideID As Integer

        Dim selectGuide As Integer
        Dim i As Integer

        On Error GoTo ERR_Renamed

        ' Materials outside 0 to 2 leave cardMatl at its default 0.
        Select Case gtInfo.iCardMatl
            Case 0                  'pre-printed
                cardMatl = 0
            Case 1                   'White Core
                cardMatl = 1
            Case 2                  'OD
                cardMatl = 2
        End Select

        ' iRTIdxF packs two indices six to a group: 14 gives fTemp = 14 \ 6 = 2 and bTemp = 5 - 14
        ' Mod 6 = 3. Mod binds before the subtraction, so bTemp counts down from 5.
        fTemp = gtInfo.iRTIdxF \ 6
        bTemp = 5 - gtInfo.iRTIdxF Mod 6
        uvTemp = 5 - gtInfo.iRTIdxB Mod 6

        ' iCFIdx 30 takes the speed straight from iCFSpeed. Other values pack five to a group: 17
        ' gives cfIdx 3 and cfSpeed 2.
        If (gtInfo.iCFIdx = 30) Then
            cfIdx = 10
            cfSpeed = gtInfo.iCFSpeed
        Else
            cfIdx = gtInfo.iCFIdx \ 5

            cfSpeed = gtInfo.iCFIdx Mod 5

        End If

        guideID = ColorGuid.GetColorGuidanceID(cardMatl, fTemp, bTemp, uvTemp, cfIdx, cfSpeed)

        If (guideID < 0) Then Exit Sub

        selectGuide = ColorGuid.GetGuidanceColorCode(guideID, iColor1(0), iColor2(0), iColor3(0))

        If (selectGuide < 0) Then Exit Sub

        ' Bit 1 selects the front table, bit 2 the back and bit 4 the CF table. The copy reverses
        ' order, so iColor1(0) lands in iRTGuideF(29).
        If ((selectGuide And 1) = 1) Then
            For i = 0 To 29
                gtGuide.iRTGuideF(29 - i) = iColor1(i)
            Next i
        End If
        If ((selectGuide And 2) = 2) Then
            For i = 0 To 29
                gtGuide.iRTGuideB(29 - i) = iColor2(i)
            Next i
        End If
        If ((selectGuide And 4) = 4) Then
            For i = 0 To 29
                gtGuide.iCFGuide(29 - i) = iColor3(i)
            Next i

        End If

        Exit Sub
ERR_Renamed:
        Err.Clear()   ' Clear the error.
    End Sub
    ''***************************************************************************
    ''* Function	: GetNetworkPrinterName
    ''* Parameter	: 
    ''* Description	: get network printer name
    ''* Return value	: 0 : OK
    ''*			: -1: NG
    ''* Note		: 
    ''***************************************************************************
    Function GetNetworkPrinterName() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer

        ' Asks the printer at gcIPAddr for item 1 in a settings request and stores its name in
        ' gtInfo.cPrinterName. It tests neither giPrtMax nor the interface flag, so GetScanPrinter
        ' can call it before any printer is listed. Returns 0, -6, -16 or a negative library
        ' result.
        GetNetworkPrinterName = 0

        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)


        iRes = U_Set1stPrinterInfo(1, cPrinterInfo(0))


        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushSettingReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 1, 0)


        If (iRes < 0) Then GoTo EndLoop
        ' This query waits 3000, against the 300 that every other request here uses.
        iReplyTMO = 3000

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop

        ' Only the first entry of the reply is examined. If it is item 1, up to ten name bytes
        ' from byte 3 are copied, stopping right after a zero byte.
        Select Case cReplyBuf(0)

            Case 1                      ' Printer Name
                For i = 0 To 9
                    gtInfo.cPrinterName(i) = cReplyBuf(i + 3)
                    If (gtInfo.cPrinterName(i) = 0) Then Exit For
                Next i

        End Select

' All paths meet here so the handle is closed and cleared; a zero handle means nothing needs
' closing.
EndLoop:
        'Close socket
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0
        End If

        GetNetworkPrinterName = iRes

    End Function

    ''***************************************************************************
    ''* Function	: GetNetworkInquiry
    ''* Parameter	: 
    ''* Description	: get network property
    ''* Return value	: 0 : OK
    ''*			: -1: NG
    ''* Note		: 
    ''***************************************************************************
    Function GetNetworkInquiry() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer
        Dim sTmp As String

        ' Network counterpart of GetStandardInquiry. One property request for thirteen items fills
        ' the same gtInq fields, the versions as text and the options as raw bytes. It returns
        ' -150994946 when no printer is listed or interface 0 is selected.
        GetNetworkInquiry = 0

        If giPrtMax = 0 Then GetNetworkInquiry = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then GetNetworkInquiry = -150994946 : Exit Function

        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)


        iRes = U_Set1stPrinterInfo(30, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(31, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(32, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(35, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(50, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(51, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(54, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(55, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(56, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(57, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(58, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(59, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(60, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushPropertyReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0)


        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop


        ' Entries are walked as in GetPrinterStatus: the header bytes are bounded, then the whole
        ' entry, then the offset moves on by iLenCode + 2.
        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 30
                    gtInq.sPrtFirmVer = ""
                    ' Version text is up to eight bytes, entry bytes 3 to 10, ending at a zero
                    ' byte or at the end of cReplyBuf.
                    For iTmp = 3 To 10
                        If Not ReplyEntryFits(iOffset, iTmp) OrElse cReplyBuf(iOffset + iTmp) = 0 Then Exit For
                        gtInq.sPrtFirmVer = gtInq.sPrtFirmVer & Chr(cReplyBuf(iOffset + iTmp))
                    Next
                Case 31
                    gtInq.sPrtCfgVer = ""
                    For iTmp = 3 To 10
                        If Not ReplyEntryFits(iOffset, iTmp) OrElse cReplyBuf(iOffset + iTmp) = 0 Then Exit For
                        gtInq.sPrtCfgVer = gtInq.sPrtCfgVer & Chr(cReplyBuf(iOffset + iTmp))
                    Next
                Case 32
                    gtInq.sPrtTblVer = ""
                    For iTmp = 3 To 10
                        If Not ReplyEntryFits(iOffset, iTmp) OrElse cReplyBuf(iOffset + iTmp) = 0 Then Exit For
                        gtInq.sPrtTblVer = gtInq.sPrtTblVer & Chr(cReplyBuf(iOffset + iTmp))
                    Next
                Case 35
                    gtInq.sLamiFirmVer = ""
                    For iTmp = 3 To 10
                        If Not ReplyEntryFits(iOffset, iTmp) OrElse cReplyBuf(iOffset + iTmp) = 0 Then Exit For
                        gtInq.sLamiFirmVer = gtInq.sLamiFirmVer & Chr(cReplyBuf(iOffset + iTmp))
                    Next
                Case 50
                    gtInq.iOptMG = cReplyBuf(iOffset + 3)
                Case 51
                    gtInq.iLaminator = cReplyBuf(iOffset + 3)
                Case 54
                    gtInq.iOptICRW = cReplyBuf(iOffset + 3)
                Case 55
                    gtInq.iOptICContact = cReplyBuf(iOffset + 3)
                Case 56
                    gtInq.iOptICAntena = cReplyBuf(iOffset + 3)
                Case 57
                    gtInq.iOptTurnOver = cReplyBuf(iOffset + 3)
                Case 58
                    gtInq.iOptBRHeater = cReplyBuf(iOffset + 3)
                Case 59
                    gtInq.iOptSLock = cReplyBuf(iOffset + 3)
                Case 60
                    gtInq.iFirmID1 = cReplyBuf(iOffset + 3)
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1

        Next

EndLoop:
        'Close socket
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0
        End If

        GetNetworkInquiry = iRes

    End Function

    ''***************************************************************************
    ''* Function	: GetNetworkInfomation0
    ''* Parameter	: 
    ''* Description	: get network property
    ''* Return value	: 0 : OK
    ''*			: -1: NG
    ''* Note		: 
    ''***************************************************************************
    Function GetNetworkInfomation0() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer
        Dim sTmp As String

        Dim ITmp2 As Integer
        Dim iTmp3 As Integer
        Dim pcInfo(543) As Byte


        ' Gathers tab 0 data in three exchanges on one connection. A status request fetches supply
        ' codes, quantities and counters, a settings request fetches items 51 and 198, and a queue
        ' query fetches up to five print jobs. An error in any exchange jumps to the close step,
        ' skipping later exchanges while earlier results stay in gtInfo.
        GetNetworkInfomation0 = 0

        If giPrtMax = 0 Then GetNetworkInfomation0 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then GetNetworkInfomation0 = -150994946 : Exit Function

        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)


        iRes = U_Set1stPrinterInfo(13, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(10, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(11, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(12, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(14, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(30, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(33, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(121, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(120, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushStatusReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0)


        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop


        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 13
                    gtInfo.iInkCode = cReplyBuf(iOffset + 3)
                Case 10
                    gtInfo.iCardQuantity = cReplyBuf(iOffset + 3)
                Case 11
                    gtInfo.iInkQuantity = cReplyBuf(iOffset + 3)
                Case 12
                    gtInfo.iFilmQuantity = cReplyBuf(iOffset + 3)
                Case 14
                    ' The panel count is two bytes, high byte first: 2 and 0 give 512.
                    gtInfo.iSetInkPanel = cReplyBuf(iOffset + 3) * 256 + cReplyBuf(iOffset + 4)
                Case 30
                    ' Counters are 32-bit values, high byte first, from entry byte 3. BytesToInt32
                    ' gives -1 for values with the top bit set or for bytes past the buffer end.
                    gtInfo.iFreeCount = BytesToInt32(cReplyBuf, iOffset + 3)
                Case 33
                    gtInfo.iCleanCount = BytesToInt32(cReplyBuf, iOffset + 3)
                Case 121
                    gtInfo.iFilmQuantDetail = cReplyBuf(iOffset + 3)
                Case 120
                    gtInfo.iTagFilmCode = cReplyBuf(iOffset + 3)
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1

        Next


        ' A new request list on the same handle, sent with a fresh sequence number.
        iRes = U_Set1stPrinterInfo(51, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(198, cPrinterInfo(0))


        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushSettingReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 1, 0)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop

        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            If (iPageCode = 51) Then gtInfo.iFilmCode = cReplyBuf(iOffset + 3)

            If (iPageCode = 198) Then gtInfo.iCleanIcon = cReplyBuf(iOffset + 3)

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1

        Next


        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber

        iRes = P_QueryQueueStatus(ghUDPCCB, giNetErrorCode, iSeqNumber)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        ' The queue reply goes into the local 544-byte pcInfo rather than cReplyBuf, which holds
        ' only 513 bytes.
        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, pcInfo(0), iReplyDataLen, iReplyTMO)

        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop


        ' ReDim Preserve sizes both arrays to five slots, and slots at or past giJobMax keep names
        ' from earlier reads.
        ReDim Preserve gsOwnerName(4)
        ReDim Preserve gsDocName(4)

        ' Byte 0 is the job count, capped at five to match the five name slots.
        giJobMax = pcInfo(0)
        If (giJobMax > 5) Then giJobMax = 5

        ' Copies 544 bytes, which is 272 words, filling wBuffer, which holds 272 words.
        Buffer.BlockCopy(pcInfo, 0, wBuffer, 0, 544)

        For i = 0 To giJobMax - 1

            ' Job records are 54 words long and follow a two-word header. Job 1 starts at word 56,
            ' with its owner in words 56 to 71 and its document in 72 to 103. The fifth job ends
            ' at word 265, inside the 272 words of wBuffer.
            iOffset = i * 54 + 2

            sTmp = ""

            For iTmp = iOffset To (iOffset + 15)

                If (wBuffer(iTmp) = 0) Then Exit For

                sTmp = sTmp & ChrW(wBuffer(iTmp))

            Next iTmp

            gsOwnerName(i) = sTmp


            sTmp = ""

            For iTmp = (iOffset + 16) To (iOffset + 47)

                If (wBuffer(iTmp) = 0) Then Exit For

                sTmp = sTmp & ChrW(wBuffer(iTmp))

            Next iTmp

            gsDocName(i) = sTmp

        Next i

EndLoop:


        'Close socket
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        GetNetworkInfomation0 = iRes

    End Function

    ''***************************************************************************
    ''* Function	: GetNetworkInfomation1
    ''* Parameter	: 
    ''* Description	: get network property
    ''* Return value	: 0 : OK
    ''*			: -1: NG
    ''* Note		: 
    ''***************************************************************************
    Function GetNetworkInfomation1() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer
        Dim sTmp As String

        Dim ITmp2 As Integer
        Dim iTmp3 As Integer

        ' Reads the tab 1 settings in one settings request for nineteen single-byte items. A
        ' property request then fetches iOptMG and iOptTurnOver (items 50 and 57) into gtInq.
        ' PutNetworkInfomation1 writes back the same nineteen items.
        GetNetworkInfomation1 = 0

        If giPrtMax = 0 Then GetNetworkInfomation1 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then GetNetworkInfomation1 = -150994946 : Exit Function

        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)


        iRes = U_Set1stPrinterInfo(70, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(71, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(72, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(74, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(75, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(85, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(86, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(92, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(95, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(22, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(24, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(27, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(29, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(30, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(40, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(41, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(42, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(107, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(106, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(199, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushSettingReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 1, 0)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop


        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            ' Item numbers depend on the request type: settings item 30 is iDisplayCounter, status
            ' item 30 is the free counter, and property item 30 is the firmware text.
            Select Case iPageCode
                Case 70
                    gtInfo.iKBlackLevel = cReplyBuf(iOffset + 3)
                Case 71
                    gtInfo.iKBlackMode = cReplyBuf(iOffset + 3)
                Case 72
                    gtInfo.iYMCLevel = cReplyBuf(iOffset + 3)
                Case 74
                    gtInfo.iA0Level = cReplyBuf(iOffset + 3)
                Case 75
                    gtInfo.iA1Level = cReplyBuf(iOffset + 3)
                Case 85
                    gtInfo.iMGPrint = cReplyBuf(iOffset + 3)
                Case 86
                    gtInfo.iStandbyMode = cReplyBuf(iOffset + 3)
                Case 92
                    gtInfo.iHRTempControl = cReplyBuf(iOffset + 3)
                Case 95
                    gtInfo.iBackCooling = cReplyBuf(iOffset + 3)
                Case 22
                    gtInfo.iBuzzerMode = cReplyBuf(iOffset + 3)

                Case 24
                    gtInfo.iPowerSaveMode = cReplyBuf(iOffset + 3)
                Case 27
                    gtInfo.iLCDBackLight = cReplyBuf(iOffset + 3)
                Case 30
                    gtInfo.iDisplayCounter = cReplyBuf(iOffset + 3)
                Case 40
                    gtInfo.iMGRetry = cReplyBuf(iOffset + 3)
                Case 41
                    gtInfo.iJISMode = cReplyBuf(iOffset + 3)
                Case 42
                    gtInfo.iISOMode = cReplyBuf(iOffset + 3)
                Case 107
                    gtInfo.iPrtQuality = cReplyBuf(iOffset + 3)
                Case 106
                    gtInfo.iLEjectSpeed = cReplyBuf(iOffset + 3)
                Case 199
                    gtInfo.iOftAntenna = cReplyBuf(iOffset + 3)
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1
        Next

        iRes = U_Set1stPrinterInfo(50, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(57, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushPropertyReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop

        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 50
                    gtInq.iOptMG = cReplyBuf(iOffset + 3)
                Case 57
                    gtInq.iOptTurnOver = cReplyBuf(iOffset + 3)
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1
        Next

EndLoop:

        'Close socket
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        GetNetworkInfomation1 = iRes

    End Function

    Function PutNetworkInfomation1() As Integer

        Dim lTmp As Integer
        Dim iResult As Integer

        Dim pcInfo(16) As Byte

        ' Writes the nineteen tab 1 settings in one flush, one byte each, in the order
        ' GetNetworkInfomation1 reads them. The returned value is decided by the flush, the reply
        ' and the sequence check.
        PutNetworkInfomation1 = 0

        If giPrtMax = 0 Then PutNetworkInfomation1 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then PutNetworkInfomation1 = -150994946 : Exit Function

        iResult = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

        ' pcInfo(0) is reloaded before each item, so each U_Set... call must take its byte before
        ' the next assignment.
        pcInfo(0) = gtInfo.iKBlackLevel
        iResult = U_Set1stSettingValue(70, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iKBlackMode
        iResult = U_SetNextSettingValue(71, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iYMCLevel
        iResult = U_SetNextSettingValue(72, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iA0Level
        iResult = U_SetNextSettingValue(74, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iA1Level
        iResult = U_SetNextSettingValue(75, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iMGPrint
        iResult = U_SetNextSettingValue(85, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iStandbyMode
        iResult = U_SetNextSettingValue(86, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iHRTempControl
        iResult = U_SetNextSettingValue(92, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iBackCooling
        iResult = U_SetNextSettingValue(95, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iBuzzerMode
        iResult = U_SetNextSettingValue(22, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iPowerSaveMode
        iResult = U_SetNextSettingValue(24, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLCDBackLight
        iResult = U_SetNextSettingValue(27, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iDisplayCounter
        iResult = U_SetNextSettingValue(30, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iMGRetry
        iResult = U_SetNextSettingValue(40, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iJISMode
        iResult = U_SetNextSettingValue(41, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iISOMode
        iResult = U_SetNextSettingValue(42, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iPrtQuality
        iResult = U_SetNextSettingValue(107, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLEjectSpeed
        iResult = U_SetNextSettingValue(106, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iOftAntenna
        iResult = U_SetNextSettingValue(199, 1, pcInfo(0), cPrinterInfo(0))


        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber

        iResult = P_FlushSettingValue(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0, 0)


        ' A flush error is returned as it is and skips the reply; after a zero reply result, a
        ' sequence mismatch still gives -16.
        If (iResult = 0) Then
            iReplyTMO = 300
            iResult = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)

            If (iResult = 0) Then
                If (iSeqNumberReq <> iSeqNumber) Then
                    iResult = -16
                End If
            End If
        End If

        ' Close the socket.
        If ghUDPCCB Then

            lTmp = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        PutNetworkInfomation1 = iResult

    End Function

    Function GetNetworkInfomation2() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer
        Dim sTmp As String

        Dim ITmp2 As Integer
        Dim iTmp3 As Integer

        ' Reads eight tab 2 settings in one request: the RT temperature and speeds, the UV speeds,
        ' the card material and both overcoat modes.
        GetNetworkInfomation2 = 0

        If giPrtMax = 0 Then GetNetworkInfomation2 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then GetNetworkInfomation2 = -150994946 : Exit Function

        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)


        iRes = U_Set1stPrinterInfo(76, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(77, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(78, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(93, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(94, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(103, cPrinterInfo(0))

        iRes = U_SetNextPrinterInfo(133, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(137, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushSettingReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 1, 0)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop


        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 76
                    gtInfo.iRTTemp = cReplyBuf(iOffset + 3)
                Case 77
                    gtInfo.iRTSpeedF = cReplyBuf(iOffset + 3)
                Case 78
                    gtInfo.iRTSpeedB = cReplyBuf(iOffset + 3)
                Case 93
                    gtInfo.iRTSpeedUVF = cReplyBuf(iOffset + 3)
                Case 94
                    gtInfo.iRTSpeedUVB = cReplyBuf(iOffset + 3)
                Case 103
                    gtInfo.iCardMatl = cReplyBuf(iOffset + 3)
                Case 133
                    gtInfo.iOvercoatModeF = cReplyBuf(iOffset + 3)
                Case 137
                    gtInfo.iOvercoatModeB = cReplyBuf(iOffset + 3)
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1
        Next

EndLoop:

        'Close socket
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        GetNetworkInfomation2 = iRes

    End Function

    Function PutNetworkInfomation2() As Integer

        Dim lTmp As Integer
        Dim iResult As Integer


        Dim pcInfo(16) As Byte

        ' Writes seven single-byte settings. iCardMatl, which GetNetworkInfomation2 reads, is
        ' written here only by PutNetworkInfomation4.
        PutNetworkInfomation2 = 0

        If giPrtMax = 0 Then PutNetworkInfomation2 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then PutNetworkInfomation2 = -150994946 : Exit Function

        iResult = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

        pcInfo(0) = gtInfo.iRTTemp
        iResult = U_Set1stSettingValue(76, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iRTSpeedF
        iResult = U_SetNextSettingValue(77, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iRTSpeedB
        iResult = U_SetNextSettingValue(78, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iRTSpeedUVF
        iResult = U_SetNextSettingValue(93, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iRTSpeedUVB
        iResult = U_SetNextSettingValue(94, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iOvercoatModeF
        iResult = U_SetNextSettingValue(133, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iOvercoatModeB
        iResult = U_SetNextSettingValue(137, 1, pcInfo(0), cPrinterInfo(0))


        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber

        iResult = P_FlushSettingValue(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0, 0)


        If (iResult = 0) Then
            iReplyTMO = 300
            iResult = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)

            If (iResult = 0) Then
                If (iSeqNumberReq <> iSeqNumber) Then
                    iResult = -16
                End If
            End If
        End If

        ' Close the socket.
        If ghUDPCCB Then

            lTmp = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        PutNetworkInfomation2 = iResult


    End Function

    Function GetNetworkInfomation3() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer
        Dim sTmp As String

        Dim ITmp2 As Integer
        Dim iTmp3 As Integer

        ' Reads iCFTemp, iCFSpeed and iCardMatl as settings, then the iOptTurnOver property byte,
        ' in two exchanges on one handle.
        GetNetworkInfomation3 = 0

        If giPrtMax = 0 Then GetNetworkInfomation3 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then GetNetworkInfomation3 = -150994946 : Exit Function

        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)


        iRes = U_Set1stPrinterInfo(79, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(80, cPrinterInfo(0))

        iRes = U_SetNextPrinterInfo(103, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushSettingReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 1, 0)


        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop


        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 79
                    gtInfo.iCFTemp = cReplyBuf(iOffset + 3)
                Case 80
                    gtInfo.iCFSpeed = cReplyBuf(iOffset + 3)
                Case 103
                    gtInfo.iCardMatl = cReplyBuf(iOffset + 3)
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1

        Next

        iRes = U_Set1stPrinterInfo(57, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber

        iRes = P_FlushPropertyReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop
        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 57
                    gtInq.iOptTurnOver = cReplyBuf(iOffset + 3)
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1
        Next
EndLoop:
        'Close socket
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        GetNetworkInfomation3 = iRes


    End Function

    Function PutNetworkInfomation3() As Integer

        Dim lTmp As Integer
        Dim iResult As Integer

        Dim pcInfo(16) As Byte

        ' Writes only iCFTemp and iCFSpeed, items 79 and 80.
        PutNetworkInfomation3 = 0

        If giPrtMax = 0 Then PutNetworkInfomation3 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then PutNetworkInfomation3 = -150994946 : Exit Function

        iResult = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

        pcInfo(0) = gtInfo.iCFTemp
        iResult = U_Set1stSettingValue(79, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iCFSpeed
        iResult = U_SetNextSettingValue(80, 1, pcInfo(0), cPrinterInfo(0))


        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber

        iResult = P_FlushSettingValue(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0, 0)


        If (iResult = 0) Then
            iReplyTMO = 300
            iResult = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)

            If (iResult = 0) Then
                If (iSeqNumberReq <> iSeqNumber) Then
                    iResult = -16
                End If
            End If
        End If

        ' Close the socket.
        If ghUDPCCB Then

            lTmp = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        PutNetworkInfomation3 = iResult

    End Function

    Function GetNetworkInfomation4() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer
        Dim sTmp As String
        Dim ITmp2 As Integer
        Dim iTmp3 As Integer

        ' Reads ink and film supply data by status request: codes, panel counts and lot numbers.
        ' The film code, card code and card material then come by settings request.
        GetNetworkInfomation4 = 0

        If giPrtMax = 0 Then GetNetworkInfomation4 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then GetNetworkInfomation4 = -150994946 : Exit Function

        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)


        iRes = U_Set1stPrinterInfo(13, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(14, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(15, cPrinterInfo(0))

        iRes = U_SetNextPrinterInfo(120, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(122, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(123, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushStatusReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0)


        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop

        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 13
                    gtInfo.iInkCode = cReplyBuf(iOffset + 3)
                Case 14
                    gtInfo.iSetInkPanel = cReplyBuf(iOffset + 3) * 256 + cReplyBuf(iOffset + 4)
                Case 15
                    gtInfo.sLotNumber = ""
                    ' Lot numbers are up to six characters from entry byte 3, ending at a zero
                    ' byte or at the end of cReplyBuf.
                    For iTmp = 0 To 5
                        If Not ReplyEntryFits(iOffset, 3 + iTmp) OrElse cReplyBuf(iOffset + 3 + iTmp) = 0 Then Exit For
                        gtInfo.sLotNumber = gtInfo.sLotNumber & Chr(cReplyBuf(iOffset + 3 + iTmp))
                    Next

                Case 120
                    gtInfo.iTagFilmCode = cReplyBuf(iOffset + 3)
                Case 122
                    gtInfo.iSetFilmPanel = cReplyBuf(iOffset + 3) * 256 + cReplyBuf(iOffset + 4)
                Case 123
                    gtInfo.sFilmLotNumber = ""
                    For iTmp = 0 To 5
                        If Not ReplyEntryFits(iOffset, 3 + iTmp) OrElse cReplyBuf(iOffset + 3 + iTmp) = 0 Then Exit For
                        gtInfo.sFilmLotNumber = gtInfo.sFilmLotNumber & Chr(cReplyBuf(iOffset + 3 + iTmp))
                    Next
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1

        Next

        iRes = U_Set1stPrinterInfo(51, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(20, cPrinterInfo(0))

        iRes = U_SetNextPrinterInfo(103, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushSettingReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 1, 0)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop

        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 51
                    gtInfo.iFilmCode = cReplyBuf(iOffset + 3)
                Case 20
                    gtInfo.iCardCode = cReplyBuf(iOffset + 3)

                Case 103
                    gtInfo.iCardMatl = cReplyBuf(iOffset + 3)
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1
        Next

EndLoop:

        'Close socket
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        GetNetworkInfomation4 = iRes

    End Function
    Function PutNetworkInfomation4() As Integer

        Dim lTmp As Integer
        Dim iResult As Integer


        Dim pcInfo(16) As Byte

        ' Writes the film code, card code and card material, items 51, 20 and 103.
        PutNetworkInfomation4 = 0

        If giPrtMax = 0 Then PutNetworkInfomation4 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then PutNetworkInfomation4 = -150994946 : Exit Function

        iResult = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

        pcInfo(0) = gtInfo.iFilmCode
        iResult = U_Set1stSettingValue(51, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iCardCode
        iResult = U_SetNextSettingValue(20, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iCardMatl
        iResult = U_SetNextSettingValue(103, 1, pcInfo(0), cPrinterInfo(0))


        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber

        iResult = P_FlushSettingValue(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0, 0)


        If (iResult = 0) Then
            iReplyTMO = 300
            iResult = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)

            If (iResult = 0) Then
                If (iSeqNumberReq <> iSeqNumber) Then
                    iResult = -16
                End If
            End If
        End If

        ' Close the socket.
        If ghUDPCCB Then

            lTmp = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        PutNetworkInfomation4 = iResult

    End Function

    Function GetNetworkInfomation5() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer
        Dim sTmp As String

        Dim ITmp2 As Integer
        Dim iTmp3 As Integer

        ' Refreshes gtInq first with GetNetworkInquiry, which opens and closes its own connection,
        ' and stops with its result if that fails. It then reads five 32-bit counters by status
        ' request.
        GetNetworkInfomation5 = 0

        If giPrtMax = 0 Then GetNetworkInfomation5 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then GetNetworkInfomation5 = -150994946 : Exit Function

        iRes = GetNetworkInquiry()
        If iRes Then GetNetworkInfomation5 = iRes : Exit Function


        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)


        iRes = U_Set1stPrinterInfo(30, cPrinterInfo(0))

        iRes = U_SetNextPrinterInfo(31, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(32, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(33, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(35, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushStatusReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)

        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop


        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 30
                    gtInfo.iFreeCount = BytesToInt32(cReplyBuf, iOffset + 3)
                Case 31
                    gtInfo.iTotalCount = BytesToInt32(cReplyBuf, iOffset + 3)
                Case 32
                    gtInfo.iHeadCount = BytesToInt32(cReplyBuf, iOffset + 3)
                Case 33
                    gtInfo.iCleanCount = BytesToInt32(cReplyBuf, iOffset + 3)
                Case 35
                    gtInfo.iErrorCount = BytesToInt32(cReplyBuf, iOffset + 3)

            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1

        Next

EndLoop:

        'Close socket
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        GetNetworkInfomation5 = iRes

    End Function

    Function GetNetworkInfomation6() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer
        Dim sTmp As String

        Dim ITmp2 As Integer
        Dim iTmp3 As Integer

        ' Reads the buzzer, backlight, display counter and LCD font settings;
        ' PutNetworkInfomation6 writes the same four items.
        GetNetworkInfomation6 = 0

        If giPrtMax = 0 Then GetNetworkInfomation6 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then GetNetworkInfomation6 = -150994946 : Exit Function

        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

        iRes = U_Set1stPrinterInfo(22, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(27, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(30, cPrinterInfo(0))

        iRes = U_SetNextPrinterInfo(175, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushSettingReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 1, 0)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop

        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 22
                    gtInfo.iBuzzerMode = cReplyBuf(iOffset + 3)
                Case 27
                    gtInfo.iLCDBackLight = cReplyBuf(iOffset + 3)
                Case 30
                    gtInfo.iDisplayCounter = cReplyBuf(iOffset + 3)

                Case 175
                    gtInfo.iLCDFont = cReplyBuf(iOffset + 3)
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1
        Next

EndLoop:

        'Close socket
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        GetNetworkInfomation6 = iRes


    End Function

    Function PutNetworkInfomation6() As Integer

        Dim lTmp As Integer
        Dim iResult As Integer
        Dim pcInfo(16) As Byte

        PutNetworkInfomation6 = 0

        If giPrtMax = 0 Then PutNetworkInfomation6 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then PutNetworkInfomation6 = -150994946 : Exit Function

        iResult = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

        pcInfo(0) = gtInfo.iBuzzerMode
        iResult = U_Set1stSettingValue(22, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLCDBackLight
        iResult = U_SetNextSettingValue(27, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iDisplayCounter
        iResult = U_SetNextSettingValue(30, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLCDFont
        iResult = U_SetNextSettingValue(175, 1, pcInfo(0), cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber

        iResult = P_FlushSettingValue(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0, 0)


        If (iResult = 0) Then
            iReplyTMO = 300
            iResult = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)

            If (iResult = 0) Then
                If (iSeqNumberReq <> iSeqNumber) Then
                    iResult = -16
                End If
            End If
        End If

        ' Close the socket.
        If ghUDPCCB Then

            lTmp = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        PutNetworkInfomation6 = iResult

    End Function

    Function GetNetworkCounter() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer
        Dim sTmp As String

        Dim ITmp2 As Integer
        Dim iTmp3 As Integer

        ' Reads only the free and error counters, status items 30 and 35.
        GetNetworkCounter = 0

        If giPrtMax = 0 Then GetNetworkCounter = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then GetNetworkCounter = -150994946 : Exit Function

        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)


        iRes = U_Set1stPrinterInfo(30, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(35, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushStatusReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop


        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 30
                    gtInfo.iFreeCount = BytesToInt32(cReplyBuf, iOffset + 3)
                Case 35
                    gtInfo.iErrorCount = BytesToInt32(cReplyBuf, iOffset + 3)
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1

        Next

EndLoop:

        'Close socket
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        GetNetworkCounter = iRes

    End Function

    Function PutNetworkCounter() As Integer

        Dim lTmp As Integer
        Dim iResult As Integer
        Dim pcInfo(16) As Byte

        ' Sends four zero bytes as both setting 50 and setting 54, each four bytes long. gtInfo is
        ' not changed, so the new counts show only after another read.
        PutNetworkCounter = 0

        If giPrtMax = 0 Then PutNetworkCounter = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then PutNetworkCounter = -150994946 : Exit Function

        pcInfo(0) = 0
        pcInfo(1) = 0
        pcInfo(2) = 0
        pcInfo(3) = 0

        iResult = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

        iResult = U_Set1stSettingValue(50, 4, pcInfo(0), cPrinterInfo(0))

        iResult = U_SetNextSettingValue(54, 4, pcInfo(0), cPrinterInfo(0))


        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber

        iResult = P_FlushSettingValue(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0, 0)


        If (iResult = 0) Then
            iReplyTMO = 300
            iResult = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)

            If (iResult = 0) Then
                If (iSeqNumberReq <> iSeqNumber) Then
                    iResult = -16
                End If
            End If
        End If

        ' Close the socket.
        If ghUDPCCB Then

            lTmp = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        PutNetworkCounter = iResult


    End Function
    Function GetNetworkInfomation7() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer
        Dim sTmp As String

        Dim ITmp2 As Integer
        Dim iTmp3 As Integer

        ' Reads the tab 7 network settings, items 1 to 9 and 11 to 14, then the MAC address as
        ' property item 3.
        GetNetworkInfomation7 = 0
        If giPrtMax = 0 Then GetNetworkInfomation7 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then GetNetworkInfomation7 = -150994946 : Exit Function

        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

        iRes = U_Set1stPrinterInfo(1, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(2, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(3, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(4, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(5, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(6, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(7, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(8, cPrinterInfo(0))

        iRes = U_SetNextPrinterInfo(9, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(11, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(12, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(13, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(14, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushSettingReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 1, 0)


        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop

        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 1
                    For iTmp = 0 To 9
                        If Not ReplyEntryFits(iOffset, iTmp + 3) Then Exit For
                        gtInfo.cPrinterName(iTmp) = cReplyBuf(iTmp + iOffset + 3)
                        If gtInfo.cPrinterName(iTmp) = 0 Then Exit For
                    Next

                Case 2
                    gtInfo.iHostIF = cReplyBuf(iOffset + 3)
                Case 3
                    gtInfo.cIPv4Addr(0) = cReplyBuf(iOffset + 3)
                    gtInfo.cIPv4Addr(1) = cReplyBuf(iOffset + 4)
                    gtInfo.cIPv4Addr(2) = cReplyBuf(iOffset + 5)
                    gtInfo.cIPv4Addr(3) = cReplyBuf(iOffset + 6)
                Case 4
                    gtInfo.cIPv4NetMask(0) = cReplyBuf(iOffset + 3)
                    gtInfo.cIPv4NetMask(1) = cReplyBuf(iOffset + 4)
                    gtInfo.cIPv4NetMask(2) = cReplyBuf(iOffset + 5)
                    gtInfo.cIPv4NetMask(3) = cReplyBuf(iOffset + 6)
                Case 5
                    gtInfo.cIPv4Gateway(0) = cReplyBuf(iOffset + 3)
                    gtInfo.cIPv4Gateway(1) = cReplyBuf(iOffset + 4)
                    gtInfo.cIPv4Gateway(2) = cReplyBuf(iOffset + 5)
                    gtInfo.cIPv4Gateway(3) = cReplyBuf(iOffset + 6)
                Case 6
                    gtInfo.iDHCP = cReplyBuf(iOffset + 3)
                Case 7
                    gtInfo.iSessionTimeout = cReplyBuf(iOffset + 3)
                Case 8
                    gtInfo.iIPSecMode = cReplyBuf(iOffset + 3)

                Case 9                                                      'IpSec Type
                    gtInfo.iIPSecType = cReplyBuf(iOffset + 3)
                Case 11
                    gtInfo.iIPv6PrefixLen = cReplyBuf(iOffset + 3)
                Case 12
                    gtInfo.iIPv6Config = cReplyBuf(iOffset + 3)
                Case 13
                    If ReplyEntryFits(iOffset, 18) Then
                        For iTmp = 0 To 15
                            gtInfo.cIPv6Gateway(iTmp) = cReplyBuf(iOffset + 3 + iTmp)
                        Next
                    End If
                Case 14
                    ' Item 14 can carry up to three 16-byte IPv6 addresses, and iDataCode gives
                    ' the byte count: 32 fills cIPv6Addr1 and cIPv6Addr2 and leaves cIPv6Addr3
                    ' unchanged. Each copy also needs its bytes inside cReplyBuf.
                    If (iDataCode > 0) And ReplyEntryFits(iOffset, 18) Then
                        For iTmp = 0 To 15
                            gtInfo.cIPv6Addr1(iTmp) = cReplyBuf(iOffset + 3 + iTmp)
                        Next
                    End If
                    If (iDataCode > 16) And ReplyEntryFits(iOffset, 34) Then
                        For iTmp = 0 To 15
                            gtInfo.cIPv6Addr2(iTmp) = cReplyBuf(iOffset + 3 + 16 + iTmp)
                        Next
                    End If
                    If (iDataCode > 32) And ReplyEntryFits(iOffset, 50) Then
                        For iTmp = 0 To 15
                            gtInfo.cIPv6Addr3(iTmp) = cReplyBuf(iOffset + 3 + 32 + iTmp)
                        Next
                    End If
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1

        Next

        iRes = U_Set1stPrinterInfo(3, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber

        iRes = P_FlushPropertyReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0)


        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop


        ' The MAC reply is read from fixed positions at the start of cReplyBuf, using only the
        ' first entry.
        iPageCode = cReplyBuf(0)
        iLenCode = cReplyBuf(1)
        iDataCode = cReplyBuf(2)

        If (iPageCode = 3) Then
            gtInfo.cMACAddr(0) = cReplyBuf(3)
            gtInfo.cMACAddr(1) = cReplyBuf(4)
            gtInfo.cMACAddr(2) = cReplyBuf(5)
            gtInfo.cMACAddr(3) = cReplyBuf(6)
            gtInfo.cMACAddr(4) = cReplyBuf(7)
            gtInfo.cMACAddr(5) = cReplyBuf(8)
        End If


EndLoop:
        ' Close the socket.
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        GetNetworkInfomation7 = iRes

    End Function

    Function PutNetworkInfomation7() As Integer

        Dim lTmp As Integer
        Dim iResult As Integer
        Dim pcInfo(16) As Byte


        ' Writes only the ten-byte printer name, item 1. The address, mask, gateway and other tab
        ' 7 values that GetNetworkInfomation7 reads are not sent.
        PutNetworkInfomation7 = 0
        If giPrtMax = 0 Then PutNetworkInfomation7 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then PutNetworkInfomation7 = -150994946 : Exit Function


        ' All ten name bytes are sent, including a zero terminator and any bytes after it.
        For lTmp = 0 To 9
            pcInfo(lTmp) = gtInfo.cPrinterName(lTmp)
        Next lTmp


        iResult = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

        iResult = U_Set1stSettingValue(1, 10, pcInfo(0), cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iResult = P_FlushSettingValue(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0, 0)


        If (iResult = 0) Then
            iReplyTMO = 300
            iResult = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)

            If (iResult = 0) Then
                If (iSeqNumberReq <> iSeqNumber) Then
                    iResult = -16
                End If
            End If
        End If

        ' Close the socket.
        If ghUDPCCB Then

            lTmp = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        PutNetworkInfomation7 = iResult


    End Function

    Function GetNetworkInfomation8() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer
        Dim sTmp As String

        Dim ITmp2 As Integer
        Dim iTmp3 As Integer

        ' Reads the laminator clean counter by status request, then eleven laminator settings,
        ' items 200 to 210.
        GetNetworkInfomation8 = 0

        If giPrtMax = 0 Then GetNetworkInfomation8 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then GetNetworkInfomation8 = -150994946 : Exit Function

        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

        iRes = U_Set1stPrinterInfo(63, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushStatusReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)

        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop


        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 63
                    gtInfo.iLamiCleanCount = BytesToInt32(cReplyBuf, iOffset + 3)
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1
        Next

        iRes = U_Set1stPrinterInfo(200, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(201, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(202, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(203, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(204, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(205, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(206, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(207, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(208, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(209, cPrinterInfo(0))
        iRes = U_SetNextPrinterInfo(210, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber

        iRes = P_FlushSettingReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 1, 0)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop


        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 200
                    gtInfo.iLaminateMode = cReplyBuf(iOffset + 3)
                Case 201
                    gtInfo.iLamiFilmPosT = cReplyBuf(iOffset + 3)
                Case 202
                    gtInfo.iLamiHRTempT = cReplyBuf(iOffset + 3)
                Case 203
                    gtInfo.iLamiSpeed = cReplyBuf(iOffset + 3)
                Case 204
                    gtInfo.iLamiFilmTypeT = cReplyBuf(iOffset + 3)
                Case 205
                    gtInfo.iLamiCoolTime = cReplyBuf(iOffset + 3)
                Case 206
                    gtInfo.iLamiFilmPosB = cReplyBuf(iOffset + 3)
                Case 207
                    gtInfo.iLamiHRTempB = cReplyBuf(iOffset + 3)
                Case 208
                    gtInfo.iLamiCassette = cReplyBuf(iOffset + 3)
                Case 209
                    gtInfo.iLamiFilmTypeB = cReplyBuf(iOffset + 3)
                Case 210
                    gtInfo.iLamiHRControl = cReplyBuf(iOffset + 3)
            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1
        Next

EndLoop:

        ' Close the socket.
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        GetNetworkInfomation8 = iRes

    End Function

    Function PutNetworkInfomation8() As Integer

        Dim lTmp As Integer
        Dim iResult As Integer


        Dim pcInfo(16) As Byte


        ' Writes ten of those settings; item 208, iLamiCassette, is read but not written.
        PutNetworkInfomation8 = 0

        If giPrtMax = 0 Then PutNetworkInfomation8 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then PutNetworkInfomation8 = -150994946 : Exit Function

        iResult = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

        pcInfo(0) = gtInfo.iLaminateMode
        iResult = U_Set1stSettingValue(200, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLamiFilmPosT
        iResult = U_SetNextSettingValue(201, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLamiHRTempT
        iResult = U_SetNextSettingValue(202, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLamiSpeed
        iResult = U_SetNextSettingValue(203, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLamiFilmTypeT
        iResult = U_SetNextSettingValue(204, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLamiCoolTime
        iResult = U_SetNextSettingValue(205, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLamiFilmPosB
        iResult = U_SetNextSettingValue(206, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLamiHRTempB
        iResult = U_SetNextSettingValue(207, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLamiFilmTypeB
        iResult = U_SetNextSettingValue(209, 1, pcInfo(0), cPrinterInfo(0))

        pcInfo(0) = gtInfo.iLamiHRControl
        iResult = U_SetNextSettingValue(210, 1, pcInfo(0), cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber

        iResult = P_FlushSettingValue(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 0, 0)


        If (iResult = 0) Then
            iReplyTMO = 300
            iResult = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)

            If (iResult = 0) Then
                If (iSeqNumberReq <> iSeqNumber) Then
                    iResult = -16
                End If
            End If
        End If

        ' Close the socket.
        If ghUDPCCB Then

            lTmp = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0

        End If

        PutNetworkInfomation8 = iResult


    End Function

    Function GetNetworkInfomation9() As Integer

        Dim i As Integer
        Dim iRes As Integer
        Dim pcDataBuff(15) As Byte
        Dim iResult As Integer
        Dim iReply As Integer
        Dim iPValue As Integer

        Dim iOffset As Integer
        Dim iPageCode As Integer
        Dim iLenCode As Integer
        Dim iDataCode As Integer
        Dim iTmp As Integer
        Dim sTmp As String

        Dim ITmp2 As Integer
        Dim iTmp3 As Integer


        ' Reads the security lock setting, item 31; PutPrinterStatus has no write for this tab.
        GetNetworkInfomation9 = 0

        If giPrtMax = 0 Then GetNetworkInfomation9 = -150994946 : Exit Function

        If (giPrinterSelectIF = 0) Then GetNetworkInfomation9 = -150994946 : Exit Function

        iRes = P_Connect(ghUDPCCB, 1, giNetErrorCode, CInt(gbIPv6), gcIPAddr(0), cPrinterInfo(0), 0)

        iRes = U_Set1stPrinterInfo(31, cPrinterInfo(0))

        giSeqNumber = (giSeqNumber Mod 32767) + 1

        iSeqNumber = giSeqNumber
        iSeqNumberReq = giSeqNumber


        iRes = P_FlushSettingReq(ghUDPCCB, giNetErrorCode, iSeqNumber, cPrinterInfo(0), 1, 0)

        If (iRes < 0) Then GoTo EndLoop
        iReplyTMO = 300

        iRes = P_CheckReply(ghUDPCCB, giNetErrorCode, iSeqNumber, iReplyDataType, cReplyBuf(0), iReplyDataLen, iReplyTMO)
        If (iRes < 0) Then GoTo EndLoop
        If (iRes > 0) Then iRes = -6 : GoTo EndLoop
        If (iSeqNumberReq <> iSeqNumber) Then iRes = -16 : GoTo EndLoop


        iOffset = 0

        For i = 0 To iReplyDataLen - 1

            If Not ReplyEntryFits(iOffset, 2) Then Exit For

            iPageCode = cReplyBuf(iOffset + 0)
            iLenCode = cReplyBuf(iOffset + 1)
            iDataCode = cReplyBuf(iOffset + 2)

            If Not ReplyEntryFits(iOffset, Math.Max(iLenCode + 1, 6)) Then Exit For

            Select Case iPageCode
                Case 31
                    gtInfo.iSecurityLock = cReplyBuf(iOffset + 3)

            End Select

            iOffset = iOffset + iLenCode + 2
            i = i + iLenCode + 1

        Next

EndLoop:


        'Close socket
        If ghUDPCCB Then

            iReply = P_Close(ghUDPCCB, iNetErrorCode)

            ghUDPCCB = 0
        End If

        GetNetworkInfomation9 = iRes

    End Function

    ''' <summary>
    ''' True when bytes iOffset to iOffset + iLast all lie inside cReplyBuf, indices 0 to 512. An
    ''' entry at 507 with iLast 6 would reach 513 and fails.
    ''' </summary>
    Private Function ReplyEntryFits(ByVal iOffset As Integer, ByVal iLast As Integer) As Boolean

        ReplyEntryFits = (iOffset >= 0) And (iOffset + iLast <= UBound(cReplyBuf))

    End Function

    ''' <summary>
    ''' Decodes four bytes at iPoint, high byte first: 0, 0, 1 and 44 give 300. Positions past the
    ''' array end give -1. So does a first byte of &amp;H80 or more, because 128 * &amp;H1000000
    ''' would overflow Integer, so such counters read as -1.
    ''' </summary>
    Function BytesToInt32(ByRef cBytes() As Byte, ByVal iPoint As Integer) As Integer

        If (iPoint < 0) Or (iPoint + 3 > UBound(cBytes)) Then
            BytesToInt32 = -1
        ElseIf cBytes(iPoint) < &H80 Then
            BytesToInt32 = cBytes(iPoint) * &H1000000 + cBytes(iPoint + 1) * &H10000 + cBytes(iPoint + 2) * &H100 + cBytes(iPoint + 3)
        Else
            BytesToInt32 = -1
        End If

    End Function

    ''' <summary>
    ''' Copies the string as UTF-16 code units into wBuf, at most iMax of them when iMax is
    ''' positive, then adds a zero word, so wBuf needs length + 1 elements. "ABC" with iMax 2 gives
    ''' A, B, 0 and returns 2; an empty string returns -1 and writes nothing.
    ''' </summary>
    Function VBStringToWSString(ByRef sStr As String, ByRef wBuf() As Short, ByVal iMax As Integer) As Integer

        Dim i As Integer
        Dim iLen As Integer

        iLen = sStr.Length

        If (iLen = 0) Then VBStringToWSString = -1 : Exit Function

        If (iMax > 0) Then
            If (iMax < iLen) Then
                iLen = iMax
            End If
        End If

        For i = 0 To iLen - 1
            wBuf(i) = AscW(Mid(sStr, (i + 1), 1))
        Next

        ' After the loop, i equals iLen, so the terminator lands right after the last character.
        wBuf(i) = 0

        VBStringToWSString = iLen

    End Function

    ''' <summary>
    ''' Reads up to iMax words, stopping at a zero word, and returns the length of the string built;
    ''' iMax 0 gives an empty string.
    ''' </summary>
    Function WStringToVBString(ByRef wBuf() As Short, ByRef sStr As String, ByVal iMax As Integer) As Integer
        Dim i As Integer

        sStr = ""
        For i = 0 To iMax - 1
            If wBuf(i) = 0 Then Exit For
            sStr = sStr & ChrW(wBuf(i))
        Next i

        WStringToVBString = Len(sStr)

    End Function

    ''' <summary>
    ''' Parses dotted decimal text into four bytes of cIPv4, each at most iMax, which must lie
    ''' within 0 to 255. Returns 0 on success and -1 for text under seven characters or for a group
    ''' that is missing, empty, above iMax or without digits. On failure cIPv4 may already hold the
    ''' groups parsed so far.
    ''' </summary>
    Function StringToIPv4(ByRef cIPv4() As Byte, ByRef sIPv4 As String, ByVal iMax As Integer) As Integer

        Dim lenStr As Integer
        Dim ix0 As Integer
        Dim ix1 As Integer
        Dim ix2 As Integer
        Dim iNum As Integer
        Dim numStr As String

        StringToIPv4 = 0

        ix0 = 0

        lenStr = Len(sIPv4)

        If (lenStr < 7) Then   ' IPv4 string consists of at least 7 characters.
            StringToIPv4 = -1 : Exit Function
        End If

        If (iMax < 0) Or (iMax > 255) Then StringToIPv4 = -1 : Exit Function

        For ix1 = 1 To lenStr

            If (ix0 < 3) Then
                ' The first three groups end at the next dot; the fourth takes the rest of the
                ' text.
                ix2 = InStr(ix1, sIPv4, ".", CompareMethod.Text)
                If (ix2 = 0) Then Exit For
                numStr = Trim(Mid(sIPv4, ix1, (ix2 - ix1)))
            Else
                numStr = Trim(Mid(sIPv4, ix1, (lenStr - ix1 + 1)))
            End If

            If (Len(numStr) = 0) Then Exit For

            ' Val reads leading digits only, so a group such as "12x" counts as 12. A group that
            ' reads 0 must start with "0", which rejects a group with no leading digit.
            iNum = CInt(Val(numStr))

            If (iNum < 0) Or (iMax < iNum) Then Exit For

            If (iNum = 0) And (Left(numStr, 1) <> "0") Then Exit For

            cIPv4(ix0) = iNum

            ' Jumping ix1 to the dot, plus the step at Next, starts the next group one character
            ' past it.
            ix1 = ix2

            ix0 = ix0 + 1

            If (ix0 = 4) Then Exit For

        Next ix1

        If (ix0 <> 4) Then StringToIPv4 = -1 : Exit Function

    End Function

    ''' <summary>
    ''' Writes the four bytes as dotted decimal; Str puts a space before each non-negative number,
    ''' and Trim removes it.
    ''' </summary>
    Function IPv4ToString(ByRef cIPv4() As Byte, ByRef sIPv4 As String) As Integer

        sIPv4 = Trim(Str(cIPv4(0))) & "."
        sIPv4 = sIPv4 & Trim(Str(cIPv4(1))) & "."
        sIPv4 = sIPv4 & Trim(Str(cIPv4(2))) & "."
        sIPv4 = sIPv4 & Trim(Str(cIPv4(3)))

        IPv4ToString = 0

    End Function

    ''' <summary>
    ''' Works like IPv4ToString but keeps the space Str adds, so a byte of 7 appears as " 7" before
    ''' its dot.
    ''' </summary>
    Function IPv4ToStringSp(ByRef cIPv4() As Byte, ByRef sIPv4 As String) As Integer

        sIPv4 = Str(cIPv4(0)) & "."
        sIPv4 = sIPv4 & Str(cIPv4(1)) & "."
        sIPv4 = sIPv4 & Str(cIPv4(2)) & "."
        sIPv4 = sIPv4 & Str(cIPv4(3))

        IPv4ToStringSp = 0

    End Function

    ''' <summary>
    ''' Parses colon-separated hex text into the 16 bytes of cIPv6, high byte first in each group.
    ''' Returns 0 for eight explicit groups, 1 when one "::" gap was expanded, and -1 for bad text.
    ''' cIPv6 is written only on success.
    ''' </summary>
    Function StringToIPv6(ByRef cIPv6() As Byte, ByRef sIPv6 As String) As Integer

        Dim ix0 As Integer
        Dim iLen As Integer
        Dim ix1 As Integer

        Dim gapCount As Integer
        Dim gapPosition As Integer
        Dim sBuf As String
        Dim v As Integer
        Dim iBuf(7) As Integer

        StringToIPv6 = 0
        gapCount = 0
        gapPosition = 0

        iLen = Len(sIPv6)
        If (iLen < 4) Or (39 < iLen) Then StringToIPv6 = -1 : Exit Function
        ix0 = InStr(sIPv6, ":", CompareMethod.Text)
        ' The first colon must come after the first character, so text cannot open with a gap.
        ' gapPosition 0 can therefore mean no gap, because a gap is never group 0.
        If (ix0 <= 1) Then StringToIPv6 = -1 : Exit Function

        For ix1 = 0 To 7
            iBuf(ix1) = 0
        Next ix1

        ix0 = 0
        iLen = 0
        ' Each pass finds the next colon from ix0. An empty group, where the colon comes at once,
        ' records the gap position; a second gap fails.
        For ix1 = 0 To 7
            ix0 = ix0 + iLen + 1
            gapCount = InStr(Mid(sIPv6, ix0), ":", CompareMethod.Text)
            iLen = gapCount - 1
            If (iLen = 0) Then
                If (gapPosition > 0) Then
                    StringToIPv6 = -1
                    GoTo Exit_Sub
                End If
                gapPosition = ix1

            Else
                If (gapCount = 0) Then
                    sBuf = Trim(Mid(sIPv6, ix0))
                Else
                    sBuf = Trim(Mid(sIPv6, ix0, iLen))
                End If
                ' Reached when the text ends in a gap, because the group after that gap is empty.
                If (Len(sBuf) = 0) Then
                    StringToIPv6 = -1
                    GoTo Exit_Sub
                End If

                Try
                    v = CInt(Val("&H" + sBuf))
                Catch ex As Exception
                    StringToIPv6 = -1
                    GoTo Exit_Sub
                End Try
                ' Val reads hex with the top bit set as a negative 16-bit value, FFFF as -1, so
                ' adding &H10000 restores 65535.
                If (v < 0) Then v = &H10000 + v
                If (v < 0) Or (&H10000 <= v) Then
                    StringToIPv6 = -1
                    GoTo Exit_Sub
                ElseIf (v = 0) And (Left(sBuf, 1) <> "0") Then
                    StringToIPv6 = -1
                    GoTo Exit_Sub
                End If
                iBuf(ix1) = v
                If (gapCount = 0) Then Exit For

            End If

        Next ix1

        ' Check whether encouterd more than 2 gaps or exist gaps.
        If ((gapPosition = 0) And (ix1 < 7)) Or (ix1 > 7) Then
            ' Without a gap, all eight groups must be present; more than eight never fit.
            StringToIPv6 = -1
            GoTo Exit_Sub
        End If

        ' Arrange the settings of iBuf().
        If (gapPosition > 0) Then

            ' Groups after the gap move to the end. Parsed groups 1, gap and 2 sit at indices 0
            ' and 2 with the gap at 1. The 2 moves to index 7 and indices 1 to 6 become 0, giving
            ' bytes 0, 1, twelve zeros, 0 and 2.
            ix0 = ix1
            For ix1 = 7 To gapPosition Step -1
                If (ix0 > gapPosition) Then
                    iBuf(ix1) = iBuf(ix0)
                    ix0 = ix0 - 1
                Else
                    iBuf(ix1) = 0
                End If
            Next ix1
        End If

        ' Assign into the cIPv6 from the iBuf.
        For ix1 = 0 To 7
            ' Each group splits into two bytes, high byte first: &H1234 gives &H12 and &H34.
            cIPv6(ix1 * 2) = iBuf(ix1) \ 256
            cIPv6(ix1 * 2 + 1) = iBuf(ix1) And &HFF
        Next ix1

        If (gapPosition > 0) Then
            StringToIPv6 = 1
        Else
            StringToIPv6 = 0
        End If


Exit_Sub:

    End Function

    ''' <summary>
    ''' Formats the 16 bytes as eight hex groups without leading zeros, then shortens one interior
    ''' run of zero groups to "::", trying runs of six down to two. Returns 1 when it shortens, 0
    ''' when it does not, and -1 with an empty string for an all-zero value.
    ''' </summary>
    Function IPv6ToString(ByRef cIPv6() As Byte, ByRef sIPv6 As String) As Integer

        Dim ix1 As Integer
        Dim v As Integer
        Dim sBuf As String
        Dim ix0 As Integer
        Dim iChanged As Integer

        sBuf = ""

        For ix0 = 0 To 15 Step 2
            v = (cIPv6(ix0) * 256) + cIPv6(ix0 + 1)
            If (ix0) Then sBuf = sBuf & ":"
            sBuf = sBuf & Hex(v)
        Next ix0

        If (sBuf = "0:0:0:0:0:0:0:0") Then
            sIPv6 = ""
            IPv6ToString = -1
        Else
            ' Only runs with a colon on both sides match, and the first occurrence at the longest
            ' length tried wins. For groups 1, 0, 0, 0, 5, 6, 7, 8 the three-zero run is found at
            ' position 2. Left keeps text up to its first colon and Mid resumes at its last colon,
            ' so the two colons join as "::".
            ix1 = InStr(sBuf, ":0:0:0:0:0:0:", CompareMethod.Text)
            If (ix1 <> 0) Then
                sIPv6 = Left(sBuf, ix1) & Mid(sBuf, (ix1 + 12))
                IPv6ToString = 1
            Else
                ix1 = InStr(sBuf, ":0:0:0:0:0:", CompareMethod.Text)
                If (ix1 <> 0) Then
                    sIPv6 = Left(sBuf, ix1) & Mid(sBuf, (ix1 + 10))
                    IPv6ToString = 1
                Else
                    ix1 = InStr(sBuf, ":0:0:0:0:", CompareMethod.Text)
                    If (ix1 <> 0) Then
                        sIPv6 = Left(sBuf, ix1) & Mid(sBuf, (ix1 + 8))
                        IPv6ToString = 1
                    Else
                        ix1 = InStr(sBuf, ":0:0:0:", CompareMethod.Text)
                        If (ix1 <> 0) Then
                            sIPv6 = Left(sBuf, ix1) & Mid(sBuf, (ix1 + 6))
                            IPv6ToString = 1
                        Else
                            ix1 = InStr(sBuf, ":0:0:", CompareMethod.Text)
                            If (ix1 <> 0) Then
                                sIPv6 = Left(sBuf, ix1) & Mid(sBuf, (ix1 + 4))
                                IPv6ToString = 1
                            Else
                                sIPv6 = sBuf
                                IPv6ToString = 0
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns True when the file exists. Otherwise it shows an exclamation message saying the
    ''' specified file does not exist and returns False.
    ''' </summary>
    Function FileName_Check(ByRef sFileName As String) As Boolean

        FileName_Check = True
        If My.Computer.FileSystem.FileExists(sFileName) = False Then
            MsgBox("指定ファイルがありません。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
            FileName_Check = False
            Exit Function
        End If

    End Function

End Module
