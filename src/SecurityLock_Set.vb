' Drives the security-lock tab of MainForm from shared globals. Tab9_Draw mirrors the printer's
' lock state in gtInfo.iSecurityLock onto the Opt9 options and the Text9_2 password boxes.
' Tab9_Opt9_Click re-enables the boxes as the user picks an option. Tab9_Cmd9_Click packs the
' first box into the 8-byte gcSecurityPwd buffer and sends the chosen code through CXCMD by SCSI
' or IP. Cmd9(0) is disabled for non-admins whose giUserTab(9) is 0. Option Compare Text makes =
' and <> on strings case-insensitive here.
Option Compare Text

Module SecurityLock_Set
	
	'************************************************************************************
	'   機能      : Tab9　セキュリティロック　表示
	'   返り値    : なし
	'　 機能説明  : Tab9　セキュリティロック設定状態を表示する
	'   備考      :
	'
	'************************************************************************************
	Public Sub Tab9_Init_Draw()
		'一般ユーザー用設定
		If gbAdmin = False And giUserTab(9) = 0 Then
			MainForm.Cmd9(0).Enabled = False
		End If
		
	End Sub
	''' <summary>
	''' When offline (giPrtMax = 0) or without the lock option (gtInq.iOptSLock = 0), every option
	''' and password box is cleared and disabled. Otherwise the options are enabled and one is
	''' checked from the reported state.
	''' </summary>
	Public Sub Tab9_Draw()
		
        If giPrtMax = 0 Or gtInq.iOptSLock = 0 Then
			'出力
			MainForm.Label9_1.Text = ""
			MainForm.Opt9(0).Enabled = False
			MainForm.Opt9(1).Enabled = False
			MainForm.Opt9(2).Enabled = False
			MainForm.Opt9(3).Enabled = False
			MainForm.Opt9(0).Checked = False
			MainForm.Opt9(1).Checked = False
			MainForm.Opt9(2).Checked = False
			MainForm.Opt9(3).Checked = False
            MainForm.Text9_2(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
			MainForm.Text9_2(0).Enabled = False
			MainForm.Text9_2(0).Text = ""
            MainForm.Text9_2(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
			MainForm.Text9_2(1).Enabled = False
			MainForm.Text9_2(1).Text = ""
			
			
			'オフライン選択時のボタン制御
            If giPrtMax = 0 Then
                'オフライン
                '一般ユーザー用設定
                If gbAdmin = False And giUserTab(9) = 0 Then
                    MainForm.Cmd9(0).Enabled = False
                Else
                    MainForm.Cmd9(0).Enabled = True
                End If
            Else
                ' When the printer is connected but lacks the lock option, the button stays
                ' disabled whatever the user's rights.
                MainForm.Cmd9(0).Enabled = False
            End If
			
		Else
			MainForm.Opt9(0).Enabled = True
			MainForm.Opt9(1).Enabled = True
			MainForm.Opt9(2).Enabled = True
			MainForm.Opt9(3).Enabled = True
			
			Select Case gtInfo.iSecurityLock
				
				Case 0 '解除中
					MainForm.Label9_1.Text = "セキュリティロック 解除中"
					MainForm.Opt9(0).Checked = True
					MainForm.Opt9(1).Checked = False
					MainForm.Opt9(2).Checked = False
					MainForm.Opt9(3).Checked = False
                    MainForm.Text9_2(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
					MainForm.Text9_2(0).Enabled = False
					MainForm.Text9_2(0).Text = ""
                    MainForm.Text9_2(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
					MainForm.Text9_2(1).Enabled = False
					MainForm.Text9_2(1).Text = ""
					
				' Any nonzero state, such as 2 or 3, is shown as locked, with only the first
				' password box editable.
				Case Else '施錠中
					MainForm.Label9_1.Text = "セキュリティロック 施錠中"
					MainForm.Opt9(0).Checked = False
					MainForm.Opt9(1).Checked = True
					MainForm.Opt9(2).Checked = False
					MainForm.Opt9(3).Checked = False
                    MainForm.Text9_2(0).BackColor = System.Drawing.SystemColors.Window
					MainForm.Text9_2(0).Enabled = True
					MainForm.Text9_2(0).Text = ""
                    MainForm.Text9_2(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
					MainForm.Text9_2(1).Enabled = False
					MainForm.Text9_2(1).Text = ""
			End Select
			
			'一般ユーザー用設定
			If gbAdmin = False And giUserTab(9) = 0 Then
				MainForm.Cmd9(0).Enabled = False
			Else
				MainForm.Cmd9(0).Enabled = True
			End If
		End If
		
	End Sub
	
	'************************************************************************************
	'   機能      :
	'   返り値    :
	'　 機能説明  : セキュリティー設定ボタンをクリック
	'   備考      :
	'
	'************************************************************************************
    Public Sub Tab9_Cmd9_Click()
        Dim iRtn As Integer
        Dim iStringLen As Integer
        Dim sParam As String
        Dim sPassWord As String
        Dim i As Integer
        Dim iChar As Integer
        Dim kikaku As Integer

        iRtn = 0
        sParam = ""

        'セキュリティー設定
        If MainForm.Opt9(0).Checked = True Then       '解除

            ' Each option sets the mode in giSecurityLock and the kikaku code sent to the printer:
            ' 0→35, 1→34, 2→32, 3→33. If none is checked, kikaku stays 0 and giSecurityLock keeps
            ' its earlier value.
            giSecurityLock = 0
            kikaku = 35
        ElseIf MainForm.Opt9(1).Checked = True Then    '施錠

            giSecurityLock = 1
            kikaku = 34

        ElseIf MainForm.Opt9(2).Checked = True Then    '変更

            giSecurityLock = 2
            kikaku = 32

        ElseIf MainForm.Opt9(3).Checked = True Then    '解除

            giSecurityLock = 3
            kikaku = 33

        End If

        'パスワードの入力
        If giSecurityLock <> 0 Then        '解除でない

            '変更なら
            'パスワードの確認
            If giSecurityLock = 2 Then
                ' Ordinal comparison, so "abc" and "ABC" do not count as matching.
                If Not String.Equals(MainForm.Text9_2(0).Text, MainForm.Text9_2(1).Text, StringComparison.Ordinal) Then
                    ' A mismatch stops here, before the buffer is touched or anything is sent.
                    MsgBox("入力されたパスワードは一致しません。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
                    Exit Sub
                End If
            End If
            sPassWord = MainForm.Text9_2(0).Text
            iStringLen = Len(sPassWord)

            ' Fills exactly 8 bytes: "abc" gives its three codes followed by five zeros.
            ' Characters past the eighth are dropped, though iStringLen still holds the full
            ' length.
            For i = 0 To 7

                If i < iStringLen Then

                    iChar = Asc(Mid(sPassWord, i + 1, 1))
                    ' A code outside 0–255 cannot fit a byte; exiting here leaves the earlier
                    ' bytes of gcSecurityPwd already overwritten.
                    If iChar < 0 Or iChar > 255 Then
                        MsgBox("パスワードに使用できない文字が含まれています。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
                        Exit Sub
                    End If
                    gcSecurityPwd(i) = CByte(iChar)

                Else

                    gcSecurityPwd(i) = CByte(0)

                End If

            Next

        End If

        'リアルタイム
        If giPrtMax = 0 Then Exit Sub

        ' For mode 0 the password step is skipped, so iStringLen is 0 and gcSecurityPwd keeps its
        ' previous contents. With giPrinterSelectIF other than 0 or 1 nothing is sent and iRtn
        ' stays 0, so no message appears.
        If giPrinterSelectIF = 0 Then     'SCSI

            iRtn = CXCMD.CXCMD_SecurityLock(giSlot, giScsi, kikaku, gcSecurityPwd(0), iStringLen)

        ElseIf giPrinterSelectIF = 1 Then 'IP

            iRtn = CXCMD.Px_SecurityLock(CInt(gbIPv6), gcIPAddr(0), kikaku, gcSecurityPwd(0), iStringLen)

        End If

        ' A nonzero return is treated as failure; CXError.GetErrorMsg receives the code together
        ' with sParam, which is then shown.
        If iRtn <> 0 Then

            CXError.GetErrorMsg(iRtn, sParam)
            MsgBox(sParam, MsgBoxStyle.Exclamation, "K65ステータスモニター")

        End If

    End Sub

	
	'************************************************************************************
	'   機能      :
	'   返り値    :
	'　 機能説明  : セキュリティロックの選択を切り替える
	'   備考      :
	'
	'************************************************************************************
	Public Sub Tab9_Opt9_Click(ByRef Index As Short)
		'セキュリティロック変更用パスワードの設定
		If MainForm.Opt9(0).Checked = True Then '解除
                ' Index is not read; the checked option decides. Mode 2 enables both boxes so the
                ' second can confirm the first, as Tab9_Cmd9_Click requires, while modes 1 and 3
                ' use only the first. Every branch clears both boxes.
                MainForm.Text9_2(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
				MainForm.Text9_2(0).Enabled = False
				MainForm.Text9_2(0).Text = ""
                MainForm.Text9_2(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
				MainForm.Text9_2(1).Enabled = False
				MainForm.Text9_2(1).Text = ""
				
		ElseIf MainForm.Opt9(2).Checked = True Then 'パスワード変更
                MainForm.Text9_2(0).BackColor = System.Drawing.SystemColors.Window
				MainForm.Text9_2(0).Enabled = True
				MainForm.Text9_2(0).Text = ""
                MainForm.Text9_2(1).BackColor = System.Drawing.SystemColors.Window
				MainForm.Text9_2(1).Enabled = True
				MainForm.Text9_2(1).Text = ""
				
		Else '施錠・改造開始
                MainForm.Text9_2(0).BackColor = System.Drawing.SystemColors.Window
				MainForm.Text9_2(0).Enabled = True
				MainForm.Text9_2(0).Text = ""
                MainForm.Text9_2(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
				MainForm.Text9_2(1).Enabled = False
				MainForm.Text9_2(1).Text = ""
				
		End If
	End Sub

	
End Module
