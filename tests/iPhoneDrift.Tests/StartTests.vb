''' <summary>
''' Tests how the program starts through its shared forms. The main form is Portrait, and it shows
''' the home page and a 12-hour clock. A first run offers the toolbar once over Portrait, unless the
''' toolbar's registry key exists. The download runs in the background, and closing waits for it. A
''' Landscape orientation setting shows Form2 instead. Tests that change settings call Reset and
''' show Portrait themselves, while the others go through Start.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_OpensHomePageWithTitleAndClock()
        ' The application framework's main form is the program's Form1.
        Dim application As New iPhone_Drift.My.MyApplication()
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' OnCreateMainForm is not public, so it is reached by reflection, and it must run before
        ' MainForm is read.
        GetType(iPhone_Drift.My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(application, Nothing)
        Assert.Same(Portrait, application.GetType().GetProperty("MainForm", flags).GetValue(application))
        Dim form = Start()
        Assert.Equal("Page A", form.Label1.Text)
        Assert.Equal(Site & "/a", form.TextBox1.Text)
        Assert.True(Pump(Function() form.Label2.Text <> "", 2))
        ' A two-digit hour from 01 to 12, for example "09:05 PM".
        Assert.Matches("^(0[1-9]|1[0-2]):[0-5]\d [AP]M$", form.Label2.Text)
    End Sub

    <Fact>
    Public Sub FirstRun_OffersToolbarOnceOverTheScreen()
        Reset()
        iPhone_Drift.My.MySettings.Default.AlreadyOpened = False
        Dim offered As Point
        Dim closer As New DialogCloser(Sub(dialog)
                                           offered = dialog.Location
                                           Fire(Offer.CancelOffer, "Click")
                                       End Sub)
        Portrait.Show()
        Assert.True(Pump(Function() closer.Seen.Count = 1))
        Assert.Same(Offer, closer.Seen(0))
        ' The offer sits 36 right of and 120 below Portrait, so with Portrait at (100, 50) it is
        ' at (136, 170).
        Assert.Equal(New Point(Portrait.Left + 36, Portrait.Top + 120), offered)
        Assert.True(Pump(Function() Not Offer.Visible))
        Assert.True(iPhone_Drift.My.MySettings.Default.AlreadyOpened)
        Assert.False(iPhone_Drift.My.MySettings.Default.StillDownloading)

        ' A later start of the same store offers nothing.
        Start()
        Assert.False(Portrait.Timer3.Enabled)
    End Sub

    <Fact>
    Public Sub FirstRun_WithToolbarInstalled_OffersNothing()
        Reset()
        iPhone_Drift.My.MySettings.Default.AlreadyOpened = False
        ' An IntPtr.Size of 8 means a 64-bit process, which uses the Wow6432Node path.
        Dim path = If(IntPtr.Size = 8, "SOFTWARE\Wow6432Node\Microsoft\MSN\Toolbar", "SOFTWARE\Microsoft\MSN\Toolbar")
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey(path).Close()
        Try
            Portrait.Show()
            Assert.False(Portrait.Timer3.Enabled)
        Finally
            ' Removed in Finally so the key cannot carry over into later first-run tests.
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(path)
        End Try
    End Sub

    <Fact>
    Public Sub Download_RunsInBackground_AndCloseWaitsForIt()
        Dim form = Start()
        Dim target = IO.Path.Combine(IO.Path.GetTempPath(), "MSNToolbarSetup.exe")
        IO.File.Delete(target)
        ' The gate stays reset until after Close, so StillDownloading is still true while closing
        ' is checked.
        SetupGate.Reset()
        Fire(Offer.ContinueOffer, "Click")
        Assert.True(iPhone_Drift.My.MySettings.Default.StillDownloading)

        form.Close()
        Assert.False(form.Visible)
        Assert.True(iPhone_Drift.My.MySettings.Default.NeedsToClose)

        ' Cleared here so that the end of the download does not end the test run.
        iPhone_Drift.My.MySettings.Default.NeedsToClose = False
        ' Setting the gate lets the download finish, and the written file then holds "setup".
        SetupGate.Set()
        Assert.True(Pump(Function() Not iPhone_Drift.My.MySettings.Default.StillDownloading))
        Assert.Equal("setup", IO.File.ReadAllText(target))
    End Sub

    <Fact>
    Public Sub Cancel_JustClosesTheOffer()
        Start()
        Offer.Show()
        Fire(Offer.CancelOffer, "Click")
        Assert.False(Offer.Visible)
        Assert.False(iPhone_Drift.My.MySettings.Default.StillDownloading)
    End Sub

    <Fact>
    Public Sub LandscapeStart_ShowsForm2OnHomePage_AndKeepsRunning()
        Reset()
        iPhone_Drift.My.MySettings.Default.Orientation = "Landscape"
        Portrait.Show()
        Assert.True(Pump(Function() Landscape.Visible AndAlso Landscape.Label1.Text = "Page A" AndAlso Not Portrait.Visible))
        ' Portrait is hidden but not disposed, so it stays alive behind Form2.
        Assert.False(Portrait.IsDisposed)
    End Sub
End Class
