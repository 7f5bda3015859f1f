' Runs the media detail tab. Tab4_Init_Draw fills the three combo boxes for card material, film
' and card type, and disables the update button for restricted users. Tab4_Draw copies ink, film
' and card settings from gtInfo and gtInq into labels and combo selections. Tab4_Cmd4_Click reads
' the selections back into gtInfo and sends them with PutPrinterStatus. When gtInq.iFirmID1 is 1,
' the film combo is locked and the tag film frame shows film data instead.
Option Strict Off
Option Explicit On
Module Media_Detail


    '------------------------------------------------------------------------------
    '　処理概要：メディア詳細タブの初期化
    '  返　　値：なし
    '------------------------------------------------------------------------------
    Public Sub Tab4_Init_Draw()

        ' Item order is a contract: Tab4_Draw and Tab4_Cmd4_Click translate stored codes to and
        ' from these positions, so inserting or reordering items changes which code gets written.
        MainForm.Combo4(0).Items.Clear()
        MainForm.Combo4(0).Items.Add("PVC")
        MainForm.Combo4(0).Items.Add("PET-G")
        MainForm.Combo4(0).Items.Add("HR-PET-G")
        MainForm.Combo4(1).Items.Clear()
        MainForm.Combo4(1).Items.Add("標準1000画面")
        MainForm.Combo4(1).Items.Add("標準750画面")
        MainForm.Combo4(2).Items.Clear()
        MainForm.Combo4(2).Items.Add("標準")
        MainForm.Combo4(2).Items.Add("薄型")

        ' Both conditions must hold to disable Cmd4(0): not an admin and no permission in
        ' giUserTab(4). Nothing in this module enables it again.
        If gbAdmin = False And giUserTab(4) = 0 Then
            MainForm.Cmd4(0).Enabled = False
        End If

    End Sub

    '------------------------------------------------------------------------------
    '　処理概要：メディア詳細タブの描画
    '  返　　値：なし
    '------------------------------------------------------------------------------
    Public Sub Tab4_Draw()

        ' With giPrtMax at 0 every field is blanked and the combos and frame are disabled,
        ' returning before any gtInfo value is read.
        If giPrtMax = 0 Then
            MainForm.Label4_0(0).Text = ""
            MainForm.Label4_0(1).Text = ""
            MainForm.Label4_0(2).Text = ""
            MainForm.Combo4(0).SelectedIndex = -1
            MainForm.Combo4(0).Enabled = False
            MainForm._Frame4_9.Enabled = False
            MainForm.Combo4(1).SelectedIndex = -1
            MainForm.Combo4(1).Enabled = False
            MainForm.Combo4(2).SelectedIndex = -1
            MainForm.Combo4(2).Enabled = False
            MainForm._Label4_1_0.Text = ""
            MainForm._Label4_1_1.Text = ""
            MainForm._Label4_1_2.Text = ""
            Exit Sub
        End If

        ' Codes 252 to 255 are shown with their number and a tag or reader error text; code 1 and
        ' any unlisted code leave the label blank.
        Select Case gtInfo.iInkCode
            Case 0
                MainForm.Label4_0(0).Text = " YMCK"
            Case 2
                MainForm.Label4_0(0).Text = " YMCK-PO"
            Case 3
                MainForm.Label4_0(0).Text = " K"
            Case 4
                MainForm.Label4_0(0).Text = " YMCKK"
            Case 5
                MainForm.Label4_0(0).Text = " YMCK-UV"
            Case 6
                MainForm.Label4_0(0).Text = " K-UV-K"
            Case 252
                MainForm.Label4_0(0).Text = "(252:TAGデータ不良)"
            Case 253
                MainForm.Label4_0(0).Text = "(253:TAG不良)"
            Case 254
                MainForm.Label4_0(0).Text = "(254:TAGなし)"
            Case 255
                MainForm.Label4_0(0).Text = "(255:R/W不良)"
            Case Else
                MainForm.Label4_0(0).Text = ""
        End Select
        ' Str prefixes non-negative numbers with a space, e.g. Str(5) gives " 5", matching the
        ' space added before the lot number.
        MainForm.Label4_0(1).Text = Str(gtInfo.iSetInkPanel)
        MainForm.Label4_0(2).Text = " " & gtInfo.sLotNumber

        MainForm.Combo4(0).Enabled = True

        ' Material codes 0 to 2 map straight to indices 0 to 2; any other value leaves the
        ' previous selection in place because there is no Case Else.
        Select Case gtInfo.iCardMatl
            Case 0
                MainForm.Combo4(0).SelectedIndex = 0
            Case 1
                MainForm.Combo4(0).SelectedIndex = 1
            Case 2
                MainForm.Combo4(0).SelectedIndex = 2
        End Select

        If gtInq.iFirmID1 = 1 Then
            MainForm.Combo4(1).Enabled = False
            MainForm._Frame4_9.Enabled = True
        Else
            MainForm._Frame4_9.Enabled = False
            MainForm.Combo4(1).Enabled = True
        End If

        ' Film code 0 selects index 0 and code 2 selects index 1; code 1 or anything else keeps
        ' whatever was selected before.
        Select Case gtInfo.iFilmCode
            Case 0
                MainForm.Combo4(1).SelectedIndex = 0
            Case 2
                MainForm.Combo4(1).SelectedIndex = 1
        End Select

        MainForm.Combo4(2).Enabled = True

        Select Case gtInfo.iCardCode
            Case 0
                MainForm.Combo4(2).SelectedIndex = 0
            Case 2
                MainForm.Combo4(2).SelectedIndex = 1
        End Select

        ' Tag film values are shown only when iFirmID1 is 1, the same case in which the film combo
        ' is disabled; otherwise the three labels are cleared.
        If gtInq.iFirmID1 = 1 Then
            Select Case gtInfo.iTagFilmCode
                Case 0
                    MainForm._Label4_1_0.Text = "標準1000画面"
                Case 252
                    MainForm._Label4_1_0.Text = "(252:TAGデータ不良)"
                Case 253
                    MainForm._Label4_1_0.Text = "(253:TAG不良)"
                Case 254
                    MainForm._Label4_1_0.Text = "(254:TAGなし)"
                Case 255
                    MainForm._Label4_1_0.Text = "(255:R/W不良)"
                Case Else
                    MainForm._Label4_1_0.Text = ""
            End Select
            MainForm._Label4_1_1.Text = Str(gtInfo.iSetFilmPanel)
            MainForm._Label4_1_2.Text = " " & gtInfo.sFilmLotNumber
        Else
            MainForm._Label4_1_0.Text = ""
            MainForm._Label4_1_1.Text = ""
            MainForm._Label4_1_2.Text = ""
        End If


    End Sub

    '------------------------------------------------------------------------------
    '　処理概要：印刷用紙設定の更新
    '  返　　値：なし
    '------------------------------------------------------------------------------
    Public Sub Tab4_Cmd4_Click()

        Dim iRet As Integer
        Dim sMsg As String
        Dim iTemp As Integer

        sMsg = ""

        'カードミレージのみガイドラインB実施
        Select Case MainForm.Combo4(0).SelectedIndex
            Case 0
                iTemp = 0
            Case 1
                iTemp = 1
            Case 2
                iTemp = 2
            ' SelectedIndex -1, meaning nothing selected, falls here and is stored as material 0.
            Case Else
                iTemp = 0
        End Select
        ' SetGuidelineB runs only when the material really changes, and it runs before the new
        ' code is stored in gtInfo.
        If gtInfo.iCardMatl <> iTemp Then
            Call SetGuidelineB()
        End If
        gtInfo.iCardMatl = iTemp

        ' The film code is taken from the combo only when that combo is editable; with iFirmID1 =
        ' 1 the stored gtInfo.iFilmCode is kept.
        If gtInq.iFirmID1 <> 1 Then
            Select Case MainForm.Combo4(1).SelectedIndex
                Case 0
                    iTemp = 0
                Case 1
                    iTemp = 2
                Case Else
                    iTemp = 0
            End Select
            gtInfo.iFilmCode = iTemp
        End If

        ' Mirrors Tab4_Draw: index 1 becomes code 2, and index 0 or no selection becomes 0.
        Select Case MainForm.Combo4(2).SelectedIndex
            Case 0
                iTemp = 0
            Case 1
                iTemp = 2
            Case Else
                iTemp = 0
        End Select
        gtInfo.iCardCode = iTemp

        ' K65 Status RF ADD START 20121029
        iRet = PutPrinterStatus()
        ' Any nonzero iRet is treated as an error whose text comes from CXError.GetErrorMsg.
        ' gtInfo already holds the new values at this point whether or not the send succeeded.
        If iRet Then
            Call CXError.GetErrorMsg(iRet, sMsg)
            MsgBox(sMsg, MsgBoxStyle.Exclamation, "K65ステータスモニター")
            Exit Sub
        End If
        ' K65 Status RF ADD END 20121029

    End Sub



End Module
