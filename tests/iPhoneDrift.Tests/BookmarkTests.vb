''' <summary>
''' Drives the bookmark panels of the portrait window (Form1, from Start) and the landscape window
''' (Form2) the way a user does. Assertions read back Bookmark1 to Bookmark4 and UsedBookmarks,
''' which holds the count of filled slots as a string. Each test begins with Start, which resets the
''' settings so that every slot is empty and the count is "0", then waits until the home page /a has
''' loaded.
''' </summary>
Public Class BookmarkTests
    ''' <summary>
    ''' The program's own settings object, not a copy, so the assertions see exactly what the forms
    ''' write.
    ''' </summary>
    Private ReadOnly saved As iPhone_Drift.My.MySettings = iPhone_Drift.My.MySettings.Default

    <Fact>
    Public Sub AddBookmark_FillsSlotsInOrder_ThenSaysAllUsed()
        Dim form = Start()
        ' The portrait window is still on the home page, so the new bookmark is Site/a and goes
        ' into slot 1.
        Fire(form.AddBookmarkButton, "Click")
        Assert.True(form.PanelAddBookmark.Visible)
        Fire(form.NewBookmarkButton, "Click")
        Assert.False(form.PanelAddBookmark.Visible)
        Assert.Equal(Site & "/a", saved.Bookmark1)
        Assert.Equal("1", saved.UsedBookmarks)

        Landscape.Show()
        ' The landscape window is given its own address first, so its bookmark (Site/b) is told
        ' apart from the portrait one and lands in slot 2.
        Press(Landscape.TextBox1, Site & "/b")
        Fire(Landscape.PlusButton, "Click")
        Assert.True(Landscape.PanelAddBookmark.Visible)
        Fire(Landscape.NewBookmarkButton, "Click")
        Assert.Equal(Site & "/b", saved.Bookmark2)
        Assert.Equal("2", saved.UsedBookmarks)

        saved.UsedBookmarks = "4"
        ' Closes the message box that the refusal opens and records its text.
        Dim closer As New DialogCloser(Sub(dialog) dialog.Close())
        Fire(form.NewBookmarkButton, "Click")
        Assert.Equal("You have used all four of the possible bookmarks, delete one and try again.", closer.Texts.Single())
        Assert.Equal(Site & "/b", saved.Bookmark2)
        Assert.Equal("", saved.Bookmark4)
    End Sub

    <Fact>
    Public Sub AddBookmark_CancelClosesPanel_BothWindows()
        Dim form = Start()
        Fire(form.AddBookmarkButton, "Click")
        Fire(form.CancelAddBookmark, "Click")
        Assert.False(form.PanelAddBookmark.Visible)
        Landscape.Show()
        Fire(Landscape.PlusButton, "Click")
        Fire(Landscape.CancelBookmarkButton, "Click")
        Assert.False(Landscape.PanelAddBookmark.Visible)
        ' A cancel in either window must leave the count at "0".
        Assert.Equal("0", saved.UsedBookmarks)
    End Sub

    <Fact>
    Public Sub OpenBookmark_LoadsInPortrait()
        Dim form = Start()
        ' These settings are written after Start, so the list must read them when its panel is
        ' opened.
        saved.UsedBookmarks = "2" : saved.Bookmark1 = Site & "/a" : saved.Bookmark2 = Site & "/b"
        Fire(form.BookmarksButton, "Click")
        Assert.True(form.BookmarksPanel.Visible)
        Assert.Equal(Site & "/b", form.Bookmark2.Text)
        Fire(form.Bookmark2, "Click")
        Assert.True(Pump(Function() form.Label1.Text = "Page B"))
        Assert.False(form.BookmarksPanel.Visible)
    End Sub

    <Fact>
    Public Sub OpenBookmark_FromLandscapeList_LoadsInLandscape()
        Dim form = Start()
        saved.UsedBookmarks = "2" : saved.Bookmark1 = Site & "/a" : saved.Bookmark2 = Site & "/b"
        Landscape.Show()
        Press(Landscape.TextBox1, Site & "/a")
        Fire(Landscape.BookmarksButton, "Click")
        ' Opening the list from the landscape window hands over to the portrait window; choosing a
        ' bookmark switches back and loads the page there.
        Assert.True(form.Visible AndAlso form.BookmarksPanel.Visible)
        Assert.False(Landscape.Visible)
        Fire(form.Bookmark2, "Click")
        Assert.True(Pump(Function() Landscape.Visible AndAlso Landscape.Label1.Text = "Page B"))
        Assert.False(form.Visible)
    End Sub

    <Fact>
    Public Sub EditBookmarks_DeleteMovesLaterSlotsUp()
        Dim form = Start()
        saved.UsedBookmarks = "3" : saved.Bookmark1 = "http://one/" : saved.Bookmark2 = "http://two/" : saved.Bookmark3 = "http://three/"
        Fire(form.BookmarksButton, "Click")
        Fire(form.EditBookmarks, "Click")
        Assert.True(form.Close1.Visible AndAlso form.Close2.Visible AndAlso form.Close3.Visible)
        ' Only three slots are in use, so the fourth delete button stays hidden.
        Assert.False(form.Close4.Visible)

        Fire(form.Close1, "Click")
        Assert.Equal("2", saved.UsedBookmarks)
        ' Deleting slot 1 moves slot 2 into slot 1 and slot 3 into slot 2, and clears slot 3. The
        ' count goes from 3 to 2.
        Assert.Equal({"http://two/", "http://three/", ""}, {saved.Bookmark1, saved.Bookmark2, saved.Bookmark3})
        Assert.Equal("http://two/", form.Bookmark1.Text)
        Assert.True(form.Close2.Visible)
        Assert.False(form.Close3.Visible)

        Fire(form.Close2, "Click")
        Assert.Equal("1", saved.UsedBookmarks)
        Assert.Equal("", saved.Bookmark2)
        Assert.False(form.Close2.Visible)

        Fire(form.DoneBookmarks, "Click")
        Assert.False(form.BookmarksPanel.Visible)
    End Sub
End Class
