Imports System.IO
Imports TorbeTor

Public Class OptionsTests
    ''' <summary>
    ''' The stored options file in the startup folder; Reset deletes it so later tests start without
    ''' stored settings.
    ''' </summary>
    Private Shared ReadOnly Settings As String = Path.Combine(Application.StartupPath, "settings.tco")

    ''' <summary>
    ''' Undoes what a test leaves in the shared tcMod module: the settings file, the settings and
    ''' the popup allow list. Each test calls it from Finally, so defaults return even after a
    ''' failed assertion.
    ''' </summary>
    Private Shared Sub Reset()
        File.Delete(Settings)
        tcMod.SetDefaults()
        tcMod.PopupAllowedSites.Clear()
    End Sub

    <Fact()>
    Public Sub OkStoresTheSettingsAndTheNextStartReadsThem()
        Dim page As String = PageFile("<title>Home page</title>")
        Dim main As frmMain = OpenMain()
        Try
            ' The handler receives the options form once the menu click shows it; OK stores the
            ' new home page.
            Dialogs.Answer(Sub(f)
                               Dim options As frmOptions = CType(f, frmOptions)
                               options.chkHomepageDefault.Checked = False
                               options.txtHomepage.Text = page
                               options.btnOK.PerformClick()
                           End Sub)
            main.mnuToolsOptions.PerformClick()
            ' Clearing Homepage first proves that LoadOptions read the value from the file, not
            ' from memory.
            tcMod.Homepage = ""
            tcMod.LoadOptions()
            Assert.Equal(page, tcMod.Homepage)
            ' The Home button must navigate to the stored page.
            ClickButton(main.tbMain, "Home")
            Assert.Equal(page, main.SelectedBrowser().LocationURL)
            ' Cancel must discard the typed about:blank, so Homepage keeps the saved page.
            Dialogs.Answer(Sub(f)
                               CType(f, frmOptions).txtHomepage.Text = "about:blank"
                               CType(f, frmOptions).btnCancel.PerformClick()
                           End Sub)
            main.mnuToolsOptions.PerformClick()
            Assert.Equal(page, tcMod.Homepage)
            ' An options form opened without a main window stores its settings too.
            Dim alone As New frmOptions()
            alone.Show()
            alone.chkHomepageDefault.Checked = True
            ' With Default checked, Apply stores an empty Homepage, which LoadOptions then reads
            ' back.
            alone.btnApply.PerformClick()
            alone.Close()
            tcMod.LoadOptions()
            Assert.Equal("", tcMod.Homepage)
        Finally
            main.Close()
            Reset()
        End Try
    End Sub

    <Fact()>
    Public Sub ApplyRebuildsTheToolbarButtons()
        Dim main As frmMain = OpenMain()
        Try
            ' Each toolbar button's Tag holds its name, which the assertions compare.
            Assert.Contains("Search", main.tbMain.Buttons.Cast(Of ToolBarButton).Select(Function(b) b.Tag.ToString()))
            Dialogs.Answer(Sub(f)
                               Dim options As frmOptions = CType(f, frmOptions)
                               ' Unchecking item 0 and checking item 7 swaps the Search button for
                               ' Settings; Apply rebuilds the toolbar before Cancel closes the
                               ' form, and Cancel does not undo it.
                               options.clbToolbarButtons.SetItemChecked(0, False)
                               options.clbToolbarButtons.SetItemChecked(7, True)
                               options.btnApply.PerformClick()
                               options.btnCancel.PerformClick()
                           End Sub)
            main.mnuToolsOptions.PerformClick()
            Dim tags = main.tbMain.Buttons.Cast(Of ToolBarButton).Select(Function(b) b.Tag.ToString()).ToList()
            Assert.DoesNotContain("Search", tags)
            Assert.Contains("Settings", tags)
        Finally
            main.Close()
            Reset()
        End Try
    End Sub

    <Fact()>
    Public Sub ToolbarMenuAddsAWebLinkButton()
        Dim page As String = PageFile("<title>Linked</title>")
        Dim main As frmMain = OpenMain()
        Try
            Dialogs.Answer(Sub(f)
                               Dim add As frmToolbarBtnAdd = CType(f, frmToolbarBtnAdd)
                               add.txtBtnText.Text = "Local"
                               add.txtDescription.Text = "Local page"
                               ' Selecting the fourth icon in the list gives the button ImageIndex
                               ' 3.
                               add.lvIcons.Items(3).Selected = True
                               add.rbtnWebLink.Checked = True
                               add.chkWebLinkOpenInNewTab.Checked = True
                               add.txtWebLink.Text = page
                               add.btnAddButton.PerformClick()
                           End Sub)
            main.mnuTBMainAddButton.PerformClick()
            ' The added button is appended as the last one.
            Dim button As ToolBarButton = main.tbMain.Buttons(main.tbMain.Buttons.Count - 1)
            Assert.Equal("Local", button.Text)
            Assert.Equal(3, button.ImageIndex)
            ' OnButtonClick is raised directly with the new button; its open-in-new-tab setting
            ' gives a second tab showing the page.
            Dialogs.Raise(main.tbMain, "OnButtonClick", New ToolBarButtonClickEventArgs(button))
            Assert.Equal(2, main.tcMain.TabCount)
            Assert.Equal("Linked", main.tcMain.SelectedTab.Text)
            ' SetDefaults runs before the new window opens, yet that window still ends with the
            ' Local button, so the added button is kept apart from the settings SetDefaults
            ' restores.
            tcMod.SetDefaults()
            main.mnuFileNewWindow.PerformClick()
            Dim window As frmMain = Application.OpenForms.OfType(Of frmMain).Last()
            Assert.Equal("Local", window.tbMain.Buttons(window.tbMain.Buttons.Count - 1).Text)
            window.Close()
        Finally
            main.Close()
            Reset()
        End Try
    End Sub

    <Fact()>
    Public Sub CommandAliasesRunFromTheAddressBar()
        Dim page As String = PageFile("<title>Aliased</title>")
        ' Created outside a Using block and disposed in Finally, which also puts back the previous
        ' default proxy.
        Dim server As New PageServer()
        server.Add("/typed.html", "<title>Typed</title>")
        Dim main As frmMain = OpenMain()
        Try
            Dialogs.Answer(Sub(f)
                               Dim add As frmCommandAliasAdd = CType(f, frmCommandAliasAdd)
                               ' Alias t is a web link whose address comes from the text typed
                               ' after it.
                               add.txtCmdBase.Text = "t"
                               add.rbtnWebLink.Checked = True
                               add.chkWebLinkFromCmdArg.Checked = True
                               add.btnAddAlias.PerformClick()
                           End Sub)
            ' The add dialog takes an options form as owner; the queued handler fills it in when
            ' ShowDialog runs.
            Dim dialog As New frmCommandAliasAdd(New frmOptions(main), frmCommandAliasAdd.actionType.Add)
            dialog.ShowDialog()
            ' fav is a browser alias that opens the favorites sidebar, as the last assertions
            ' check.
            tcMod.CommandAliasTbl.Rows.Add(tcMod.CommandAlias("fav", LinkType.browser, False, "Favs"))
            ' "t <page>" opens the argument, so the tab takes that page's title.
            main.cmbURL.Text = "t " & page
            ClickButton(main.tbAddressBar, "Go")
            Assert.Equal("Aliased", main.tcMain.SelectedTab.Text)
            ' t without an argument has no assertion: the click only has to return.
            main.cmbURL.Text = "t"
            ClickButton(main.tbAddressBar, "Go")
            ' An address that only begins with an alias's letters is opened as it is.
            main.cmbURL.Text = "typed.example/typed.html"
            ' typed.example is fetched through PageServer acting as proxy, which serves
            ' /typed.html.
            ClickButton(main.tbAddressBar, "Go")
            Assert.Equal("Typed", main.tcMain.SelectedTab.Text)
            main.cmbURL.Text = "fav"
            ClickButton(main.tbAddressBar, "Go")
            Assert.True(main.pnlLeft.Visible)
            Assert.Same(main.tbpFavorites, main.tcSidebar.SelectedTab)
        Finally
            main.Close()
            server.Dispose()
            Reset()
        End Try
    End Sub

    <Fact()>
    Public Sub EditDialogsShowTheStoredLink()
        Dim page As String = PageFile("<title>Aliased</title>")
        Dim main As frmMain = OpenMain()
        Try
            ' Values are collected in dialog order: the toolbar button edit first, then the two
            ' alias edits.
            Dim shown As New List(Of Object)
            Dialogs.Answer(Sub(f)
                               Dim options As frmOptions = CType(f, frmOptions)
                               ' Editing the Favorites toolbar button must show Favorites as its
                               ' selected browser link.
                               options.clbToolbarButtons.SelectedItem = "Favorites"
                               options.btnToolbarBtnEdit.PerformClick()
                               options.btnCancel.PerformClick()
                           End Sub,
                           Sub(f)
                               shown.Add(CType(f, frmToolbarBtnAdd).lbBrowserLink.SelectedItem)
                               f.Close()
                           End Sub)
            main.mnuToolsOptions.PerformClick()
            ' Web links are stored with a NewTab: prefix; the edit dialog shows it as the checkbox
            ' and the rest as text, so n shows "True <page>" and a, whose rest is empty, "True ".
            tcMod.CommandAliasTbl.Rows.Add(tcMod.CommandAlias("n", LinkType.web, False, "NewTab:" & page))
            tcMod.CommandAliasTbl.Rows.Add(tcMod.CommandAlias("a", LinkType.web, True, "NewTab:"))
            ' The two rows just added, the last two of the table.
            For Each row As Integer In {tcMod.CommandAliasTbl.Rows.Count - 2, tcMod.CommandAliasTbl.Rows.Count - 1}
                Dialogs.Answer(Sub(f)
                                   Dim edit As frmCommandAliasAdd = CType(f, frmCommandAliasAdd)
                                   shown.Add(edit.chkWebLinkOpenInNewTab.Checked & " " & edit.txtWebLink.Text)
                                   edit.btnAddAlias.PerformClick()
                               End Sub)
                ' Edit with a row index loads that row into the dialog; the handler saves it
                ' unchanged.
                Dim dialog As New frmCommandAliasAdd(New frmOptions(main), frmCommandAliasAdd.actionType.Edit, row)
                dialog.ShowDialog()
            Next
            Assert.Equal(New Object() {"Favorites", "True " & page, "True "}, shown)
            ' Saving unchanged must put the NewTab: prefix back in column 2 of the stored row.
            Assert.Equal("NewTab:", tcMod.CommandAliasTbl.Rows(tcMod.CommandAliasTbl.Rows.Count - 1)(2))
        Finally
            main.Close()
            Reset()
        End Try
    End Sub

    <Fact()>
    Public Sub AllowedSitesLetTheirPopupsOpen()
        Dim popup As String = PageFile("<title>Allowed popup</title>")
        Dim opener As String = PageFile("<script>window.open('" & popup & "')</script>")
        Dim main As frmMain = OpenMain()
        Try
            Dialogs.Answer(Sub(f)
                               Dim options As frmOptions = CType(f, frmOptions)
                               options.tcOptions.SelectedTab = options.tbpPopupBlocker
                               ' Both pages are in the temporary folder, so adding that folder as
                               ' an allowed site covers the opener; OK stores it.
                               options.txtPBAddAllowedSite.Text = Path.GetTempPath()
                               options.btnPBAddAllowedSite.PerformClick()
                               options.btnOK.PerformClick()
                           End Sub)
            main.mnuPopupBlockedEditOptions.PerformClick()
            main.SelectedBrowser().Navigate(opener)
            ' The allowed popup opens in a new tab, which is selected.
            Assert.Equal(2, main.tcMain.TabCount)
            Assert.Equal("Allowed popup", main.tcMain.SelectedTab.Text)
        Finally
            main.Close()
            Reset()
        End Try
    End Sub

    <Fact()>
    Public Sub RemoveAllEmptiesAScrolledListOfAllowedSites()
        Dim main As frmMain = OpenMain()
        Dim list As ListBox = Nothing
        Try
            Dialogs.Answer(Sub(f)
                               Dim options As frmOptions = CType(f, frmOptions)
                               list = options.lbPBAllowedSites
                               ' Twenty sites make the list scroll; selecting the last one and
                               ' pumping messages scrolls it before Remove All, and the queued Yes
                               ' confirms the removal.
                               For i As Integer = 1 To 20
                                   options.txtPBAddAllowedSite.Text = "site" & i & ".example"
                                   options.btnPBAddAllowedSite.PerformClick()
                               Next
                               list.SelectedIndex = 19
                               Application.DoEvents()
                               options.btnPBRemoveAllAllowedSites.PerformClick()
                               options.btnCancel.PerformClick()
                           End Sub, Dialogs.Click("Yes"))
            main.mnuPopupBlockedEditOptions.PerformClick()
            Assert.Equal(0, list.Items.Count)
            ' The main window must survive removing every item from a scrolled list.
            Assert.False(main.IsDisposed)
        Finally
            main.Close()
            Reset()
        End Try
    End Sub

    <Fact()>
    Public Sub GeckoEngineOpensMozillaTabs()
        ' The engine is chosen before the form is built; the settings file is deleted and
        ' rewritten with that choice before Show.
        tcMod.DefaultEngine = "Gecko"
        Dim main As New frmMain()
        Try
            File.Delete(Settings)
            tcMod.SaveOptions()
            main.Show()
            Assert.True(main.IsBrowserMoz(main.SelectedBrowser()))
            main.btnAddTab.PerformClick()
            Assert.True(main.IsBrowserMoz(main.SelectedBrowser()))
            ' File > Import opens each address in a new tab of the default engine.
            Dim links As String = TempPath(".tln")
            ' An importable file starts with the header line, then one address per line; the
            ' single address gives a third tab.
            File.WriteAllLines(links, {"TC Links File:", PageFile("<title>Gecko page</title>")})
            Dialogs.Answer(Dialogs.FileName(links))
            main.mnuFileImport.PerformClick()
            Assert.Equal(3, main.tcMain.TabCount)
            Assert.True(main.IsBrowserMoz(main.SelectedBrowser()))
            Assert.Equal("Gecko page", main.tcMain.SelectedTab.Text)
            ' A progress of -1 at the end of a load leaves the bar as it is.
            Dim progress As New AxMOZILLACONTROLLib.DWebBrowserEvents2_ProgressChangeEvent()
            progress.progress = -1
            progress.progressMax = 100
            ' The handler is raised directly with progress -1; a ProgressBar throws if given -1 as
            ' its Value, and the bar must stay at 100.
            Dialogs.Raise(main, "WBMoz_ProgressChange", main.SelectedBrowser(), progress)
            Assert.Equal(100, main.pBar.Value)
        Finally
            main.Close()
            Reset()
        End Try
    End Sub
End Class
