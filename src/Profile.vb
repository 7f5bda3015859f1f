' Reads and writes the application's INI settings file, named by gsIniFileName, through the
' Windows ANSI profile-string API. The settings covered are the media card type, the printer
' connection (name, USB slot and SCSI, or IP type and address), a ten-entry direct IP table and
' the set of enabled user tabs. Each Get routine fills a preallocated buffer, cuts or parses it,
' and puts the result in a ByRef argument, the return value or a shared array such as gcDirectIP
' or giUserTab. Each Put routine writes those same globals back, and every one of them returns
' without writing when gbAdmin is False. Errors are caught by each routine's On Error handler,
' which substitutes a default or drops the write.
Option Compare Text
Option Strict Off
Option Explicit On

Module Profile
	
	
	''' <summary>
	''' The API writes into lpReturnedString in place, so callers must pass a string already padded
	''' to at least nSize characters; nSize counts the terminating null, so a value longer than
	''' nSize-1 is truncated.
	''' </summary>
	Declare Function GetPrivateProfileString Lib "kernel32"  Alias "GetPrivateProfileStringA"(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
	''' <summary>
	''' Passing vbNullString as lpString marshals a null pointer, which makes the API delete the
	''' key; the Put routines rely on this to clear unused entries.
	''' </summary>
	Declare Function WritePrivateProfileString Lib "kernel32"  Alias "WritePrivateProfileStringA"(ByVal lpApplicationName As String, ByVal lpKeyName As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpString As String, ByVal lpFileName As String) As Integer
	
	'°éÅyÅ@èÛë‘Åiï®óùÉvÉäÉìÉ^ÅjÅz
	Private Const KSECTION_MEDIA As String = "MEDIASETTING"
	''' <summary>
	''' Card type is kept as a decimal string under MEDIASETTING, defaulting to "0" when the key is
	''' absent.
	''' </summary>
	Private Const KSTR_CARD_TYPE As String = "CARDTYPE"
	Private Const KDEF_CARD_TYPE As String = "0"
	Private Const KSTR_FILM_CODE As String = "FILMCODE"
	Private Const KDEF_FILM_CODE As String = "0"
	
	' <!S>-----------------------------------------------------------------------
	' 2006.05.22
	' <!I>-----------------------------------------------------------------------
    ' Àﬁ∞¿Ô∏Ø¿ ∂≤∞ŸX V1.00/V1.04åüìáîÇ
	' Almost entirely, be added.
	Private Const KSECTION_PRINTER As String = "PRINTERSETTING"
	Private Const KSTR_PRINTER As String = "PRINTER"
	Private Const KDEF_PRINTER As String = ""				' Default is Blank.
	' USB
	Private Const KSTR_USBSLOT As String = "SLOT"
	Private Const KDEF_USBSLOT As String = ""
	Private Const KSTR_USBSCSI As String = "SCSI"
	Private Const KDEF_USBSCSI As String = ""
	' Ethernet
	Private Const KSTR_NETTYPE As String = "IPTYPE"
	Private Const KDEF_NETTYPE As String = ""
	Private Const KSTR_IPADDR As String = "IPADDRESS"
	Private Const KDEF_IPADDR As String = ""
	''' <summary>
	''' The IPREGISTRY section holds keys IPTABLE0 through IPTABLE9, each valued "4,&lt;address&gt;"
	''' or "6,&lt;address&gt;".
	''' </summary>
	Private Const KSECTION_IP_REGISTRY As String = "IPREGISTRY"
	Private Const KSTR_IPTABLE As String = "IPTABLE"
	Private Const KDEF_IPTABLE As String = ""
	Private Const KSECTION_ADMIN As String = "ADMIN"
	Private Const KSTR_ADMIN As String = "ACCOUNT"
	Private Const KDEF_ADMIN As String = "Administrator"
	Private Const KSTR_USER_TAB As String = "USERTAB"
	Private Const KDEF_USER_TAB As String = ""
	' <!E>-----------------------------------------------------------------------

	' JOB:0702
	'-------------------------------------------------------------------------------
	' ê›íËÉtÉ@ÉCÉãì«çûÇ›ÅiÉÅÉfÉBÉAăÂèÆÅEåªç›ÇÃñÇèÛë‘Åj
	'-------------------------------------------------------------------------------
	Public	Sub	GetProfile_CardType(ByRef iCardType As Integer)
		
		Dim	lReturn As Integer
		Dim	lStrLen As Integer
		Dim	sKeyStr As String
		Dim	sIniFile As String
		Dim	sDefaultStr As String
		Dim	sReturnStr As String
		On Error GoTo GetProfile_CardTypeExit
		
		' With lStrLen = 1 and nSize = 2, at most one character comes back, followed by a null;
		' Val stops at the null, so a stored "3" yields 3.
		lStrLen = 1
		sIniFile = gsIniFileName
		
		sReturnStr = Space(lStrLen + 1)
		lReturn = GetPrivateProfileString(KSECTION_MEDIA, KSTR_CARD_TYPE, KDEF_CARD_TYPE, sReturnStr, lStrLen + 1, sIniFile)
		
		iCardType = Val(sReturnStr)
		
		Exit Sub
		
GetProfile_CardTypeExit: 
		Err.Clear()
		iCardType = CInt(KDEF_CARD_TYPE)
	End Sub
	
	
	'-------------------------------------------------------------------------------
	' ê›íËÉtÉ@ÉCÉãèëÇ´çûÇ›ÅiÉÅÉfÉBÉAăÂèÆÅEåªç›ÇÃñÇèÛë‘Åj
	'-------------------------------------------------------------------------------
	Public Sub PutProfile_CardType(ByVal iCardType As Integer)
		
		Dim	lReturn As Integer
		Dim	sBuf As String
		Dim	sKeyStr As String
		Dim	sIniFile As String
		On Error GoTo PutProfile_CardTypeExit
		
		
		'20080514
		sIniFile = gsIniFileName
		' Only an administrator session may change the file.
		If gbAdmin = False Then
			Exit Sub
		End If
		
		sBuf = CStr(iCardType)
		
		lReturn = WritePrivateProfileString(KSECTION_MEDIA, KSTR_CARD_TYPE, sBuf, sIniFile)
		
		Exit Sub
PutProfile_CardTypeExit: 
		Err.Clear()
	End Sub
	
	'-------------------------------------------------------------------------------
	' ê›íËÉtÉ@ÉCÉãì«çûÇ›ÅiÉvÉäÉìÉ^ÅEIPï˚éÆÅjSAU2143åüìá ''Ç±Ç±ÇÃâ€êlÇânÇ¶Ç»Çﬂ
	'-------------------------------------------------------------------------------
	Public Function GetProfile_SettingIPType() As Integer
		
		Dim	lReturn As Integer
		Dim	lStrLen As Integer
		Dim	sKeyStr As String
		Dim	sIniFile As String
		Dim	sDefaultStr As String
		Dim	sReturnStr As String
		On Error GoTo GetProfile_SettingIPTypeExit
		
		' prime value
		lStrLen = 1
		sIniFile = gsIniFileName
		
		sReturnStr = Space(lStrLen + 1)
		
		lReturn = GetPrivateProfileString(KSECTION_PRINTER, KSTR_NETTYPE, KDEF_NETTYPE, sReturnStr, lStrLen + 1, sIniFile)
		
		' Only the exact one-character value "6" counts as IPv6 and returns 1; "4", an absent key,
		' or any error returns 0.
		If Val(sReturnStr) = 6 Then
			GetProfile_SettingIPType = 1
		Else
			GetProfile_SettingIPType = 0
		End If
		
		Exit Function
		
GetProfile_SettingIPTypeExit: 
		Err.Clear()
		GetProfile_SettingIPType = 0
	End Function
	
	'-------------------------------------------------------------------------------
	' ê›íËÉtÉ@ÉCÉãèëÇ´çûÇ›ÅiÉvÉäÉìÉ^ÅjSAU2143åüìá ''Ç±Ç±ÇÃâ€ê‚É^
	'-------------------------------------------------------------------------------
	Public Sub PutProfile_SettingPrinter()
		
		Dim	lReturn As Integer
		Dim	sBuf As String
		Dim	sKeyStr As String
		Dim	sIniFile As String
		On Error GoTo PutProfile_SettingPrinterExit
		
		sIniFile = gsIniFileName
		
		' 20080514
		If gbAdmin = False Then
			Exit Sub
		End If
		
		' Is there data powered on ?
		If giPrtMax = 0 Then
			Exit Sub
		End If
		
		' If there are OTHERS, it will sacrifice processing.
		If giPrinterSelectIF <> 0 And giPrinterSelectIF <> 1 Then
			Exit Sub
		End If
		
		' Server Name
		sBuf = gsComboPrinterName
		lReturn = WritePrivateProfileString(KSECTION_PRINTER, KSTR_PRINTER, sBuf, sIniFile)
		' When the printer name cannot be written, the interface-specific keys are left untouched
		' as well.
		If lReturn = 0 Then
			Exit Sub
		End If
		
		If giPrinterSelectIF = 0 Then
			' <!S>-------------------------------------------------------------------
			' 2006.06.19
			' <!I>-------------------------------------------------------------------
			'         ï€éÇ™äEì°Ç≠Ç…ãLâØÇ≥ÇÍÇÈÇÊÇ§Ç…ÅAUSBÇÃSlot NoÇ∆SCSI NOÇÇªÇÍÇºÇÍé©ï™Ç™ÇåªÇÈä˙îFéÜÇ©ÇÁí òaÇ∑Ç◊Ç´èÓïÒÇÕ
			'         éÊìæÇµÇƒíuÇ´ÅAãLâØÇåöÇ§Ç≥ÇÒÇÈÅBҕ
			
			' Slot
			sBuf = Str(giSlot)
			lReturn = WritePrivateProfileString(KSECTION_PRINTER, KSTR_USBSLOT, sBuf, sIniFile)
			
			' SCSI 
			sBuf = Str(giScsi)
			lReturn = WritePrivateProfileString(KSECTION_PRINTER, KSTR_USBSCSI, sBuf, sIniFile)
			' <!E>-------------------------------------------------------------------
		ElseIf (giPrinterSelectIF = 1) And (gbIPv6 = True) Then 
			' IPtype
			sBuf = "6"
			lReturn = WritePrivateProfileString(KSECTION_PRINTER, KSTR_NETTYPE, sBuf, sIniFile)
			
			' IPaddress
			IPv6ToString(gcIPAddr, sBuf)
			lReturn = WritePrivateProfileString(KSECTION_PRINTER, KSTR_IPADDR, sBuf, sIniFile)
		ElseIf (giPrinterSelectIF = 1) And (gbIPv6 = False) Then 
			' IPtype
			sBuf = "4"
			lReturn = WritePrivateProfileString(KSECTION_PRINTER, KSTR_NETTYPE, sBuf, sIniFile)
			
			' IPaddress
			IPv4ToString(gcIPAddr, sBuf)
			lReturn = WritePrivateProfileString(KSECTION_PRINTER, KSTR_IPADDR, sBuf, sIniFile)
		End If
		
		
		Exit Sub
PutProfile_SettingPrinterExit: 
		Err.Clear()
	End Sub
	
	'-------------------------------------------------------------------------------
	' ê›íËÉtÉ@ÉCÉãì«çûÇ›ÅiÉvÉäÉìÉ^ÅjSAU2143åüìá ''Ç±Ç±ÇÃâ€ê‚É^
	'-------------------------------------------------------------------------------
	Public	Sub	GetProfile_IPTable()
		
		' 20080514
		' In this function, the set pass will not read a profile ini file because it is unnecessary.
		
		Dim	lReturn As Integer
		Dim	lRetCode As Integer
		Dim	lStrLen As Integer
		Dim	sKeyStr As String
		Dim	sIniFile As String
		Dim	sDefaultStr As String
		Dim	sReturnStr As String
		Dim	sData As String
		Dim	cnt As Integer
		Dim	ii, jj, kk As Integer
		Dim	terr As Integer
		Dim	cData(15) As Byte
		
		On Error GoTo GetProfile_IPTableExit
		
		lStrLen = 80
		
		cnt = 0
		
		' Wipe IP table.
		For jj = 0 To 9
			For kk = 0 To 16
				gcDirectIP(jj, kk) = 0
			Next kk
		Next jj
		
		For ii = 0 To 9
			terr = 0
			sReturnStr = Space(lStrLen + 1)
			' nSize is 80 while the buffer holds 81, leaving the tail padded with spaces after the
			' null.
			lReturn = GetPrivateProfileString(KSECTION_IP_REGISTRY, KSTR_IPTABLE & Trim(Str(ii)), KDEF_IPTABLE, sReturnStr, lStrLen, gsIniFileName)
			If terr = 0 Then
				sData = Mid(sReturnStr, 3, InStr(1, sReturnStr, vbNullChar, CompareMethod.Text) - 3)
				If Left(sReturnStr, 2) = "4," Then
					lRetCode = StringToIPv4(cData, sData, 255)
					If lRetCode >= 0 Then
						For jj = 0 To 3
							' Valid entries are packed into consecutive rows indexed by cnt, so a
							' key that fails to parse or has another prefix leaves no gap. Column
							' 16 records the address length, 4 or 16.
							gcDirectIP(cnt, jj) = cData(jj)
						Next jj
						For jj = 4 To 15
							gcDirectIP(cnt, jj) = 0
						Next jj
						gcDirectIP(cnt, 16) = 4
						cnt = cnt + 1
					End If
				End If
				If Left(sReturnStr, 2) = "6," Then
					lRetCode = StringToIPv6(cData, sData)
					If lRetCode >= 0 Then
						For jj = 0 To 15
							gcDirectIP(cnt, jj) = cData(jj)
						Next jj
						gcDirectIP(cnt, 16) = 16
						cnt = cnt + 1
					End If
				End If
			End If
		Next ii
		
		Exit Sub
		
GetProfile_IPTableExit: 
		' The handler marks the entry as failed and resumes at the statement after the one that
		' raised, so the loop continues with the remaining keys.
		terr = 1
		Resume Next
	End Sub
	
	'-------------------------------------------------------------------------------
	' ê›íËÉtÉ@ÉCÉãèëÇ´çûÇ›ÅiÉvÉäÉìÉ^ÅjSAU2143åüìá ''èdó—?
	'-------------------------------------------------------------------------------
	Public Sub PutProfile_IPTable()
		Dim	lReturn As Integer
		Dim	lMax As Integer
		Dim	cnt, ii, jj As Integer
		Dim	cData(15) As Byte
		Dim	sBuf As String
		Dim	sTmp As String
		Dim	sKeyStr As String
		Dim	sIniFile As String
		
		On Error GoTo PutProfile_IPTableExit
		
		lMax = 80
		
		' 20080514
		If gbAdmin = False Then
			Exit Sub
		End If
		
		cnt = 0
		For ii = 0 To 9
			' Rows are selected by their length marker; rows marked 0 are skipped and the next
			' written key number advances only on a write, renumbering entries from IPTABLE0.
			If gcDirectIP(ii, 16) = 4 Then
				For jj = 0 To 3
					cData(jj) = gcDirectIP(ii, jj)
				Next jj
				sIniFile = gsIniFileName
				' sTmp is presized to lMax+1 spaces before being handed to the conversion routine.
				sTmp = Space(lMax + 1)
				Call IPv4ToString(cData, sTmp)
				sBuf = "4," & sTmp
				sKeyStr = KSTR_IPTABLE & Trim(Str(cnt))
				lReturn = WritePrivateProfileString(KSECTION_IP_REGISTRY, sKeyStr, sBuf, sIniFile)
				cnt = cnt + 1
			End If
			
			If gcDirectIP(ii, 16) = 16 Then
				For jj = 0 To 15
					cData(jj) = gcDirectIP(ii, jj)
				Next jj
				
				sIniFile = gsIniFileName
				sTmp = Space(lMax + 1)
				Call IPv6ToString(cData, sTmp)
				sBuf = "6," & sTmp
				sKeyStr = KSTR_IPTABLE & Trim(Str(cnt))
				lReturn = WritePrivateProfileString(KSECTION_IP_REGISTRY, sKeyStr, sBuf, sIniFile)
				cnt = cnt + 1
			End If
			
		Next ii
		
		' Keys from cnt up to IPTABLE9 are deleted, so entries left over from an earlier, longer
		' table cannot be read back.
		For ii = cnt To 9
			sIniFile = gsIniFileName
			sKeyStr = KSTR_IPTABLE & Trim(Str(ii))
			
			lReturn = WritePrivateProfileString(KSECTION_IP_REGISTRY, sKeyStr, vbNullString, sIniFile)
		Next ii
		Exit Sub
		
PutProfile_IPTableExit: 
		Err.Clear()
	End Sub
	
	'-------------------------------------------------------------------------------
	' ê›íËÉtÉ@ÉCÉãì«çûÇ›ÅiÉvÉäÉìÉ^ÅjSAU2143åüìá ''Ç±Ç±ÇÃâ€ê‚É^
	'-------------------------------------------------------------------------------
	Public	Sub	GetProfile_PrinterName(ByRef sPrinterName As String)
		
		' 20080514
		' Within the set pass, because it isn't required, this feature isn't used.
		
		Dim	lReturn As Integer
		Dim	lStrLen As Integer
		Dim	sKeyStr As String
		Dim	sIniFile As String
		Dim	sDefaultStr As String
		Dim	sReturnStr As String
		On Error GoTo GetProfile_PrinterNameExit
		
		lStrLen = 80
		sIniFile = gsIniFileName
		
		sReturnStr = Space(lStrLen + 1)
		
		lReturn = GetPrivateProfileString(KSECTION_PRINTER, KSTR_PRINTER, KDEF_PRINTER, sReturnStr, lStrLen, sIniFile)
		
		' Server Name
		sPrinterName = Left(sReturnStr, InStr(1, sReturnStr, vbNullChar, CompareMethod.Text) - 1)
		
		Exit Sub
		
GetProfile_PrinterNameExit: 
		Err.Clear()
		' On any error the caller receives an empty name, matching the blank default.
		sPrinterName = ""
	End Sub
	
	'-------------------------------------------------------------------------------
	' End of Function.
	'-------------------------------------------------------------------------------
	'-------------------------------------------------------------------------------
	' ê›íËÉtÉ@ÉCÉãì«çûÇ›ÅiÉÜÅ[ÉUÅ[ì«Ç›çûÇ›É^Éu),12å¬ëŒâû 2009/07/08
	'-------------------------------------------------------------------------------
	Public	Sub	GetProfile_UserTab()
		Dim	lReturn As Integer
		Dim	lStrLen As Integer
		Dim	sKeyStr As String
		Dim	sIniFile As String
		Dim	sDefaultStr As String
		Dim	sReturnStr As String
		Dim	sTab As String
		Dim	wtmp As Integer
		Dim	i, wcnt As Integer
		On Error GoTo GetProfile_UserTabExit
		
		lStrLen = 13 ' ëŒâûÉ^ÉuÇ…Ç∑ÇÈç€ÇÃïÑçÜÇÕà»â∫ÇÃí ÇË
		' 0,1,2,3,4............9,°¢£§•¶`,a,b 0~9,A,B~K,L
		sIniFile = gsIniFileName
		
		' Every tab flag is cleared before reading, so an absent or empty key leaves all 13 tabs
		' disabled.
		For i = 0 To 12
			giUserTab(i) = 0
		Next 
		
		sReturnStr = Space(lStrLen + 1)
		' USERTAB is a string of single hexadecimal digits, one per enabled tab, with up to 13
		' characters read.
		lReturn = GetPrivateProfileString(KSECTION_ADMIN, KSTR_USER_TAB, KDEF_USER_TAB, sReturnStr, lStrLen + 1, sIniFile)
		sTab = Left(sReturnStr, InStr(1, sReturnStr, vbNullChar, CompareMethod.Text) - 1)
		' To improve read error, when the null character was not found.
		For wcnt = 1 To lStrLen
			If Mid(sTab, wcnt, 1) = vbNullChar Then
				Exit Sub 
			End If
			' "0" is handled here because its hex value is 0, which the range test below excludes.
			If Mid(sTab, wcnt, 1) = "0" Then 
				giUserTab(0) = 1
			End If
			' Each character is read as a hex digit, and Mid past the end of sTab returns an empty
			' string that evaluates to 0. For "03A", tabs 0, 3 and 10 are set, while digits D to F
			' (13 to 15) and non-hex characters fall outside 1..12 and are ignored.
			wtmp = CInt(Val("&H" & Mid(sTab, wcnt, 1)))
			If 0 < wtmp And wtmp <= 12 Then
				giUserTab(wtmp) = 1
			End If
		Next wcnt
		Exit Sub
		
GetProfile_UserTabExit: 
		Err.Clear()
	End Sub
	
	
	'-------------------------------------------------------------------------------
	' ê›íËÉtÉ@ÉCÉãèëÇ´çûÇ›ÅiÉÜÅ[ÉUÅ[ì«Ç›çûÇ›É^Éu),12å¬ëŒâû 2009/07/08
	'-------------------------------------------------------------------------------
	Public Sub PutProfile_UserTab()
		Dim	lReturn As Integer
		Dim	i As Integer
		Dim	sBuf As String
		Dim	sKeyStr As String
		Dim	sIniFile As String
		On Error GoTo PutProfile_UserTabExit
		
		sIniFile = gsIniFileName
		
		If gbAdmin = False Then
			Exit Sub
		End If
		
		sBuf = ""
		' Enabled tabs are written as hex digits in ascending order, the format GetProfile_UserTab
		' parses; tabs 0, 3 and 10 become "03A".
		For i = 0 To 12
			If giUserTab(i) = 1 Then
				sBuf = sBuf & Trim(Hex(i))
			End If
		Next 
		
		If Len(sBuf) > 0 Then 
			lReturn = WritePrivateProfileString(KSECTION_ADMIN, KSTR_USER_TAB, sBuf, sIniFile)
		Else
			' With no tab enabled the key is deleted rather than stored as empty, and the reader
			' then finds all tabs disabled.
			lReturn = WritePrivateProfileString(KSECTION_ADMIN, KSTR_USER_TAB, vbNullString, sIniFile)
		End If
		
		
		Exit Sub
PutProfile_UserTabExit: 
		Err.Clear()
	End Sub
End Module
