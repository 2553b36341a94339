''' <summary>
''' Options window. It opens in the place of Form1 or Form2, edits the settings that the program
''' reads, clears cookies, and on Finish saves and returns to the window it came from
''' (CurrentlyPortrait -1 for Form1, 0 for Form2).
''' </summary>
Public Class Settings

    Private Sub Settings_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = False Then Exit Sub
        HomePage.Text = My.Settings.HomePage
        Orientation.SelectedItem = My.Settings.Orientation
        SearchProviderName.Text = My.Settings.SearchProviderName
        SearchProvider.Text = My.Settings.SearchProvider
        SearchProviderEndURL.Text = My.Settings.SearchProviderEndURL
        UserAgent.Text = My.Settings.UserAgent
    End Sub

    ''' <summary>
    ''' Expires every cookie of the page open in each browser window.
    ''' </summary>
    Private Sub ClearCookies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCookies.Click
        For Each browser As WebBrowser In New WebBrowser() {Form1.WebBrowser1, Form2.WebBrowser1}
            If browser.Document IsNot Nothing Then
                For Each cookie As String In browser.Document.Cookie.Split(";"c)
                    If cookie.Contains("=") Then
                        browser.Document.Cookie = cookie.Split("="c)(0).Trim() & "=; expires=Thu, 01 Jan 1970 00:00:00 GMT"
                    End If
                Next
            End If
        Next
        TickClearCookies.Show()
    End Sub

    Private Sub Finish_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Finish.MouseEnter
        Finish.BackgroundImage = My.Resources.finishdown
    End Sub

    Private Sub Finish_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Finish.MouseLeave
        Finish.BackgroundImage = My.Resources.finish
    End Sub

    Private Sub Finish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Finish.Click
        My.Settings.HomePage = HomePage.Text
        My.Settings.Orientation = Orientation.Text
        My.Settings.SearchProviderName = SearchProviderName.Text
        My.Settings.SearchProvider = SearchProvider.Text
        My.Settings.SearchProviderEndURL = SearchProviderEndURL.Text
        My.Settings.UserAgent = UserAgent.Text
        My.Settings.Save()
        Me.Hide()
        Dim back As Form = If(CurrentlyPortrait = -1, CType(Form1, Form), Form2)
        back.StartPosition = FormStartPosition.Manual
        back.Location = Me.Location
        back.Show()
    End Sub
End Class
