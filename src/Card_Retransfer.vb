' Drives the card-retransfer tab, which has two 5-by-6 grids of thirty labels: Label2_3 for the
' front side and Label2_4 for the back. In each grid a row is a temperature and a column is a
' speed counted from the right. Both sides share one temperature, so clicking a cell on either
' grid moves the other side's selection into the same row while keeping its column. Tab2_Draw
' encodes gtInfo's temperature and speeds into iRTIdxF and iRTIdxB through the click handlers, and
' it also loads the preheat scroll bars and overcoat check boxes. Tab2_Cmd2_Click decodes
' everything back into gtInfo before PutPrinterStatus is called, and grid colors come from gtGuide
' through Tab2_Set_RetransferGuideline.
Option Strict Off
Option Explicit On

Module Card_Retransfer
    '******************************************************************************
    '　カード再転写タブ初期表示処理
    '******************************************************************************
    Public Sub Tab2_Init_Draw()
        Dim b As Integer

        ' Both grids are reset to the fixed &HC0C0C0 background with no 3D border or asterisk
        ' before any printer data is shown.
        For b = 0 To 29
            MainForm.Label2_3(b).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            MainForm.Label2_3(b).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            MainForm.Label2_3(b).Text = ""
        Next b

        For b = 0 To 29
            MainForm.Label2_4(b).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            MainForm.Label2_4(b).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            MainForm.Label2_4(b).Text = ""
        Next b

        ' ユーザーレベルでの操作可能レベルに無い場合、「ｶｰﾄﾞ再転写」の写表示
        If (gbAdmin = False) And (giUserTab(2) = 0) Then
            ' Only a non-admin whose giUserTab(2) entry is 0 loses the run button; this routine
            ' never turns it back on.
            MainForm.Cmd2(0).Enabled = False
        End If
    End Sub

    '******************************************************************************
    '　カード再転写タブ再表示処理
    '******************************************************************************
    Public Sub Tab2_Draw()
        Dim iPos As Integer
        Dim iColor As Integer

        ' With giPrtMax at 0, both grids are reset and every scroll bar and check box on the tab
        ' is disabled and cleared.
        If (giPrtMax = 0) Then
            For iColor = 0 To 29
                MainForm.Label2_3(iColor).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                MainForm.Label2_3(iColor).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                MainForm.Label2_3(iColor).Text = ""
            Next iColor

            For iColor = 0 To 29
                MainForm.Label2_4(iColor).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                MainForm.Label2_4(iColor).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                MainForm.Label2_4(iColor).Text = ""
            Next iColor

            MainForm.Label2_5(0).Text = ""
            MainForm.HScroll2(0).Enabled = False
            MainForm.HScroll2(1).Enabled = False
            MainForm._HScroll2_2.Enabled = False
            MainForm.Check2_0.Enabled = False
            MainForm.Check2_0.Checked = False
            MainForm._HScroll2_3.Enabled = False
            MainForm.Check2_1.Enabled = False
            MainForm.Check2_1.Checked = False
        Else
            ' ｶｰﾄﾞ再転写温度  0 ～ 4  *****************************************************
            If (gtInfo.iRTTemp >= 5) Then
                ' A temperature of 5 or more is clamped to the last row, 4.
                gtInfo.iRTTemp = 4
            End If

            ' ｶｰﾄﾞ再転写速度（表面）   0 ～ 5 *****************************************************
            If (gtInfo.iRTSpeedF >= 6) Then
                ' An out-of-range front speed falls back to 0, which maps to the rightmost column.
                gtInfo.iRTSpeedF = 0
            End If

            ' ｶｰﾄﾞ再転写速度（裏面）   0 ～ 5 *****************************************************
            If (gtInfo.iRTSpeedB >= 6) Then
                gtInfo.iRTSpeedB = 0
            End If

            ' ｶｰﾄﾞ再転写ガイドラインセット
            Call Tab2_Set_RetransferGuideline()

            ' ｶｰﾄﾞ再転写位置（表面）（0 ～ 29 でない場合は、いずれも選択されていないとします）
            iPos = gtInfo.iRTTemp * 6 + (5 - gtInfo.iRTSpeedF)
            ' The column is 5 minus the speed, six per row, so temperature 2 with front speed 1
            ' gives 2*6+(5-1) = 16. The front handler also pulls the back selection into that row.
            Call Tab2_Label2_3_Click(iPos)

            ' ｶｰﾄﾞ再転写位置（裏面）（0 ～ 29 でない場合は、いずれも選択されていないとします）
            iPos = gtInfo.iRTTemp * 6 + (5 - gtInfo.iRTSpeedB)
            ' The back handler then sets the back cell from its own speed; both indexes use the
            ' same iRTTemp, so they end in the same row.
            Call Tab2_Label2_4_Click(iPos)

            With MainForm
                ' カード材質（0:PVC, 1:PET-G, 2:HR-PET-G）
                Select Case gtInfo.iCardMatl
                Case 0
                    .Label2_5(0).Text = "PVC"
                Case 1
                    .Label2_5(0).Text = "PET-G"
                Case 2
                    .Label2_5(0).Text = "HR-PET-G"

                Case Else
                    .Label2_5(0).Text = ""
                End Select

                ' ｶｰﾄﾞ 予熱時間（表面）
                If (gtInfo.iRTSpeedUVF <> 255) Then
                    .HScroll2(0).Enabled = True
                    .HScroll2(0).Value = gtInfo.iRTSpeedUVF
                Else
                    .HScroll2(0).Enabled = False
                End If

                ' ｶｰﾄﾞ 予熱時間（裏面）
                If (gtInfo.iRTSpeedUVB <> 255) Then
                    .HScroll2(1).Enabled = True
                    .HScroll2(1).Value = gtInfo.iRTSpeedUVB
                Else
                    .HScroll2(1).Enabled = False
                End If

                ' ｵｰﾊﾞｰｺｰﾄ
                .Check2_0.Enabled = True
                .Check2_1.Enabled = True
                ' ｵｰﾊﾞｰｺｰﾄ 予熱時間（表面）
                If (gtInfo.iOvercoatModeF = 255) Then               '255:使用禁止
                    .Check2_0.Checked = False
                ElseIf (gtInfo.iOvercoatModeF = 10) Then            'OFF
                    .Check2_0.Checked = True
                    ._HScroll2_2.Enabled = False
                Else                                                '0 ～ 9
                    .Check2_0.Checked = False
                    ._HScroll2_2.Enabled = True
                    ._HScroll2_2.Value = gtInfo.iOvercoatModeF
                End If
                ' ｵｰﾊﾞｰｺｰﾄ 予熱時間（裏面）
                If (gtInfo.iOvercoatModeB = 255) Then               '255:使用禁止
                    .Check2_1.Checked = False
                ElseIf (gtInfo.iOvercoatModeB = 10) Then            'OFF
                    .Check2_1.Checked = True
                    ._HScroll2_3.Enabled = False
                Else                                                '0 ～ 9
                    .Check2_1.Checked = False
                    ._HScroll2_3.Enabled = True
                    ._HScroll2_3.Value = gtInfo.iOvercoatModeB
                End If
            End With
        End If
    End Sub

    '******************************************************************************
    '　カード再転写のクリック（表面）処理
    '******************************************************************************
    Public Sub Tab2_Label2_3_Click(ByVal Index As Integer)
        Dim iBGColor As Integer
        Dim iPos As Integer

        If (giPrtMax = 0) Then
            Exit Sub
        End If

        ' 前に指定されていた表面の色を戻す
        iBGColor = System.Drawing.ColorTranslator.ToOle(MainForm.Label2_3(gtInfo.iRTIdxF).BackColor)
        MainForm.Label2_3(gtInfo.iRTIdxF).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        MainForm.Label2_3(gtInfo.iRTIdxF).BackColor = System.Drawing.ColorTranslator.FromOle(iBGColor)
        MainForm.Label2_3(gtInfo.iRTIdxF).Text = ""

        ' 前に指定されていた裏面の色を戻す
        iBGColor = System.Drawing.ColorTranslator.ToOle(MainForm.Label2_4(gtInfo.iRTIdxB).BackColor)
        MainForm.Label2_4(gtInfo.iRTIdxB).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        MainForm.Label2_4(gtInfo.iRTIdxB).BackColor = System.Drawing.ColorTranslator.FromOle(iBGColor)
        MainForm.Label2_4(gtInfo.iRTIdxB).Text = ""

        ' 設定し直す
        '   表面の設定
        gtInfo.iRTIdxF = Index
        iBGColor = System.Drawing.ColorTranslator.ToOle(MainForm.Label2_3(gtInfo.iRTIdxF).BackColor)
        MainForm.Label2_3(gtInfo.iRTIdxF).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        MainForm.Label2_3(gtInfo.iRTIdxF).BackColor = System.Drawing.ColorTranslator.FromOle(iBGColor)
        MainForm.Label2_3(gtInfo.iRTIdxF).Text = "*"
        '   裏面の設定
        iPos = gtInfo.iRTIdxF \ 6
        gtInfo.iRTIdxB = iPos * 6 + gtInfo.iRTIdxB Mod 6
        iBGColor = System.Drawing.ColorTranslator.ToOle(MainForm.Label2_4(gtInfo.iRTIdxB).BackColor)
        MainForm.Label2_4(gtInfo.iRTIdxB).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        MainForm.Label2_4(gtInfo.iRTIdxB).BackColor = System.Drawing.ColorTranslator.FromOle(iBGColor)
        MainForm.Label2_4(gtInfo.iRTIdxB).Text = "*"
        ' ｶｰﾄﾞ再転写ガイドラインセット
        Call Tab2_Set_RetransferGuideline()
    End Sub

    '******************************************************************************
    '　カード再転写のクリック（裏面）処理
    '******************************************************************************
    Public Sub Tab2_Label2_4_Click(ByVal Index As Integer)
        Dim iBGColor As Integer
        Dim iPos As Integer

        If (giPrtMax = 0) Then
            Exit Sub
        End If

        ' 前に指定されていた裏面の色を戻す
        iBGColor = System.Drawing.ColorTranslator.ToOle(MainForm.Label2_4(gtInfo.iRTIdxB).BackColor)
        MainForm.Label2_4(gtInfo.iRTIdxB).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        MainForm.Label2_4(gtInfo.iRTIdxB).BackColor = System.Drawing.ColorTranslator.FromOle(iBGColor)
        MainForm.Label2_4(gtInfo.iRTIdxB).Text = ""

        ' 前に指定されていた表面の色を戻す
        iBGColor = System.Drawing.ColorTranslator.ToOle(MainForm.Label2_3(gtInfo.iRTIdxF).BackColor)
        MainForm.Label2_3(gtInfo.iRTIdxF).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        MainForm.Label2_3(gtInfo.iRTIdxF).BackColor = System.Drawing.ColorTranslator.FromOle(iBGColor)
        MainForm.Label2_3(gtInfo.iRTIdxF).Text = ""

        ' 設定し直す
        '   裏面の設定
        gtInfo.iRTIdxB = Index
        iBGColor = System.Drawing.ColorTranslator.ToOle(MainForm.Label2_4(gtInfo.iRTIdxB).BackColor)
        MainForm.Label2_4(gtInfo.iRTIdxB).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        MainForm.Label2_4(gtInfo.iRTIdxB).BackColor = System.Drawing.ColorTranslator.FromOle(iBGColor)
        MainForm.Label2_4(gtInfo.iRTIdxB).Text = "*"
        '   表面の設定
        iPos = gtInfo.iRTIdxB \ 6
        gtInfo.iRTIdxF = iPos * 6 + gtInfo.iRTIdxF Mod 6
        iBGColor = System.Drawing.ColorTranslator.ToOle(MainForm.Label2_3(gtInfo.iRTIdxF).BackColor)
        MainForm.Label2_3(gtInfo.iRTIdxF).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        MainForm.Label2_3(gtInfo.iRTIdxF).BackColor = System.Drawing.ColorTranslator.FromOle(iBGColor)
        MainForm.Label2_3(gtInfo.iRTIdxF).Text = "*"

        ' ｶｰﾄﾞ再転写ガイドラインセット
        Call Tab2_Set_RetransferGuideline()
    End Sub

    '******************************************************************************
    '　オーバーコートＦ　チェック値変化時処理
    '******************************************************************************
    Public Sub Tab2_Check2_0_Changed()
        ' Checked means overcoat OFF, so the front slider is locked while the box is checked and
        ' usable otherwise.
        If (MainForm.Check2_0.Checked = True) Then
            MainForm._HScroll2_2.Enabled = False
        Else
            MainForm._HScroll2_2.Enabled = True
        End If
    End Sub

    '******************************************************************************
    '　オーバーコートＢ　チェック値変化時処理
    '******************************************************************************
    Public Sub Tab2_Check2_1_Changed()
        ' The back check box follows the same rule for its own slider.
        If (MainForm.Check2_1.Checked = True) Then
            MainForm._HScroll2_3.Enabled = False
        Else
            MainForm._HScroll2_3.Enabled = True
        End If
    End Sub

    '******************************************************************************
    '　カード再転写実行処理
    '******************************************************************************
    Public Sub Tab2_Cmd2_Click()
        Dim iRet As Integer
        Dim sRet As String

        ' The temperature is taken from the front index alone, which works because the click
        ' handlers keep both indexes in one row. Index 16 decodes to temperature 16\6 = 2 and
        ' speed 5-(16 Mod 6) = 1, reversing the encoding in Tab2_Draw.
        sRet = ""

        ' ｶｰﾄﾞ再転写温度
        gtInfo.iRTTemp = gtInfo.iRTIdxF \ 6

        ' ｶｰﾄﾞ再転写速度（表面）
        gtInfo.iRTSpeedF = 5 - (gtInfo.iRTIdxF Mod 6)

        ' ｶｰﾄﾞ再転写速度（裏面）
        gtInfo.iRTSpeedB = 5 - (gtInfo.iRTIdxB Mod 6)

        ' ｶｰﾄﾞ再転写予熱時間（表面）
        If (gtInfo.iRTSpeedUVF <> 255) Then
            ' A preheat time of 255 is kept as 255, so an unavailable setting is not replaced by
            ' the disabled slider's value.
            gtInfo.iRTSpeedUVF = MainForm.HScroll2(0).Value
        End If

        ' ｶｰﾄﾞ再転写予熱時間（裏面）
        If (gtInfo.iRTSpeedUVB <> 255) Then
            gtInfo.iRTSpeedUVB = MainForm.HScroll2(1).Value
        End If

        ' ｵｰﾊﾞｰｺｰﾄ 予熱時間（表面）
        If (MainForm.Check2_0.Checked = False) Then
            ' When the box is unchecked and the mode is 255, the 255 stays in place; any other
            ' unchecked mode takes the slider value.
            If (gtInfo.iOvercoatModeF <> 255) Then
                gtInfo.iOvercoatModeF = MainForm._HScroll2_2.Value
            End If
        Else
            gtInfo.iOvercoatModeF = 10        ' チェックされてる場合は"OFF"
        End If

        ' ｵｰﾊﾞｰｺｰﾄ 予熱時間（裏面）
        If (MainForm.Check2_1.Checked = False) Then
            ' The back side follows the same rules: 255 survives, otherwise the slider value or
            ' OFF (10) is stored.
            If (gtInfo.iOvercoatModeB <> 255) Then
                gtInfo.iOvercoatModeB = MainForm._HScroll2_3.Value
            End If
        Else
            gtInfo.iOvercoatModeB = 10        ' チェックされてる場合は"OFF"
        End If

        ' Every field is stored in gtInfo before PutPrinterStatus is called; a nonzero return
        ' becomes message text through GetErrorMsg and is shown in a warning box.
        iRet = PutPrinterStatus()
        If (iRet <> 0) Then
            Call GetErrorMsg(iRet, sRet)
            MsgBox(sRet, MsgBoxStyle.Exclamation, "K65ステータスモニター")
        End If
    End Sub

    '******************************************************************************
    '　カード再転写ガイドラインセット
    '******************************************************************************
    Public Sub Tab2_Set_RetransferGuideline()
        Dim b As Integer

        ' ガイドラインの最新情報を取得する
        Call SetGuidelineB()

        ' カード再転写アイコン（ボタン）セット（表面）
        For b = 0 To 29
            ' Only BackColor changes, so the Fixed3D border and asterisk of the current front and
            ' back selections stay visible after each refresh.
            MainForm.Label2_3(b).BackColor = System.Drawing.ColorTranslator.FromOle(gtGuide.iRTGuideF(b))
        Next b

        ' カード再転写アイコン（ボタン）セット（裏面）
        For b = 0 To 29
            ' Back-side colors come from their own table, iRTGuideB, so the two grids can show
            ' different colors.
            MainForm.Label2_4(b).BackColor = System.Drawing.ColorTranslator.FromOle(gtGuide.iRTGuideB(b))
        Next b
    End Sub

End Module
