' Event handlers for the settings pages 4 through 9 of the main form. Most of them follow one
' pattern: refuse with a warning while giPrtMax is 0, ask for OK/Cancel confirmation, then hand
' the work to a page routine such as TabN_CmdN_Click or TabN_Draw. Several buttons, scroll bars
' and option buttons are VB6-style control arrays, so GetIndex(Sender) picks the action: index 0
' means change, and any other index means display. The display path usually refreshes the printer
' data first with GetPrinterInquiry, GetPrinterStatus and GetPrinterInfomation, in that order, and
' then redraws the page. Option Strict Off is needed here because MsgBox results are stored in
' numeric variables and Sender.Checked is read late-bound from an Object.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub Cmd4_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd4.Click
        '---------------------------------------------------------------------------
        '   機能：設定の変更・表示ボタン押下時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim iIndex As Integer
        Dim ans As Integer

        ' Every printer-dependent handler tests giPrtMax first, so a count of 0 stops the action
        ' before any dialog or printer call runs.
        If giPrtMax = 0 Then '----- No printer -----
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "K65ステータスモニター")
        Else
            ' Cmd4 is a control array and GetIndex returns the position of the clicked button
            ' within it; 0 takes the change branch and any other value takes the display branch.
            iIndex = Cmd4.GetIndex(Sender)
            If iIndex = 0 Then
                ' MsgBox returns a MsgBoxResult, which is widened to Integer here; only OK goes
                ' on, and Cancel or closing the box does nothing.
                ans = MsgBox("プリンターの設定を変更します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター")
                If ans = MsgBoxResult.OK Then
                    Call Tab4_Cmd4_Click()
                End If
            Else
                ans = MsgBox("プリンターの設定を表示します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター")
                If ans = MsgBoxResult.OK Then
                    ' The display path refreshes in a fixed order before drawing: inquiry, then
                    ' status into giResult and giStatus, then printer information, and only then
                    ' Tab4_Draw, so the page shows fresh values.
                    Call GetPrinterInquiry()
                    Call GetPrinterStatus(giResult, giStatus)
                    Call GetPrinterInfomation()
                    Call Tab4_Draw()
                End If
            End If
        End If
    End Sub
    Private Sub Cmd5_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd5.Click
        '---------------------------------------------------------------------------
        '   機能：設定の変更・表示ボタン押下時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim iIndex As Integer
        ' This is declared Short, unlike the Integer used by the other handlers, so the MsgBox
        ' result is narrowed with CShort; the OK and Cancel values fit in a Short either way.
        Dim ans As Short

        If giPrtMax = 0 Then '----- No printer -----
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "K65ステータスモニター")
        Else
            iIndex = Cmd5.GetIndex(Sender)
            If iIndex = 0 Then
                ans = CShort(MsgBox("プリンターの設定を変更します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター"))
                If ans = MsgBoxResult.OK Then
                    Call Tab5_Cmd5_Click()
                End If
            Else
                ans = CShort(MsgBox("プリンターの設定を表示します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター"))
                If ans = MsgBoxResult.OK Then
                    ' On page 5 the display path only redraws and makes none of the refresh calls
                    ' that pages 4, 7, 8 and 9 make first.
                    Call Tab5_Draw()
                End If
            End If
        End If
    End Sub

    Private Sub Cmd6_4_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles _Cmd6_4.Click
        '---------------------------------------------------------------------------
        '   機能：設定の変更ボタン押下時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim Ans As Integer
        If giPrtMax = 0 Then '----- No printer -----
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "K65ステータスモニター")
        Else
            ' This button is a single control rather than an array, so there is no index to test,
            ' and it always takes the change path after confirmation.
            Ans = MsgBox("プリンターの設定を変更します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター")
            If Ans = MsgBoxResult.OK Then
                Call Tab6_Cmd6_4_Click()
            End If
        End If
    End Sub

    Private Sub Cmd6_5_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles _Cmd6_5.Click
        '---------------------------------------------------------------------------
        '   機能：設定の表示ボタン押下時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim Ans As Integer
        If giPrtMax = 0 Then '----- No printer -----
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "K65ステータスモニター")
        Else
            Ans = MsgBox("プリンターの設定を表示します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター")
            If Ans = MsgBoxResult.OK Then
                ' Only the printer information is re-read before drawing page 6; inquiry and
                ' status are not refreshed here.
                Call GetPrinterInfomation()
                Call Tab6_Draw()
            End If
        End If
    End Sub

    Private Sub _Cmd6_0_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles _Cmd6_0.Click
        '---------------------------------------------------------------------------
        '   機能：テスト印刷ボタン押下時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim Ans As Integer
        If giPrtMax = 0 Then '----- No printer -----
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "K65ステータスモニター")
        Else
            ' The test print starts only after the user confirms with OK.
            Ans = MsgBox("テスト印刷を開始します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター")
            If Ans = MsgBoxResult.OK Then
                Call Tab6_Cmd6_TestPrint_Click()
            End If
        End If
    End Sub


    ''' <summary>
    ''' File selection runs without the giPrtMax check, so a file can be picked even when no printer
    ''' is connected.
    ''' </summary>
    Private Sub _Cmd6_1_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles _Cmd6_1.Click
        '---------------------------------------------------------------------------
        '   機能：ファイル選択ボタン押下時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Call Tab6_Cmd6_FileSelect_Click()
    End Sub

    Private Sub _Cmd6_2_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles _Cmd6_2.Click
        '---------------------------------------------------------------------------
        '   機能：ファームウェアダウンロードボタン押下時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim Ans As Integer
        If giPrtMax = 0 Then '----- No printer -----
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "K65ステータスモニター")
        Else
            ' The firmware download asks for confirmation just like the settings buttons and needs
            ' a connected printer.
            Ans = MsgBox("ファームウェアをダウンロードします。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター")
            If Ans = MsgBoxResult.OK Then
                Call Tab6_Cmd6_Download_Click()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only EndScroll is acted on, so dragging the thumb does not call the page routine for every
    ''' intermediate position; it fires once with the final NewValue.
    ''' </summary>
    Private Sub HScroll6_0_Scroll(ByVal Sender As System.Object, ByVal Events As System.Windows.Forms.ScrollEventArgs) Handles _HScroll6_0.Scroll
        If Events.Type = System.Windows.Forms.ScrollEventType.EndScroll Then
            Call Tab6_HScroll6_0_Change(Events.NewValue)
        End If
    End Sub

    Private Sub _Cmd6_3_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles _Cmd6_3.Click
        '---------------------------------------------------------------------------
        '   機能：管理画面の表示
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        VB6.ShowForm(AdminForm, 1, Me)
    End Sub


    Private Sub Cmd7_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd7.Click
        '---------------------------------------------------------------------------
        '   機能：設定の変更・表示ボタン押下時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim iIndex As Integer
        Dim Ans As Integer

        If giPrtMax = 0 Then '----- No printer -----
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "K65ステータスモニター")
        Else
            iIndex = Cmd7.GetIndex(Sender)
            If iIndex = 0 Then
                Ans = MsgBox("プリンターの設定を変更します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター")
                If Ans = MsgBoxResult.OK Then
                    Call Tab7_Cmd7_Click()
                End If
            Else
                Ans = MsgBox("プリンターの設定を表示します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター")
                If Ans = MsgBoxResult.OK Then
                    Call GetPrinterInquiry()
                    Call GetPrinterStatus(giResult, giStatus)
                    Call GetPrinterInfomation()
                    Call Tab7_Draw()
                End If
            End If
            ' Timer1 is switched back on whenever a printer exists, whether the user chose OK or
            ' Cancel and whichever button was pressed. This undoes the disable done in
            ' Combo7_1_Enter.
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Combo7_1_SelectedIndexChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Combo7_1.SelectedIndexChanged
        '---------------------------------------------------------------------------
        '   機能：プリンター選択の変更時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        If bInitializing Then Exit Sub
        If gbComboFlg = False Then
            Call PrinterSelect_CurrentPrinter()
        End If

    End Sub

    ''' <summary>
    ''' Entering the printer list turns Timer1 off, so its ticks stop while the user picks a
    ''' printer. The timer stays off until the Cmd7 or scan handler turns it on again.
    ''' </summary>
    Private Sub Combo7_1_Enter(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Combo7_1.Enter
        '---------------------------------------------------------------------------
        '   機能：プリンター選択欄の入力時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Timer1.Enabled = False
    End Sub

    Private Sub Command7_1_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Command7_1.Click
        '---------------------------------------------------------------------------
        '   機能：プリンター検索ボタン押下時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Timer1.Enabled = False
        ' Timer1 is held off for the whole scan and re-enabled afterwards. It also ends up enabled
        ' if it was already off because the focus was in the printer list.
        Call PrinterSelect_Scan_Click()
        Timer1.Enabled = True
    End Sub
    Private Sub Option7_2_CheckedChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Option7_2.CheckedChanged
        '---------------------------------------------------------------------------
        '   機能：ＤＨＣＰ
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim iIndex As Integer
        Dim bChecked As Boolean

        ' Sender is typed Object, so reading Checked is late-bound and relies on Option Strict
        ' Off.
        bChecked = Sender.Checked
        ' CheckedChanged fires for both the button losing its check and the one gaining it, so
        ' acting only on the checked one runs the routine once per user switch.
        If bChecked Then
            ' The clicked array index is passed only when giPrinterSelectIF is 0; for any other
            ' value the routine always receives 0, whichever option was checked.
            If giPrinterSelectIF = 0 Then
                iIndex = Option7_2.GetIndex(Sender)
                Call PrinterSelect_DHCPv4_Click(iIndex)
            Else
                Call PrinterSelect_DHCPv4_Click(0)
            End If
        End If
    End Sub
    Private Sub Option7_3_CheckedChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Option7_3.CheckedChanged
        '---------------------------------------------------------------------------
        '   機能：IPSec
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim iIndex As Integer    'IPSec
        Dim bChecked As Boolean

        bChecked = Sender.Checked
        ' Only the newly checked button acts, and its position in the Option7_3 array is passed
        ' through as the IPSec choice.
        If bChecked Then
            iIndex = Option7_3.GetIndex(Sender)
            Call PrinterSelect_IPSec0_Click(iIndex)
        End If
    End Sub


    Private Sub Option7_4_CheckedChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Option7_4.CheckedChanged
        '---------------------------------------------------------------------------
        '   機能：IPSec
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim iIndex As Integer    'IPSec
        Dim bChecked As Boolean

        bChecked = Sender.Checked
        ' As with the other option arrays, only the checked button triggers the call, so one
        ' switch produces one call.
        If bChecked Then
            iIndex = Option7_4.GetIndex(Sender)
            Call PrinterSelect_IPSec_Type()
        End If
    End Sub


    Private Sub Command7_2_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Command7_2.Click
        '---------------------------------------------------------------------------
        '   機能：Command7_2_Click
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：IPSec設定画面の表示
        '---------------------------------------------------------------------------
        If giPrinterSelectIF = 0 Then
            If giPrtMax = 0 Then '----- No printer -----
                MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "K65ステータスモニター")
            Else
                VB6.ShowForm(IPSecForm, 1, Me)
            End If
        End If
    End Sub

    Private Sub Command7_3_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Command7_3.Click
        '---------------------------------------------------------------------------
        '   機能：Command7_3_Click
        '
        '   返り：なし
        '
        '   備考：時刻の設定
        '---------------------------------------------------------------------------
        Call PrinterSelect_SyncTime_Click()
    End Sub

    Private Sub Command7_4_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Command7_4.Click
        '---------------------------------------------------------------------------
        '   機能：Command7_4_Click
        '
        '   返り：なし
        '
        '   備考：ＩＰｖ６
        '---------------------------------------------------------------------------
        If giPrtMax = 0 Then '----- No printer -----
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "K65ステータスモニター")
            ' Leaving early here keeps both IPv6 forms from opening when no printer is connected.
            Exit Sub
        End If
        ' giPrinterSelectIF 0 opens the setting form and any other value opens the reading form.
        ' The form opens only when a printer is connected.
        If giPrinterSelectIF = 0 Then 'Set
            VB6.ShowForm(IPv6SetForm, 1, Me)
        Else
            VB6.ShowForm(IPv6GetForm, 1, Me)
        End If
    End Sub

    Private Sub HScroll8_Scroll(ByVal Sender As System.Object, ByVal Events As System.Windows.Forms.ScrollEventArgs) Handles HScroll8.Scroll
        ' Like the page 6 scroll bar, only the end of a scroll is handled. The bar's position in
        ' the HScroll8 array picks which label is updated.
        If Events.Type = System.Windows.Forms.ScrollEventType.EndScroll Then
            Dim Index As Integer = HScroll8.GetIndex(Sender)
            Call HScroll8_Change(Index, Events.NewValue)
        End If
    End Sub
    ''' <summary>
    ''' Index is declared ByRef but is only read here, so the caller's variable is never changed.
    ''' </summary>
    Private Sub HScroll8_Change(ByRef Index As Integer, ByVal iValue As Integer)
        '---------------------------------------------------------------------------
        '   機能：ラミネートセットバーの変更時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Select Case Index
            Case 0
                Label8(8).Text = Str(iValue - 7)
            Case 1
                Label8(11).Text = Str(iValue - 7)
        End Select
    End Sub

    Private Sub Cmd8_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd8.Click
        '---------------------------------------------------------------------------
        '   機能：設定の変更・表示ボタン押下時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim iIndex As Integer
        Dim Ans As Integer

        If giPrtMax = 0 Then '----- No printer -----
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "K65ステータスモニター")
        Else
            ' Cmd8 follows the same change/display split as Cmd4 and Cmd7: index 0 changes the
            ' settings, any other index displays them.
            iIndex = Cmd8.GetIndex(Sender)
            If iIndex = 0 Then
                Ans = MsgBox("プリンターの設定を変更します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター")
                If Ans = MsgBoxResult.OK Then
                    Call Tab8_Cmd8_Click()
                End If
            Else
                Ans = MsgBox("プリンターの設定を表示します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター")
                If Ans = MsgBoxResult.OK Then
                    Call GetPrinterInquiry()
                    Call GetPrinterStatus(giResult, giStatus)
                    Call GetPrinterInfomation()
                    Call Tab8_Draw()
                End If
            End If
        End If
    End Sub
    Private Sub Opt9_CheckedChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Opt9.CheckedChanged
        '---------------------------------------------------------------------------
        '   機能：給紙方法の切り替え
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim Index As Integer
        ' Only the option being checked acts, and its position in the Opt9 array is passed to the
        ' page 9 routine as the chosen paper feed method.
        If Sender.Checked Then
            Index = Opt9.GetIndex(Sender)
            Call Tab9_Opt9_Click(Index)
        End If
    End Sub

    Private Sub Cmd9_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd9.Click
        '---------------------------------------------------------------------------
        '   機能：設定の変更・表示ボタン押下時
        '
        '   返り：なし
        '
        '   機能説明
        '　・なし
        '
        '   備考：なし
        '---------------------------------------------------------------------------
        Dim iIndex As Integer
        Dim Ans As Integer

        If giPrtMax = 0 Then '----- No printer -----
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "K65ステータスモニター")
        Else
            iIndex = Cmd9.GetIndex(Sender)
            If iIndex = 0 Then
                Ans = MsgBox("プリンターの設定を変更します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター")
                If Ans = MsgBoxResult.OK Then
                    ' Unlike pages 4, 7 and 8, the change path on page 9 also re-reads the printer
                    ' information and redraws straight away, so the page reflects what was just
                    ' written.
                    Call Tab9_Cmd9_Click()
                    Call GetPrinterInfomation()
                    Call Tab9_Draw()
                End If
            Else
                Ans = MsgBox("プリンターの設定を表示します。", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "K65ステータスモニター")
                If Ans = MsgBoxResult.OK Then
                    ' The display path does the full refresh in the usual order, inquiry, status
                    ' and information, before drawing page 9.
                    Call GetPrinterInquiry()
                    Call GetPrinterStatus(giResult, giStatus)
                    Call GetPrinterInfomation()
                    Call Tab9_Draw()
                End If
            End If
        End If
    End Sub

End Class
