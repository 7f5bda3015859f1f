Imports System.Windows.Forms

''' <summary>
''' Runs the program's own code inside the test process: the stand-ins' state files and the INI
''' beside the test assembly, MainForm built and loaded as at a start, and the program's message
''' boxes answered in turn and recorded.
''' </summary>
Friend Module TestSupport

    ''' <summary>The texts of the message boxes the program showed since the last StartProgram.</summary>
    Public Messages As New List(Of String)
    Private ReadOnly Replies As New Queue(Of Boolean)
    Private WithEvents Closer As Timer

    Public ReadOnly Property Folder() As String
        Get
            Return IO.Path.GetDirectoryName(GetType(TestSupport).Assembly.Location)
        End Get
    End Property

    ''' <summary>
    ''' Starts the program on fresh state: the given text replaces a stand-in's state file (Nothing
    ''' removes it, so the stand-in writes its defaults), the INI is removed unless kept, then
    ''' MainForm is created and shown, which runs the program's initialisation and load (with a
    ''' command line switch when one is given).
    ''' </summary>
    Public Function StartProgram(Optional ByVal sUsbState As String = Nothing, Optional ByVal sNetState As String = Nothing,
                                 Optional ByVal bKeepIni As Boolean = False, Optional ByVal iSwitch As Integer = 0) As MainForm
        StopProgram()
        Environment.CurrentDirectory = Folder
        WriteState("PDR43CX.state.txt", sUsbState)
        WriteState("PDR44CX.state.txt", sNetState)
        If Not bKeepIni Then IO.File.Delete(IO.Path.Combine(Folder, "StatusMonitor.ini"))
        Messages.Clear()
        Replies.Clear()
        StartCloser()
        Dim frm As MainForm = StatusMonitor.My.MyProject.Forms.MainForm
        ' The command line switch the initialisation would have read: 1 for -s, 2 for -i.
        If iSwitch <> 0 Then Define.giCmdLineArg = iSwitch
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Disposes MainForm and the tray form, so the next start builds them anew.</summary>
    Public Sub StopProgram()
        If StatusMonitor.My.MyProject.Forms.m_MainForm IsNot Nothing Then
            StatusMonitor.My.MyProject.Forms.MainForm.Timer1.Enabled = False
            StatusMonitor.My.MyProject.Forms.MainForm = Nothing
        End If
        StatusMonitor.My.MyProject.Forms.TaskbarIcon = Nothing
        ' The initialisation walks the scan table as declared, which a scan has shrunk.
        ReDim Define.gtScanPrinter(Define.MAX_DEVICE)
    End Sub

    ''' <summary>Replaces a state file beside the program, as a person edits it; Nothing removes it.</summary>
    Public Sub WriteState(ByVal sName As String, ByVal sText As String)
        Dim sPath As String = IO.Path.Combine(Folder, sName)
        If sText Is Nothing Then
            IO.File.Delete(sPath)
        Else
            IO.File.WriteAllText(sPath, sText)
        End If
    End Sub

    ''' <summary>The stand-in's state file as it stands now.</summary>
    Public Function ReadState(ByVal sName As String) As String
        Return IO.File.ReadAllText(IO.Path.Combine(Folder, sName))
    End Function

    ''' <summary>A key of the first printer in the USB stand-in's state file; Nothing where it has none.</summary>
    Public Function UsbValue(ByVal sKey As String) As String
        Dim sState As String = ReadState("PDR43CX.state.txt").Split({"[printer 1]"}, StringSplitOptions.None)(0)
        Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(sState, "^" & sKey & " =(.*)$", Text.RegularExpressions.RegexOptions.Multiline)
        Return If(m.Success, m.Groups(1).Value.Trim(), Nothing)
    End Function

    ''' <summary>Byte i of printer n's byte string sKey in the USB stand-in's state file, or, given a
    ''' value, sets it.</summary>
    Public Function StateByte(ByVal n As Integer, ByVal sKey As String, ByVal i As Integer, Optional ByVal iValue As Integer = -1) As Integer
        Dim sState As String = ReadState("PDR43CX.state.txt")
        Dim iAt As Integer = sState.IndexOf(sKey & " =", sState.IndexOf("[printer " & n & "]")) + sKey.Length + 3 + 3 * i
        If iValue >= 0 Then WriteState("PDR43CX.state.txt", sState.Remove(iAt, 2).Insert(iAt, iValue.ToString("X2")))
        Return Convert.ToInt32(sState.Substring(iAt, 2), 16)
    End Function

    ''' <summary>The hex bytes of such a key; Nothing where it has none.</summary>
    Public Function UsbBytes(ByVal sKey As String) As Integer()
        Dim sValue As String = UsbValue(sKey)
        If sValue Is Nothing Then Return Nothing
        Return sValue.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(h) Convert.ToInt32(h, 16)).ToArray()
    End Function

    ''' <summary>Runs Timer1's ticks up to and including the next 2-second poll (MainTimer1 adds 2 to its
    ''' counter each tick and polls at 20).</summary>
    Public Sub Poll()
        For i As Integer = 1 To 10
            Main.MainTimer1()
        Next
    End Sub

    ''' <summary>The user drags a scroll bar and lets go at iValue (or, given a type, is still moving it).</summary>
    Public Sub Scroll(ByVal bar As ScrollBar, ByVal iValue As Integer, Optional ByVal eType As ScrollEventType = ScrollEventType.EndScroll)
        bar.Value = iValue
        GetType(ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bar, {New ScrollEventArgs(eType, iValue)})
    End Sub

    ''' <summary>The next message boxes are answered in this order; past the list they are accepted.</summary>
    Public Sub Answer(ByVal ParamArray bAccept() As Boolean)
        For Each b As Boolean In bAccept
            Replies.Enqueue(b)
        Next
    End Sub

    Private Sub StartCloser()
        If Closer Is Nothing Then
            Closer = New Timer With {.Interval = 30}
            Closer.Start()
        End If
    End Sub

    ' Mono's message box is a form of its own; its text and buttons are in private fields.
    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", flags).GetValue(f)))
                Dim buttons As MessageBoxButtons = CType(f.GetType().GetField("msgbox_buttons", flags).GetValue(f), MessageBoxButtons)
                Dim bAccept As Boolean = If(Replies.Count > 0, Replies.Dequeue(), True)
                Select Case buttons
                    Case MessageBoxButtons.YesNo, MessageBoxButtons.YesNoCancel
                        f.DialogResult = If(bAccept, DialogResult.Yes, DialogResult.No)
                    Case MessageBoxButtons.OK
                        f.DialogResult = DialogResult.OK
                    Case Else
                        f.DialogResult = If(bAccept, DialogResult.OK, DialogResult.Cancel)
                End Select
            End If
        Next
    End Sub

End Module
