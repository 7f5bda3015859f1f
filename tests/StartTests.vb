Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub StartOpensOnTheStatusPageWithTheSimulatedPrintersAndPolls()
        Dim frm As MainForm = StartProgram()
        Assert.Equal(0, frm.SSTab1.SelectedIndex)
        Assert.Equal(10, frm.SSTab1.TabPages.Count)
        Assert.True(Define.giPrtMax >= 1)
        Assert.Equal("印刷できます", frm.Label0_1.Text)
        Assert.True(frm.Timer1.Enabled)
        Assert.Equal(200, frm.Timer1.Interval)
    End Sub

End Class
