''' <summary>
''' First-run offer of the MSN Toolbar, shown once by Form1's Timer3. Continue downloads the setup
''' in the background while StillDownloading is set; a close of Form1 put off meanwhile
''' (NeedsToClose) is completed when the download ends.
''' </summary>
Public Class BingWindow

    Private Sub ContinueOffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContinueOffer.Click
        My.Settings.StillDownloading = True
        My.Settings.Save()
        Dim client As New WebClient()
        AddHandler client.DownloadFileCompleted, AddressOf Download_Completed
        client.DownloadFileAsync(New Uri(My.Settings.ToolbarDownloadURL), IO.Path.Combine(IO.Path.GetTempPath(), "MSNToolbarSetup.exe"))
        Me.Close()
    End Sub

    Private Sub Download_Completed(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        My.Settings.StillDownloading = False
        Dim closing As Boolean = My.Settings.NeedsToClose
        My.Settings.NeedsToClose = False
        My.Settings.Save()
        If closing Then Form1.Close()
    End Sub

    Private Sub CancelOffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelOffer.Click
        Me.Close()
    End Sub

    Private Sub ContinueOffer_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContinueOffer.MouseEnter
        ContinueOffer.BackgroundImage = My.Resources.continuedown
    End Sub

    Private Sub ContinueOffer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContinueOffer.MouseLeave
        ContinueOffer.BackgroundImage = My.Resources._continue
    End Sub

    Private Sub CancelOffer_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelOffer.MouseEnter
        CancelOffer.BackgroundImage = My.Resources.canceldown
    End Sub

    Private Sub CancelOffer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelOffer.MouseLeave
        CancelOffer.BackgroundImage = My.Resources.cancel
    End Sub
End Class
