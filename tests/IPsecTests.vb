Imports Xunit

''' <summary>
''' The IPsec dialog (page 7, 詳細設定...): the chosen file reaches the simulated USB printer through
''' PCP20CE.dll's conversion, and page 7 shows the new mode and type.
''' </summary>
Public Class IPsecTests

    Private Const CONVERSION_FAILED As String = "プリンター用の証明書の鍵変換(DLL)に失敗しました。"

    ' A file beside the others of this run, holding the given bytes.
    Private Shared Function NewFile(ByVal sName As String, ByVal abData() As Byte) As String
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "smipsec" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sDir)
        IO.File.WriteAllBytes(IO.Path.Combine(sDir, sName), abData)
        Return IO.Path.Combine(sDir, sName)
    End Function

    ' A small self-signed certificate (DER) and a .pfx of it with its key under sPassword, made by
    ' Mono's own Mono.Security (CertificateRequest and a key set on X509Certificate2 are not
    ' supported under Mono).
    Private Shared Sub MakeCertificate(ByVal sPassword As String, ByRef abCer() As Byte, ByRef abPfx() As Byte)
        Dim asm As Reflection.Assembly = Reflection.Assembly.Load("Mono.Security, Version=4.0.0.0, Culture=neutral, PublicKeyToken=0738eb9f132ed756")
        Dim rsa As New Security.Cryptography.RSACryptoServiceProvider(1024)
        Dim builder As Object = Activator.CreateInstance(asm.GetType("Mono.Security.X509.X509CertificateBuilder"), CByte(3))
        builder.SerialNumber = New Byte() {1}
        builder.IssuerName = "CN=printer"
        builder.SubjectName = "CN=printer"
        builder.NotBefore = Date.Now.AddDays(-1)
        builder.NotAfter = Date.Now.AddDays(1)
        builder.SubjectPublicKey = rsa
        abCer = builder.Sign(rsa)
        Dim p12 As Object = Activator.CreateInstance(asm.GetType("Mono.Security.X509.PKCS12"))
        p12.Password = sPassword
        p12.AddCertificate(Activator.CreateInstance(asm.GetType("Mono.Security.X509.X509Certificate"), abCer))
        p12.AddPkcs8ShroudedKeyBag(rsa)
        abPfx = p12.GetBytes()
    End Sub

    ' Page 7 with IPsec switched on, as the user does it before 詳細設定..., then the dialog opened
    ' (shown without waiting, so the test can click its buttons).
    Private Shared Function OpenDialog(ByVal frm As MainForm) As IPSecForm
        frm.SSTab1.SelectedIndex = 7
        frm.Option7_3(1).Checked = True
        StatusMonitor.My.MyProject.Forms.IPSecForm = Nothing
        Dim dlg As IPSecForm = StatusMonitor.My.MyProject.Forms.IPSecForm
        dlg.Show()
        Return dlg
    End Function

    ' The bytes of a buffer page of the first simulated printer; Nothing when nothing was written.
    Private Shared Function Buffer(ByVal iPage As Integer) As Byte()
        Dim aiPage() As Integer = UsbBytes("buffer_" & iPage)
        Return If(aiPage Is Nothing, Nothing, aiPage.Select(Function(i) CByte(i)).ToArray())
    End Function

    ' Text after the two-byte length that IPSecSetting puts ahead of a converted file.
    Private Shared Function Pem(ByVal abPage() As Byte) As String
        Dim iLen As Integer = abPage(0) * 256 + abPage(1)
        Return Text.Encoding.ASCII.GetString(abPage, 2, iLen)
    End Function

    <Fact>
    Public Sub PrinterCertificateReachesThePrinterAndPage7ShowsIPsecOnWithItsType()
        Dim abCer() As Byte = Nothing, abPfx() As Byte = Nothing
        MakeCertificate("pw1234", abCer, abPfx)
        Dim frm As MainForm = StartProgram()
        Dim dlg As IPSecForm = OpenDialog(frm)

        dlg.Combo1.SelectedIndex = 1
        Assert.True(dlg.TextBox2.Visible)
        dlg.TextBox1.Text = NewFile("printer.pfx", abPfx)
        dlg.TextBox2.Text = "pw1234"
        Answer(True)
        dlg.Button2.PerformClick()
        dlg.Button3.PerformClick()

        Assert.Equal({"プリンターの設定を変更します。", "IPSecの設定に成功しました。"}, Messages)
        Assert.StartsWith("-----BEGIN CERTIFICATE-----", Pem(Buffer(129)))
        Assert.Contains("Proc-Type: 4,ENCRYPTED", Pem(Buffer(130)))
        Assert.Equal(Text.Encoding.ASCII.GetBytes("pw1234" & vbNullChar), Buffer(131))
        Assert.Equal(2, CInt(Buffer(160)(0)))
        Assert.True(frm.Option7_3(1).Checked)
        Assert.True(frm.Option7_4(1).Checked)
        Assert.False(frm.Option7_4(0).Checked)
    End Sub

    <Fact>
    Public Sub PreSharedKeyTurnsIPsecOnAndAnAuthorityCertificateArrivesAsPem()
        Dim abCer() As Byte = Nothing, abPfx() As Byte = Nothing
        MakeCertificate("pw", abCer, abPfx)
        Dim frm As MainForm = StartProgram()
        Dim dlg As IPSecForm = OpenDialog(frm)

        Assert.Equal(0, IPsec_Set.IPSecSetting(0, NewFile("psk.key", Text.Encoding.ASCII.GetBytes("secret"))))
        Assert.Equal(Text.Encoding.ASCII.GetBytes("secret" & vbNullChar), Buffer(128))
        Assert.Equal(1, CInt(Buffer(160)(0)))

        Assert.Equal(0, IPsec_Set.IPSecSetting(2, NewFile("ca.cer", abCer)))
        Assert.StartsWith("-----BEGIN CERTIFICATE-----", Pem(Buffer(132)))
        ' The authority certificate leaves the mode as it was.
        Assert.Equal(1, CInt(Buffer(160)(0)))
        dlg.Close()
        Assert.True(frm.Option7_3(1).Checked)
        Assert.True(frm.Option7_4(0).Checked)
    End Sub

    <Fact>
    Public Sub WrongPasswordOrBrokenFileShowsTheConversionFailureAndSendsNothing()
        Dim abCer() As Byte = Nothing, abPfx() As Byte = Nothing
        MakeCertificate("pw1234", abCer, abPfx)
        Dim frm As MainForm = StartProgram()
        Dim dlg As IPSecForm = OpenDialog(frm)
        Dim sBroken As String = NewFile("broken.pfx", abPfx.Take(abPfx.Length \ 2).ToArray())

        dlg.Combo1.SelectedIndex = 1
        dlg.TextBox2.Text = "wrong"
        Assert.Equal(-150994945, IPsec_Set.IPSecSetting(1, NewFile("printer.pfx", abPfx)))
        dlg.TextBox2.Text = "pw1234"
        Assert.Equal(-150994945, IPsec_Set.IPSecSetting(1, sBroken))
        Assert.Equal(-150994945, IPsec_Set.IPSecSetting(2, sBroken))

        Assert.Equal(3, Messages.Count)
        Assert.StartsWith(CONVERSION_FAILED, Messages(0))
        Assert.StartsWith(CONVERSION_FAILED, Messages(1))
        Assert.StartsWith("証明機関の証明書のデータ変換(DLL)に失敗しました。", Messages(2))
        Assert.Null(Buffer(129))
        Assert.Null(Buffer(132))
        Assert.Equal(0, CInt(Buffer(160)(0)))
        dlg.Close()
    End Sub

    <Fact>
    Public Sub NoFileOrNoPasswordStopsBeforeAnythingIsRead()
        Dim frm As MainForm = StartProgram()
        Dim dlg As IPSecForm = OpenDialog(frm)

        Answer(True)
        dlg.Button2.PerformClick()
        Assert.Equal(-1, IPsec_Set.IPSecSetting(0, ""))
        dlg.Combo1.SelectedIndex = 1
        Assert.Equal(-150994945, IPsec_Set.IPSecSetting(1, NewFile("printer.pfx", {0})))

        Assert.Equal({"プリンターの設定を変更します。", "読み取りファイルが指定されていません。", "証明書のパスワードがありません。"}, Messages)
        Assert.Null(Buffer(128))
        Assert.Null(Buffer(129))
        dlg.Close()
    End Sub

End Class
