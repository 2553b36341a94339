Public Class StartTests
    <Fact>
    Public Sub Start_OpensHomePageWithTitleAndClock()
        Dim form = Start()
        Assert.Equal("Page A", form.Label1.Text)
        Assert.Equal(Site & "/a", form.TextBox1.Text)
        Assert.True(Pump(Function() form.Label2.Text <> "", 2))
        Assert.Matches("^(0[1-9]|1[0-2]):[0-5]\d [AP]M$", form.Label2.Text)
    End Sub
End Class
