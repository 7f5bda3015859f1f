' Refreshes the status tab of MainForm from the printer and laminator state held in Define.
' Tab0_Draw sets the printer and laminator labels and icons, the message-area picture and its
' background, and the ink and resolution pictures, then calls Tab0_Variable_Draw for supplies,
' counters and job combos. Each side is reduced to a level (0 ready, 1 busy, 2 error, 3 absent),
' and the two levels are merged into one that picks the background colour; Tab0_WebBrowser1_ReDraw
' repeats that merge on its own. Supply bars are not drawn directly: Tab0_FillRect stores fill
' width, size and colour in the module arrays and invalidates the picture, and Tab0_Pic0_Paint
' paints from those arrays. Tab0_Init_Draw must run first to blank the controls and reset the
' cached level and bar positions.
Option Compare Text
Option Explicit On

Module Status_Display

    ''' <summary>
    ''' Path of the image last sent to WebBrowser1; it starts as Nothing, which compares equal to an
    ''' empty string, so the first Tab0_Draw always navigates.
    ''' </summary>
    Dim jsBeforeFname As String
    ''' <summary>
    ''' Merged level last written as the browser background; -1 matches no level, so the next pass
    ''' writes the colour.
    ''' </summary>
    Dim jiBeforeError As Integer
    ''' <summary>
    ''' Per-bar geometry for Pic0 items 1 (ink) and 2 (film), written by Tab0_FillRect and read by
    ''' Tab0_Pic0_Paint; element 0 is not used by the calls here.
    ''' </summary>
    Dim jiRectWidth(2) As Integer
    Dim jiRectHeight(2) As Integer
    ''' <summary>
    ''' Fill width in pixels from the left edge; a negative value means no data, and Tab0_Pic0_Paint
    ''' then paints only the background.
    ''' </summary>
    Dim jiRectPos(2) As Integer
    ''' <summary>
    ''' Integer colour for the filled part, converted with ColorTranslator.FromOle when painting.
    ''' </summary>
    Dim jiRectColor(2) As Integer

    ''' <summary>
    ''' Reads the picture through the file API, which accepts the gsAppPath & "\NAME" paths.
    ''' </summary>
    Private Function LoadImage(ByVal sFile As String) As Image
        ' The file is read fully and closed before decoding, so the gif on disk is not held open
        ' while its image stays on the form.
        Return Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(sFile)))
    End Function

    ''' <summary>
    ''' Blanks every status label and both job combos, and hides the resolution picture, the
    ''' laminator icon and the message browser until Tab0_Draw shows them again.
    ''' </summary>
    Sub Tab0_Init_Draw()

        'ステータスタブ関連のコントロールを初期化する。

        'プリンタラベルと状態アイコン
        MainForm.Label0_1.Text = ""
        MainForm.Label0_2.Text = ""
        MainForm.Label0_3.Item(0).Text = ""
        MainForm.Label0_4.Item(0).Text = ""
        MainForm.Label0_5.Item(1).Text = ""
        MainForm.Label0_6.Text = ""
        MainForm.Label0_7.Text = ""
        MainForm.Label0_8.Text = ""
        MainForm.Pic0.Item(0).Visible = False
        MainForm.Pic0.Item(5).Visible = False
        MainForm.WebBrowser1.Visible = False

        MainForm.Combo2.Item(0).Items.Clear()
        MainForm.Combo2.Item(1).Items.Clear()

        ' The reset-counter button stays enabled for admins and for users whose giUserTab(0) is
        ' non-zero; nothing in this module re-enables it.
        If (Not Define.gbAdmin) And (Define.giUserTab(0) = 0) Then
            MainForm.Cmd0_1.Enabled = False
        End If

        ' Forces Tab0_Draw to write the browser background on its next pass even if the level has
        ' not changed.
        jiBeforeError = -1

        ' Zero rather than -1, so a first Tab0_FillRect call with no data still stores -1 and
        ' invalidates the box; see the guard in Tab0_FillRect.
        jiRectPos(1) = 0
        jiRectPos(2) = 0

    End Sub

    Sub Tab0_Draw()

        'プリンターの状態に応じて、ステータスおよびステータスアイコンを描画します。

        Dim iNewError As Integer
        Dim iPError As Integer
        Dim iLError As Integer
        Dim sMsg As String
        Dim sIcon As String
        Dim sPrinterMsg As String
        Dim sLaminatorMsg As String
        Dim MSFontNormal As Font
        Dim MSFontErr As Font

        ' sMsg is filled by CXError.GetErrorMsg through its argument before it is used.
        sMsg = "" : sPrinterMsg = "" : sLaminatorMsg = ""

        MSFontNormal = New Font("ＭＳ Ｐゴシック", 14, FontStyle.Bold)
        MSFontErr = New Font("ＭＳ Ｐゴシック", 11, FontStyle.Bold)

        ' No printer at all: level 3 with a fixed one-line message.
        If Define.giPrtMax = 0 Then

            iNewError = 3
            MainForm.Label0_1.ForeColor = Color.Red
            MainForm.Label0_1.Text = "プリンターが接続されていません。"
            sIcon = (Define.gsAppPath & "\P_ERROR.gif")
            MainForm.Label0_1.Top = 40
            MainForm.Label0_1.Height = 22
            MainForm.Label0_1.Font = MSFontNormal
        Else
            iPError = 0
            ' Only negative results are looked up; zero or positive keeps level 0, so the status
            ' code alone decides between busy and ready.
            If Define.giResult < 0 Then
                iPError = CXError.GetErrorLevel(Define.giResult)
            End If

            ' CXError levels of 3 and above become printer level 2 (error); a CXError level of 2
            ' is treated as busy below.
            If iPError >= 3 Then
                iNewError = 2
                MainForm.Label0_1.ForeColor = Color.Red
                CXError.GetErrorMsg(Define.giResult, sMsg)
                ' Result -2 shows the network error code in decimal; Str puts a leading space
                ' before non-negative numbers.
                If Define.giResult = -2 Then
                    sPrinterMsg = "プリンターエラー(" & Str(Define.giNetErrorCode) & ") :" & vbCrLf & sMsg
                Else
                    ' Hex of the negated result, padded with four zeros and cut to the last eight
                    ' characters: -&H1234 gives "00001234" and -&H12345678 gives "12345678", but
                    ' -&H1F gives "00001F" because the padded string is shorter than eight.
                    sPrinterMsg = "プリンターエラー(" & Right("0000" & Hex(-Define.giResult), 8) & ") :" & vbCrLf & sMsg
                End If
                MainForm.Label0_1.Text = sPrinterMsg
                sIcon = (Define.gsAppPath & "\P_ERROR.gif")

                ' The error text spans two lines (code, then message), so the label is moved up,
                ' made taller and given the smaller font.
                MainForm.Label0_1.Top = 32
                MainForm.Label0_1.Height = 80
                MainForm.Label0_1.Font = MSFontErr
            Else

                ' Any non-zero status code counts as busy even without an error; codes not listed
                ' below show the generic busy text.
                If iPError = 2 Or Define.giStatus <> 0 Then
                    iNewError = 1
                    MainForm.Label0_1.ForeColor = Color.Red
                    sIcon = (Define.gsAppPath & "\P_RUN.gif")
                    Select Case Define.giStatus
                        Case 1                      '           プリンタ Initializing
                            sPrinterMsg = "初期化中"
                        Case 3                      '           Classic Only オフライン動作
                            sPrinterMsg = "オフライン動作中"
                        Case 4                      '           Classic Only 輸送モード
                            sPrinterMsg = "輸送モード中"
                        Case 5                      '           Classic Only  Cleaning Mode
                            sPrinterMsg = "クリーニングモード中"
                        Case 7                      '           Classic Only  Preheating Mode
                            sPrinterMsg = "プリヒート中"
                        Case 51                     '           Classic Only 送り中
                            sPrinterMsg = "カードロード中"
                        Case 52                     '           Classic Only カード戻し中
                            sPrinterMsg = "カード搬送中"
                        Case 53                     'バイポーラ（ねじこみ）データ書き込み中
                            sPrinterMsg = "磁気エンコード中"
                        Case 55
                            sPrinterMsg = "接触ICエンコード中"
                        Case 56
                            sPrinterMsg = "非接触ICエンコード中"
                        Case 57
                            sPrinterMsg = "再転写中"
                        Case 61                     '           画像印刷中
                            sPrinterMsg = "印刷中"
                        Case 62                     '           Classic Only パワーセーブモード
                            sPrinterMsg = "パワーセーブ中"
                        Case 63
                            sPrinterMsg = "ヒーティング"
                        Case Else             '               スループット下降
                            sPrinterMsg = "動作中ビジー"
                    End Select
                    MainForm.Label0_1.Text = sPrinterMsg
                Else
                    iNewError = 0
                    MainForm.Label0_1.ForeColor = Color.Blue
                    sIcon = Define.gsAppPath & "\P_READY.gif"
                    MainForm.Label0_1.Text = "印刷できます"
                End If

                ' Busy and ready share this one-line layout; the no-printer case uses Top 40
                ' instead.
                MainForm.Label0_1.Top = 42
                MainForm.Label0_1.Height = 22
                MainForm.Label0_1.Font = MSFontNormal
            End If
        End If
        ' Every branch above sets sIcon. LoadImage throws if the gif is missing from gsAppPath.
        MainForm.Pic0.Item(4).Image = LoadImage(sIcon)

        ' The laminator is treated as absent (level 3) when there is no printer or the inquiry
        ' reports no laminator; its label is blanked and its icon hidden further down.
        If Define.giPrtMax = 0 Or Define.gtInq.iLaminator = 0 Then
            iLError = 3
            MainForm.Label0_6.Text = ""
            sIcon = (Define.gsAppPath & "\L_NONE.gif")
        Else

            iLError = 0
            If Define.giLamiResult < 0 Then
                iLError = CXError.GetErrorLevel(Define.giLamiResult)
            End If

            ' Same reduction as the printer: CXError levels 3 and above become 2, and level 2 or
            ' any non-zero status becomes 1.
            If iLError >= 3 Then
                iLError = 2
                MainForm.Label0_6.ForeColor = Color.Red
                CXError.GetErrorMsg(Define.giLamiResult, sMsg)
                ' Same eight-character hex formatting as the printer error, but with no special
                ' case for -2.
                sLaminatorMsg = "ラミネーターエラー(" & Right("0000" & Hex(-Define.giLamiResult), 8) & ") :" & vbCrLf & sMsg
                MainForm.Label0_6.Text = sLaminatorMsg
                sIcon = (Define.gsAppPath & "\L_ERROR.gif")

                MainForm.Label0_6.Top = 132
                MainForm.Label0_6.Height = 55
                MainForm.Label0_6.Font = MSFontErr
            Else

                If iLError = 2 Or Define.giLamiStatus <> 0 Then
                    iLError = 1
                    MainForm.Label0_6.ForeColor = Color.Red
                    sIcon = Define.gsAppPath & "\L_RUN.gif"
                    ' Status codes not listed leave sLaminatorMsg empty, so the label is cleared
                    ' while the busy icon shows; code 254 also keeps the busy icon and red text.
                    Select Case Define.giLamiStatus
                        Case 1
                            sLaminatorMsg = "パワーセーブ中"
                        Case 2
                            sLaminatorMsg = "低温待機モード"
                        Case 15
                            sLaminatorMsg = "ダウンロードモード"
                        Case 16
                            sLaminatorMsg = "初期化中"
                        Case 17
                            sLaminatorMsg = "プリヒート中"
                        Case 18
                            sLaminatorMsg = "ラミネート中"
                        Case 19
                            sLaminatorMsg = "クリーニング中"
                        Case 20
                            sLaminatorMsg = "センサーテスト中"
                        Case 21
                            sLaminatorMsg = "モーターテスト中"
                        Case 254
                            sLaminatorMsg = "ラミネーターが接続されていません。"
                    End Select
                    MainForm.Label0_6.Text = sLaminatorMsg
                Else
                    iLError = 0
                    MainForm.Label0_6.ForeColor = Color.Blue
                    sIcon = Define.gsAppPath & "\L_READY.gif"
                    MainForm.Label0_6.Text = "ラミネートできます"
                End If

                MainForm.Label0_6.Top = 142
                MainForm.Label0_6.Height = 22
                MainForm.Label0_6.Font = MSFontNormal
            End If
        End If

        ' sIcon still holds the laminator icon chosen above; it is replaced for the message area
        ' right after.
        If iLError <> 3 Then
            MainForm.Pic0.Item(5).Visible = True
            MainForm.Pic0.Item(5).Image = LoadImage(sIcon)
        Else
            MainForm.Pic0.Item(5).Visible = False
        End If

        'メッセージエリアへのステータス描画処理

        If Define.giPrtMax = 0 Then
            sIcon = Define.gsAppPath & "\LOGO.gif"
        Else
            ' The cleaning image replaces the logo once iCleanCount reaches iCleanIcon times 100,
            ' e.g. iCleanIcon 5 with iCleanCount 500; iCleanIcon 0 turns this off.
            If (Define.gtInfo.iCleanIcon <> 0) And (Define.gtInfo.iCleanCount >= (Define.gtInfo.iCleanIcon * 100)) Then
                sIcon = Define.gsAppPath & "\CLEANING.gif"
            Else
                sIcon = Define.gsAppPath & "\LOGO.gif"
            End If
        End If

        Dim iCommonError As Integer
        ' No printer wins as 3; otherwise an error on either side gives 2 and busy on either gives
        ' 1. A laminator at level 3 never raises the result, so a ready printer with no laminator
        ' gives 0.
        If iNewError > 2 Then
            iCommonError = 3
        ElseIf iNewError = 2 Or iLError = 2 Then
            iCommonError = 2
        ElseIf iNewError = 1 Or iLError = 1 Then
            iCommonError = 1
        Else
            iCommonError = 0
        End If

        MainForm.WebBrowser1.Visible = True
        ' Option Compare Text makes this comparison case-insensitive. A newly loaded page has its
        ' own background, so the cached level is reset to force the colour write below.
        If sIcon <> jsBeforeFname Then
            jsBeforeFname = sIcon
            MainForm.WebBrowser1.Navigate(New System.Uri(sIcon))
            jiBeforeError = -1

        End If

        ' The background is only written when the combined level changes. jiBeforeError = -1
        ' forces a write on the next pass.
        ' Until a page has loaded Document is Nothing; DocumentCompleted then sets the colour.
        If iCommonError <> jiBeforeError And MainForm.WebBrowser1.Document IsNot Nothing Then
            jiBeforeError = iCommonError
            ' Levels 2 and 3 use the same colour value.
            Select Case iCommonError
                Case 0
                    MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                Case 1
                    MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
                Case 2
                    MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0FF)
                Case 3
                    MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0FF)
            End Select

        End If


        If Define.giPrtMax = 0 Then
            MainForm.Pic0.Item(3).Visible = True
            MainForm.Pic0.Item(3).Image = LoadImage(Define.gsAppPath & "\INK_NONE.gif")
        Else
            MainForm.Pic0.Item(3).Visible = True
            ' Ink codes without a case here, including 1, show the unknown-ink picture.
            Select Case Define.gtInfo.iInkCode
                Case 0
                    MainForm.Pic0.Item(3).Image = LoadImage(Define.gsAppPath & "\YMCK.gif")
                Case 2
                    MainForm.Pic0.Item(3).Image = LoadImage(Define.gsAppPath & "\YMCKPO.gif")
                Case 3
                    MainForm.Pic0.Item(3).Image = LoadImage(Define.gsAppPath & "\K.gif")
                Case 4
                    MainForm.Pic0.Item(3).Image = LoadImage(Define.gsAppPath & "\YMCKK.gif")
                Case 5
                    MainForm.Pic0.Item(3).Image = LoadImage(Define.gsAppPath & "\YMCKUV.gif")
                Case 6
                    MainForm.Pic0.Item(3).Image = LoadImage(Define.gsAppPath & "\KUVK.gif")
                Case Else
                    MainForm.Pic0.Item(3).Image = LoadImage(Define.gsAppPath & "\INKUNK.gif")
            End Select
        End If
        MainForm.Pic0.Item(0).Visible = True
        ' The resolution picture is loaded on every pass, whatever the printer state.
        MainForm.Pic0.Item(0).Image = LoadImage(Define.gsAppPath & "\600DPI.gif")

        ' Supplies, counters and job combos are refreshed on every status redraw.
        Tab0_Variable_Draw()

    End Sub

    ''' <summary>
    ''' Bars are cleared through Tab0_FillRect with -1 and given a fill colour only when a reading
    ''' is in range.
    ''' </summary>
    Sub Tab0_Variable_Draw()

        'パラメータ情報に応じて変数項目を更新する。

        Dim iPer As Short
        Dim iCode As Integer

        ' With no printer both bars are cleared and every supply field and job combo is emptied.
        If Define.giPrtMax = 0 Then
            MainForm.Label0_2.Text = ""
            MainForm.Pic0.Item(1).Visible = True
            Tab0_FillRect(1, -1, 0)
            MainForm.Label0_3.Item(0).Text = ""
            MainForm.Pic0.Item(2).Visible = True
            Tab0_FillRect(2, -1, 0)
            MainForm.Label0_4.Item(0).Text = ""
            MainForm.Label0_7.Text = ""
            MainForm.Label0_5.Item(1).Text = ""
            MainForm.Label0_8.Text = ""

            MainForm.Combo2.Item(0).Items.Clear()
            MainForm.Combo2.Item(1).Items.Clear()
        Else
            ' Quantity codes other than 0 and 2 leave the label with its previous text.
            Select Case Define.gtInfo.iCardQuantity
                Case 0
                    MainForm.Label0_2.Text = "あり"
                Case 2
                    MainForm.Label0_2.Text = "なし"
            End Select

            If (Define.gtInfo.iInkQuantity >= 0) And (Define.gtInfo.iInkQuantity <= 50) Then
                ' Scales the 0-50 ink reading to a percentage: 25 gives 2500 / 50 = 50. The
                ' division yields a Double, which is rounded when stored in the Short. Readings
                ' outside 0-50 clear the bar and its text.
                iPer = (Define.gtInfo.iInkQuantity * 100) / 50
                Tab0_FillRect(1, iPer, &HFF8080)
                MainForm.Label0_3.Item(0).Text = Trim(Str(iPer))
            Else
                Tab0_FillRect(1, -1, &H0)
                MainForm.Label0_3.Item(0).Text = ""
            End If
            MainForm.Pic0.Item(2).Visible = True
            ' Film uses the 0-10 reading unless iFirmID1 is 1, which uses the 0-50 detailed
            ' reading instead: 7 of 10 gives 70, and 40 of 50 gives 80.
            If (Define.gtInq.iFirmID1 <> 1) And (Define.gtInfo.iFilmQuantity >= 0) And (Define.gtInfo.iFilmQuantity <= 10) Then
                iPer = (Define.gtInfo.iFilmQuantity * 100) / 10
                Tab0_FillRect(2, iPer, &HFF8080)
                MainForm.Label0_4.Item(0).Text = Trim(Str(iPer))
            ElseIf (Define.gtInq.iFirmID1 = 1) And (Define.gtInfo.iFilmQuantDetail >= 0) And (Define.gtInfo.iFilmQuantDetail <= 50) Then
                iPer = (Define.gtInfo.iFilmQuantDetail * 100) / 50
                Tab0_FillRect(2, iPer, &HFF8080)
                MainForm.Label0_4.Item(0).Text = Trim(Str(iPer))
            Else
                Tab0_FillRect(2, -1, &H0)
                MainForm.Label0_4.Item(0).Text = ""
            End If

            ' The same iFirmID1 test picks which film code is shown.
            If Define.gtInq.iFirmID1 = 1 Then
                iCode = Define.gtInfo.iTagFilmCode
            Else
                iCode = Define.gtInfo.iFilmCode
            End If
            ' Code 1 and codes not listed leave Label0_7 with its previous text.
            Select Case iCode
                Case 0
                    MainForm.Label0_7.Text = "標準1000画面"
                Case 1
                Case 2
                    MainForm.Label0_7.Text = "標準750画面"
            End Select
            ' Str leaves a leading space before non-negative numbers in both labels.
            MainForm.Label0_5.Item(1).Text = Str(Define.gtInfo.iSetInkPanel)       '        デフォルトインクパネル
            MainForm.Label0_8.Text = Str(Define.gtInfo.iFreeCount)         '        無料発行可能枚数

            '        コンソールタブの入力コンボのリセット。

            Dim i As Short
            ' No jobs: both combos are disabled and emptied.
            If Define.giJobMax = 0 Then
                MainForm.Combo2.Item(0).Enabled = False
                MainForm.Combo2.Item(1).Enabled = False

                MainForm.Combo2.Item(0).Items.Clear()
                MainForm.Combo2.Item(1).Items.Clear()

            ElseIf Define.giJobMax = 1 Then
                ' One job: both lists are rebuilt with that job and it is selected.
                MainForm.Combo2.Item(0).Enabled = True
                MainForm.Combo2.Item(1).Enabled = True
                MainForm.Combo2.Item(0).Items.Clear()
                MainForm.Combo2.Item(1).Items.Clear()

                MainForm.Combo2.Item(0).Items.Add(Define.gsOwnerName(0))
                MainForm.Combo2.Item(1).Items.Add(Define.gsDocName(0))

                MainForm.Combo2.Item(0).SelectedIndex = 0
                MainForm.Combo2.Item(1).SelectedIndex = 0

            Else
                MainForm.Combo2.Item(0).Enabled = True
                MainForm.Combo2.Item(1).Enabled = True
                ' With several jobs the lists are kept as they are, preserving the user's choice,
                ' when an entry other than the first is selected, the count equals giJobMax, and
                ' the selected document name still matches gsDocName at that index. Otherwise both
                ' lists are rebuilt and reset to the first entry.
                If (MainForm.Combo2.Item(1).SelectedIndex > 0) And (MainForm.Combo2.Item(1).Items.Count = Define.giJobMax) Then
                    i = MainForm.Combo2.Item(1).SelectedIndex
                    If StrComp(MainForm.Combo2.Item(1).Items.Item(i).ToString, Define.gsDocName(i), CompareMethod.Text) = 0 Then
                        ' Exit Sub only skips the rebuild; nothing else in this method follows it.
                        Exit Sub
                    End If
                End If

                MainForm.Combo2.Item(0).Items.Clear()
                MainForm.Combo2.Item(1).Items.Clear()
                ' Owner and document lists are filled in parallel, so the same index refers to the
                ' same job in both combos.
                For i = 0 To Define.giJobMax - 1
                    MainForm.Combo2.Item(0).Items.Add(Define.gsOwnerName(i))
                    MainForm.Combo2.Item(1).Items.Add(Define.gsDocName(i))
                Next

                MainForm.Combo2.Item(0).SelectedIndex = 0
                MainForm.Combo2.Item(1).SelectedIndex = 0

            End If
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation first; Cancel leaves the counter untouched.
    ''' </summary>
    Sub Tab0_Cmd0_1_Click()

        '現在のリボンロールのフリーカウント値を初期化する。

        Dim iRet As Integer
        Dim sMsg As String
        sMsg = ""
        iRet = MsgBox("発行枚数を初期化します。", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, "K65ステータスモニター")
        If iRet = MsgBoxResult.Ok Then
            ' A non-zero return is treated as failure: its CXError message is shown and the
            ' counter is not read again.
            iRet = ClearFreeCounter()
            If iRet <> 0 Then
                CXError.GetErrorMsg(iRet, sMsg)
                MsgBox("発行枚数を初期化できません。" & vbCr & "詳細：" & sMsg, MsgBoxStyle.Exclamation, "K65ステータスモニター")
                Exit Sub
            End If
            ' After a successful clear the free counter is read again.
            iRet = GetFreeCounter()
        End If

    End Sub

    ''' <summary>
    ''' Records the bar state for item iObj (1 or 2) and invalidates it so Tab0_Pic0_Paint redraws.
    ''' iPar is a percentage from 0 to 100, or negative for no data; a 200-pixel-wide box at 50 gets
    ''' a fill width of 100.
    ''' </summary>
    Sub Tab0_FillRect(iObj As Integer, iPar As Integer, iColor As Integer)

        jiRectWidth(iObj) = MainForm.Pic0.Item(iObj).Size.Width
        jiRectHeight(iObj) = MainForm.Pic0.Item(iObj).Size.Height
        jiRectColor(iObj) = iColor

        If iPar >= 0 Then
            jiRectPos(iObj) = MainForm.Pic0(iObj).Size.Width * iPar / 100
            MainForm.Pic0.Item(iObj).Invalidate()
        Else
            ' Only a change from a drawn bar to no data triggers a repaint; repeated no-data calls
            ' leave the position at -1 and skip Invalidate.
            If jiRectPos(iObj) >= 0 Then
                jiRectPos(iObj) = iPar
                MainForm.Pic0.Item(iObj).Invalidate()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Paints item Index from the stored arrays. With a fill width of 100 in a 200-wide box, 0-100
    ''' gets the stored colour and 100-200 the window background.
    ''' </summary>
    Sub Tab0_Pic0_Paint(Events As PaintEventArgs, Index As Integer)

        Dim sb As New SolidBrush(System.Drawing.SystemColors.Window)
        Dim sbmain As SolidBrush


        If jiRectPos(Index) >= 0 Then
            Events.Graphics.FillRectangle(sb, jiRectPos(Index), 0, jiRectWidth(Index) - jiRectPos(Index), jiRectHeight(Index))
            Dim Color As System.Drawing.Color = Drawing.ColorTranslator.FromOle(jiRectColor(Index))
            sbmain = New SolidBrush(Color)
            Events.Graphics.FillRectangle(sbmain, 0, 0, jiRectPos(Index), jiRectHeight(Index))
            sbmain.Dispose()
        Else
            ' No data: the whole width gets the window background, starting at the stored negative
            ' position so the left edge is covered.
            Events.Graphics.FillRectangle(sb, jiRectPos(Index), 0, jiRectWidth(Index), jiRectHeight(Index))
        End If
        sb.Dispose()


    End Sub

    ''' <summary>
    ''' Recomputes the printer, laminator and merged levels exactly as Tab0_Draw does, but only sets
    ''' the browser background. No labels, icons or cached values change, and the colour is written
    ''' whatever level was last drawn.
    ''' </summary>
    Sub Tab0_WebBrowser1_ReDraw()

        Dim iPError As Integer
        Dim iNewError As Integer
        Dim iLError As Integer

        If Define.giPrtMax = 0 Then
            iNewError = 3
        Else
            iPError = 0
            If Define.giResult < 0 Then
                iPError = CXError.GetErrorLevel(Define.giResult)
            End If

            If iPError >= 3 Then
                iNewError = 2
            Else
                If iPError = 2 Or Define.giStatus <> 0 Then
                    iNewError = 1
                Else
                    iNewError = 0
                End If
            End If
        End If

        If Define.giPrtMax = 0 Or Define.gtInq.iLaminator = 0 Then
            iLError = 3
        Else
            iLError = 0
            If Define.giLamiResult < 0 Then
                iLError = CXError.GetErrorLevel(Define.giLamiResult)
            End If

            If iLError >= 3 Then
                iLError = 2
            Else

                If iLError = 2 Or Define.giLamiStatus <> 0 Then
                    iLError = 1
                Else
                    iLError = 0
                End If
            End If
        End If
        Dim iCommonError As Integer

        If iNewError > 2 Then
            iCommonError = 3
        ElseIf iNewError = 2 Or iLError = 2 Then
            iCommonError = 2
        ElseIf iNewError = 1 Or iLError = 1 Then
            iCommonError = 1
        Else
            iCommonError = 0
        End If
        ' Same colour per level as in Tab0_Draw, with levels 2 and 3 sharing one value.
        Select Case iCommonError
            Case 0
                MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)

            Case 1
                MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)

            Case 2
                MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0FF)

            Case 3
                MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0FF)

        End Select

    End Sub
End Module
