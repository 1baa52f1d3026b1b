Imports System.IO
Imports TorbeTor

Public Class MenuTests
    <Fact()>
    Public Sub FileOpenShowsTheChosenFile()
        Dim main As frmMain = OpenMain()
        Dim path As String = TempPath(".html")
        File.WriteAllText(path, "<title>Opened</title>")
        ' The answer is queued before the click because the open dialog appears during
        ' PerformClick; the new tab then takes its text from the file's title element.
        Dialogs.Answer(Dialogs.FileName(path))
        main.mnuFileOpen.PerformClick()
        Assert.Equal("Opened", main.tcMain.SelectedTab.Text)
        main.Close()
    End Sub

    <Fact()>
    Public Sub ExportedTabsImportIntoNewTabs()
        Dim main As frmMain = OpenMain()
        Dim page As String = PageFile("<title>Exported</title>")
        main.SelectedBrowser().Navigate(page)
        main.btnAddTab.PerformClick()
        Dim links As String = TempPath(".tln")
        Dialogs.Answer(Dialogs.FileName(links))
        ' Export and Import get the same file name, so the import reads back the two addresses
        ' just written: the page and the blank tab added before export.
        main.mnuFileExport.PerformClick()
        Dialogs.Answer(Dialogs.FileName(links))
        main.mnuFileImport.PerformClick()
        ' Import adds each address as a new tab, so 2 + 2 = 4 tabs; the selected tab is the last
        ' imported one (about:blank) and OpenedBrowser(2) is the first imported one (the page).
        Assert.Equal(4, main.tcMain.TabCount)
        Assert.Equal("about:blank", main.SelectedBrowser().LocationURL)
        Assert.Equal(page, main.OpenedBrowser(2).LocationURL)
        ' The page's text fills each new tab's browser.
        Assert.Equal(main.SelectedBrowser().ClientSize, main.SelectedBrowser().Controls(0).Size)
        main.Close()
    End Sub

    <Fact()>
    Public Sub EachPageSentToTheDesktopGetsItsOwnShortcut()
        Dim desktop As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(desktop)
        ' Pointing XDG_DESKTOP_DIR at a fresh empty folder keeps other files out of the count
        ' checked after the loop.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", desktop)
        Dim main As frmMain = OpenMain()
        For Each page As String In {PageFile("<title>One</title>"), PageFile("<title>Two</title>")}
            main.SelectedBrowser().Navigate(page)
            main.mnuFileSendShortcutToDesktop.PerformClick()
            ' The shortcut is named after the page's file name plus .url and holds a URL= line
            ' with the full address.
            Assert.Contains("URL=" & page, File.ReadAllText(Path.Combine(desktop, Path.GetFileName(New Uri(page).LocalPath) & ".url")))
        Next
        ' Two different pages must give two files, so the second shortcut may not overwrite the
        ' first.
        Assert.Equal(2, Directory.GetFiles(desktop).Length)
        main.Close()
    End Sub

    <Fact()>
    Public Sub ImportRefusesAFileWithoutTheHeader()
        Dim main As frmMain = OpenMain()
        Dim links As String = TempPath(".tln")
        ' The file has an address but lacks the "TC Links File:" first line that an importable
        ' file starts with.
        File.WriteAllText(links, "http://127.0.0.1/" & vbNewLine)
        ' OK dismisses the refusal message; the tab count staying at 1 shows nothing was imported.
        Dialogs.Answer(Dialogs.FileName(links), Dialogs.Click("OK"))
        main.mnuFileImport.PerformClick()
        Assert.Equal(1, main.tcMain.TabCount)
        Assert.Equal(0, Dialogs.Pending)
        main.Close()
    End Sub

    <Fact()>
    Public Sub ViewMenuHidesBarsAndGoesFullScreen()
        Dim main As frmMain = OpenMain()
        main.mnuViewToolbar.PerformClick()
        main.mnuViewAddressBar.PerformClick()
        ' Each View item toggles only its own bar: the toolbar and address bar go, the status bar
        ' stays.
        Assert.False(main.tbMain.Visible)
        Assert.False(main.mnuViewToolbar.Checked)
        Assert.False(main.cmbURL.Visible)
        Assert.True(main.sbMain.Visible)
        main.mnuViewFullScreen.PerformClick()
        Assert.Equal(FormBorderStyle.None, main.FormBorderStyle)
        main.Close()
    End Sub

    <Fact()>
    Public Sub MissingFolderIsReportedNotThrown()
        Dim main As frmMain = OpenMain()
        ' The test expects the prepared OK answer to be used up, so the missing folder is reported
        ' in a message box instead of raising an exception.
        Dialogs.Answer(Dialogs.Click("OK"))
        main.mnuViewFoldersCookie.PerformClick()
        Assert.Equal(0, Dialogs.Pending)
        main.Close()
    End Sub

    <Fact()>
    Public Sub ViewSourceShowsThePageHtml()
        Dim main As frmMain = OpenMain()
        main.SelectedBrowser().Navigate(PageFile("<p>source text</p>"))
        main.mnuViewSource.PerformClick()
        Dim source As Form = Application.OpenForms.Cast(Of Form).Last()
        Assert.StartsWith("Source of ", source.Text)
        ' The source window is the most recently opened form, and its first control must hold the
        ' file's HTML unchanged, tags included.
        Assert.Equal("<p>source text</p>", source.Controls(0).Text)
        source.Close()
        main.Close()
    End Sub

    <Fact()>
    Public Sub SearchMenusPickTheEngineAndSearchTheBoxText()
        ' PageServer is the proxy for every host while it lives, so the Yahoo address is requested
        ' from it rather than the network.
        Using server As New PageServer()
            Dim main As frmMain = OpenMain()
            main.cmbSearch.Text = "blue cats"
            main.mnuSearchYahoo.PerformClick()
            Assert.Equal("yahoo", tcMod.SearchPage)
            ' The box text is URL-encoded into the p parameter, the space becoming a plus sign.
            Assert.Equal("http://search.yahoo.com/search?p=blue+cats", main.SelectedBrowser().LocationURL)
            Assert.Contains("blue cats", main.cmbSearch.Items.Cast(Of String))
            main.cmbSearch.Text = ""
            ' With an empty box the Search button opens the chosen engine's front page instead of
            ' a query.
            ClickButton(main.tbAddressBar, "Search")
            Assert.Equal("http://search.yahoo.com", main.SelectedBrowser().LocationURL)
            ' tcMod is shared between tests, so the engine is set back to google here.
            tcMod.SearchPage = "google"
            main.Close()
        End Using
    End Sub

    <Fact()>
    Public Sub TranslateSendsTheWholeAddressAndItsLanguage()
        Using server As New PageServer()
            Dim main As frmMain = OpenMain()
            main.cmbURL.Text = "http://site.example/a?x=1&y=2"
            main.mnuToolsTranslateJapanese.PerformClick()
            ' The whole address is encoded into u, so its ? and & (%3f, %26) stay inside that
            ' parameter instead of splitting the translate address; langpair=ja|en names Japanese
            ' as the source.
            Assert.Equal("http://translate.google.com/translate?u=http%3a%2f%2fsite.example%2fa%3fx%3d1%26y%3d2&langpair=ja|en", main.SelectedBrowser().LocationURL)
            main.Close()
        End Using
    End Sub

    <Fact()>
    Public Sub CopyAndSelectAllActOnThePageText()
        Dim main As frmMain = OpenMain()
        main.SelectedBrowser().Navigate(PageFile("<b>copied words</b>"))
        main.mnuEditSelectAll.PerformClick()
        main.mnuEditCopy.PerformClick()
        ' Select All then Copy must leave the page's visible text, without its tags, on the
        ' clipboard.
        Assert.Equal("copied words", Clipboard.GetText())
        main.Close()
    End Sub
End Class
