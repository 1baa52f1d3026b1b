Imports System.IO
Imports TorbeTor

Public Class SidebarTests
    <Fact()>
    Public Sub ToolbarButtonsShowAndHideTheSidebar()
        Dim main As frmMain = OpenMain()
        ' Favs opens the sidebar on the favorites page and sets the current width to the
        ' configured width.
        ClickButton(main.tbMain, "Favs")
        Assert.True(main.pnlLeft.Visible)
        Assert.Same(main.tbpFavorites, main.tcSidebar.SelectedTab)
        Assert.Equal(tcMod.SidebarWidth, tcMod.SidebarCurrentWidth)
        main.tcSidebar.SelectedTab = main.tbpMedia
        ' The sidebar title follows the selected page.
        Assert.Equal(main.tbpMedia.Text, main.lblSidebar.Text)
        ClickButton(main.tbMain, "News")
        Assert.True(main.pnlLeft.Visible)
        Assert.Same(main.tbpRSS, main.tcSidebar.SelectedTab)
        ' A second News click while the news page shows hides the sidebar.
        ClickButton(main.tbMain, "News")
        Assert.False(main.pnlLeft.Visible)
        ClickButton(main.tbMain, "IM")
        ' The sidebar's own Close button hides it and sets the current width to 0.
        ClickButton(main.tbSidebarTop, "Close")
        Assert.False(main.pnlLeft.Visible)
        Assert.Equal(0, tcMod.SidebarCurrentWidth)
        main.Close()
    End Sub

    <Fact()>
    Public Sub NewsAndMediaControlsStayWithinTheirPagesAtTheSidebarWidth()
        Dim main As frmMain = OpenMain()
        ClickButton(main.tbMain, "News")
        ClickButton(main.tbMain, "Media")
        ' DoEvents lets pending layout run before positions are read.
        Application.DoEvents()
        For Each c As Control In New Control() {main.lblRSSLast, main.btnRSSEdit, main.tbMediaVolume, main.btnMediaMute}
            ' A control passes while its centre lies inside its parent's client width; up to half
            ' of it may overhang.
            Assert.True(c.Left + c.Width \ 2 < c.Parent.ClientSize.Width, c.Name & " lies outside its page")
        Next
        Assert.True(main.lblRSSNext.Top >= main.txtRSSDescription.Bottom, "the news row lies under the description")
        main.Close()
    End Sub

    <Fact()>
    Public Sub FavoriteShortcutIsReadAndOpened()
        Using server As New PageServer()
            server.Add("/fav.html", "<title>Favorite</title>")
            Dim main As frmMain = OpenMain()
            Dim shortcut As String = TempPath(".url")
            ' An Internet shortcut file; GetUrl is raised on it and its result becomes the node's
            ' Tag, which the favorites handlers open.
            File.WriteAllText(shortcut, "[InternetShortcut]" & vbCrLf & "URL=" & server.Url("/fav.html") & vbCrLf)
            Dim node As New TreeNode("Favorite")
            node.Tag = Dialogs.Raise(main, "GetUrl", shortcut)
            ' AfterSelect records the node and DoubleClick opens it in the browser.
            Dialogs.Raise(main, "tvFavorites_AfterSelect", main.tvFavorites, New TreeViewEventArgs(node))
            Dialogs.Raise(main, "tvFavorites_DoubleClick", main.tvFavorites, EventArgs.Empty)
            Assert.Equal("Favorite", main.tcMain.SelectedTab.Text)
            ' An https address is handed to the browser unchanged even though nothing answers it.
            node.Tag = "https://secure.example/fav.html"
            Dialogs.Raise(main, "tvFavorites_DoubleClick", main.tvFavorites, EventArgs.Empty)
            Assert.Equal(node.Tag, main.SelectedBrowser().LocationURL)
            main.Close()
        End Using
    End Sub

    <Fact()>
    Public Sub FeedAddedInTheDialogShowsItsItems()
        Dim feed As String = TempPath(".xml")
        File.WriteAllText(feed, "<rss version=""2.0""><channel><title>News</title>" &
            "<item><title>First story</title><description>one</description><link>http://127.0.0.1/1</link></item>" &
            "<item><title>Second story</title><description>two</description><link>http://127.0.0.1/2</link></item></channel></rss>")
        Dim main As frmMain = OpenMain()
        ClickButton(main.tbMain, "News")
        Dialogs.Answer(Sub(f)
                           Dim dialog As frmRSSDialog = CType(f, frmRSSDialog)
                           dialog.txtName.Text = "Local news"
                           dialog.txtURL.Text = feed
                           ' Add stores the first feed and keeps the dialog open; OK then stores
                           ' the second, and both go to XmlRss.xml, deleted in Finally.
                           dialog.btnAdd.PerformClick()
                           dialog.txtName.Text = "More news"
                           dialog.txtURL.Text = feed
                           dialog.btnOK.PerformClick()
                       End Sub)
        main.btnRSSEdit.PerformClick()
        Dim saved As String = Path.Combine(Application.StartupPath, "XmlRss.xml")
        Try
            Assert.Contains("More news", File.ReadAllText(saved))
            ' The first feed stays selected after editing.
            Assert.Equal(0, main.cmbRss.SelectedIndex)
            main.btnRSSRefresh.PerformClick()
            Assert.Equal("First story", main.lnkRSSTitle.Text)
            ' Next moves to the second item, and the position label counts from 1.
            Dialogs.Raise(main, "lblRSSNext_Click", main.lblRSSNext, EventArgs.Empty)
            Assert.Equal("Second story", main.lnkRSSTitle.Text)
            Assert.Equal("2 of 2", main.lblRSSPosition.Text)
            Dialogs.Raise(main, "lblRSSFirst_Click", main.lblRSSFirst, EventArgs.Empty)
            Assert.Equal("one", main.txtRSSDescription.Text)
        Finally
            main.Close()
            File.Delete(saved)
        End Try
    End Sub

    <Fact()>
    Public Sub MediaPlayerPlaysPausesAndMutes()
        Dim wave As String = TempPath(".wav")
        ' A WAV header of zeros followed by 16000 data bytes; offset 28 gets a byte rate of 8000
        ' and offset 40 a data length of 16000, so 16000 / 8000 = 2 seconds, the position bar's
        ' Maximum.
        Dim header(43 + 16000) As Byte
        BitConverter.GetBytes(8000).CopyTo(header, 28)
        BitConverter.GetBytes(16000).CopyTo(header, 40)
        File.WriteAllBytes(wave, header)
        Dim main As frmMain = OpenMain()
        ClickButton(main.tbMain, "Media")
        Dialogs.Answer(Sub(f)
                           CType(f, frmMediaURLDialog).cmbURL.Text = wave
                           CType(f, frmMediaURLDialog).btnOK.PerformClick()
                       End Sub)
        main.btnMediaOpenURL.PerformClick()
        Assert.Equal(2, main.tbMediaPosition.Maximum)
        ' The timer tick is raised by hand so mediaPlaying reflects the player's state now.
        Dialogs.Raise(main, "tmrUpdate_Tick", main.tmrUpdate, EventArgs.Empty)
        Assert.True(main.mediaPlaying)
        Assert.StartsWith(Path.GetFileNameWithoutExtension(wave), main.txtMediaStatus.Text)
        main.btnMediaPlayPause.PerformClick()
        Dialogs.Raise(main, "tmrUpdate_Tick", main.tmrUpdate, EventArgs.Empty)
        Assert.False(main.mediaPlaying)
        main.btnMediaMute.PerformClick()
        Assert.True(main.wmpPlayer.settings.mute)
        Assert.Equal("Unmute", main.btnMediaMute.Text)
        ' Seeking to 2, the end, then pressing play leaves the player stopped.
        main.tbMediaPosition.Value = 2
        Dialogs.Raise(main, "tbMediaPosition_Scroll", main.tbMediaPosition, EventArgs.Empty)
        main.btnMediaPlayPause.PerformClick()
        Dialogs.Raise(main, "tmrUpdate_Tick", main.tmrUpdate, EventArgs.Empty)
        Assert.False(main.mediaPlaying)
        ' Cancelling Open File leaves the media playing.
        main.wmpPlayer.Ctlcontrols.currentPosition = 0
        main.btnMediaPlayPause.PerformClick()
        Dialogs.Answer(Dialogs.Click("Cancel"))
        main.btnMediaOpenFile.PerformClick()
        Assert.Equal(wave, main.wmpPlayer.URL)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, main.wmpPlayer.playState)
        main.Close()
    End Sub

    <Fact()>
    Public Sub CleanupButtonOpensSystemTools()
        Dim main As frmMain = OpenMain()
        Dim opened As Form = Nothing
        ClickButton(main.tbMain, "Favs")
        main.tcSidebar.SelectedTab = main.tbpSystemCleanup
        Dialogs.Answer(Sub(f)
                           opened = f
                           f.Close()
                       End Sub)
        ' The System Tools form is shown through the dialog hook, which records and closes it.
        main.btnSystemCleanup.PerformClick()
        Assert.IsType(Of frmSystemTools)(opened)
        main.Close()
    End Sub
End Class
