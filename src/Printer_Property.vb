' Shows read-only printer properties. Tab5_Init_Draw blanks every value label. Tab5_Draw fills
' them from version strings and option flags in gtInq and counters in gtInfo, and falls back to
' the blank state when giPrtMax is 0. Tab5_Cmd5_Click has an empty body.
Option Strict Off
Option Explicit On
Module Printer_Property
    '------------------------------------------------------------------------------
    '　処理概要：プリンタープロパティタブの初期化
    '  返　　値：なし
    '------------------------------------------------------------------------------
    Public Sub Tab5_Init_Draw()


        ' These label indices are exactly the ones Tab5_Draw writes, so a label added to one list
        ' must be added to the other or it keeps stale text when no printer is present.
        MainForm.Label5(2).Text = ""
        MainForm.Label5(3).Text = ""
        MainForm.Label5(4).Text = ""
        MainForm.Label5(5).Text = ""
        MainForm.Label5(6).Text = ""
        MainForm.Label5(7).Text = ""
        MainForm.Label5(8).Text = ""
        MainForm.Label5(9).Text = ""
        MainForm.Label5(10).Text = ""
        MainForm.Label5(11).Text = ""
        MainForm.Label5(30).Text = ""
        MainForm.Label5(31).Text = ""
        MainForm.Label5(12).Text = ""
        MainForm.Label5(13).Text = ""
        MainForm.Label5(32).Text = ""
        MainForm.Label5(34).Text = ""
        MainForm.Label5(36).Text = ""

    End Sub

    '------------------------------------------------------------------------------
    '　処理概要：プリンタープロパティタブの描画
    '  返　　値：なし
    '------------------------------------------------------------------------------
    Public Sub Tab5_Draw()

        ' Reuses the init routine so the no-printer display matches the startup display.
        If giPrtMax = 0 Then
            Tab5_Init_Draw()
            Exit Sub
        End If

        ' The leading space lines these strings up with the numeric labels, which Str also
        ' prefixes with a space.
        MainForm.Label5(2).Text = " " & gtInq.sPrtFirmVer
        MainForm.Label5(3).Text = " " & gtInq.sPrtCfgVer
        MainForm.Label5(4).Text = " " & gtInq.sPrtTblVer
        MainForm.Label5(5).Text = " " & gtInq.sLamiFirmVer

        ' Only 0 to 2 are handled; any other value leaves the label's previous text unchanged, and
        ' the same holds for iOptICContact below.
        Select Case gtInq.iOptMG
            Case 0
                MainForm.Label5(6).Text = "なし"
            Case 1
                MainForm.Label5(6).Text = "ISO"
            Case 2
                MainForm.Label5(6).Text = "JIS"
        End Select

        Select Case gtInq.iOptICContact
            Case 0
                MainForm.Label5(7).Text = "なし"
            Case 1
                MainForm.Label5(7).Text = "ISO"
            Case 2
                MainForm.Label5(7).Text = "JIS"
        End Select

        ' Any nonzero flag counts as present, not only 1; the following flags use the same test.
        If gtInq.iOptICAntena = 0 Then
            MainForm.Label5(8).Text = "なし"
        Else
            MainForm.Label5(8).Text = "あり"
        End If

        If gtInq.iOptICRW = 0 Then
            MainForm.Label5(9).Text = "なし"
        Else
            MainForm.Label5(9).Text = "あり"
        End If

        If gtInq.iOptTurnOver = 0 Then
            MainForm.Label5(10).Text = "なし"
        Else
            MainForm.Label5(10).Text = "あり"
        End If

        If gtInq.iOptBRHeater = 0 Then
            MainForm.Label5(11).Text = "なし"
        Else
            MainForm.Label5(11).Text = "あり"
        End If

        ' K65 Status RF CHG START 20121026
        If gtInq.iOptSLock = 0 Then
            MainForm.Label5(30).Text = "なし"
        Else
            MainForm.Label5(30).Text = "あり"
        End If

        ' Laminator values 1 and 2 both display as present; values above 2 leave the previous
        ' text.
        Select Case gtInq.iLaminator
            Case 0
                MainForm.Label5(31).Text = "なし"
            Case 1
                MainForm.Label5(31).Text = "あり"
            Case 2
                MainForm.Label5(31).Text = "あり"
        End Select
        ' K65 Status RF CHG END 20121026

        MainForm.Label5(32).Text = Str(gtInfo.iFreeCount)
        ' Str renders the counters with a leading space or a minus sign, e.g. 120 shows as " 120".
        MainForm.Label5(34).Text = Str(gtInfo.iCleanCount)
        MainForm.Label5(36).Text = Str(gtInfo.iErrorCount)

        MainForm.Label5(12).Text = Str(gtInfo.iTotalCount)
        MainForm.Label5(13).Text = Str(gtInfo.iHeadCount)


    End Sub
    '------------------------------------------------------------------------------
    '　処理概要：印刷用紙設定の更新
    '  返　　値：なし
    '------------------------------------------------------------------------------
    Public Sub Tab5_Cmd5_Click()



    End Sub

End Module
