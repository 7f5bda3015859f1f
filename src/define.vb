''' <summary>
''' Shared constants, global state and printer data structures used across the monitor.
''' </summary>
Module Define
	
'-----------------------------------------------------
'   application define
'-----------------------------------------------------
	'group parameter
	Public Const FILE_INI As String = ".ini"
    ''' <summary>
    ''' FILE_INI is an extension to be appended to a base name, not a full file name.
    ''' </summary>
    Public Const FILE_ICON As String = "StatusMonitor.ico"

    ' gif file name
    Public Const GIF_LOGO As String = "\LOGO.gif"
	''' <summary>
	''' Like GIF_LOGO, each image name starts with a backslash so it can be appended straight to a
	''' folder path that has no trailing separator.
	''' </summary>
	Public Const GIF_CLEAN As String = "\CLEANING.gif"
	Public Const GIF_600DPI As String = "\600DPI.gif"
	
    ' printer status gif
    Public Const GIF_P_READY As String = "\P_READY.gif"
	Public Const GIF_P_RUN As String = "\P_RUN.gif"
	Public Const GIF_P_ERR As String = "\P_ERROR.gif"
	''' <summary>
	''' The no-printer state shows the same image as the error state.
	''' </summary>
	Public Const GIF_P_NONE As String = "\P_ERROR.gif"
	
    ' laminator status gif
    Public Const GIF_L_READY As String = "\L_READY.gif"
	Public Const GIF_L_RUN As String = "\L_RUN.gif"
	Public Const GIF_L_ERR As String = "\L_ERROR.gif"
	Public Const GIF_L_NONE As String = "\L_NONE.gif"
	
    ' ink panel
    Public Const GIF_YMCK As String = "\YMCK.gif"
	Public Const GIF_YMCKPO As String = "\YMCKPO.gif"
	Public Const GIF_K As String = "\K.gif"
	Public Const GIF_YMCKK As String = "\YMCKK.gif"
	Public Const GIF_YMCKUV As String = "\YMCKUV.gif"
	Public Const GIF_KUVK As String = "\KUVK.gif"
	Public Const GIF_INKUNK As String = "\INKUNK.gif"
	Public Const GIF_INKNON As String = "\INK_NONE.gif"

    ' tab space define
    Public Const TABS_STATUS As Integer = 0
	''' <summary>
	''' Values do not follow declaration order (TABS_OTHER is 9, after 6 to 8), so a new tab needs
	''' an unused value, not the next in the list.
	''' </summary>
	Public Const TABS_SETTING As Integer = 1
	Public Const TABS_RETRANSF As Integer = 2
	Public Const TABS_CARDFIX As Integer = 3
	Public Const TABS_MEDIA As Integer = 4
    Public Const TABS_PROPERTY As Integer = 5
	Public Const TABS_OTHER As Integer = 9
    Public Const TABS_SELECT As Integer = 7
    Public Const TABS_LAMINATE As Integer = 6
    Public Const TABS_SECLOCK As Integer = 8

    ' tab array define
    Public Const USER_NUMINIT As Integer = 0
	''' <summary>
	''' Index 5 is skipped. USER_ values index giUserTab, whose top index is MAX_USERTAB, so no
	''' value may exceed 12.
	''' </summary>
	Public Const USER_SETTING As Integer = 1
	Public Const USER_RETRANSF As Integer = 2
	Public Const USER_CARDFIX As Integer = 3
	Public Const USER_MEDIA As Integer = 4
    Public Const USER_OTHERS As Integer = 6
	Public Const USER_SELECT As Integer = 7
	Public Const USER_LAMINATE As Integer = 8
    Public Const USER_SECLOCK As Integer = 9
	Public Const USER_TESTPRINT As Integer = 10
	Public Const USER_FIRMWARE As Integer = 11
	Public Const USER_STARTUP As Integer = 12

    ' group define
    Public Const MAX_USERTAB As Integer = 12
	''' <summary>
	''' MAX_ values here are largest allowed values or top array indexes, not counts. An array
	''' declared with MAX_DEVICE has 31 entries.
	''' </summary>
	Public Const MAX_CLEANING As Integer = 999
	''' <summary>
	''' Top index 29 matches the guide tables in typCADRGUIDE, which are sized MAX_DEVICE - 1 (0 to
	''' 29).
	''' </summary>
	Public Const MAX_RTGUIDE_F As Integer = 29
	Public Const MAX_RTGUIDE_B As Integer = 29
	Public Const MAX_CFGUIDE As Integer = 29
	Public Const MAX_RTTEMP As Integer = 5
	Public Const MAX_RTSPEED As Integer = 6
	Public Const MAX_CFTEMP As Integer = 6
	Public Const DEF_CFOFF As Integer = 10
    Public Const MAX_CFSPEED As Integer = 5
    Public Const MAX_PASSWORD As Integer = 7
	Public Const MAX_DEVICE As Integer = 30
	Public Const MAX_DEVUSB As Integer = 9
	Public Const MAX_DEVNET As Integer = 9
	Public Const MAX_DIRECT_IP As Integer = 9
	Public Const MAX_JOBINFO As Integer = 5
    ''' <summary>
    ''' &amp;H7FFF is 32767, the largest positive 16-bit signed value.
    ''' </summary>
    Public Const MAX_NETSEQ As Integer = &H7FFF
    Public Const MAX_PRTNAME As Integer = 10
	Public Const MAX_DSPNAME As Integer = 80
	Public Const RETRY_CXCMD As Integer = 3
	Public Const RETRY_CXNET As Integer = 3
	Public Const STATUS_INTERVAL As Integer = 20


    ' interface select define
    Public Const SEL_NOP As Integer = -1
    ''' <summary>
    ''' SEL_ values follow the -1/0/1 meaning noted for giPrinterSelectIF.
    ''' </summary>
    Public Const SEL_USB As Integer = 0
	Public Const SEL_NET As Integer = 1
	Public Const LIST_USB As Integer = 0
	Public Const LIST_NET As Integer = 1
	Public Const LIST_DIP As Integer = 2
    Public Const LIST_NOP As Integer = 10
    Public Const LIST_BAR1 As Integer = 11
    Public Const LIST_BAR2 As Integer = 12
    Public Const LIST_DEL As Integer = 13
    Public Const LIST_END As Integer = -1

    ' list of offset define
    Public Const LISTOF_DIP As Integer = 100
    Public Const LISTOF_REG As Integer = 200

    ' display define
    Public Const DISP_NORMAL As Integer = 0
    Public Const DISP_MINI As Integer = 1
    Public Const DISP_END As Integer = -1
    ''' <summary>
    ''' &amp;HC0C0C0 is 192 in each colour channel, a mid grey.
    ''' </summary>
    Public Const COLOR_INIT As Integer = &HC0C0C0

    ' font define
    Public Const FONT_GRUIDE As String = "*"

	''' <summary>
	''' COMM_IPV4 and COMM_IPV6 are address lengths in bytes (4 and 16). COMM_IPV6 - 1 is the top
	''' index of every 16-byte address or name buffer below.
	''' </summary>
	Public Const COMM_INFO As Integer = 1
	Public Const COMM_IPV4 As Integer = 4
    Public Const COMM_IPV6 As Integer = 16

    ' timer define
    Public Const TMO_QueryQueueStatus As Integer = 300  ' 300msec
    ''' <summary>
    ''' Timeouts are in milliseconds. 300 covers a 250 ms response plus margin.
    ''' </summary>
    Public Const TMO_FlushSettingReq As Integer = 300   ' 250msec + alpha
    Public Const TMO_FlushStatusReq As Integer = 300    ' 250msec + alpha
    Public Const TMO_FlushPropertyReq As Integer = 300 ' 250msec + alpha
    Public Const TMO_FlushSettingValue As Integer = 300 ' 250msec + alpha
    ''' <summary>
    ''' The three refresh timeouts get shorter in order: 3000, 1000, then 500 ms.
    ''' </summary>
    Public Const TMO_RefreshPList0 As Integer = 3000   ' must be required this timieout (from printer kabushiki)
    Public Const TMO_RefreshPList1 As Integer = 1000   ' must be required this timeout
    Public Const TMO_RefreshPList2 As Integer = 500     ' best time
    Public Const TMO_FlushSettingSearch As Integer = 3000   '3000msec
	
	' Common buffer
    Public giResult As Integer                      ' command result
    Public giStatus As Integer                      ' print status
    Public giLamiResult As Integer                  ' laminator command result
    Public giLamiStatus As Integer                  ' laminator status

    ' print list
    Public giPrtIdx As Integer                      ' -1:LIST  0～:Index  -2:Header
    ''' <summary>
    ''' The printer count stays at or below MAX_DEVICE.
    ''' </summary>
    Public giPrtMax As Integer                      ' MAX_DEVICE : printer count
    Public gbCmdWait As Boolean                     ' wait mode for esc command successive
    Public giSnsRetry As Integer                    ' SNS=1 retry count (for error elimination)

    ' structure of current data
    Public gtInq As typINQUIRY                      ' struct of inquiry data
    Public gtInfo As typINFORMATION                 ' struct of information data
    ''' <summary>
    ''' Plain assignment of the structure shares its byte arrays with gtInfo, so editing an address
    ''' array in one also changes the other.
    ''' </summary>
    Public gtInfoBK As typINFORMATION               ' struct of information backup (window cancel)
    Public gtGuide As typCADRGUIDE                  ' struct of cardflip calibration table
    Public giSettingOkFlag As Integer               ' ==1 is request to printer

    Public giMinForm As Integer                     ' form size setting

    ' application path
    Public gsSystemPath As String                   ' system path (for no admin register access)
    Public gsAppPath As String                      ' application path
	Public gsAppName As String                      ' application name
	Public gsIniFileName As String                  ' INI file path?
	Public gbUSBdll As Boolean                      ' USB dll existing flag
	Public gbNETdll As Boolean                      ' NET dll existing flag
    Public gbAdmin As Boolean                       ' login is administration authority
    Public giCmdLineArg As Integer                  ' INI from=1 command line has allow parameter

    ' printer select parameter
    Public giPrinterSelectIF As Integer             ' i/f select -1:no select 0:usb 1:net
    Public giSlot As Integer
    Public giScsi As Integer
    ''' <summary>
    ''' 13 entries, indexed 0 to 12 by the USER_ constants.
    ''' </summary>
    Public giUserTab(MAX_USERTAB) As Integer
    ''' <summary>
    ''' 16 bytes, enough for either an IPv4 or an IPv6 address.
    ''' </summary>
    Public gcIPAddr(COMM_IPV6 - 1) As Byte

    ' scan printer view
    Public gtScanPrinter(MAX_DEVICE) As typSCANPRINTER  ' struct of list printer
    ''' <summary>
    ''' 10 entries (0 to 9) of 17 bytes each.
    ''' </summary>
    Public gcDirectIP(MAX_DIRECT_IP, 16) As Byte        ' direct ip list (max=9 : flash rom keep)
    Public giScanIPv6 As Integer                        ' (return value Is_IPv6) or (IPv6 command read flag)
	Public giScanDirect As Integer                      ' direct ip flag
    ''' <summary>
    ''' 31 entries (0 to MAX_DEVICE).
    ''' </summary>
    Public giDeviceList(MAX_DEVICE) As Integer          ' active printer list

    ' select combo box parameter
    Public giSelectedPrinter As Integer             ' printer select (same combo name)

    ' combo box pulldown
    Public gsComboPrinterName As String             ' combo text for select printer
    Public gbComboFlg As Boolean                    ' comboのイベントガード再入防止フラグ

    ' JOBINFO parameter
    Public giJobMax As Integer                      ' job owner/document name read count
    ''' <summary>
    ''' Declared without size, so both name buffers stay Nothing until ReDim'd.
    ''' </summary>
    Public gsOwnerName() As String                  ' owner name buffer (Japanese use Unicode:2byte code)
    Public gsDocName() As String                    ' document name buffer (Japanese use Unicode:2byte code)

    ' network read parameter
    Public ghUDPCCB As Integer                      ' handle of udp communication
    Public gbIPv6 As Boolean                        ' is IPv6 network interface (only use cxNetSearch)
    Public giNetErrorCode As Integer                ' network error code
    Public gpPrinterList As Integer                 ' printer list pointer
    Public giNetErrorCount As Integer               ' informationwindow under draw ignore count

    Public giSeqNumber As Integer                   ' sequence number of device search
    Public giScanTmoFlg As Integer
    Public giScanRunning As Integer                 ' informationwindows and NetScanning

    ' previous data (temp use)
    Public giPrevIPSecMode As Integer
    Public giSecurityLock As Integer

    ' security password
    Public gcSecurityPwd(MAX_PASSWORD) As Byte              ' password

	' system default setting structure
	Structure typINFORMATION
        ''' <summary>
        ''' Every array field is Nothing until Initialize is called. Plain assignment copies array
        ''' references, not bytes.
        ''' </summary>
        Dim iRTIdxF As Integer                          ' F Font cards-flipper Table
        Dim iRTIdxB As Integer                          ' B Font cards-flipper Table
        Dim iCFIdx As Integer                           ' Flip Card Selection
        Dim iInkCode As Integer                         ' Ink Code
        Dim iSetInkPanel As Integer                     ' set ink panel
        Dim sLotNumber As String                        ' LOT Number M001999 max
        Dim iTagFilmCode As Integer                     ' Film Code
        Dim iFilmQuantDetail As Integer                 ' Film quantity (detail)
        Dim iSetFilmPanel As Integer                    ' set film panel
        Dim sFilmLotNumber As String                    ' film LOT number
        Dim iTotalCount As Integer                      ' After Print Out
        Dim iFreeCount As Integer                       ' After Print Out
		Dim iHeadCount As Integer						' After Print Out
        Dim iCleanCount As Integer                      ' After Print Out
        Dim iErrorCount As Integer                      ' error card count
        Dim iLamiTotalCount As Integer                  ' After Print Out
        Dim iLamiCleanCount As Integer                  ' After Print Out
		
        Dim iFilmCode As Integer                        ' Film Code
        Dim iCardCode As Integer                        ' Card Material
        Dim iRTTemp As Integer                          ' Cards-Flipper Temperature
        Dim iRTSpeedF As Integer                        ' Cards-Flipper Speed Color
        Dim iRTSpeedB As Integer                        ' Cards-Flipper Speed Color Back
        Dim iRTSpeedUVF As Integer                      ' Cards-Flipper Speed UV Front
        Dim iRTSpeedUVB As Integer                      ' Cards-Flipper Speed UV Back
        Dim iCFTemp As Integer                          ' Contact fin heater temperature setting
        Dim iCFSpeed As Integer                         ' Contact fin heater speed setting
        Dim iPeelWaitTime As Integer                    ' Film Peeling Waiting Time
        Dim iMGPrint As Integer                         ' Media Guard Print
        Dim iStandbyMode As Integer                     ' Standby Mode
        Dim iYMCLevel As Integer                        ' YMC Panel Level
        Dim iKBlackLevel As Integer                     ' K(Black) Panel Level
        Dim iKBlackMode As Integer                      ' K(Black) Printing Mode
        Dim iA0Level As Integer                         ' Special Printing Panels
        Dim iA1Level As Integer                         ' Special Printing Panels
        Dim iHRTempControl As Integer                   ' Heat Rolller Temperature Control
        Dim iBuzzerMode As Integer                      ' Buzzer
        Dim iPowerSaveMode As Integer                   ' Power Save Mode
		
        Dim iFilmQuantity As Integer                    ' FilmQuantity
        Dim iInkQuantity As Integer                     ' Ink Quantity
        Dim iCardQuantity As Integer                    ' Card Level
		
        Dim iLCDBackLight As Integer                    ' LCD BackLight
        Dim iDisplayCounter As Integer                  ' Display Counter
        Dim iSecurityLock As Integer                    ' Security Lock
		
        Dim iBackCooling As Integer                     ' Back Side Cooling
		
        Dim iISOMode As Integer                         ' ISO mode select
        Dim iJISMode As Integer                         ' JIS mode select
        Dim iMGRetry As Integer                         ' MediaGurad retryable setting
        Dim iLaminateMode As Integer                    ' Laminator : Enable

        Dim iLamiFilmTypeT As Integer                   ' Laminator : Film type
        Dim iLamiFilmPosT As Integer                    ' Laminator : Film position
        Dim iLamiHRTempT As Integer                     ' Laminator : Heat Roller Temperature
        Dim iLamiSpeed As Integer                       ' Laminator : Speed
        Dim iLamiCassette As Integer                    ' Laminator : Casette Position 
        Dim iLamiCoolTime As Integer                    ' Laminator : Cooling Time 
        Dim iLamiHRControl As Integer                   ' Laminator : Heat Roller Control
		
        Dim iLamiFilmTypeB As Integer                   ' Laminator : Back Film type
        Dim iLamiFilmPosB As Integer                    ' Laminator : Back Film position
        Dim iLamiHRTempB As Integer                     ' Laminator : Back Heat Roller Temperature
		
        Dim cIPv4Addr() As Byte                         ' Informazione del dispositivo: Indirizzo IP
        Dim cIPv4NetMask() As Byte                      ' Device Information: Network Mask
        Dim cIPv4Gateway() As Byte                      ' Device Information : Gateway
        Dim iSessionTimeout As Integer                  ' Informazione del dispositivo: Tempo di configurazione in secondi per l'indirizzo IP
        Dim iDHCP As Integer                            ' Informazione del dispositivo: DHCP Client Activation
        Dim iHostIF As Integer                          ' Informazione del dispositivo: Interfaccia dell'host
        Dim cPrinterName() As Byte                      ' Nome del dispositivo
        Dim iMIPSecMode As Integer                      ' IPSec Mode Use
        Dim iMIPSecType As Integer                      ' IPSec Key Type(Manual/Certificate)
        Dim iIPv6PrefixLen As Integer                   ' Network Prefix Length
        Dim iIPv6Config As Integer                      ' IPv6 Config MANU :Manual AUTO :Auto
        Dim cIPv6Gateway() As Byte
        Dim cIPv6Addr0() As Byte
        Dim cIPv6Addr1() As Byte
        Dim cIPv6Addr2() As Byte
        Dim cIPv6Addr3() As Byte
        Dim iPrtQuality As Integer                      ' Printing Image Quality
        Dim iOvercoatModeF As Integer                   ' Front V-Protect OverCoat Layer
        Dim iOvercoatModeB As Integer                   ' Back V-Protect OverCoat Layer
        Dim iCardMatl As Integer                        ' Card material setting
        Dim iLEjectSpeed As Integer                     ' Front & Back Face speed setting
        Dim iOftAntenna As Integer                      ' Off Antenna Position setting
        Dim iLCDFont As Integer                         ' LCD Font setting
        Dim iCleanIcon As Integer                       ' Cleaning Icon Setting
        Dim cMACAddr() As Byte                          ' MAC address

        ''' <summary>
        ''' IPSec_Init and IPSec_Finish use these two fields, not iMIPSecMode and iMIPSecType.
        ''' </summary>
        Dim iIPSecMode As Integer                       ' 1.8.0 : IPSec Mode
        Dim iIPSecType As Integer                       ' 1.8.0.Type

        ''' <summary>
        ''' Sizes: IPv4 fields 4 bytes, printer name 11, IPv6 fields 16, MAC 6.
        ''' </summary>
        Public Sub Initialize()
            ReDim cIPv4Addr(3)
            ReDim cIPv4NetMask(3)
            ReDim cIPv4Gateway(3)
            ReDim cPrinterName(10)
            ReDim cIPv6Gateway(COMM_IPV6 - 1)
            ReDim cIPv6Addr0(COMM_IPV6 - 1)
            ReDim cIPv6Addr1(COMM_IPV6 - 1)
            ReDim cIPv6Addr2(COMM_IPV6 - 1)
            ReDim cIPv6Addr3(COMM_IPV6 - 1)
            ReDim cMACAddr(5)
        End Sub
		
        ''' <summary>
        ''' Loop bounds match the sizes set by Initialize, so tSrc must have been initialized or the
        ''' reads fail.
        ''' </summary>
        Public Sub Copy(ByRef tDst As typINFORMATION, ByVal tSrc As typINFORMATION)
            Dim i As Integer

            tDst = tSrc
            tDst.Initialize()
            For i = 0 To 3
                tDst.cIPv4Addr(i) = tSrc.cIPv4Addr(i)
                tDst.cIPv4NetMask(i) = tSrc.cIPv4NetMask(i)
                tDst.cIPv4Gateway(i) = tSrc.cIPv4Gateway(i)
            Next i
            For i = 0 To 10
                tDst.cPrinterName(i) = tSrc.cPrinterName(i)
            Next
            For i = 0 To COMM_IPV6 - 1
                tDst.cIPv6Gateway(i) = tSrc.cIPv6Gateway(i)
                tDst.cIPv6Addr0(i) = tSrc.cIPv6Addr0(i)
                tDst.cIPv6Addr1(i) = tSrc.cIPv6Addr1(i)
                tDst.cIPv6Addr2(i) = tSrc.cIPv6Addr2(i)
                tDst.cIPv6Addr3(i) = tSrc.cIPv6Addr3(i)
            Next i
            For i = 0 To 5
                tDst.cMACAddr(i) = tSrc.cMACAddr(i)
            Next

		End Sub
	End Structure
	
	' Cards-Flipper Calibration table
	Structure typCADRGUIDE
        Dim iRTGuideF() As Integer                      ' Cards-Flipper calibration table (Front)
        Dim iRTGuideB() As Integer                      ' Cards-Flipper calibration table (Back)
        Dim iCFGuide() As Integer                       ' Flip-Card calibration table
        Public Sub Initialize()
            ' 30 entries each (0 to 29), the same top index as MAX_RTGUIDE_F, MAX_RTGUIDE_B and
            ' MAX_CFGUIDE.
            ReDim iRTGuideF(MAX_DEVICE - 1)
            ReDim iRTGuideB(MAX_DEVICE - 1)
            ReDim iCFGuide(MAX_DEVICE - 1)
        End Sub
	End Structure
	
	''' <summary>
	''' iType, iSlot and iSCSI codes are listed beside each field. Call Initialize before using the
	''' address arrays.
	''' </summary>
	Structure typSCANPRINTER
        Dim sComboName As String                    '   迭カスタマイズメニュー等の表示名
        Dim iType As Integer                        '   I/FについてINI読込は1、使用不可は0、入力可能は2、入力済みは3、更新されたら4
        Dim iSlot As Integer                        '   Slot番号-1:None 0:USB0 1:USB1	2:NET0 3:NET1 4:NET2...
		Dim iSCSI As Integer                        '   iSlot=2以上はLEDM=1
        Dim sPrinterName As String                  '   プリンター名
        Dim cIPv4Addr() As Byte                     '   IPv4アドレス
        Dim cIPv6Addr() As Byte                     '   IPv6アドレス

        Public Sub Initialize()
            ReDim cIPv4Addr(3)
            ReDim cIPv6Addr(COMM_IPV6 - 1)
        End Sub

	End Structure

	''' <summary>
	''' Fixed native layout. Fields add up to 2 + 12 + 10 + 5 × 16 = 104 bytes.
	''' </summary>
	Structure typNETINFO
		''' <summary>
		''' With ByValArray, marshalling fails when an array's length differs from SizeConst.
		''' Initialize keeps each array at exactly its SizeConst.
		''' </summary>
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Dim cProtocolVer() As Byte		'   (00H)プロトコルバージョン
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Dim reserve() As Byte			'予約領域
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Dim cPrinterName() As Byte		'   プリンター名（ヌル終端で制御コードは含まない）	20byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=COMM_IPV6)> Dim cIPAddr() As Byte ' ネットワークIP
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=COMM_IPV6)> Dim cModelName() As Byte		'   モデル名称
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=COMM_IPV6)> Dim cIPv6Addr1() As Byte	'   IPv6アドレス1
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=COMM_IPV6)> Dim cIPv6Addr2() As Byte	'   IPv6アドレス2
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=COMM_IPV6)> Dim cIPv6Addr3() As Byte	'   IPv6アドレス3
		Public Sub Initialize()
            ReDim cProtocolVer(1)
            ReDim reserve(11)
            ReDim cPrinterName(9)
            ReDim cIPAddr(COMM_IPV6 - 1)
            ReDim cModelName(COMM_IPV6 - 1)
            ReDim cIPv6Addr1(COMM_IPV6 - 1)
            ReDim cIPv6Addr2(COMM_IPV6 - 1)
            ReDim cIPv6Addr3(COMM_IPV6 - 1)
        End Sub
    End Structure

    ''' <summary>
    ''' Both counts come before the ten fixed entries, giving 8 + 10 × 104 = 1048 bytes.
    ''' </summary>
    Structure typPRINTERLIST
        Dim iSpaceCount As Integer                          ' prev info count and slot count
        Dim iInfoCount As Integer                           ' current info count
		''' <summary>
		''' Entry count must stay 10 to match SizeConst. Each entry needs its own Initialize before
		''' marshalling.
		''' </summary>
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Dim tInfo() As typNETINFO	'   NETINFO構造体*10
		
		Public Sub Initialize()
            ReDim tInfo(9)
        End Sub

    End Structure
	Public gtPrinterList As typPRINTERLIST				' list printer struct
	
	' error message structure
	Structure typERRMSG
        Dim iErrCode As Integer                         ' error code
        Dim iErrLevel As Integer                        ' error level
        Dim sErrMsg As String                           ' error monitor
	End Structure
    ''' <summary>
    ''' 113 entries (0 to 112).
    ''' </summary>
    Public gtErrMsgTable(112) As typERRMSG              ' error message table
	
	' inquiry data structure
	Structure typINQUIRY
		Dim sVendorId As String							' Vendor Id
        Dim sProductID As String                        ' Product ID
		Dim sPrtFirmVer As String						' Printer MainControl Firmware Version
        Dim sLamiFirmVer As String                      ' Laminator Firmware Version
		Dim sPrtCfgVer As String						' Printer Configuration file Version
		Dim sPrtTblVer As String						' Printer Table file version
		Dim iOptMG As Integer							'   1:MediaGuardメディアセンサー搭載
        Dim iOptICContact As Integer                    '   1:接触ICリーダー搭載
		Dim iOptICRW As Integer							'   1:非接触ICライター搭載
		Dim iOptICAntena As Integer						'   1:非接触アンテナ搭載
		Dim iOptTurnOver As Integer						'   1:180度回転機能搭載
		Dim iOptBRHeater As Integer						'   1:背面カードヒーター搭載
        Dim iOptSLock As Integer                        '   1:Security Lock搭載
		Dim iLaminator As Integer  						'   0:LaminatorなしProverなしプロバーレーン1
		Dim iFirmID1 As Integer							'   Printer Firmware ID1 (for IPSec)
	End Structure
	
End Module
