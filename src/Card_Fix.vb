' Drives the card-fix tab, a 6-by-5 grid of thirty labels where each cell stands for one
' temperature and speed pair, plus an option button for OFF. Tab3_Draw turns the stored
' temperature and speed in gtInfo into a cell index. Tab3_Label3_1_Click then moves the selection
' marker and records that index in gtInfo.iCFIdx. Tab3_Cmd3_Click decodes the index back into
' temperature and speed before calling PutPrinterStatus. Cell colors come from gtGuide through
' Tab3_Set_CardFixGuideline, while the selected cell is shown only by its 3D border and an
' asterisk.
Option Strict Off
Option Explicit On

Module Card_Fix
    '******************************************************************************
    '　カード定着タブ初期表示処理
    '******************************************************************************
    Public Sub Tab3_Init_Draw()
        Dim b As Integer

        ' Puts all thirty cells back to the fixed &HC0C0C0 background with no marker and clears
        ' OFF; the run button is disabled only for a non-admin whose giUserTab(3) entry is 0, and
        ' this routine never enables it again.
        For b = 0 To 29
            MainForm.Label3_1(b).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            MainForm.Label3_1(b).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            MainForm.Label3_1(b).Text = ""
        Next b

        MainForm.Opt3_1.Checked = False

        ' ユーザーレベルでの操作可能レベルに無い場合、「ｶｰﾄﾞ定着」の写表示
        If (gbAdmin = False) And (giUserTab(3) = 0) Then
            MainForm.Cmd3(0).Enabled = False
        End If
    End Sub

    '******************************************************************************
    '　カード定着タブ再表示処理
    '******************************************************************************
    Public Sub Tab3_Draw()
        Dim iCardPos As Integer

        ' The grid is usable only when giPrtMax and gtInq.iOptBRHeater are both nonzero; otherwise
        ' every cell is reset, OFF is disabled and unchecked, and the material label is emptied.
        If (giPrtMax = 0) Or (gtInq.iOptBRHeater = 0) Then            ' 0 < giPrtMax ＆ 1 = iOptBRHeater の場合、有効
            Dim b As Integer
            For b = 0 To 29
                MainForm.Label3_1(b).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                MainForm.Label3_1(b).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                MainForm.Label3_1(b).Text = ""
            Next b
            MainForm.Opt3_1.Enabled = False
            MainForm.Opt3_1.Checked = False
            MainForm.Label3_2(0).Text = ""

        Else
            ' ｶｰﾄﾞ定着温度  0 ～ 5     ***************************************************************
            If (gtInfo.iCFTemp >= 6) Then
                gtInfo.iCFTemp = 10
            End If

            ' ｶｰﾄﾞ定着速度  0 ～ 4  *****************************************************************
            If (gtInfo.iCFSpeed >= 5) Then
                gtInfo.iCFSpeed = 4
            End If

            ' ｶｰﾄﾞ定着ガイドラインセット
            Call Tab3_Set_CardFixGuideline()

            ' ｶｰﾄﾞ定着位置
            MainForm.Opt3_1.Enabled = True

            ' ｶｰﾄﾞ定着位置（0 ～ 29 でない場合は全て選択されていない、30の場合はOFFが選択されている）
            If (gtInfo.iCFTemp >= 0) And (gtInfo.iCFTemp < 6) Then
                ' Rows are temperatures and columns are speeds, five per row, so temperature 3
                ' with speed 2 gives 3*5+2 = 17.
                iCardPos = gtInfo.iCFTemp * 5 + gtInfo.iCFSpeed
            Else
                iCardPos = 30
            End If
            ' Reusing the click handler marks the stored position on the grid just as a user click
            ' would.
            Call Tab3_Label3_1_Click(iCardPos)

            With MainForm
                ' カード材質（0:PVC, 1:PET-G, 2:HR-PET-G）
                Select Case gtInfo.iCardMatl
                Case 0
                    .Label3_2(0).Text = "PVC"
                Case 1
                    .Label3_2(0).Text = "PET-G"
                Case 2
                    .Label3_2(0).Text = "HR-PET-G"
                Case Else
                    .Label3_2(0).Text = ""
                End Select
            End With
        End If
    End Sub

    '******************************************************************************
    '　カード定着のクリック処理
    '******************************************************************************
    Public Sub Tab3_Label3_1_Click(ByVal Index As Integer)
        Dim iBGColor As Integer

        If (giPrtMax = 0) Or (gtInq.iOptBRHeater = 0) Then              ' 0 < giPrtMax ＆ 1 = iOptBRHeater の場合、有効
            Exit Sub
        End If

        ' OFFの場合
        If (Index = 30) Then
            ' Labels exist only for 0 to 29, so when OFF is already stored there is no cell to
            ' unmark.
            If (gtInfo.iCFIdx = 30) Then
                MainForm.Opt3_1.Checked = True
            Else
                ' The back color is read and written back unchanged, so only the border and
                ' asterisk are cleared and the guideline color stays.
                iBGColor = System.Drawing.ColorTranslator.ToOle(MainForm.Label3_1(gtInfo.iCFIdx).BackColor)
                MainForm.Label3_1(gtInfo.iCFIdx).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                MainForm.Label3_1(gtInfo.iCFIdx).BackColor = System.Drawing.ColorTranslator.FromOle(iBGColor)
                MainForm.Label3_1(gtInfo.iCFIdx).Text = ""
                gtInfo.iCFIdx = Index
                MainForm.Opt3_1.Checked = True
            End If
        Else
            ' Coming from OFF there is no previous cell to restore, so only the new cell is
            ' marked.
            If (gtInfo.iCFIdx = 30) Then
                MainForm.Opt3_1.Checked = False
                gtInfo.iCFIdx = Index
                iBGColor = System.Drawing.ColorTranslator.ToOle(MainForm.Label3_1(Index).BackColor)
                MainForm.Label3_1(Index).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                MainForm.Label3_1(Index).BackColor = System.Drawing.ColorTranslator.FromOle(iBGColor)
                MainForm.Label3_1(Index).Text = "*"
            Else
                MainForm.Opt3_1.Checked = False
                ' まず前の色を戻す
                iBGColor = System.Drawing.ColorTranslator.ToOle(MainForm.Label3_1(gtInfo.iCFIdx).BackColor)
                MainForm.Label3_1(gtInfo.iCFIdx).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                MainForm.Label3_1(gtInfo.iCFIdx).BackColor = System.Drawing.ColorTranslator.FromOle(iBGColor)
                MainForm.Label3_1(gtInfo.iCFIdx).Text = ""
                ' データセーブ & 色の設定
                gtInfo.iCFIdx = Index
                iBGColor = System.Drawing.ColorTranslator.ToOle(MainForm.Label3_1(Index).BackColor)
                MainForm.Label3_1(Index).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                MainForm.Label3_1(Index).BackColor = System.Drawing.ColorTranslator.FromOle(iBGColor)
                MainForm.Label3_1(Index).Text = "*"
            End If
        End If

        ' ｶｰﾄﾞ定着ガイドラインセット
        Call Tab3_Set_CardFixGuideline()
    End Sub

    '******************************************************************************
    '　カード定着実行処理
    '******************************************************************************
    Public Sub Tab3_Cmd3_Click()
        Dim iRet As Integer
        Dim sRet As String

        sRet = ""

        ' Decoding reverses the grid layout: index 17 gives temperature 17\5 = 3 and speed 17 Mod
        ' 5 = 2, while OFF (30) is stored as temperature 10 with speed 4.
        If (gtInfo.iCFIdx = 30) Then            ' OFFの場合
            gtInfo.iCFTemp = 10
            gtInfo.iCFSpeed = 4
        Else
            gtInfo.iCFTemp = gtInfo.iCFIdx \ 5
            gtInfo.iCFSpeed = gtInfo.iCFIdx Mod 5
        End If

        ' gtInfo is updated before PutPrinterStatus is called; a nonzero return is turned into
        ' message text by GetErrorMsg and shown in a warning box.
        iRet = PutPrinterStatus()
        If (iRet <> 0) Then
            Call GetErrorMsg(iRet, sRet)
            MsgBox(sRet, MsgBoxStyle.Exclamation, "K65ステータスモニター")
        End If
    End Sub

    '******************************************************************************
    '　カード定着ガイドラインセット
    '******************************************************************************
    Public Sub Tab3_Set_CardFixGuideline()
        Dim b As Integer

        ' ガイドラインの最新情報を取得する
        Call SetGuidelineB()

        ' カード定着アイコン（ボタン）セット
        For b = 0 To 29
            ' SetGuidelineB refreshes gtGuide first; only BackColor is written, so the border and
            ' asterisk marking the current selection survive the refresh.
            MainForm.Label3_1(b).BackColor = System.Drawing.ColorTranslator.FromOle(gtGuide.iCFGuide(b))
        Next b
    End Sub

End Module
