' Runs the IPSec setup dialog: it picks a pre-shared key, printer certificate or CA certificate
' file and sends it to the printer. IPSec_Init must run when the dialog opens, because it
' snapshots the current mode and type and clears the remembered file paths. IPSec_Init_Draw and
' IPSec_Change_Draw switch the form between the three file kinds. IPSec_FileSelect stores the
' chosen path per kind. IPSecSetting reads that file and, for certificates, converts it through
' the CXCMD DLL before sending it with DownLoadData. On close, IPSec_Finish compares gtInfo with
' the snapshot and refreshes only what changed.
Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module IPsec_Set
	
	''' <summary>
	''' Snapshot of gtInfo.iIPSecMode and iIPSecType taken by IPSec_Init; IPSec_Finish compares
	''' against these values.
	''' </summary>
	Dim jiPrevIPSecMode As Integer
	Dim jiPrevIPSecType As Integer
	''' <summary>
	''' Holds one remembered path per file kind, with slots 0 to 2 matching the combo index.
	''' </summary>
	Dim jsIPSecFilename(2) As String
	
	'**************************************************************************
	'   Function:
	'       IPsec_Init_Draw (void)
	'   Parameters:
	'       none
	'   Return:
	'       none
	'   Description:
	'            compbo box no initilaize and draw
	'***************************************************************************
	Public Sub IPSec_Init_Draw()
		
		' Clearing first stops items piling up when the dialog reopens. The item order (pre-shared
		' key file, printer certificate file, CA certificate file) defines the iType values 0, 1
		' and 2 used by IPSec_FileSelect and IPSecSetting.
		IPSecForm.Combo1.Items.Clear()
		IPSecForm.Combo1.Items.Add("事前共有キーのファイル")
		IPSecForm.Combo1.Items.Add("プリンター用の証明書ファイル")
		IPSecForm.Combo1.Items.Add("証明機関の証明書ファイル")
		IPSecForm.Combo1.SelectedIndex = 0
		
        ' Only the printer certificate (index 1) needs a password, so the label and box start
        ' hidden for index 0.
        IPSecForm.Label3.Visible = False
		IPSecForm.TextBox2.Visible = False
		
	End Sub
	
	'**************************************************************************
	'   Function:
	'       IPsec_Draw (void)
	'   Parameters:
	'       none
	'   Return:
	'       none
	'   Description:
	'            draw by printer status (no processing)
	'***************************************************************************
	Public Sub IPSec_Draw()
		
	End Sub
	
	
	
	'**************************************************************************
	'   Function:
	'       IPSec_Init (void)
	'   Parameters:
	'       none
	'   Return:
	'       none
	'   Description:
	'            data set for dialog open
	'***************************************************************************
	Public Sub IPSec_Init()
		
		' Taken on dialog open so that IPSec_Finish can tell whether the mode or type changed
		' during this session.
		jiPrevIPSecMode = gtInfo.iIPSecMode
		jiPrevIPSecType = gtInfo.iIPSecType
		
		' Each dialog session starts with no files chosen for any of the three kinds.
		jsIPSecFilename(0) = ""
		jsIPSecFilename(1) = ""
		jsIPSecFilename(2) = ""
		
	End Sub
	
	'**************************************************************************
	'   Function:
	'       IPSec_Change_Draw (void)
	'   Parameters:
	'       none
	'   Return:
	'       none
	'   Description:
	'            draw by compbo change
	'***************************************************************************
	Public Sub IPSec_Change_Draw()
		
		' Restores the path remembered for the selected kind, and shows the password box only for
		' the printer certificate.
		Select Case IPSecForm.Combo1.SelectedIndex
			Case 0
                IPSecForm.TextBox1.Text = jsIPSecFilename(0)
                IPSecForm.Label3.Visible = False
				IPSecForm.TextBox2.Visible = False
			Case 1
                IPSecForm.TextBox1.Text = jsIPSecFilename(1)
                IPSecForm.Label3.Visible = True
				IPSecForm.TextBox2.Visible = True
				
				' if password data get processing, insert here.
                IPSecForm.TextBox2.Text = ""
				
			Case 2
                IPSecForm.TextBox1.Text = jsIPSecFilename(2)
                IPSecForm.Label3.Visible = False
				IPSecForm.TextBox2.Visible = False
		End Select
		
	End Sub
	
	'**************************************************************************
	'   Function:
	'       IPSec_FileSelect (int, char*)
	'   Parameters:
	'       [input ] iType      : compbo number selected
	'       [i-oput] *sFilename : filename for processing (NULL is initialize)
	'   Return:
	'       true    : file select success
	'       false   : file select failed
	'   Description:
	'            read filename if NULL, and select file name
	'***************************************************************************
	Public Function IPSec_FileSelect(ByVal iType As Integer, ByRef sFilename As String) As Boolean
		Dim ofd As New OpenFileDialog
		
		' Held as Object and converted to Boolean when assigned to the function result.
		Dim Ret_FileSelect As Object = True
		
		'Filterプロパティに「")を設定する
		Select Case iType
			' Each kind gets its own file filter; any other iType returns False without showing a
			' dialog.
			Case 0
				ofd.Filter = "事前共有キー|*.key|すべて(*.*)|*.*"
			Case 1
				ofd.Filter = "証明書|*.pfx;*.p12"
			Case 2
				ofd.Filter = "証明書機関|*.cer"
			Case Else
				Return False
		End Select
		
		ofd.FilterIndex = 0
		
		'ダイアログを表示する
		If ofd.ShowDialog() = DialogResult.OK Then
			
			' Also stored by kind, so IPSec_Change_Draw can show this path again after the combo
			' changes.
			sFilename = ofd.FileName
			jsIPSecFilename(iType) = sFilename
			
		Else
			' On cancel only the caller's string is cleared; the path remembered for this kind
			' stays as it was.
			sFilename = ""
			Ret_FileSelect = False
		End If
		ofd.Dispose()

		IPSec_FileSelect = Ret_FileSelect
		
	End Function
	
	
	
	'**************************************************************************
	'   Function:
	'       IPSecSetting (int, char*)
	'   Parameters:
	'       [input ] iType      : compbo number selected
	'       [i-oput] *sFilename : filename for processing
	'   Return:
	'       0       : setting success
	'       other   : error code
	'   Description:
	'            read selected file and download it to printer
	'***************************************************************************
	Public Function IPSecSetting(ByVal iType As Integer, ByRef sFilename As String) As Integer
		Dim iError As Integer
		Dim sError As String
		Dim sTemp As String
		Dim aiTemp() As Byte
		Dim iBufLen As Integer
		Dim toData() As Byte
		Dim iLen As Integer
		Dim aiTempCrt() As Byte
		Dim iLenCrt As Integer
		Dim asEncrypt() As Byte
		Dim iLenEnc As Integer
		Dim aiTempCer() As Byte
		Dim iLenCer As Integer
		Dim i As Integer
		Dim j As Integer
		
		' Returns 0 unless a step fails. Each failure shows the text from GetErrorMsg and returns
		' that code, so no later step runs.
		IPSecSetting = 0
		
		sError = ""
		
		' An empty path returns -1 before any file read or printer command.
		If sFilename = "" Then
			IPSecSetting = -1
			Exit Function
		End If
		
		'-------------------------------------------
		'   ipsec set
		'-------------------------------------------
		
		' IPSec keyfile open
		toData = My.Computer.FileSystem.ReadAllBytes(sFilename)
		iBufLen = toData.Length
		
		If iType = 0 Then
			
			' Appends a zero byte to the key data. For example, a 40-byte file becomes 41 elements
			' with toData(40)=0, and 41 bytes are sent with id 128.
			ReDim Preserve toData(iBufLen)
			toData(iBufLen) = 0
			iBufLen = iBufLen + 1
			
			' IPSec keyfile download 
			iError = DownLoadData(toData(0), 128, iBufLen)
			If iError Then
				GetErrorMsg(iError, sError)
				sTemp = "事前共有キーデータのダウンロードに失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
			End If
			
			' IPSec modedata set
			iError = SetIPSecMode(1)
			
			If iError Then
				GetErrorMsg(iError, sError)
				sTemp = "IPSecモードの設定に失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
			End If
			
			' time data set
			iError = PutSyncTime
			
			If iError Then
				GetErrorMsg(iError, sError)
				sTemp = "時刻データの設定に失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
			End If
			
			' IPSec modedata get
			iError = GetIPSecMode()
			
			If iError Then
				GetErrorMsg(iError, sError)
				sTemp = "IPSecモードの取得に失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
			End If
			
			sTemp = "IPSecの設定に成功しました。"
			MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
			
		ElseIf iType = 1 Then
			
			' 256-byte password buffer, sent later with id 131.
			ReDim aiTemp(255)
			
			' 8194-byte buffers: the DLL writes from index 2, leaving indexes 0 and 1 for the
			' length header.
			ReDim aiTempCrt(8193)
			ReDim asEncrypt(8193)
			
			sTemp = Trim(IPSecForm.TextBox2.Text)
			
			iLen = Len(sTemp)
			' An empty password is rejected with a fixed error code before the DLL is called.
			If iLen = 0 Then
				
				MsgBox("証明書のパスワードがありません。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = -150994945
				Exit Function
				
			End If
			
			' buffer clear
			For i = 0 To 255
				' Zero fill leaves a NUL byte after the password, which the length bump below
				' includes.
				aiTemp(i) = &H0
			Next i
			
			'asscii code translate
			For j = 0 To iLen - 1
				' Any character whose Asc code falls outside 0–255 stops the whole setting with
				' the same fixed code.
				i = Asc(Mid(sTemp, j + 1, 1))
				If i < 0 Or i > 255 Then
					MsgBox("証明書のパスワードに使用できない文字があります。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
					IPSecSetting = -150994945
					Exit Function
				End If
				aiTemp(j) = i
			Next j
			
			' Counts the terminating zero. For example, "abc" gives iLen 3, which becomes 4 bytes
			' sent.
			If iLen < 256 Then
				iLen = iLen + 1
			End If
			
			' Splits the PKCS#12 file, unlocked with the password, into certificate and
			' private-key data, each with an output length. Any nonzero DLL result is replaced by
			' the fixed error code.
			iError = CXCMD.CXIKE_Pkcs12(toData(0), iBufLen, aiTemp(0), iLen, aiTempCrt(2), iLenCrt, asEncrypt(2), iLenEnc)
			If iError <> 0 Then
				
				iError = -150994945
				GetErrorMsg(iError, sError)
				sTemp = "プリンター用の証明書の鍵変換(DLL)に失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
				
			End If
			
			' Writes a two-byte big-endian length prefix. For example, iLenCrt=1000 gives bytes 3
			' and 232, and 1002 bytes are sent with id 129.
			aiTempCrt(0) = (iLenCrt \ 256) And &HFF
			aiTempCrt(1) = iLenCrt And &HFF
			iLenCrt = iLenCrt + 2
			' IPSec certificate download
			iError = DownLoadData(aiTempCrt(0), 129, iLenCrt)
			If iError Then
				GetErrorMsg(iError, sError)
				sTemp = "公開鍵データのダウンロードに失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
			End If
			
			' Same prefix scheme for the private key, which is sent with id 130.
			asEncrypt(0) = (iLenEnc \ 256) And &HFF
			asEncrypt(1) = iLenEnc And &HFF
			iLenEnc = iLenEnc + 2
			' IPSec keyfile download
			iError = DownLoadData(asEncrypt(0), 130, iLenEnc)
			
			If iError Then
				GetErrorMsg(iError, sError)
				sTemp = "秘密鍵データのダウンロードに失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
			End If
			
			' IPSec key password download
			iError = DownLoadData(aiTemp(0), 131, iLen)
			
			If iError Then
				GetErrorMsg(iError, sError)
				sTemp = "パスワードのダウンロードに失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
			End If
			
			' IPSec modedata set
			iError = SetIPSecMode(2)
			
			If iError Then
				GetErrorMsg(iError, sError)
				sTemp = "IPSecモードの設定に失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
			End If
			
			' time data set
			iError = PutSyncTime
			
			If iError Then
				GetErrorMsg(iError, sError)
				sTemp = "時刻データの設定に失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
			End If
			
			' IPSec modedata get
			iError = GetIPSecMode()
			
			If iError Then
				GetErrorMsg(iError, sError)
				sTemp = "IPSecモードの取得に失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
			End If
			
			sTemp = "IPSecの設定に成功しました。"
			MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
			
		Else
			
			' The CA certificate path converts DER to PEM, prefixes the length and sends it with
			' id 132. Unlike the other two paths, it does not set the mode, sync the time or read
			' the mode back.
			ReDim aiTempCer(8193)
			
			iError = CXCMD.CXIKE_DerToPem(toData(0), iBufLen, aiTempCer(2), iLenCer)
			If iError <> 0 Then
				
				iError = -150994945
				GetErrorMsg(iError, sError)
				sTemp = "証明機関の証明書のデータ変換(DLL)に失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
				
			End If
			
			aiTempCer(0) = (iLenCer \ 256) And &HFF
			aiTempCer(1) = iLenCer And &HFF
			iLenCer = iLenCer + 2
			' IPSec certificate download
			iError = DownLoadData(aiTempCer(0), 132, iLenCer)
			If iError Then
				GetErrorMsg(iError, sError)
				sTemp = "証明書データのダウンロードに失敗しました。" & Chr(13) & "詳細：" & sError
				MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
				IPSecSetting = iError
				Exit Function
			End If
			
			sTemp = "IPSecの設定に成功しました。"
			MsgBox(sTemp, MsgBoxStyle.Exclamation, "K65ステータスモニター")
			
		End If
	End Function
	
	'**************************************************************************
	'   Function:
	'       IPSec_Finish (void)
	'   Parameters:
	'       none
	'   Return:
	'       none
	'   Description:
	'            processing at form close
	'***************************************************************************
	Public Sub IPSec_Finish()
		
		' PrinterSelect_IPSec0_Click runs only when the mode differs from the IPSec_Init snapshot;
		' closing without a change leaves it untouched.
		If gtInfo.iIPSecMode <> jiPrevIPSecMode Then
			PrinterSelect_IPSec0_Click(gtInfo.iIPSecMode)
		End If
		
		' PrinterSelect_IPSec_Type runs only when the key type differs from the snapshot.
		If gtInfo.iIPSecType <> jiPrevIPSecType Then
			PrinterSelect_IPSec_Type()
		End If
		
	End Sub
End Module
