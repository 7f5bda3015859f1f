' Wires the main form's window, timer, tab, combo box, scroll bar, button, label and option events
' to routines named after the form or tab, so this class mostly dispatches and guards. A shared
' bInitializing flag makes the tab and combo handlers return early until the load routine has
' finished. Every printer button first checks that giPrtMax is non-zero. Timer1 is switched back
' on after a tab change and is paused while Cmd0_2's action runs. Option Strict Off is needed
' because Opt3_1's handler reads Checked from an untyped Sender through late binding.
Option Strict Off
Option Explicit On
Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses below can bind to these controls;
    ''' _HScroll1_6 gets its own handler rather than going through the HScroll1 array.
    ''' </summary>
    Public WithEvents _Cmd6_1 As System.Windows.Forms.Button
    Public WithEvents _Frame6_6 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame6_10 As System.Windows.Forms.GroupBox
    Public WithEvents _Opt6_3_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Opt6_3_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Frame6_7 As System.Windows.Forms.GroupBox
    Public WithEvents _HScroll6_0 As System.Windows.Forms.HScrollBar
    Public WithEvents _Label6_3_2 As System.Windows.Forms.Label
    Public WithEvents _Label6_3_0 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _Frame6_9 As System.Windows.Forms.GroupBox
    Public WithEvents Combo6_2 As System.Windows.Forms.ComboBox
    Public WithEvents _Frame1_22 As System.Windows.Forms.GroupBox
    Public WithEvents _Opt1_10_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Opt1_10_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Frame1_23 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame1_25 As System.Windows.Forms.GroupBox
    Public WithEvents _HScroll1_5 As System.Windows.Forms.HScrollBar
    Public WithEvents _Label1_3_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_1_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_2_5 As System.Windows.Forms.Label
    Public WithEvents _Frame1_24 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame4_9 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame4_10 As System.Windows.Forms.GroupBox
    Public WithEvents _Label4_1_0 As System.Windows.Forms.Label
    Public WithEvents _Frame4_11 As System.Windows.Forms.GroupBox
    Public WithEvents _Label4_1_1 As System.Windows.Forms.Label
    Public WithEvents _Frame4_12 As System.Windows.Forms.GroupBox
    Public WithEvents _Label4_1_2 As System.Windows.Forms.Label
    Public WithEvents _HScroll2_3 As System.Windows.Forms.HScrollBar
    Public WithEvents _Label2_2_18 As System.Windows.Forms.Label
    Public WithEvents _HScroll2_2 As System.Windows.Forms.HScrollBar
    Public WithEvents _Label2_1_18 As System.Windows.Forms.Label
    Public WithEvents _Frame6_11 As System.Windows.Forms.GroupBox
    Public WithEvents _Cmd6_4 As System.Windows.Forms.Button
    Public WithEvents _Cmd6_5 As System.Windows.Forms.Button
    Public WithEvents _Label1_2_6 As System.Windows.Forms.Label
    Public WithEvents _HScroll1_6 As System.Windows.Forms.HScrollBar
    Public WithEvents _Label1_3_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_1_6 As System.Windows.Forms.Label
    Public WithEvents _Frame6_12 As System.Windows.Forms.GroupBox
    Public WithEvents _Opt6_4_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Opt6_4_1 As System.Windows.Forms.RadioButton
