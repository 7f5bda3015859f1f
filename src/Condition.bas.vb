' Moves the first tab's printer settings between the shared Define.gtInfo record and the MainForm
' controls, then sends them to the printer. Tab1_Init_Draw fills the power-save combo and gates
' the print button. Tab1_Draw copies gtInfo into scrollbars, labels and option pairs, enabling
' each control only when the gtInq option flags allow it. Tab1_Cmd1_Click reads the labels and
' options back into gtInfo and calls Common.PutPrinterStatus. The labels, not the scrollbars,
' carry the values read back, so each offset applied on display is undone on save. Tab1_Init_Draw
' should run before Tab1_Draw, whose power-save range check uses the combo's item count.
Option Strict Off
Option Explicit On

Module Condition_Set
	
	Public Sub Tab1_Init_Draw()
		
		'コンボボックスセット
		With MainForm
			' Clearing first keeps repeated calls from duplicating items. The item index is stored
			' as iPowerSaveMode, so the order matters: index 0 is 5 minutes and index 8 is the
			' disabled entry.
			.Combo1_1.Items.Clear()
			.Combo1_1.Items.Add(" 5分")
            .Combo1_1.Items.Add("10分")
            .Combo1_1.Items.Add("15分")
            .Combo1_1.Items.Add("20分")
            .Combo1_1.Items.Add("25分")
            .Combo1_1.Items.Add("30分")
            .Combo1_1.Items.Add("45分")
            .Combo1_1.Items.Add("60分")
            .Combo1_1.Items.Add("無効")
        End With
        'プリントコマンドボタン制御
        With MainForm
			' The print button is disabled only for a non-admin user whose giUserTab(1) is zero,
			' and nothing here enables it again.
			If (Define.gbAdmin = False) And (Define.giUserTab(1) = 0) Then
				.Cmd1(0).Enabled = False
			End If
		End With
	End Sub
	
	Public Sub Tab1_Draw()
		With MainForm
			'Ｋ黒濃度１選択
			If Define.giPrtMax = 0 Then
				.HScroll1(3).Enabled = False
				.Label1_3(3).Text = ""
				
				.HScroll1(0).Enabled = False
				.Label1_3(0).Text = ""
				
				.HScroll1(1).Enabled = False
				.Label1_3(1).Text = ""
				
				.HScroll1(2).Enabled = False
				.Label1_3(2).Text = ""
				
				.Opt1_1(0).Enabled = False
				.Opt1_1(1).Enabled = False
				.Opt1_1(0).Checked = False
				.Opt1_1(1).Checked = False
				
				.Opt1_6(0).Enabled = False
				.Opt1_6(1).Enabled = False
				.Opt1_6(0).Checked = False
				.Opt1_6(1).Checked = False
				
				.Opt1_7(0).Enabled = False
				.Opt1_7(1).Enabled = False
				.Opt1_7(0).Checked = False
				.Opt1_7(1).Checked = False
				
				.Opt1_9(0).Enabled = False
				.Opt1_9(1).Enabled = False
				.Opt1_9(0).Checked = False
				.Opt1_9(1).Checked = False
				
				.HScroll1(4).Enabled = False
				.Label1_3(4).Text = ""
				
				.Frame1(8).Enabled = False
				.Opt1_2(0).Enabled = False
				.Opt1_2(1).Enabled = False
				.Opt1_2(0).Checked = False
				.Opt1_2(1).Checked = False
				
				.Frame1(13).Enabled = False
				.Opt1_4(0).Enabled = False
				.Opt1_4(1).Enabled = False
				.Opt1_4(0).Checked = False
				.Opt1_4(1).Checked = False
				
				.Combo1_1.SelectedIndex = -1
				.Combo1_1.Enabled = False
				
				.Opt1_5(0).Enabled = False
				.Opt1_5(1).Enabled = False
				.Opt1_5(0).Checked = False
				.Opt1_5(1).Checked = False
				
				._Opt1_10_0.Enabled = False
				._Opt1_10_1.Enabled = False
				._Opt1_10_0.Checked = False
				._Opt1_10_1.Checked = False
				
				._HScroll1_6.Enabled = False
				._Label1_3_6.Text = ""
				
				._HScroll1_5.Enabled = False
				._Label1_3_5.Text = ""
				
			Else
				.HScroll1(3).Enabled = True
				' Each stored level is shown shifted down by 3, while the scrollbar keeps the
				' stored value. For example, stored 3 shows " 0" and stored 0 shows "-3".
				.HScroll1(3).Value = Define.gtInfo.iYMCLevel
				.Label1_3(3).Text = Str(Define.gtInfo.iYMCLevel - 3)
				
				.HScroll1(0).Enabled = True
				.HScroll1(0).Value = Define.gtInfo.iKBlackLevel
				.Label1_3(0).Text = Str(Define.gtInfo.iKBlackLevel - 3)
				
				.HScroll1(1).Enabled = True
				.HScroll1(1).Value = Define.gtInfo.iA0Level
				.Label1_3(1).Text = Str(Define.gtInfo.iA0Level - 3)
				
				.HScroll1(2).Enabled = True
				.HScroll1(2).Value = Define.gtInfo.iA1Level
				.Label1_3(2).Text = Str(Define.gtInfo.iA1Level - 3)
				
				.Opt1_1(0).Enabled = True
				.Opt1_1(1).Enabled = True
				If Define.gtInfo.iKBlackMode = 0 Then
					.Opt1_1(0).Checked = True
					.Opt1_1(1).Checked = False
				Else
					.Opt1_1(0).Checked = False
					.Opt1_1(1).Checked = True
				End If
				
				.Opt1_6(0).Enabled = True
				.Opt1_6(1).Enabled = True
				If Define.gtInfo.iMGPrint = 0 Then
					.Opt1_6(0).Checked = True
					.Opt1_6(1).Checked = False
				Else
					.Opt1_6(0).Checked = False
					.Opt1_6(1).Checked = True
				End If
				
				' Standby options are enabled only when iOptTurnOver is nonzero. When they stay
				' disabled, their checked state is left as it was.
				If Define.gtInq.iOptTurnOver = 0 Then
					.Opt1_7(0).Enabled = False
					.Opt1_7(1).Enabled = False
				Else
					.Opt1_7(0).Enabled = True
					.Opt1_7(1).Enabled = True
					If Define.gtInfo.iStandbyMode = 0 Then
						.Opt1_7(0).Checked = True
						.Opt1_7(1).Checked = False
					Else
						.Opt1_7(0).Checked = False
						.Opt1_7(1).Checked = True
					End If
				End If
				
				' A back-cooling value of 255 keeps the options disabled. The mapping is inverted:
				' stored 0 checks the second option and any other value checks the first, and
				' saving writes 1 for the first.
				If (Define.gtInq.iOptTurnOver = 0) Or (Define.gtInfo.iBackCooling = 255) Then
					.Opt1_9(0).Enabled = False
					.Opt1_9(1).Enabled = False
				Else
					.Opt1_9(0).Enabled = True
					.Opt1_9(1).Enabled = True
					If Define.gtInfo.iBackCooling = 0 Then
						.Opt1_9(0).Checked = False
						.Opt1_9(1).Checked = True
					Else
						.Opt1_9(0).Checked = True
						.Opt1_9(1).Checked = False
					End If
				End If
				
				' The retry count is shown raw, with no offset.
				If Define.gtInq.iOptMG = 0 Then
					.HScroll1(4).Enabled = False
					.Label1_3(4).Text = ""
				Else
					.HScroll1(4).Enabled = True
					.HScroll1(4).Value = Define.gtInfo.iMGRetry
					.Label1_3(4).Text = Str(Define.gtInfo.iMGRetry)
				End If
				
				' iOptMG 1 enables only the ISO frame and 2 enables only the JIS frame. Any other
				' nonzero value enables the retry scrollbar alone.
				If Define.gtInq.iOptMG <> 1 Then
					.Frame1(8).Enabled = False
					.Opt1_2(0).Enabled = False
					.Opt1_2(1).Enabled = False
				Else
					.Frame1(8).Enabled = True
					.Opt1_2(0).Enabled = True
					.Opt1_2(1).Enabled = True
					If Define.gtInfo.iISOMode = 0 Then
						.Opt1_2(0).Checked = True
						.Opt1_2(1).Checked = False
					Else
						.Opt1_2(0).Checked = False
						.Opt1_2(1).Checked = True
					End If
				End If
				
				If Define.gtInq.iOptMG <> 2 Then
					.Frame1(13).Enabled = False
					.Opt1_4(0).Enabled = False
					.Opt1_4(1).Enabled = False
				Else
					.Frame1(13).Enabled = True
					.Opt1_4(0).Enabled = True
					.Opt1_4(1).Enabled = True
					If Define.gtInfo.iJISMode = 0 Then
						.Opt1_4(0).Checked = True
						.Opt1_4(1).Checked = False
					Else
						.Opt1_4(0).Checked = False
						.Opt1_4(1).Checked = True
					End If
				End If
				
				' An out-of-range iPowerSaveMode leaves the combo untouched, so it stays disabled
				' if an earlier no-printer draw disabled it.
				If (0 <= Define.gtInfo.iPowerSaveMode) And (Define.gtInfo.iPowerSaveMode < .Combo1_1.Items.Count()) Then
					.Combo1_1.Enabled = True
					.Combo1_1.SelectedIndex = Define.gtInfo.iPowerSaveMode
				End If
				
				.Opt1_5(0).Enabled = True
				.Opt1_5(1).Enabled = True
				' Here stored 1 checks the first option, and saving maps the second option to 0.
				If Define.gtInfo.iHRTempControl = 1 Then
					.Opt1_5(0).Checked = True
					.Opt1_5(1).Checked = False
				Else
					.Opt1_5(0).Checked = False
					.Opt1_5(1).Checked = True
				End If
				
				._Opt1_10_0.Enabled = True
				._Opt1_10_1.Enabled = True
				If Define.gtInfo.iPrtQuality = 0 Then
					._Opt1_10_0.Checked = True
					._Opt1_10_1.Checked = False
				Else
					._Opt1_10_0.Checked = False
					._Opt1_10_1.Checked = True
				End If
				
				._HScroll1_6.Enabled = True
				' The eject speed is displayed 8 lower, so stored 10 shows as 2.
				._HScroll1_6.Value = Define.gtInfo.iLEjectSpeed - 8
				._Label1_3_6.Text = Str(Define.gtInfo.iLEjectSpeed - 8)
				
				If Define.gtInq.iOptICAntena = 0 Then
					._HScroll1_5.Enabled = False
					._Label1_3_5.Text = ""
				Else
					._HScroll1_5.Enabled = True
					' The antenna value is displayed as 50 minus the stored value, so stored 45
					' shows 5.
					._HScroll1_5.Value = 50 - Define.gtInfo.iOftAntenna
					._Label1_3_5.Text = Str(50 - Define.gtInfo.iOftAntenna)
				End If
			End If
		End With
	End Sub
	
	Public Sub Tab1_Cmd1_Click()
		Dim iErrCode As Integer
		Dim szErrMsg As String
		
        szErrMsg = ""
		With MainForm
			'Ｋ黒濃度１選択
            Define.gtInfo.iYMCLevel = Val(.Label1_3(3).Text) + 3
            Define.gtInfo.iKBlackLevel = Val(.Label1_3(0).Text) + 3
            Define.gtInfo.iA0Level = Val(.Label1_3(1).Text) + 3
            Define.gtInfo.iA1Level = Val(.Label1_3(2).Text) + 3
			
			If .Opt1_1(0).Checked Then
                Define.gtInfo.iKBlackMode = 0
            Else
                Define.gtInfo.iKBlackMode = 1
			End If
			
			If .Opt1_6(0).Checked Then
                Define.gtInfo.iMGPrint = 0
            Else
                Define.gtInfo.iMGPrint = 1
			End If
			
			' This value is written from the option state even when the standby options were left
			' disabled.
			If .Opt1_7(0).Checked Then
                Define.gtInfo.iStandbyMode = 0
            Else
                Define.gtInfo.iStandbyMode = 1
			End If
			
			' The 255 marker is kept as is, so the feature stays unavailable on the next draw.
			If Define.gtInfo.iBackCooling <> 255 Then
				If .Opt1_9(0).Checked Then
                    Define.gtInfo.iBackCooling = 1
                Else
                    Define.gtInfo.iBackCooling = 0
				End If
			End If
			
            ' The retry count is saved only when the MG option exists, since otherwise its label
            ' is blank.
            If Define.gtInq.iOptMG <> 0 Then Define.gtInfo.iMGRetry = Val(.Label1_3(4).Text)
			
			If .Opt1_2(0).Checked Then
                Define.gtInfo.iISOMode = 0
            Else
                Define.gtInfo.iISOMode = 1
			End If
			
			If .Opt1_4(0).Checked Then
                Define.gtInfo.iJISMode = 0
            Else
                Define.gtInfo.iJISMode = 1
			End If
			
			' SelectedIndex -1 means nothing is selected, so the previous power-save value is
			' kept.
			If .Combo1_1.SelectedIndex >= 0 Then
                Define.gtInfo.iPowerSaveMode = .Combo1_1.SelectedIndex
            End If
			
			' Checking the second option stores 0, and anything else stores 1, which mirrors
			' Tab1_Draw.
			If .Opt1_5(1).Checked Then
                Define.gtInfo.iHRTempControl = 0
            Else
                Define.gtInfo.iHRTempControl = 1
			End If
			
			If ._Opt1_10_0.Checked Then
                Define.gtInfo.iPrtQuality = 0
            Else
                Define.gtInfo.iPrtQuality = 1
			End If
			
            ' This reverses the minus-8 display offset: label " 2" stores 10.
            Define.gtInfo.iLEjectSpeed = Val(._Label1_3_6.Text) + 8
            ' This reverses the 50-minus mapping: label " 5" stores 45.
            If Define.gtInq.iOptICAntena <> 0 Then Define.gtInfo.iOftAntenna = 50 - Val(._Label1_3_5.Text)
		End With
		
		' All fields of gtInfo are pushed in one call. A nonzero code is turned into message text
		' by CXError and shown in a warning box.
		iErrCode = Common.PutPrinterStatus()
		If iErrCode <> 0 Then
			Call CXError.GetErrorMsg(iErrCode, szErrMsg)
			MsgBox(szErrMsg, MsgBoxStyle.Exclamation, "K65ステータスモニター")
		End If
		
	End Sub
	
	''' <summary>
	''' The label shows the scrollbar value directly. That value is already offset by 8, so the
	''' click handler adds 8 back when saving.
	''' </summary>
	Public Sub Tab1_HScroll1_6_Change(ByVal iValue As Integer)
		With MainForm
			._Label1_3_6.Text = Str(iValue)
		End With
	End Sub
End Module
