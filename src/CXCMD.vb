' Declares the P/Invoke entry points for two native printer DLLs plus one certificate DLL: USB
' commands address a device by a slot and SCSI pair, and network commands work through an integer
' handle returned by P_Connect. Several calls fill a caller buffer through a ByRef first element,
' so callers pass the first element of an array they have sized themselves. Builder calls
' (U_Set1st…, U_SetNext…) fill buffers that the matching P_Flush… call then sends.
Option Strict On
Option Explicit On

Module CXCMD

    '****************************************************************************
    '　インターフェース用 定数定義
    '****************************************************************************
    Public Const FILE_USBDLL As String = "PDR43CX.dll"
    ''' <summary>
    ''' The Lib clauses below repeat these names as literals, so changing a constant does not change
    ''' which DLL is loaded.
    ''' </summary>
    Public Const FILE_NETDLL As String = "PDR44CX.dll"

    '****************************************************************************
    '　インターフェース用 関数定義
    '****************************************************************************
    ' USB関連
    Public Declare Ansi Function CXCMD_ScanPrinter Lib "PDR43CX.dll" (ByRef piSlot As Integer, ByRef piSCSI As Integer) As Integer
    ''' <summary>
    ''' Shares the ByRef slot and SCSI pair of CXCMD_ScanPrinter, so the same two variables can be
    ''' passed again to step through devices.
    ''' </summary>
    Public Declare Ansi Function CXCMD_ScanPrinterNext Lib "PDR43CX.dll" (ByRef piSlot As Integer, ByRef piSCSI As Integer) As Integer
    Public Declare Ansi Function CXCMD_CheckIfConnected Lib "PDR43CX.dll" (ByRef piSlot As Integer, ByRef piSCSI As Integer) As Integer
    ''' <summary>
    ''' Every USB command from here on takes the slot and SCSI pair ByVal, so the values must come
    ''' from a scan or connection check first.
    ''' </summary>
    Public Declare Ansi Function CXCMD_TestUnitReady Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer) As Integer
    ''' <summary>
    ''' No length is passed, so the caller's array must already be large enough for whatever the DLL
    ''' writes.
    ''' </summary>
    Public Declare Ansi Function CXCMD_ReadPosition Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByRef pcBuffer As Byte) As Integer
    Public Declare Ansi Function CXCMD_StandardInquiry Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByRef pcBuffer As Byte) As Integer
    Public Declare Ansi Function CXCMD_ModeSense Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iPC As Integer, ByVal iPage As Integer, ByRef pcBuffer As Byte) As Integer
    Public Declare Ansi Function CXCMD_ModeSelect Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iSp As Integer, ByVal iPage As Integer, ByRef pcBuffer As Byte) As Integer
    Public Declare Ansi Function CXCMD_LogSense Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iPage As Integer, ByRef pcBuffer As Byte) As Integer
    Public Declare Ansi Function CXCMD_LogSelect Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iMode As Integer) As Integer
    Public Declare Ansi Function CXCMD_SendDiagnostic Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iTestMode As Integer, ByVal iTestPattern As Integer, ByVal iTestCount As Integer) As Integer
    ''' <summary>
    ''' Declare Ansi marshals the file name as an ANSI string, so characters outside the system code
    ''' page may not reach the DLL intact.
    ''' </summary>
    Public Declare Ansi Function CXCMD_UpdateFirmware Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal pwFilename As String, ByVal iDataID As Integer) As Integer
    ''' <summary>
    ''' Returns four separate status codes through ByRef Integers, kept apart from the function's
    ''' own return value.
    ''' </summary>
    Public Declare Ansi Function CXCMD_GetPrinterStatus Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByRef piPrinterError As Integer, ByRef piPrinterStatus As Integer, ByRef piLamiError As Integer, ByRef piLamiStatus As Integer) As Integer
    Public Declare Ansi Function CXCMD_WriteBuffer Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iMode As Integer, ByVal iBufferID As Integer, ByRef pcBuffer As Byte, ByVal iOffset As Integer, ByVal iLength As Integer) As Integer
    Public Declare Ansi Function CXCMD_ReadBuffer Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iMode As Integer, ByVal iBufferID As Integer, ByRef pcBuffer As Byte, ByVal iOffset As Integer, ByVal iLength As Integer) As Integer
    ''' <summary>
    ''' Aliases the same CXCMD_ReadBuffer export with a Short buffer, so the reply is read into a
    ''' 16-bit array instead of bytes.
    ''' </summary>
    Public Declare Ansi Function CXCMD_JobInfo Lib "PDR43CX.dll" Alias "CXCMD_ReadBuffer" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iMode As Integer, ByVal iBufferID As Integer, ByRef pwBuffer As Short, ByVal iOffset As Integer, ByVal iLength As Integer) As Integer
    Public Declare Ansi Function CXCMD_SecurityLock Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iCmd As Integer, ByRef pcPassword As Byte, ByVal iLen As Integer) As Integer
    Public Declare Ansi Function CXCMD_RezeroUnit Lib "PDR43CX.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iAction As Integer) As Integer

    ' ネット関連
    Public Declare Ansi Function P_Connect Lib "PDR44CX.dll" (ByRef hCCB As Integer, ByVal iCommType As Integer, ByRef piErrorCode As Integer, ByVal bIPv6 As Integer, ByRef pcIPAddr As Byte, ByRef pcPrinterInfo As Byte, ByVal iTimer As Integer) As Integer
    ''' <summary>
    ''' Also passes back piErrorCode, separate from the function's return value.
    ''' </summary>
    Public Declare Ansi Function P_Close Lib "PDR44CX.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer) As Integer
    ''' <summary>
    ''' Together with U_SetNextPrinterInfo, fills pcPrinterInfo, the same buffer parameter the
    ''' P_Flush…Req calls take.
    ''' </summary>
    Public Declare Ansi Function U_Set1stPrinterInfo Lib "PDR44CX.dll" (ByVal iInfoID As Integer, ByRef pcPrinterInfo As Byte) As Integer
    Public Declare Ansi Function U_SetNextPrinterInfo Lib "PDR44CX.dll" (ByVal iInfoID As Integer, ByRef pcPrinterInfo As Byte) As Integer
    ''' <summary>
    ''' Flags such as bIgnoreInvalid are Integers, so callers pass 0 or a nonzero value rather than
    ''' a Boolean.
    ''' </summary>
    Public Declare Ansi Function P_FlushSettingReq Lib "PDR44CX.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer, ByRef piSeqNumber As Integer, ByRef pcPrinterInfo As Byte, ByVal iSource As Integer, ByVal bIgnoreInvalid As Integer) As Integer
    Public Declare Ansi Function P_FlushPropertyReq Lib "PDR44CX.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer, ByRef piSeqNumber As Integer, ByRef pcPrinterInfo As Byte, ByVal bIgnoreInvalid As Integer) As Integer
    Public Declare Ansi Function P_FlushStatusReq Lib "PDR44CX.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer, ByRef piSeqNumber As Integer, ByRef pcPrinterInfo As Byte, ByVal bIgnoreInvalid As Integer) As Integer
    ''' <summary>
    ''' The pcSettingValue buffer built here and by U_SetNextSettingValue is the one
    ''' P_FlushSettingValue sends.
    ''' </summary>
    Public Declare Ansi Function U_Set1stSettingValue Lib "PDR44CX.dll" (ByVal iSettingID As Integer, ByVal iLength As Integer, ByRef pcData As Byte, ByRef pcSettingValue As Byte) As Integer
    Public Declare Ansi Function U_SetNextSettingValue Lib "PDR44CX.dll" (ByVal iSettingID As Integer, ByVal iLength As Integer, ByRef pcData As Byte, ByRef pcSettingValue As Byte) As Integer
    Public Declare Ansi Function P_FlushSettingValue Lib "PDR44CX.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer, ByRef piSeqNumber As Integer, ByRef pcSettingValue As Byte, ByVal bIgnoreInvalid As Integer, ByVal bNoReply As Integer) As Integer
    ''' <summary>
    ''' The ptPrinterList Integer is passed ByRef to every list call below, so one variable must
    ''' carry it from open through free.
    ''' </summary>
    Public Declare Ansi Function U_OpenPrinterList Lib "PDR44CX.dll" (ByRef ptPrinterList As Integer) As Integer
    Public Declare Ansi Function P_RefreshPrinterList Lib "PDR44CX.dll" (ByVal bIPv6 As Integer, ByRef ptPrinterList As Integer, ByRef piErrorCode As Integer, ByVal iTimer As Integer) As Integer
    Public Declare Ansi Function U_FreePrinterList Lib "PDR44CX.dll" (ByRef ptPrinterList As Integer) As Integer
    ''' <summary>
    ''' Reports the length in piLength so the caller can size the typPRINTERLIST argument before
    ''' calling U_GetPrinterListData with that length.
    ''' </summary>
    Public Declare Ansi Function U_GetPrinterListSize Lib "PDR44CX.dll" (ByRef ptPrinterList As Integer, ByRef piLength As Integer) As Integer
    Public Declare Ansi Function U_GetPrinterListData Lib "PDR44CX.dll" (ByRef ptPrinterList As Integer, ByRef pPrinterList As Define.typPRINTERLIST, ByVal iLength As Integer) As Integer
    Public Declare Ansi Function P_QueryQueueStatus Lib "PDR44CX.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer, ByRef piSeqNumber As Integer) As Integer
    ''' <summary>
    ''' Reports the sequence number, data type and reply length through ByRef values; the reply
    ''' buffer has no stated capacity, so it must be large enough for the reply.
    ''' </summary>
    Public Declare Ansi Function P_CheckReply Lib "PDR44CX.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer, ByRef piSeqNumber As Integer, ByRef piDataType As Integer, ByRef pbyReplyData As Byte, ByRef piLength As Integer, ByVal iTimer As Integer) As Integer
    ''' <summary>
    ''' Unlike the other P_ calls, takes an address and IPv6 flag instead of a connection handle.
    ''' </summary>
    Public Declare Ansi Function Px_SecurityLock Lib "PDR44CX.dll" (ByVal bIPv6 As Integer, ByRef pbyIPAdr As Byte, ByVal iCmd As Integer, ByRef pbySecurityPwd As Byte, ByVal iLen As Integer) As Integer

    ''' <summary>
    ''' Loaded from PCP20CE.dll, which has no constant above; input lengths go ByVal and output
    ''' lengths come back ByRef.
    ''' </summary>
    Public Declare Ansi Function CXIKE_Pkcs12 Lib "PCP20CE.dll" (ByRef pcBuffer As Byte, ByVal iLength As Integer, ByRef pbyPassData As Byte, ByVal iPassLen As Integer, ByRef pbyPublicData As Byte, ByRef piPublicLen As Integer, ByRef pbyPrivateData As Byte, ByRef piPrivateLen As Integer) As Integer
    ''' <summary>
    ''' Like CXIKE_Pkcs12, takes the input length ByVal and returns the PEM length through piPemLen.
    ''' </summary>
    Public Declare Ansi Function CXIKE_DerToPem Lib "PCP20CE.dll" (ByRef pcBuffer As Byte, ByVal iLength As Integer, ByRef pbyPemData As Byte, ByRef piPemLen As Integer) As Integer

End Module