#End Region
	
	''' <summary>
	''' Forwards to MainForm_Initialize_Sub and does nothing else; no Handles clause attaches it to
	''' an event here.
	''' </summary>
	Private Sub Form_Initialize_Renamed()
		Call MainForm_Initialize_Sub()
	End Sub
	
	''' <summary>
	''' MainForm_Load_Sub runs first, and only then is bInitializing cleared, so selection-change
	''' events raised while the load routine fills the tab and combo boxes are skipped by their
	''' handlers.
	''' </summary>
	Private Sub MainForm_Load(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles MyBase.Load
        
        Call MainForm_Load_Sub()
        
        bInitializing = False
	End Sub
	
	Private Sub MainForm_Activated(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Me.Activated
        Call MainForm_Activate_Sub()
    End Sub

    ''' <summary>
    ''' Adapts FormClosingEventArgs to the shape of MainForm_Closing_Sub: UnloadMode is True only
    ''' when the user closes the window, and False for closes from code, shutdown or the task
    ''' manager. Cancel is copied back afterwards, so a value set through it by MainForm_Closing_Sub
    ''' decides whether the close goes on.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal Sender As System.Object, ByVal Events As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean
        Dim UnloadMode As Boolean
        Dim CloseReason As System.Windows.Forms.CloseReason = Events.CloseReason
        Cancel = Events.Cancel
        UnloadMode = If(CloseReason = System.Windows.Forms.CloseReason.UserClosing, True, False)
        Call MainForm_Closing_Sub(Cancel, UnloadMode)
        Events.Cancel = Cancel
    End Sub

    Private Sub MainForm_FormClosed(ByVal Sender As System.Object, ByVal Events As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call MainForm_Closed_Sub()
    End Sub

    Private Sub Timer1_Tick(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Timer1.Tick
        Call MainTimer1()
    End Sub

    Private Sub Timer2_Tick(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Timer2.Tick
        Call MainTimer2()
    End Sub

    ''' <summary>
    ''' A tab change during loading is ignored; otherwise the tab routine runs and Timer1 is
    ''' switched on, even if it had been stopped before.
    ''' </summary>
    Private Sub SSTab1_SelectedIndexChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles SSTab1.SelectedIndexChanged

        If bInitializing Then
            Exit Sub
        End If

        Call MainTab_Click()

        Timer1.Enabled = True

    End Sub

    Private Sub CmdMin_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles CmdMin.Click
        Call MainMini_Click()
    End Sub

    ''' <summary>
    ''' Keeps both Combo2 boxes on the same item. Example: picking item 3 in Combo2(1) sets both to
    ''' 3; the change to Combo2(0) raises this event again, finds 3 already in both, and no further
    ''' event fires because the index does not change.
    ''' </summary>
    Private Sub Combo2_SelectedIndexChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Combo2.SelectedIndexChanged
        Dim Index, SelectIndex As Integer

        If bInitializing Then
            Exit Sub
        End If

        Index = Combo2.GetIndex(DirectCast(Sender, System.Windows.Forms.ComboBox))
        SelectIndex = Combo2(Index).SelectedIndex
        Combo2(0).SelectedIndex = SelectIndex
        Combo2(1).SelectedIndex = SelectIndex
    End Sub

    ''' <summary>
    ''' When either box opens its list, its current selection is copied to the other box first, so
    ''' the two agree even if they drifted while bInitializing suppressed syncing.
    ''' </summary>
    Private Sub Combo2_DropDown(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Combo2.DropDown
        Dim Index, SelectIndex As Integer
        Index = Combo2.GetIndex(DirectCast(Sender, System.Windows.Forms.ComboBox))
        SelectIndex = Combo2(Index).SelectedIndex
        If Index = 0 Then
            Combo2(1).SelectedIndex = SelectIndex
        Else
            Combo2(0).SelectedIndex = SelectIndex
        End If
    End Sub

    ''' <summary>
    ''' Without a connected printer (giPrtMax = 0) a warning box saying no printer is connected is
    ''' shown and the tab action does not run.
    ''' </summary>
    Private Sub Cmd0_1_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd0_1.Click

        If (giPrtMax = 0) Then
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
            Exit Sub
        End If

        Call Tab0_Cmd0_1_Click()

    End Sub

    ''' <summary>
    ''' Timer1 is stopped around MainCmd0_2_Click so timer ticks cannot run in the middle of it, and
    ''' it is re-enabled afterwards whatever its earlier state.
    ''' </summary>
    Private Sub Cmd0_2_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd0_2.Click

        Timer1.Enabled = False
        Call MainCmd0_2_Click()
        Timer1.Enabled = True

    End Sub

    Private Sub Combo0_SelectedIndexChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Combo0.SelectedIndexChanged

        If bInitializing Then
            Exit Sub
        End If

        Call MainCombo0_Click()

    End Sub

    ''' <summary>
    ''' Both picture boxes share one paint routine and are told apart by the number passed, 1 or 2.
    ''' </summary>
    Private Sub _Pic0_1_Paint(ByVal Sender As System.Object, ByVal Events As System.Windows.Forms.PaintEventArgs) Handles _Pic0_1.Paint
        Call Tab0_Pic0_Paint(Events, 1)
    End Sub
    Private Sub _Pic0_2_Paint(ByVal Sender As System.Object, ByVal Events As System.Windows.Forms.PaintEventArgs) Handles _Pic0_2.Paint
        Call Tab0_Pic0_Paint(Events, 2)
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Call Tab0_WebBrowser1_ReDraw()
    End Sub

    ''' <summary>
    ''' The local HScroll1 holds the sender and hides the control array of the same name, so
    ''' Me.HScroll1 is needed to look up the index. Only EndScroll is handled, so the label changes
    ''' when the user releases the bar, not during the drag.
    ''' </summary>
    Private Sub HScroll1_Scroll(ByVal Sender As System.Object, ByVal Events As System.Windows.Forms.ScrollEventArgs) Handles HScroll1.Scroll
        Dim Index As Integer
        Dim HScroll1 As HScrollBar
        HScroll1 = DirectCast(Sender, System.Windows.Forms.HScrollBar)

        If Events.Type = ScrollEventType.EndScroll Then
            Index = Me.HScroll1.GetIndex(HScroll1)
            Call HScroll1_Change(Index, Events.NewValue)
        End If

    End Sub

    ''' <summary>
    ''' Indices 0 to 3 show the bar value shifted down by 3, and Str gives a leading space for
    ''' non-negative numbers; a value of 5 shows " 2" and a value of 1 shows "-2". Indices 4 and 5
    ''' show the raw value. Any other index leaves every label as it is.
    ''' </summary>
    Private Sub HScroll1_Change(ByRef Index As Integer, ByVal iValue As Integer)
        Select Case Index
            Case 0, 1, 2, 3
                Label1_3(Index).Text = Str(iValue - 3)
            Case 4
                Label1_3(Index).Text = Str(iValue)
            Case 5
                Label1_3(Index).Text = Str(iValue)
        End Select
    End Sub

    ''' <summary>
    ''' This bar is outside the HScroll1 array and goes to its own tab routine, again only on
    ''' EndScroll.
    ''' </summary>
    Private Sub HScroll1_6_Scroll(ByVal Sender As System.Object, ByVal Events As System.Windows.Forms.ScrollEventArgs) Handles _HScroll1_6.Scroll
        If Events.Type = ScrollEventType.EndScroll Then
            Call Tab1_HScroll1_6_Change(Events.NewValue)
        End If
    End Sub

    ''' <summary>
    ''' Button 0 asks whether to change the printer settings and applies the tab's values on OK. Any
    ''' other index asks whether to display them, then reads inquiry data, status into giResult and
    ''' giStatus, and information, and redraws the tab. Cancel does nothing.
    ''' </summary>
    Private Sub Cmd1_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd1.Click
        Dim Index As Integer
        Dim iResult As Integer

        If (giPrtMax = 0) Then
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
            Exit Sub
        End If
        Index = Cmd1.GetIndex(DirectCast(Sender, System.Windows.Forms.Button))
        If Index = 0 Then
            iResult = MsgBox("プリンターの設定を変更します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "K65ステータスモニター")
            If ((iResult = MsgBoxResult.Ok)) Then
                Call Tab1_Cmd1_Click()
            End If
        Else
            iResult = MsgBox("プリンターの設定を表示します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "K65ステータスモニター")
            If ((iResult = MsgBoxResult.Ok)) Then
                Call GetPrinterInquiry()
                Call GetPrinterStatus(giResult, giStatus)
                Call GetPrinterInfomation()
                Call Tab1_Draw()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The label's position in the Label2_3 array is passed on so one routine serves all of them.
    ''' </summary>
    Private Sub Label2_3_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Label2_3.Click
        Dim Index As Integer
        Index = Label2_3.GetIndex(DirectCast(Sender, System.Windows.Forms.Label))
        Call Tab2_Label2_3_Click(Index)
    End Sub

    Private Sub Label2_4_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Label2_4.Click
        Dim Index As Integer
        Index = Label2_4.GetIndex(DirectCast(Sender, System.Windows.Forms.Label))
        Call Tab2_Label2_4_Click(Index)
    End Sub

    Private Sub Check2_0_CheckedChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Check2_0.CheckedChanged
        Call Tab2_Check2_0_Changed()
    End Sub

    Private Sub Check2_1_CheckedChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Check2_1.CheckedChanged
        Call Tab2_Check2_1_Changed()
    End Sub

    ''' <summary>
    ''' Same flow as Cmd1 for the second settings tab: button 0 applies settings after confirmation,
    ''' any other button re-reads the printer and redraws with Tab2_Draw.
    ''' </summary>
    Private Sub Cmd2_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd2.Click
        Dim Index As Integer
        Dim iResult As Integer

        If (giPrtMax = 0) Then
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
            Exit Sub
        End If
        Index = Cmd2.GetIndex(DirectCast(Sender, System.Windows.Forms.Button))
        If Index = 0 Then
            iResult = MsgBox("プリンターの設定を変更します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "K65ステータスモニター")
            If ((iResult = MsgBoxResult.Ok)) Then
                Call Tab2_Cmd2_Click()
            End If
        Else
            iResult = MsgBox("プリンターの設定を表示します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "K65ステータスモニター")
            If ((iResult = MsgBoxResult.Ok)) Then
                Call GetPrinterInquiry()
                Call GetPrinterStatus(giResult, giStatus)
                Call GetPrinterInfomation()
                Call Tab2_Draw()
            End If
        End If

    End Sub

    Private Sub Label3_1_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Label3_1.Click
        Dim Index As Integer
        Index = Label3_1.GetIndex(DirectCast(Sender, System.Windows.Forms.Label))
        Call Tab3_Label3_1_Click(Index)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when the option is turned on and when it is turned off; only
    ''' turning it on acts, by calling the label-click routine with the fixed index 30.
    ''' </summary>
    Private Sub Opt3_1_CheckedChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Opt3_1.CheckedChanged
        If Sender.Checked Then
            Call Tab3_Label3_1_Click(30)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as Cmd1 and Cmd2 for the third settings tab, ending in Tab3_Draw when the settings
    ''' are displayed.
    ''' </summary>
    Private Sub Cmd3_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd3.Click
        Dim Index As Integer
        Dim iResult As Integer

        If (giPrtMax = 0) Then
            MsgBox("プリンターが接続されていません。", MsgBoxStyle.Exclamation, "K65ステータスモニター")
            Exit Sub
        End If
        Index = Cmd3.GetIndex(DirectCast(Sender, System.Windows.Forms.Button))
        If Index = 0 Then
            iResult = MsgBox("プリンターの設定を変更します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "K65ステータスモニター")
            If ((iResult = MsgBoxResult.Ok)) Then
                Call Tab3_Cmd3_Click()
            End If
        Else
            iResult = MsgBox("プリンターの設定を表示します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "K65ステータスモニター")
            If ((iResult = MsgBoxResult.Ok)) Then
                Call GetPrinterInquiry()
                Call GetPrinterStatus(giResult, giStatus)
                Call GetPrinterInfomation()
                Call Tab3_Draw()
            End If
        End If

    End Sub

End Class
