Imports System.IO
Imports System.IO.Directory
Imports System.Xml
Imports HTMLEditor
Imports SHDocVw
Imports DownloaderLibrary
Imports AxSHDocVw
Imports AxMOZILLACONTROLLib
Imports MOZILLACONTROLLib
Imports CP.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Drawing.Design
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ControlChars
Imports System.Web
Imports System.Web.HttpUtility

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub WB_DocumentComplete(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_DocumentCompleteEvent)
        Dim iCount As Integer
        Dim iIcon As Integer


        ' sender is late-bound. Its Parent must be the tab page and its Tag the per-tab state
        ' object, otherwise these lines fail at run time.
        sender.Parent.Text = sender.LocationName
        sender.Tag.CurrentURL = sender.LocationName

        UpdateFormTitle()


        If tcMod.EnableWebsiteIcons = True Then
            iIcon = GetWebsiteIcon(sender.LocationURL)
            ' GetWebsiteIcon returns -1 when no icon is found, and the tab then falls back to
            ' fixed image index 66.
            If iIcon <> -1 Then
                sender.Parent.ImageIndex = iIcon
            Else
                sender.Parent.ImageIndex = 66
            End If

        End If

        ' Events from background tabs only update their own Tag. The shared toolbar, address bar
        ' and status widgets follow the selected tab alone.
        If BrowserTabSelected() = True Then
            If SelectedBrowser() Is sender Then
                pBar.Visible = False

                ' The first toolbar button is enabled only once the address list holds more than
                ' one entry.
                If cmbURL.Items.Count > 1 Then
                    tbMain.Buttons(0).Enabled = True
                End If

                ' An existing entry is reused rather than added again, so each URL appears in the
                ' address list only once.
                iCount = cmbURL.FindStringExact(sender.LocationURL)

                If iCount <> -1 Then
                    cmbURL.Text = sender.LocationURL
                Else
                    cmbURL.Items.Add(sender.LocationURL)
                    cmbURL.Text = sender.LocationURL
                End If
                PicGlobe.Visible = False
            End If
        End If

        SetPBar()
        SetAddyBar()
        SetStatusIcons()

        ' The per-tab state is kept on the control's Tag so that background tabs stay current.
        ' CanBack is forced on here whatever CommandStateChange last reported.
        sender.Tag.CanBack = True
        ' This replaces the LocationName written to CurrentURL above, so the stored value ends up
        ' as the URL.
        sender.Tag.CurrentURL = sender.LocationURL
        sender.Tag.ProgressDone = True

        UpdateBrowserUIStatus()

    End Sub

    Private Sub WB_ProgressChange(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_ProgressChangeEvent)
        ' The values are stored even for background tabs, so the bar can be restored when the tab
        ' is selected.
        sender.Tag.ProgressMax = e.progressMax
        sender.Tag.ProgressValue = e.progress

        If BrowserTabSelected() = True Then
            If SelectedBrowser() Is sender Then
                ' A progress of -1, or one above progressMax, is skipped. Setting Value outside
                ' Minimum..Maximum throws. Maximum is set before Value so that a larger value
                ' fits.
                If e.progress >= 0 And e.progress <= e.progressMax Then
                    pBar.Maximum = e.progressMax
                    pBar.Value = e.progress
                End If
            End If
        End If
    End Sub

    Private Sub WB_SetSecureLockIcon(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_SetSecureLockIconEvent)
        sender.Tag.SecureLockIcon = e.secureLockIcon

        ' With no browser tab selected, the lock icon is cleared. With a different browser
        ' selected, it is left unchanged.
        If (BrowserTabSelected()) Then
            If (SelectedBrowser() Is sender) Then
                SetSecureLockIcon(e.secureLockIcon)
            End If
        Else
            sbSecure.Icon = Nothing
        End If

    End Sub

    Private Sub WB_StatusTextChange(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_StatusTextChangeEvent)
        If BrowserTabSelected() = True Then
            If SelectedBrowser() Is sender Then
                sbStatus.Text = e.text
            End If
        End If
    End Sub

    Private Sub WB_TitleChange(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_TitleChangeEvent)
        sender.Parent.Text = sender.LocationName

        UpdateFormTitle()

    End Sub

    Private Sub WB_CommandStateChange(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_CommandStateChangeEvent)
        Try
            Select Case e.command
                Case CommandStateChangeConstants.CSC_NAVIGATEBACK 'back
                    sender.Tag.CanBack = e.enable
                Case CommandStateChangeConstants.CSC_NAVIGATEFORWARD 'forward
                    sender.Tag.CanForward = e.enable
                ' The enable flag of CSC_UPDATECOMMANDS is stored as ProgressDone.
                Case CommandStateChangeConstants.CSC_UPDATECOMMANDS 'reload
                    sender.Tag.ProgressDone = e.enable
            End Select
            UpdateBrowserUIStatus()
        Catch err As Exception
            tcMod.ErrorLogAdd(err.ToString)
        End Try
    End Sub

    Private Sub SetSecureLockIcon(ByVal secureLockIcon As Integer)
        Try
            Dim bmpLock As System.Drawing.Bitmap
            Dim icoLock As System.Drawing.Icon
            ' Levels 0 to 6 each get an icon and tooltip, with 3 to 6 sharing image 9. Any other
            ' value leaves the panel as it was.
            Select Case secureLockIcon
                Case 0
                    bmpLock = New System.Drawing.Bitmap(ilImages.Images(8))
                    icoLock = System.Drawing.Icon.FromHandle(bmpLock.GetHicon())
                    sbSecure.Icon = icoLock
                    sbSecure.ToolTipText = "No Security"
                Case 1
                    bmpLock = New System.Drawing.Bitmap(ilImages.Images(13))
                    icoLock = System.Drawing.Icon.FromHandle(bmpLock.GetHicon())
                    sbSecure.Icon = icoLock
                    sbSecure.ToolTipText = "Mixed Security"
                Case 2
                    bmpLock = New System.Drawing.Bitmap(ilImages.Images(14))
                    icoLock = System.Drawing.Icon.FromHandle(bmpLock.GetHicon())
                    sbSecure.Icon = icoLock
                    sbSecure.ToolTipText = "Unknown Security"
                Case 3
                    bmpLock = New System.Drawing.Bitmap(ilImages.Images(9))
                    icoLock = System.Drawing.Icon.FromHandle(bmpLock.GetHicon())
                    sbSecure.Icon = icoLock
                    sbSecure.ToolTipText = "40Bit Security"
                Case 4
                    bmpLock = New System.Drawing.Bitmap(ilImages.Images(9))
                    icoLock = System.Drawing.Icon.FromHandle(bmpLock.GetHicon())
                    sbSecure.Icon = icoLock
                    sbSecure.ToolTipText = "56Bit Security"
                Case 5
                    bmpLock = New System.Drawing.Bitmap(ilImages.Images(9))
                    icoLock = System.Drawing.Icon.FromHandle(bmpLock.GetHicon())
                    sbSecure.Icon = icoLock
                    sbSecure.ToolTipText = "Fortezza Security"
                Case 6
                    bmpLock = New System.Drawing.Bitmap(ilImages.Images(9))
                    icoLock = System.Drawing.Icon.FromHandle(bmpLock.GetHicon())
                    sbSecure.Icon = icoLock
                    sbSecure.ToolTipText = "128Bit Security"
            End Select
        Catch err As Exception
            tcMod.ErrorLogAdd(err.ToString)
        End Try
    End Sub

    Private Sub GoHome(ByRef Browser As Object)
        If IsBrowserIE(Browser) Then
            GoHomeIE(Browser)
        Else
            GoHomeMoz(Browser)
        End If
    End Sub

    Private Sub GoHomeIE(ByRef Browser As AxSHDocVw.AxWebBrowser)
        ' An empty Homepage falls back to the control's own home page.
        If tcMod.Homepage = "" Then
            Browser.GoHome()
        Else
            Browser.Navigate(tcMod.Homepage)
        End If
    End Sub

    Private Sub GoHomeMoz(ByRef Browser As AxMOZILLACONTROLLib.AxMozillaBrowser)
        If tcMod.Homepage = "" Then
            Browser.GoHome()
        Else
            Browser.Navigate(tcMod.Homepage)
        End If
    End Sub

    Private Sub WebSearch(ByVal inputTerm As String)
        Dim searchHome As String
        Dim searchURL As String

        ' SearchPage is matched exactly and case-sensitively against these names.
        Select Case tcMod.SearchPage
            Case "google"
                searchURL = "http://www.google.com/search?q="
                searchHome = "http://www.google.com"
            Case "googleimage"
                searchURL = "http://images.google.com/images?q="
                searchHome = "http://image.google.com"
            Case "msn"
                searchURL = "http://search.msn.com/results.aspx?q="
                searchHome = "http://search.msn.com"
            Case "yahoo"
                searchURL = "http://search.yahoo.com/search?p="
                searchHome = "http://search.yahoo.com"
            Case "dictionary.com"
                searchURL = "http://dictionary.reference.com/search?q="
                searchHome = "http://dictionary.reference.com/"
            Case "thesaurus.com"
                searchURL = "http://thesaurus.reference.com/search?q="
                searchHome = "http://thesaurus.reference.com/search?q="
        End Select

        ' The search box text decides between the results page and the engine's home page, not
        ' inputTerm. inputTerm is appended as given, so any URL encoding must be done by the
        ' caller.
        If cmbSearch.Text <> "" Then
            Try
                NavigateTab(searchURL & inputTerm)
            Catch err As Exception
                tcMod.ErrorLogAdd(err.ToString)
            End Try
        Else
            Try
                NavigateTab(searchHome)
            Catch err As Exception
                tcMod.ErrorLogAdd(err.ToString)
            End Try
        End If
    End Sub

    Private Sub WBMoz_BeforeNavigate2(ByVal sender As Object, ByVal e As AxMOZILLACONTROLLib.DWebBrowserEvents2_BeforeNavigate2Event)
        Try

            If BrowserTabSelected() = True Then
                If SelectedBrowser() Is sender Then
                    pBar.Visible = True
                    PicGlobe.Visible = True
                End If
            End If

            'See if the incoming URL is an RSS feed or not, and if we want to offer to create a new RSS feed subscription or not.
            If tcMod.PromptRSSAddFeed = True Then
                ' Only the end of the URL is checked, case-insensitively, so a feed URL followed
                ' by a query string is not offered.
                If e.uRL.ToLower.EndsWith(".xml") Or e.uRL.ToLower.EndsWith(".rss") Then
                    Select Case MsgBox("Add XML file (" & e.uRL & ") as new RSS News feed?", vbYesNoCancel, "Add as RSS feed?")
                        ' The dialog is modal, so the navigation stays pending until it closes,
                        ' and it is then cancelled.
                        Case MsgBoxResult.Yes 'Positive response, open the RSS feed dialog instead of navigating.
                            Dim dRSS As New frmRSSDialog(Me)
                            dRSS.txtURL.Text = e.uRL
                            dRSS.ShowDialog()
                            e.cancel = True
                        Case MsgBoxResult.No 'Do not do anything, just let it navigate to the file.
                            e.cancel = False
                        Case MsgBoxResult.Cancel 'Do not process the URL, cancel the navigation.
                            e.cancel = True
                        Case Else
                            'do nothing.
                    End Select
                End If
            End If

            ' This also runs when the navigation was cancelled above, so CurrentURL holds the
            ' requested URL, not the page still shown.
            sender.Tag.CurrentURL = e.uRL
            sender.Tag.ProgressDone = False
        Catch err As Exception
            tcMod.ErrorLogAdd(err.ToString)
        End Try
    End Sub

    Private Sub WB_NewWindow2(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_NewWindow2Event)
        Try
            Dim nFrm As frmMain

            Dim x As Integer

            ' AllowPopups is checked before the allow-list, so when it is true the allow-list is
            ' never consulted.
            If AllowPopups = True Then 'The global override, just allows everything, and ignores the setting entirely.
                If tcMod.HandlePopupsInNewTabs = True Then
                    AddBrowserIETab() 'add an IE tab
                    ' This relies on AddBrowserIETab leaving the new tab selected. Otherwise the
                    ' pop-up would load into whichever tab is selected.
                    e.ppDisp = SelectedBrowser().Application 'the new ie tab's application control is set as the new window's application control
                    SelectedBrowser().RegisterAsBrowser = True 'the new ie tab's boolean of whether to register it b/c it's not a popup is set to true here or it creates a stack overflow exception!
                Else
                    nFrm = New frmMain
                    nFrm.Show() 'the already created new window is shown here
                    ' The pop-up is always handed to an IE control. If the new window opened with
                    ' a Mozilla tab, that tab is replaced with an IE tab before ppDisp is
                    ' assigned.
                    If IsBrowserIE(nFrm.SelectedBrowser) Then 'if the new form is an IE tab
                        e.ppDisp = nFrm.SelectedBrowser.Application 'the new window's application control is set as the new window's application control
                        nFrm.SelectedBrowser.RegisterAsBrowser = True 'the new window's boolean of whether to register it b/c it's not a popup is set to true here to prevent any errors.
                    Else 'the new form selected tab is a moz tab
                        nFrm.RemoveCurrentTab()
                        nFrm.AddBrowserIETab() 'add an IE tab
                        e.ppDisp = nFrm.SelectedBrowser.Application 'the new window's application control is set as the new window's application control
                        nFrm.SelectedBrowser.RegisterAsBrowser = True 'the new window's boolean of whether to register it b/c it's not a popup is set to true here to prevent any errors.
                    End If
                End If
            Else
                'do normal option stuff
                For x = 0 To tcMod.PopupAllowedSites.Count - 1
                    ' Allow-list entries match as case-insensitive substrings anywhere in the
                    ' opener's URL, including path and query. An empty entry matches every site,
                    ' because IndexOf of an empty string returns 0.
                    If sender.LocationUrl.ToLower.IndexOf(tcMod.PopupAllowedSites(x).ToLower) > -1 Then 'if the site is whitelisted to have popups
                        If tcMod.HandlePopupsInNewTabs = True Then
                            AddBrowserIETab() 'add an IE tab
                            e.ppDisp = SelectedBrowser().Application 'the new ie tab's application control is set as the new window's application control
                            SelectedBrowser().RegisterAsBrowser = True 'the new ie tab's boolean of whether to register it b/c it's not a popup is set to true here or it creates a stack overflow exception!
                        Else
                            nFrm = New frmMain
                            nFrm.Show() 'the already created new window is shown here
                            If IsBrowserIE(nFrm.SelectedBrowser) Then 'if the new form is an IE tab
                                e.ppDisp = nFrm.SelectedBrowser.Application 'the new window's application control is set as the new window's application control
                                nFrm.SelectedBrowser.RegisterAsBrowser = True 'the new window's boolean of whether to register it b/c it's not a popup is set to true here to prevent any errors.
                            Else 'the new form selected tab is a moz tab
                                nFrm.RemoveCurrentTab()
                                nFrm.AddBrowserIETab() 'add an IE tab
                                e.ppDisp = nFrm.SelectedBrowser.Application 'the new window's application control is set as the new window's application control
                                nFrm.SelectedBrowser.RegisterAsBrowser = True 'the new window's boolean of whether to register it b/c it's not a popup is set to true here to prevent any errors.
                            End If
                        End If
                        ' The first matching entry handles the pop-up, and the remaining entries
                        ' are not checked.
                        Exit Sub 'exit the sub as there's nothing to do anymore, we've already handled it.
                    End If
                Next
                ' No allow-list entry matched, so the pop-up is cancelled and the blocked
                ' indicator and its timer are switched on.
                e.cancel = True

                Beep()
                pbPopupBlocked.Enabled = True
                pbPopupBlocked.Visible = True
                tmrPopupBlocked.Enabled = True
                Exit Sub
            End If
            ' This is only reached through the AllowPopups branch, because the allow-list path and
            ' the blocked path both exit early.
            sender.Tag.CurrentURL = sender.LocationURL
        Catch err As Exception
            tcMod.ErrorLogAdd(err.ToString)
        End Try
    End Sub

End Class
