Imports Xunit

' The program keeps its state in shared modules, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ProfileTests

    ' The program builds its INI path as gsAppPath & "\StatusMonitor.ini".
    Private Shared Function NewIni() As String
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "smtest" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sDir)
        Return sDir & "\StatusMonitor.ini"
    End Function

    <Fact>
    Public Sub IPTableRoundTripsForAdministratorAndStaysForOthers()
        Define.gsIniFileName = NewIni()
        Define.gbAdmin = True
        Dim cV4() As Byte = {127, 0, 0, 5}
        ' The longest IPv6 text: eight groups of four digits.
        Dim cV6() As Byte = {&H12, &H34, &H56, &H78, &H9A, &HBC, &HDE, &HF1, &H12, &H34, &H56, &H78, &H9A, &HBC, &HDE, &HF1}
        For i As Integer = 0 To 3 : Define.gcDirectIP(0, i) = cV4(i) : Next
        Define.gcDirectIP(0, 16) = 4
        For i As Integer = 0 To 15 : Define.gcDirectIP(2, i) = cV6(i) : Next
        Define.gcDirectIP(2, 16) = 16
        Profile.PutProfile_IPTable()

        ' A shorter table deletes every key past its end.
        Define.gcDirectIP(1, 16) = 4
        Profile.PutProfile_IPTable()
        Define.gcDirectIP(1, 16) = 0
        Define.gcDirectIP(2, 16) = 0
        Profile.PutProfile_IPTable()
        Assert.DoesNotContain("IPTABLE2", IO.File.ReadAllText(Define.gsIniFileName.Replace("\", "/")))
        Define.gcDirectIP(2, 16) = 16
        Profile.PutProfile_IPTable()
        Profile.GetProfile_IPTable()
        ' Rows are packed: the IPv6 entry of row 2 comes back in row 1.
        Assert.Equal(4, CInt(Define.gcDirectIP(0, 16)))
        Assert.Equal(5, CInt(Define.gcDirectIP(0, 3)))
        Assert.Equal(16, CInt(Define.gcDirectIP(1, 16)))
        Assert.Equal(&HF1, CInt(Define.gcDirectIP(1, 15)))
        Assert.Equal(0, CInt(Define.gcDirectIP(2, 16)))

        ' A user without administrator rights changes nothing in the file.
        Define.gbAdmin = False
        Define.gcDirectIP(0, 16) = 0
        Define.gcDirectIP(1, 16) = 0
        Profile.PutProfile_IPTable()
        Profile.GetProfile_IPTable()
        Assert.Equal(4, CInt(Define.gcDirectIP(0, 16)))
        Assert.Equal(16, CInt(Define.gcDirectIP(1, 16)))
    End Sub

    <Fact>
    Public Sub UserTabsRoundTripAndNoneDeletesTheKey()
        Define.gsIniFileName = NewIni()
        Define.gbAdmin = True
        For i As Integer = 0 To 12 : Define.giUserTab(i) = 0 : Next
        Define.giUserTab(0) = 1
        Define.giUserTab(2) = 1
        Define.giUserTab(10) = 1
        Define.giUserTab(12) = 1
        Profile.PutProfile_UserTab()
        Assert.Contains("USERTAB=02AC", IO.File.ReadAllText(Define.gsIniFileName.Replace("\", "/")))

        For i As Integer = 0 To 12 : Define.giUserTab(i) = 0 : Next
        Profile.GetProfile_UserTab()
        Assert.Equal(New Integer() {1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 1, 0, 1}, Define.giUserTab.Take(13).ToArray())

        ' All thirteen tabs fill the whole value and each reads back.
        For i As Integer = 0 To 12 : Define.giUserTab(i) = 1 : Next
        Profile.PutProfile_UserTab()
        For i As Integer = 0 To 12 : Define.giUserTab(i) = 0 : Next
        Profile.GetProfile_UserTab()
        Assert.Equal(13, Define.giUserTab.Take(13).Sum())

        For i As Integer = 0 To 12 : Define.giUserTab(i) = 0 : Next
        Profile.PutProfile_UserTab()
        Assert.DoesNotContain("USERTAB", IO.File.ReadAllText(Define.gsIniFileName.Replace("\", "/")))
    End Sub

End Class
