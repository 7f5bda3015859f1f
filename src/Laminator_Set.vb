' Fills the laminator settings tab on MainForm from the shared gtInfo record and writes the
' operator's choices back into it. Tab8_Init_Draw loads the fixed pick lists. Tab8_Draw turns
' gtInfo values into option buttons, scroll bar positions, labels and combo indexes, and enables
' only the controls that fit the cassette state in iLamiCassette. Tab8_Cmd8_Click reads those same
' controls back, skipping disabled controls and unselected combos, then calls PutPrinterStatus.
' Combo choices are stored as list indexes, so the lists must be filled before Tab8_Draw sets
' SelectedIndex, and their order must match what the stored indexes mean.
Option Strict Off
Option Explicit On

Module Laminator_Set
	
	'==============================================================================
	'   機能： ｶｯﾃｨﾝｸﾞｼｰﾄ[ラミネータ･設定]の表示初期化を行う
	'   書式： Public Sub Tab8_Init_Draw()
	'   引数：
	'   戻値：
	'==============================================================================
	Public Sub Tab8_Init_Draw()
		
		' Clearing first keeps repeated calls from stacking duplicate entries. The list holds 19
		' steps of 5℃, so index = (temperature - 90) / 5; for example, index 4 is 110℃ and index
		' 18 is 180℃.
		My.Forms.MainForm.Combo8_1.Items.Clear()
		My.Forms.MainForm.Combo8_1.Items.Add(" 90℃")
		My.Forms.MainForm.Combo8_1.Items.Add(" 95℃")
		My.Forms.MainForm.Combo8_1.Items.Add("100℃")
		My.Forms.MainForm.Combo8_1.Items.Add("105℃")
		My.Forms.MainForm.Combo8_1.Items.Add("110℃")
		My.Forms.MainForm.Combo8_1.Items.Add("115℃")
		My.Forms.MainForm.Combo8_1.Items.Add("120℃")
		My.Forms.MainForm.Combo8_1.Items.Add("125℃")
		My.Forms.MainForm.Combo8_1.Items.Add("130℃")
		My.Forms.MainForm.Combo8_1.Items.Add("135℃")
		My.Forms.MainForm.Combo8_1.Items.Add("140℃")
		My.Forms.MainForm.Combo8_1.Items.Add("145℃")
		My.Forms.MainForm.Combo8_1.Items.Add("150℃")
		My.Forms.MainForm.Combo8_1.Items.Add("155℃")
		My.Forms.MainForm.Combo8_1.Items.Add("160℃")
		My.Forms.MainForm.Combo8_1.Items.Add("165℃")
		My.Forms.MainForm.Combo8_1.Items.Add("170℃")
		My.Forms.MainForm.Combo8_1.Items.Add("175℃")
		My.Forms.MainForm.Combo8_1.Items.Add("180℃")
		
		' The lower-side temperature list must keep the same entries and order as Combo8_1.
		' Tab8_Draw clamps both stored indexes against Items.Count, so lengthening or shortening
		' one list changes how stored values display.
		My.Forms.MainForm.Combo8_2.Items.Clear()
		My.Forms.MainForm.Combo8_2.Items.Add(" 90℃")
		My.Forms.MainForm.Combo8_2.Items.Add(" 95℃")
		My.Forms.MainForm.Combo8_2.Items.Add("100℃")
		My.Forms.MainForm.Combo8_2.Items.Add("105℃")
		My.Forms.MainForm.Combo8_2.Items.Add("110℃")
		My.Forms.MainForm.Combo8_2.Items.Add("115℃")
		My.Forms.MainForm.Combo8_2.Items.Add("120℃")
		My.Forms.MainForm.Combo8_2.Items.Add("125℃")
		My.Forms.MainForm.Combo8_2.Items.Add("130℃")
		My.Forms.MainForm.Combo8_2.Items.Add("135℃")
		My.Forms.MainForm.Combo8_2.Items.Add("140℃")
		My.Forms.MainForm.Combo8_2.Items.Add("145℃")
		My.Forms.MainForm.Combo8_2.Items.Add("150℃")
		My.Forms.MainForm.Combo8_2.Items.Add("155℃")
		My.Forms.MainForm.Combo8_2.Items.Add("160℃")
		My.Forms.MainForm.Combo8_2.Items.Add("165℃")
		My.Forms.MainForm.Combo8_2.Items.Add("170℃")
		My.Forms.MainForm.Combo8_2.Items.Add("175℃")
		My.Forms.MainForm.Combo8_2.Items.Add("180℃")
		
		' Speed runs in 0.5mm/s steps, so index i means 3.0 + 0.5*i mm/s; for example, index 6 is
		' 6.0mm/s and index 18 is 12.0mm/s.
		My.Forms.MainForm.Combo8_3.Items.Clear()
		My.Forms.MainForm.Combo8_3.Items.Add(" 3.0mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 3.5mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 4.0mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 4.5mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 5.0mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 5.5mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 6.0mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 6.5mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 7.0mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 7.5mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 8.0mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 8.5mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 9.0mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add(" 9.5mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add("10.0mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add("10.5mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add("11.0mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add("11.5mm/s")
		My.Forms.MainForm.Combo8_3.Items.Add("12.0mm/s")
		
		' These seven cooling times are unevenly spaced, so the stored index is not proportional
		' to seconds: index 2 is 7秒 and index 3 is 10秒.
		My.Forms.MainForm.Combo8_4.Items.Clear()
		My.Forms.MainForm.Combo8_4.Items.Add(" 0秒")
		My.Forms.MainForm.Combo8_4.Items.Add(" 5秒")
		My.Forms.MainForm.Combo8_4.Items.Add(" 7秒")
		My.Forms.MainForm.Combo8_4.Items.Add("10秒")
		My.Forms.MainForm.Combo8_4.Items.Add("15秒")
		My.Forms.MainForm.Combo8_4.Items.Add("20秒")
		My.Forms.MainForm.Combo8_4.Items.Add("30秒")
		
		' A non-admin user whose giUserTab(8) is 0 gets no apply button. Tab8_Draw repeats this
		' check and can re-enable the button, so this setting only lasts until the next draw.
		If gbAdmin = False And giUserTab(8) = 0 Then
			My.Forms.MainForm.Cmd8(0).Enabled = False
		End If
		
	End Sub
	
	
	'==============================================================================
	'   機能： ｶｯﾃｨﾝｸﾞｼｰﾄ[ラミネータ･設定]の表示を行う
	'   書式： Public Sub Tab8_Draw()
	'   引数：
	'   戻値：
	'==============================================================================
	Public Sub Tab8_Draw()
		
		' With no printer count or no laminator reported, every setting control is disabled and
		' cleared.
		If giPrtMax = 0 Or gtInq.iLaminator = 0 Then
			My.Forms.MainForm.Opt8_1(0).Enabled = False
			My.Forms.MainForm.Opt8_1(1).Enabled = False
			My.Forms.MainForm.Opt8_2(0).Enabled = False
			My.Forms.MainForm.Opt8_2(1).Enabled = False
			My.Forms.MainForm.Opt8_3(0).Enabled = False
			My.Forms.MainForm.Opt8_3(1).Enabled = False
			My.Forms.MainForm.Opt8_4(0).Enabled = False
			My.Forms.MainForm.Opt8_4(1).Enabled = False
			My.Forms.MainForm.Opt8_1(0).Enabled = False
			My.Forms.MainForm.Opt8_1(1).Enabled = False
			My.Forms.MainForm.Opt8_2(0).Enabled = False
			My.Forms.MainForm.Opt8_2(1).Enabled = False
			My.Forms.MainForm.Opt8_3(0).Enabled = False
			My.Forms.MainForm.Opt8_3(1).Enabled = False
			My.Forms.MainForm.Opt8_4(0).Enabled = False
			My.Forms.MainForm.Opt8_4(1).Enabled = False
			My.Forms.MainForm.Opt8_1(0).Checked = False
			My.Forms.MainForm.Opt8_1(1).Checked = False
			My.Forms.MainForm.Opt8_2(0).Checked = False
			My.Forms.MainForm.Opt8_2(1).Checked = False

			My.Forms.MainForm.Label8(3).Text = ""
			My.Forms.MainForm.Label8(5).Text = ""
			My.Forms.MainForm.Label8(0).Text = ""
			My.Forms.MainForm.Label8(1).Text = ""
			My.Forms.MainForm.Opt8_3(0).Checked = False
			My.Forms.MainForm.Opt8_3(1).Checked = False
			My.Forms.MainForm.Opt8_4(0).Checked = False
			My.Forms.MainForm.Opt8_4(1).Checked = False
			My.Forms.MainForm.HScroll8(0).Enabled = False
			My.Forms.MainForm.Label8(8).Text = ""
			My.Forms.MainForm.HScroll8(1).Enabled = False
			My.Forms.MainForm.Label8(11).Text = ""
			
			' SelectedIndex -1 matters here, not just for display. Tab8_Cmd8_Click copies a combo
			' only when its index is 0 or more, so the stored values survive an apply.
			My.Forms.MainForm.Combo8_1.SelectedIndex = -1
			My.Forms.MainForm.Combo8_1.Enabled = False
			My.Forms.MainForm.Combo8_2.SelectedIndex = -1
			My.Forms.MainForm.Combo8_2.Enabled = False
			My.Forms.MainForm.Combo8_3.SelectedIndex = -1
			My.Forms.MainForm.Combo8_3.Enabled = False
			My.Forms.MainForm.Combo8_4.SelectedIndex = -1
			My.Forms.MainForm.Combo8_4.Enabled = False

			' Without a printer count the button still follows the permission rule. With printers
			' present but no laminator, the button is always disabled.
			If giPrtMax = 0 Then
				If gbAdmin = False And giUserTab(8) = 0 Then
					My.Forms.MainForm.Cmd8(0).Enabled = False
				Else
					My.Forms.MainForm.Cmd8(0).Enabled = True
				End If
			Else
				My.Forms.MainForm.Cmd8(0).Enabled = False
			End If
		Else
			' Opt8_2 is disabled but still gets its Checked state below. Because the click handler
			' copies it back unconditionally, the stored iLamiHRControl round-trips unchanged.
			My.Forms.MainForm.Opt8_1(0).Enabled = True
			My.Forms.MainForm.Opt8_1(1).Enabled = True
			My.Forms.MainForm.Opt8_2(0).Enabled = False
			My.Forms.MainForm.Opt8_2(1).Enabled = False
			
			' Any nonzero mode checks the second button, and an apply writes it back as 1. A
			' stored 2, for example, becomes 1.
			If gtInfo.iLaminateMode = 0 Then
				My.Forms.MainForm.Opt8_1(0).Checked = True
				My.Forms.MainForm.Opt8_1(1).Checked = False
			Else
				My.Forms.MainForm.Opt8_1(0).Checked = False
				My.Forms.MainForm.Opt8_1(1).Checked = True
			End If
			
			' The mapping is inverted compared with the mode: only a value of 1 checks Opt8_2(0).
			' Any other value checks Opt8_2(1) and is saved back as 0.
			If gtInfo.iLamiHRControl = 1 Then
				My.Forms.MainForm.Opt8_2(0).Checked = True
				My.Forms.MainForm.Opt8_2(1).Checked = False
			Else
				My.Forms.MainForm.Opt8_2(0).Checked = False
				My.Forms.MainForm.Opt8_2(1).Checked = True
			End If
			
			' Str puts a leading space before non-negative numbers, so a count of 12 shows as "
			' 12".
			My.Forms.MainForm.Label8(3).Text = Str(gtInfo.iLamiCleanCount)
			My.Forms.MainForm.Label8(5).Text = Str(gtInfo.iLamiTotalCount)
			
			' Label8(0) and the Opt8_3/HScroll8(0)/Combo8_1 group follow case 2. Label8(1) and the
			' Opt8_4/HScroll8(1)/Combo8_2 group follow case 1. Case 3 enables both groups and case
			' 0 neither. A value outside 0 to 3 matches no case, so these controls keep whatever
			' the previous draw left.
			Select Case gtInfo.iLamiCassette
				Case 0
					My.Forms.MainForm.Label8(0).Text = "フィルムカセットなし"
					My.Forms.MainForm.Label8(1).Text = "フィルムカセットなし"
					
					'20130515 追加
					My.Forms.MainForm.Opt8_3(0).Enabled = False
					' With no cassette, both film groups are blanked just as in the no-laminator
					' path. The click handler then keeps the stored film type, position and
					' temperature; speed and cooling are cleared further down.
					My.Forms.MainForm.Opt8_3(1).Enabled = False
					My.Forms.MainForm.Opt8_4(0).Enabled = False
					My.Forms.MainForm.Opt8_4(1).Enabled = False
					My.Forms.MainForm.Opt8_3(0).Checked = False
					My.Forms.MainForm.Opt8_3(1).Checked = False
					My.Forms.MainForm.Opt8_4(0).Checked = False
					My.Forms.MainForm.Opt8_4(1).Checked = False
					My.Forms.MainForm.HScroll8(0).Enabled = False
					My.Forms.MainForm.Label8(8).Text = ""
					My.Forms.MainForm.HScroll8(1).Enabled = False
					My.Forms.MainForm.Label8(11).Text = ""
					'20130515 追加

					My.Forms.MainForm.Combo8_1.SelectedIndex = -1
					My.Forms.MainForm.Combo8_1.Enabled = False
					My.Forms.MainForm.Combo8_2.SelectedIndex = -1
					My.Forms.MainForm.Combo8_2.Enabled = False
					My.Forms.MainForm.Combo8_3.SelectedIndex = -1
					My.Forms.MainForm.Combo8_3.Enabled = False
					My.Forms.MainForm.Combo8_4.SelectedIndex = -1
					My.Forms.MainForm.Combo8_4.Enabled = False
				Case 2
					My.Forms.MainForm.Label8(0).Text = "フィルムカセットあり"
					My.Forms.MainForm.Label8(1).Text = "フィルムカセットなし"
					' Only the Label8(0) group is made editable here. The Label8(1) group is
					' disabled and cleared so an apply cannot overwrite its stored values.
					My.Forms.MainForm.Opt8_3(0).Enabled = True
					My.Forms.MainForm.Opt8_3(1).Enabled = True
					My.Forms.MainForm.Opt8_4(0).Enabled = False
					My.Forms.MainForm.Opt8_4(1).Enabled = False
					
					' A film type of 0 checks the first button and any other value checks the
					' second. An apply saves these back as 0 or 1.
					If gtInfo.iLamiFilmTypeB = 0 Then
						My.Forms.MainForm.Opt8_3(0).Checked = True
						My.Forms.MainForm.Opt8_3(1).Checked = False
					Else
						My.Forms.MainForm.Opt8_3(0).Checked = False
						My.Forms.MainForm.Opt8_3(1).Checked = True
					End If
					
					'20130515 追加
					My.Forms.MainForm.Opt8_4(0).Checked = False
					My.Forms.MainForm.Opt8_4(1).Checked = False
					'20130515 追加
					
					My.Forms.MainForm.HScroll8(0).Enabled = True
					' The label shows the position minus 7, so a stored 10 displays " 3" and 7
					' displays " 0". Tab8_Cmd8_Click adds the 7 back from the label text, so the
					' two offsets must stay equal.
					My.Forms.MainForm.HScroll8(0).Value = gtInfo.iLamiFilmPosB
					My.Forms.MainForm.Label8(8).Text = Str(gtInfo.iLamiFilmPosB - 7)
					
					My.Forms.MainForm.HScroll8(1).Enabled = False
					My.Forms.MainForm.Label8(11).Text = ""
					
					' A negative index leaves Combo8_1 as the previous draw left it. An index past
					' the end is clamped to the last item; for example, 25 selects index 18
					' (180℃), and an apply then stores 18.
					If 0 <= gtInfo.iLamiHRTempB Then
						If gtInfo.iLamiHRTempB < My.Forms.MainForm.Combo8_1.Items.Count Then
							My.Forms.MainForm.Combo8_1.Enabled = True
							My.Forms.MainForm.Combo8_1.SelectedIndex = gtInfo.iLamiHRTempB
						Else
							My.Forms.MainForm.Combo8_1.Enabled = True
							My.Forms.MainForm.Combo8_1.SelectedIndex = My.Forms.MainForm.Combo8_1.Items.Count - 1
						End If
					End If
					
					' Clearing the other side's combo keeps an apply from writing a stale index
					' into iLamiHRTempT.
					My.Forms.MainForm.Combo8_2.SelectedIndex = -1
					My.Forms.MainForm.Combo8_2.Enabled = False
				Case 1
					My.Forms.MainForm.Label8(0).Text = "フィルムカセットなし"
					My.Forms.MainForm.Label8(1).Text = "フィルムカセットあり"
					
					'20130515 追加
					My.Forms.MainForm.Opt8_3(0).Enabled = False
					My.Forms.MainForm.Opt8_3(1).Enabled = False
					' This case mirrors case 2 for the Label8(1) group: HScroll8(1), Combo8_2 and
					' Opt8_4.
					My.Forms.MainForm.Opt8_4(0).Enabled = True
					My.Forms.MainForm.Opt8_4(1).Enabled = True
					My.Forms.MainForm.Opt8_3(0).Checked = False
					My.Forms.MainForm.Opt8_3(1).Checked = False
					
					If gtInfo.iLamiFilmTypeT = 0 Then
						My.Forms.MainForm.Opt8_4(0).Checked = True
						My.Forms.MainForm.Opt8_4(1).Checked = False
					Else
						My.Forms.MainForm.Opt8_4(0).Checked = False
						My.Forms.MainForm.Opt8_4(1).Checked = True
					End If
					
					'20130515 追加
					
					My.Forms.MainForm.HScroll8(0).Enabled = False
					My.Forms.MainForm.Label8(8).Text = ""
					My.Forms.MainForm.HScroll8(1).Enabled = True
					My.Forms.MainForm.HScroll8(1).Value = gtInfo.iLamiFilmPosT
					' Uses the same minus-7 display offset that Tab8_Cmd8_Click reverses for
					' Label8(11).
					My.Forms.MainForm.Label8(11).Text = Str(gtInfo.iLamiFilmPosT - 7)
					
					My.Forms.MainForm.Combo8_1.SelectedIndex = -1
					My.Forms.MainForm.Combo8_1.Enabled = False
					
					' Uses the same clamp as the other temperature: negative values leave Combo8_2
					' untouched, and values that are too large select the last entry.
					If 0 <= gtInfo.iLamiHRTempT Then
						If gtInfo.iLamiHRTempT < My.Forms.MainForm.Combo8_2.Items.Count Then
							My.Forms.MainForm.Combo8_2.Enabled = True
							My.Forms.MainForm.Combo8_2.SelectedIndex = gtInfo.iLamiHRTempT
						Else
							My.Forms.MainForm.Combo8_2.Enabled = True
							My.Forms.MainForm.Combo8_2.SelectedIndex = My.Forms.MainForm.Combo8_2.Items.Count - 1
						End If
					End If

				' With both cassettes present, both groups are filled independently using the same
				' rules as the single-side cases.
				Case 3
					My.Forms.MainForm.Label8(0).Text = "フィルムカセットあり"
					My.Forms.MainForm.Label8(1).Text = "フィルムカセットあり"
					My.Forms.MainForm.Opt8_3(0).Enabled = True
					My.Forms.MainForm.Opt8_3(1).Enabled = True
					My.Forms.MainForm.Opt8_4(0).Enabled = True
					My.Forms.MainForm.Opt8_4(1).Enabled = True
					
					If gtInfo.iLamiFilmTypeB = 0 Then
						My.Forms.MainForm.Opt8_3(0).Checked = True
						My.Forms.MainForm.Opt8_3(1).Checked = False
					Else
						My.Forms.MainForm.Opt8_3(0).Checked = False
						My.Forms.MainForm.Opt8_3(1).Checked = True
					End If
					
					If gtInfo.iLamiFilmTypeT = 0 Then
						My.Forms.MainForm.Opt8_4(0).Checked = True
						My.Forms.MainForm.Opt8_4(1).Checked = False
					Else
						My.Forms.MainForm.Opt8_4(0).Checked = False
						My.Forms.MainForm.Opt8_4(1).Checked = True
					End If
					
					My.Forms.MainForm.HScroll8(0).Enabled = True
					My.Forms.MainForm.HScroll8(0).Value = gtInfo.iLamiFilmPosB
					My.Forms.MainForm.Label8(8).Text = Str(gtInfo.iLamiFilmPosB - 7)
					
					My.Forms.MainForm.HScroll8(1).Enabled = True
					My.Forms.MainForm.HScroll8(1).Value = gtInfo.iLamiFilmPosT
					My.Forms.MainForm.Label8(11).Text = Str(gtInfo.iLamiFilmPosT - 7)
					
					If 0 <= gtInfo.iLamiHRTempB Then
						If gtInfo.iLamiHRTempB < My.Forms.MainForm.Combo8_1.Items.Count Then
							My.Forms.MainForm.Combo8_1.Enabled = True
							My.Forms.MainForm.Combo8_1.SelectedIndex = gtInfo.iLamiHRTempB
						Else
							My.Forms.MainForm.Combo8_1.Enabled = True
							My.Forms.MainForm.Combo8_1.SelectedIndex = My.Forms.MainForm.Combo8_1.Items.Count - 1
						End If
					End If
					
					If 0 <= gtInfo.iLamiHRTempT Then
						If gtInfo.iLamiHRTempT < My.Forms.MainForm.Combo8_2.Items.Count Then
							My.Forms.MainForm.Combo8_2.Enabled = True
							My.Forms.MainForm.Combo8_2.SelectedIndex = gtInfo.iLamiHRTempT
						Else
							My.Forms.MainForm.Combo8_2.Enabled = True
							My.Forms.MainForm.Combo8_2.SelectedIndex = My.Forms.MainForm.Combo8_2.Items.Count - 1
						End If
					End If
			End Select
			
			' Speed and cooling are editable only for cassette values 1 to 3. For 0, or any
			' out-of-range value, they are cleared so an apply keeps the stored numbers.
			If gtInfo.iLamiCassette < 1 Or 3 < gtInfo.iLamiCassette Then
				My.Forms.MainForm.Combo8_3.SelectedIndex = -1
				My.Forms.MainForm.Combo8_3.Enabled = False
				My.Forms.MainForm.Combo8_4.SelectedIndex = -1
				My.Forms.MainForm.Combo8_4.Enabled = False
			Else
				' Unlike the temperatures, an out-of-range speed or cooling index is not clamped.
				' The combo simply keeps its state from the previous draw.
				If 0 <= gtInfo.iLamiSpeed And gtInfo.iLamiSpeed < My.Forms.MainForm.Combo8_3.Items.Count Then
					My.Forms.MainForm.Combo8_3.Enabled = True
					My.Forms.MainForm.Combo8_3.SelectedIndex = gtInfo.iLamiSpeed
				End If
				If 0 <= gtInfo.iLamiCoolTime And gtInfo.iLamiCoolTime < My.Forms.MainForm.Combo8_4.Items.Count Then
					My.Forms.MainForm.Combo8_4.Enabled = True
					My.Forms.MainForm.Combo8_4.SelectedIndex = gtInfo.iLamiCoolTime
				End If
			End If
			
			' The same permission rule as in Tab8_Init_Draw. It is evaluated only when a laminator
			' is present.
			If gbAdmin = False And giUserTab(8) = 0 Then
				My.Forms.MainForm.Cmd8(0).Enabled = False
			Else
				My.Forms.MainForm.Cmd8(0).Enabled = True
			End If
		End If
		
	End Sub
	
	
	'==============================================================================
	'   機能： ｶｯﾃｨﾝｸﾞｼｰﾄ[ラミネータ･設定]の設定ボタン押下の処理を行う
	'   書式： Public Sub Tab8_Cmd8_Click()
	'   引数：
	'   戻値：
	'==============================================================================
	Public Sub Tab8_Cmd8_Click()
		Dim iRes As Integer
		Dim strMsg As String = ""
		
		'ラミネートモード
		If My.Forms.MainForm.Opt8_1(0).Checked Then
			gtInfo.iLaminateMode = 0
		Else
			gtInfo.iLaminateMode = 1
		End If
		
		'LAM HEAT OFF / ALWAYS ON
		If My.Forms.MainForm.Opt8_2(0).Checked Then
			' The inverted mapping matches Tab8_Draw: Opt8_2(0) means 1.
			gtInfo.iLamiHRControl = 1
		Else
			gtInfo.iLamiHRControl = 0
		End If
		
		
		'上段フィルムリボンのタイプ
		If My.Forms.MainForm.Opt8_3(0).Enabled Then
			If My.Forms.MainForm.Opt8_3(0).Checked Then
				gtInfo.iLamiFilmTypeB = 0
			Else
				gtInfo.iLamiFilmTypeB = 1
			End If
		End If
		
		'下段フィルムリボンのタイプ
		If My.Forms.MainForm.Opt8_4(0).Enabled Then
			If My.Forms.MainForm.Opt8_4(0).Checked Then
				gtInfo.iLamiFilmTypeT = 0
			Else
				gtInfo.iLamiFilmTypeT = 1
			End If
		End If
		
		'上段フィルム停止位置
		If My.Forms.MainForm.HScroll8(0).Enabled Then
			' The position comes from the label text, not from the scroll bar's Value. Val accepts
			' Str's leading space, so " 3" becomes 3 + 7 = 10.
			gtInfo.iLamiFilmPosB = CInt(Val(My.Forms.MainForm.Label8(8).Text) + 7)
		End If
		
		'下段フィルム停止位置
		If My.Forms.MainForm.HScroll8(1).Enabled Then
			gtInfo.iLamiFilmPosT = CInt(Val(My.Forms.MainForm.Label8(11).Text) + 7)
		End If
		
		'上段ヒートローラ設定温度
		If My.Forms.MainForm.Combo8_1.SelectedIndex >= 0 Then
			' The list index is stored, not degrees; choosing 110℃ stores 4.
			gtInfo.iLamiHRTempB = My.Forms.MainForm.Combo8_1.SelectedIndex
		End If
		
		'下段ヒートローラ設定温度
		If My.Forms.MainForm.Combo8_2.SelectedIndex >= 0 Then
			gtInfo.iLamiHRTempT = My.Forms.MainForm.Combo8_2.SelectedIndex
		End If
		
		'処理速度設定
		If My.Forms.MainForm.Combo8_3.SelectedIndex >= 0 Then
			gtInfo.iLamiSpeed = My.Forms.MainForm.Combo8_3.SelectedIndex
		End If
		
		'クーリング時間
		If My.Forms.MainForm.Combo8_4.SelectedIndex >= 0 Then
			gtInfo.iLamiCoolTime = My.Forms.MainForm.Combo8_4.SelectedIndex
		End If
		
		' All gtInfo fields are updated before this call and are not rolled back if it returns
		' nonzero. A nonzero code is only turned into a message by CXError.GetErrorMsg and shown.
		iRes = PutPrinterStatus()
		If iRes <> 0 Then
			CXError.GetErrorMsg(iRes, strMsg)
			MsgBox(strMsg, CType(vbOKOnly + vbExclamation, Microsoft.VisualBasic.MsgBoxStyle), "K65ステータスモニター")
		End If
		
	End Sub
	
	
End Module
