Imports System.IO
Imports TorbeTor

''' <summary>
''' Each test opens the main window, drives it through its buttons, menus or private handlers,
''' checks what the window shows, and closes it.
''' </summary>
Public Class BrowseTests
    <Fact()>
    Public Sub GoOpensTheAddressInTheSelectedTab()
        Dim main As frmMain = OpenMain()
        Dim page As String = PageFile("<html><head><title>First Page</title></head><body>Hello there</body></html>")
        main.cmbURL.Text = page
        ' Go is expected to load the typed address into the selected tab. The page title should
        ' then show on the tab and in the caption with " - TorbeTor" after it, and the address
        ' should be added to the box's list.
        ClickButton(main.tbAddressBar, "Go")
        Assert.Equal(1, main.tcMain.TabCount)
        Assert.Equal("First Page", main.tcMain.SelectedTab.Text)
        Assert.Equal("First Page - TorbeTor", main.Text)
        Assert.Equal(page, main.cmbURL.Text)
        Assert.Contains(page, main.cmbURL.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        main.cmbURL.Text = ""
        ' The Leave handler is private, so it is raised by reflection. Once the box is emptied,
        ' leaving it must bring back the address of the page shown.
        Dialogs.Raise(main, "cmbURL_Leave", main.cmbURL, EventArgs.Empty)
        Assert.Equal(page, main.cmbURL.Text)
        main.Close()
    End Sub

    <Fact()>
    Public Sub ToolbarGoesBackAndForwardAndTogglesThePopupBlocker()
        Dim main As frmMain = OpenMain()
        Dim first As String = PageFile("<title>One</title>")
        Dim second As String = PageFile("<title>Two</title>")
        main.SelectedBrowser().Navigate(first)
        main.SelectedBrowser().Navigate(second)
        ' Two navigations make one step of history, so Back returns to the first page and must
        ' enable Forward.
        ClickButton(main.tbMain, "Back")
        Assert.Equal(first, main.SelectedBrowser().LocationURL)
        Assert.True(main.tbForward.Enabled)
        ClickButton(main.tbMain, "Forward")
        Assert.Equal(second, main.SelectedBrowser().LocationURL)
        ' The Popup button is expected to turn AllowPopups on while the button itself is left not
        ' pushed.
        ClickButton(main.tbMain, "Popup")
        Assert.True(main.AllowPopups)
        Assert.False(main.tbPopup.Pushed)
        main.Close()
    End Sub

    <Fact()>
    Public Sub TabsAreAddedRemovedAndTheirAddressesSaved()
        Dim main As frmMain = OpenMain()
        Dim page As String = PageFile("<title>Saved</title>")
        main.SelectedBrowser().Navigate(page)
        ' A second tab must turn tcMod.TabbedUIEnabled on, and closing all other tabs must turn it
        ' off again.
        main.btnAddTab.PerformClick()
        Assert.Equal(2, main.tcMain.TabCount)
        Assert.True(tcMod.TabbedUIEnabled)
        Dim links As String = TempPath(".tln")
        ' The answer is queued before the click because the save dialog is modal and the click
        ' does not return until it closes. Dialogs fills in the path from its timer meanwhile.
        Dialogs.Answer(Dialogs.FileName(links))
        main.mnuTCMainSaveAllTabURLs.PerformClick()
        ' The expected file is a header line and then one address per tab in tab order, each
        ' ending in vbNewLine. The new tab's address is about:blank.
        Assert.Equal("TC Links File:" & vbNewLine & page & vbNewLine & "about:blank" & vbNewLine, File.ReadAllText(links))
        main.mnuTCMainCloseAllOtherTabs.PerformClick()
        Assert.Equal(1, main.tcMain.TabCount)
        Assert.False(tcMod.TabbedUIEnabled)
        main.Close()
    End Sub

    <Fact()>
    Public Sub SaveCurrentTabWritesThePage()
        Dim main As frmMain = OpenMain()
        Dim html As String = "<html><title>Keep</title><body>kept text</body></html>"
        main.SelectedBrowser().Navigate(PageFile(html))
        Dim saved As String = TempPath(".html")
        Dialogs.Answer(Dialogs.FileName(saved))
        main.mnuTCMainSaveCurrentTab.PerformClick()
        ' The saved file must hold exactly the page's source text.
        Assert.Equal(html, File.ReadAllText(saved))
        main.Close()
    End Sub

    <Fact()>
    Public Sub PopupsAreBlockedUnlessAllowed()
        Dim main As frmMain = OpenMain()
        Dim popup As String = PageFile("<title>Popup</title>")
        Dim opener As String = PageFile("<script>window.open('" & popup & "')</script>")
        ' The opener calls window.open as it loads. With popups not allowed, the blocked icon must
        ' show and no tab may be added.
        main.SelectedBrowser().Navigate(opener)
        Assert.True(main.pbPopupBlocked.Visible)
        Assert.Equal(1, main.tcMain.TabCount)
        main.AllowPopups = True
        tcMod.HandlePopupsInNewTabs = True
        ' With popups allowed and sent to new tabs, the same page must add a second tab, select it
        ' and show the popup there.
        main.SelectedBrowser().Navigate(opener)
        Assert.Equal(2, main.tcMain.TabCount)
        Assert.Equal(popup, main.SelectedBrowser().LocationURL)
        main.Close()
    End Sub

    <Fact()>
    Public Sub StatusBarShowsProgressAndTheSiteIcon()
        Using server As New PageServer()
            server.Add("/index.html", "<title>Served</title>")
            Dim main As frmMain = OpenMain()
            Dim icon As New Drawing.Bitmap(16, 16)
            ' A second site's icon of the same size but other pixels is added as a new one.
            For Each colour As Drawing.Color In {Drawing.Color.Red, Drawing.Color.Blue}
                icon.SetPixel(3, 3, colour)
                Using stream As New MemoryStream()
                    icon.Save(stream, Drawing.Imaging.ImageFormat.Png)
                    server.Pages("/favicon.ico") = stream.ToArray()
                End Using
                ' The address is typed without a scheme, and the browser is expected to end at the
                ' server's full URL for it.
                main.cmbURL.Text = "127.0.0.1:" & server.Port & "/index.html"
                ClickButton(main.tbAddressBar, "Go")
                Assert.Equal(server.Url("/index.html"), main.SelectedBrowser().LocationURL)
                Assert.Equal(If(colour = Drawing.Color.Red, 72, 73), main.tcMain.SelectedTab.ImageIndex)
            Next
            ' A page from this local server is expected to give the security icon the tooltip No
            ' Security.
            Assert.Equal("No Security", main.sbSecure.ToolTipText)
            Assert.Equal("Done", main.sbStatus.Text)
            main.SetPBar()
            ' After SetPBar the progress bar must lie to the right of the downloads icon.
            Assert.True(main.pBar.Left > main.pbDownloads.Left)
            main.Close()
        End Using
    End Sub
End Class
