' Handles events from Gecko browser controls and manages the form's tabs, popup blocking, the
' downloads popup and update checks. Each browser control carries a BrowserTag in its Tag, and the
' event handlers reach it through sender.Tag to store back/forward, progress and URL state before
' calling UpdateBrowserUIStatus. The shared progress bar, status text and address box change only
' when the sending control is the selected tab's browser, so background tabs update just their own
' state. AddBrowserIETab and AddBrowserMozTab build tabs, attach handlers and navigate home, and
' NewWindow2 reuses them to send popups into a new tab or a new frmMain.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that UpdaterCloseTC can handle its endall event.
    ''' </summary>
    Private WithEvents ucUpdate As UpdateClient

    ''' <summary>
    ''' Runs for every Gecko tab, but the address box and progress bar change only for the visible
    ''' one. The tab's text and icon are set either way.
    ''' </summary>
    Private Sub WBMoz_DocumentComplete(ByVal sender As Object, ByVal e As AxMOZILLACONTROLLib.DWebBrowserEvents2_DocumentCompleteEvent)
        sender.Parent.Text = sender.LocationName
        ' CurrentURL briefly holds the page name here. It is replaced by LocationURL near the end
        ' of this handler.
        sender.Tag.CurrentURL = sender.LocationName
        UpdateFormTitle()
        Dim i As Integer
        If tcMod.EnableWebsiteIcons Then
            'download and add to imagelist, get index here
            i = GetWebsiteIcon(sender.LocationURL)
            ' GetWebsiteIcon returns -1 when no icon is available. The tab then shows the same
            ' image index that AddBrowserMozTab gives a new Gecko tab.
            If i = -1 Then
                sender.Parent.ImageIndex = 67
            Else
                sender.Parent.ImageIndex = i
            End If
        End If
        If BrowserTabSelected() Then
            If SelectedBrowser() Is sender Then
                pBar.Visible = False
                ' The first toolbar button is enabled once the address history holds more than one
                ' entry.
                If cmbURL.Items.Count > 1 Then tbMain.Buttons(0).Enabled = True
                ' FindStringExact ignores case, so a URL that differs from an earlier entry only
                ' in case is not added to the history again.
                Dim j As Integer = cmbURL.FindStringExact(sender.LocationURL)
                If j <> -1 Then
                    cmbURL.Text = sender.LocationURL
                Else
                    cmbURL.Items.Add(sender.LocationURL)
                    cmbURL.Text = sender.LocationURL
                End If
                PicGlobe.Visible = False
            End If
        End If
        ' These refreshes run whether or not the sender is the selected browser.
        SetPBar()
        SetAddyBar()
        SetStatusIcons()
        sender.Tag.CanBack = True
        sender.Tag.CurrentURL = sender.LocationURL
        sender.Tag.ProgressDone = True
        UpdateBrowserUIStatus()
    End Sub
    ''' <summary>
    ''' A popup is opened by setting e.ppDisp to a new control's Application, so the page loads into
    ''' that control. Setting e.cancel stops the popup instead.
    ''' </summary>
    Private Sub WBMoz_NewWindow2(ByVal sender As Object, ByVal e As AxMOZILLACONTROLLib.DWebBrowserEvents2_NewWindow2Event)
        Try
            If AllowPopups Then
                If tcMod.HandlePopupsInNewTabs Then
                    AddBrowserMozTab()
                    e.ppDisp = SelectedBrowser.Application
                    SelectedBrowser.RegisterAsBrowser = True
                Else
                    ' The popup gets its own frmMain. Show is called first so that the window has
                    ' a selected browser before ppDisp is taken from it.
                    Dim frmMainPopupWindow As New frmMain()
                    frmMainPopupWindow.Show()
                    If Not IsBrowserIE(frmMainPopupWindow.SelectedBrowser) Then
                        e.ppDisp = frmMainPopupWindow.SelectedBrowser.Application
                        frmMainPopupWindow.SelectedBrowser.RegisterAsBrowser = True
                    Else
                        ' When the new window's first tab is an IE control, it is swapped for a
                        ' Gecko tab, and ppDisp is then taken from that Gecko tab.
                        frmMainPopupWindow.RemoveCurrentTab()
                        frmMainPopupWindow.AddBrowserMozTab()
                        e.ppDisp = frmMainPopupWindow.SelectedBrowser.Application
                        frmMainPopupWindow.SelectedBrowser.RegisterAsBrowser = True
                    End If
                End If
            Else
                Dim i As Integer
                For i = 0 To tcMod.PopupAllowedSites.Count - 1
                    If sender.LocationUrl.ToLower.IndexOf(tcMod.PopupAllowedSites(i).ToLower) > -1 Then
                        If tcMod.HandlePopupsInNewTabs Then
                            AddBrowserMozTab()
                            e.ppDisp = SelectedBrowser.Application
                            SelectedBrowser.RegisterAsBrowser = True
                        Else
                            Dim frmMainPopupWindow As New frmMain()
                            frmMainPopupWindow.Show()
                            If Not IsBrowserIE(frmMainPopupWindow.SelectedBrowser) Then
                                e.ppDisp = frmMainPopupWindow.SelectedBrowser.Application
                                frmMainPopupWindow.SelectedBrowser.RegisterAsBrowser = True
                            Else
                                frmMainPopupWindow.RemoveCurrentTab()
                                frmMainPopupWindow.AddBrowserMozTab()
                                e.ppDisp = frmMainPopupWindow.SelectedBrowser.Application
                                frmMainPopupWindow.SelectedBrowser.RegisterAsBrowser = True
                            End If
                        End If
                        Exit Sub
                    End If
                Next
                ' Reached only when no allowed entry matched. The popup is cancelled and a notice
                ' icon is shown, which tmrPopupBlocked_Tick hides again.
                e.cancel = True
                Beep()
                pbPopupBlocked.Enabled = True
                pbPopupBlocked.Visible = True
                tmrPopupBlocked.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub WBMoz_ProgressChange(ByVal sender As Object, ByVal e As AxMOZILLACONTROLLib.DWebBrowserEvents2_ProgressChangeEvent)
        ' The values are stored in the tag for every tab, even when the progress bar isn't
        ' touched.
        sender.Tag.ProgressMax = e.progressMax
        sender.Tag.ProgressValue = e.progress
        If BrowserTabSelected() Then
            If SelectedBrowser() Is sender Then
                ' A progress of -1, or one above progressMax, is skipped. Maximum is set before
                ' Value because a ProgressBar throws when Value is outside Minimum..Maximum.
                ' Setting it first lets a larger progress value fit.
                If e.progress >= 0 And e.progress <= e.progressMax Then
                    pBar.Maximum = e.progressMax
                    pBar.Value = e.progress
                End If
            End If
        End If
    End Sub
    Private Sub WBMoz_StatusTextChange(ByVal sender As Object, ByVal e As AxMOZILLACONTROLLib.DWebBrowserEvents2_StatusTextChangeEvent)
        If BrowserTabSelected() Then
            If SelectedBrowser() Is sender Then sbStatus.Text = e.text
        End If
    End Sub
    Private Sub WBMoz_TitleChange(ByVal sender As Object, ByVal e As AxMOZILLACONTROLLib.DWebBrowserEvents2_TitleChangeEvent)
        ' A title change updates only the tab text and form title. The tag's URL is left as it is.
        sender.Parent.Text = sender.LocationName
        UpdateFormTitle()
    End Sub
    Private Sub WBMoz_CommandStateChange(ByVal sender As Object, ByVal e As AxMOZILLACONTROLLib.DWebBrowserEvents2_CommandStateChangeEvent)
        Try
            ' Command IDs follow the browser events. Any error here is swallowed.
            Select Case e.command
                Case SHDocVw.CommandStateChangeConstants.CSC_NAVIGATEBACK 'Can Back
                    sender.Tag.CanBack = e.enable
                Case SHDocVw.CommandStateChangeConstants.CSC_NAVIGATEFORWARD 'Can Forward
                    sender.Tag.CanForward = e.enable
                Case SHDocVw.CommandStateChangeConstants.CSC_UPDATECOMMANDS 'Done
                    sender.Tag.ProgressDone = e.enable
            End Select
            ' Runs after every command-state event, including command IDs not listed above.
            UpdateBrowserUIStatus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DownloadComplete(ByVal DownloadID As Integer, ByVal BytesTransferred As Integer)
        'Show the download pop-up
        downloadPopupPanel.Show()
    End Sub

    Private Sub pbDownloads_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbDownloads.Click
        downloadPopupPanel.Show()
    End Sub

    ''' <summary>
    ''' Creates the popup that DownloadComplete and a click on the downloads icon show. It is
    ''' anchored to that icon with Top placement.
    ''' </summary>
    Private Sub SetDownloadPanel()
        downloadPopupPanel = New PopupPanel(downloadPanel, Me.pbDownloads)
        downloadPopupPanel.HorizontalPlacement = PopupPanel.ePlacement.Top
    End Sub

    Public Sub CheckForUpdates()
        ' Only the three listed results produce a reaction. Any other return value passes without
        ' a message.
        Select Case ucUpdate.CheckForNewVersion("TorbeTor", 31, "TorbeTor")
            Case UpdateClient.versionreturns.minesolder ' there is a newer version online
                ' The update starts only if the user answers Yes.
                If MsgBox("A newer version of TorbeTor is available online.  Close TorbeTor and update?", MsgBoxStyle.YesNo, "Update") = MsgBoxResult.Yes Then ucUpdate.Update("TorbeTor", "TorbeTor") ' allow the update to take place
            Case UpdateClient.versionreturns.minesnewer ' we might be a developer testing an update
                MsgBox("Installed version is newer than latest version on TorbeTor Update Server.", MsgBoxStyle.Information)
            Case UpdateClient.versionreturns.same
                MsgBox("No new TorbeTor updates are available.", MsgBoxStyle.Information)
        End Select
    End Sub

    ''' <summary>
    ''' Closes this form when the update client raises endall.
    ''' </summary>
    Public Sub UpdaterCloseTC() Handles ucUpdate.endall
        Me.Close()
    End Sub
    Private Sub pbPopupBlocked_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbPopupBlocked.Click
        cmPopupBlocked.Show(pbPopupBlocked, New Point(0, 0))
    End Sub
    Private Sub mnuPopupBlockedAllowSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupBlockedAllowSite.Click
        Try
            Dim Site As String = SelectedBrowser.LocationURL.Split("/")(2).ToLower
            ' The entry is added even if the list already holds it.
            tcMod.PopupAllowedSites.Add(Site)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub mnuPopupBlockedAllowSiteRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupBlockedAllowSiteRefresh.Click
        Try
            ' Same host extraction as above. The tab then reloads so that the page can open its
            ' popups again.
            Dim Site As String = SelectedBrowser.LocationURL.Split("/")(2).ToLower
            tcMod.PopupAllowedSites.Add(Site)
            RefreshCurrentTab()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub mnuPopupBlockedEditOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupBlockedEditOptions.Click
        tcMod.frmOptions = New frmOptions(Me)
        ' Opens the options dialog directly on the popup-blocker page. ShowDialog blocks until the
        ' dialog closes.
        tcMod.frmOptions.tcOptions.SelectedTab = tcMod.frmOptions.tbpPopupBlocker
        tcMod.frmOptions.ShowDialog()
    End Sub
    ''' <summary>
    ''' Hides the blocked-popup notice after a single timer interval and stops the timer so that it
    ''' does not fire again.
    ''' </summary>
    Private Sub tmrPopupBlocked_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPopupBlocked.Tick
        pbPopupBlocked.Enabled = False
        pbPopupBlocked.Visible = False
        tmrPopupBlocked.Enabled = False
    End Sub
    Private Sub AddBrowserTab()
        ' Only "IE" and "Gecko" are recognised. Any other DefaultEngine value adds no tab.
        If tcMod.DefaultEngine = "IE" Then
            AddBrowserIETab()
        ElseIf tcMod.DefaultEngine = "Gecko" Then
            AddBrowserMozTab()
        End If
    End Sub
    Private Sub AddBrowserIETab()
        ' The new control is stored in browserIE before the tab is added, and the new tab becomes
        ' the selected one.
        browserIE = New AxSHDocVw.AxWebBrowser
        Dim BrowserIETabPage As New TabPage
        BrowserIETabPage.Text = "New Browser Tab"
        ' The page's Tag holds a type string. The browser control's own Tag holds its BrowserTag
        ' state.
        BrowserIETabPage.Tag = "BrowserIETab"
        BrowserIETabPage.ImageIndex = 66
        BrowserIETabPage.Controls.Add(browserIE)
        browserIE.Dock = DockStyle.Fill
        HandleBrowserIEEvents(browserIE)

        tcMain.TabPages.Add(BrowserIETabPage)
        tcMain.SelectedTab = BrowserIETabPage

        ' With no homepage configured, the control's own GoHome is used. Otherwise the form's
        ' GoHome(browser) navigates to the configured page.
        If tcMod.Homepage = "" Then browserIE.GoHome() Else GoHome(browserIE)
    End Sub
    ''' <summary>
    ''' Gives an IE browser its BrowserTag and the handlers that every IE tab has.
    ''' </summary>
    Private Sub HandleBrowserIEEvents(ByVal browserIE As AxSHDocVw.AxWebBrowser)
        browserIE.Tag = New tcMod.BrowserTag

        AddHandler browserIE.BeforeNavigate2, AddressOf WB_BeforeNavigate2
        AddHandler browserIE.DocumentComplete, AddressOf WB_DocumentComplete
        AddHandler browserIE.NewWindow2, AddressOf WB_NewWindow2
        AddHandler browserIE.ProgressChange, AddressOf WB_ProgressChange
        AddHandler browserIE.SetSecureLockIcon, AddressOf WB_SetSecureLockIcon
        AddHandler browserIE.StatusTextChange, AddressOf WB_StatusTextChange
        AddHandler browserIE.TitleChange, AddressOf WB_TitleChange
        AddHandler browserIE.CommandStateChange, AddressOf WB_CommandStateChange
    End Sub
    Private Sub AddBrowserMozTab()
        browserMoz = New AxMOZILLACONTROLLib.AxMozillaBrowser
        Dim BrowserMozTabPage As New TabPage
        BrowserMozTabPage.Text = "New Browser Tab"
        BrowserMozTabPage.Tag = "BrowserMozTab"
        BrowserMozTabPage.ImageIndex = 67
        BrowserMozTabPage.Controls.Add(browserMoz)
        browserMoz.Dock = DockStyle.Fill
        ' The Gecko handlers read and write this BrowserTag through sender.Tag, so it must be set
        ' before any event can arrive.
        browserMoz.Tag = New tcMod.BrowserTag

        AddHandler browserMoz.BeforeNavigate2, AddressOf WBMoz_BeforeNavigate2
        AddHandler browserMoz.DocumentComplete, AddressOf WBMoz_DocumentComplete
        AddHandler browserMoz.NewWindow2, AddressOf WBMoz_NewWindow2
        AddHandler browserMoz.ProgressChange, AddressOf WBMoz_ProgressChange
        AddHandler browserMoz.StatusTextChange, AddressOf WBMoz_StatusTextChange
        AddHandler browserMoz.TitleChange, AddressOf WBMoz_TitleChange
        AddHandler browserMoz.CommandStateChange, AddressOf WBMoz_CommandStateChange

        tcMain.TabPages.Add(BrowserMozTabPage)
        tcMain.SelectedTab = BrowserMozTabPage

        ' Same homepage choice as for IE tabs.
        If tcMod.Homepage = "" Then browserMoz.GoHome() Else GoHome(browserMoz)
    End Sub
    ''' <summary>
    ''' The download panel tab is added without being selected.
    ''' </summary>
    Private Sub AddDownloadPanelTab()
        Dim newDownloadPanel As New ucDownloadPanel
        Dim DownloadPanelTabPage As New TabPage
        DownloadPanelTabPage.Text = "Download Panel"
        DownloadPanelTabPage.Controls.Add(newDownloadPanel)
        tcMain.TabPages.Add(DownloadPanelTabPage)
    End Sub

    Private Sub AddHTMLEditorTab()
        Dim ucHTMLEditor As New HTMLEditor()
        Dim HTMLEditorTabPage As New TabPage
        HTMLEditorTabPage.Text = "HTML Editor"
        HTMLEditorTabPage.Controls.Add(ucHTMLEditor)
        ucHTMLEditor.Dock = DockStyle.Fill
        HTMLEditorTabPage.Tag = "HTMLEditorTab"
        HTMLEditorTabPage.ImageIndex = 68

        tcMain.TabPages.Add(HTMLEditorTabPage) 'Add new tab page
        tcMain.SelectedTab = HTMLEditorTabPage
    End Sub
    ''' <summary>
    ''' Does nothing when there are no tabs. Otherwise the selected page is removed and the form
    ''' title refreshed.
    ''' </summary>
    Private Sub RemoveCurrentTab()
        If tcMain.TabCount > 0 Then
            tcMain.TabPages.Remove(tcMain.SelectedTab)
            UpdateFormTitle()
        End If
    End Sub
    ''' <summary>
    ''' Keeps only the selected tab. For 5 tabs with index 2 selected, the first loop removes 4 and
    ''' 3, and the second removes 1 and 0. Removing from the end first keeps the indices below the
    ''' selected tab unchanged.
    ''' </summary>
    Private Sub RemoveAllOtherTabs()
        If tcMain.TabCount > 0 Then
            Dim i As Integer
            If tcMain.TabCount - 1 > tcMain.SelectedIndex Then
                For i = tcMain.TabCount - 1 To tcMain.SelectedIndex + 1 Step -1
                    tcMain.TabPages.RemoveAt(i)
                Next
            End If
            If tcMain.SelectedIndex > 0 Then
                ' The loop's start value is fixed when the loop begins. Removing pages in
                ' descending order means that no page still to be removed shifts.
                For i = tcMain.SelectedIndex - 1 To 0 Step -1
                    tcMain.TabPages.RemoveAt(i)
                Next
            End If
            ' Once one tab is left, UpdateTabbedUI is called with both flags True.
            If tcMain.TabCount = 1 Then
                UpdateTabbedUI(True, True)
            End If
        End If
    End Sub
    Private Sub RefreshCurrentTab()
        If BrowserTabSelected() Then
            SelectedBrowser.Refresh2(3)
        End If
    End Sub
    ''' <summary>
    ''' Only tabs that IsBrowserTab reports as browsers are refreshed. Other tabs, such as the HTML
    ''' editor, are skipped.
    ''' </summary>
    Private Sub RefreshAllTabs()
        If tcMain.TabCount > 0 Then
            Dim i As Integer
            For i = 0 To tcMain.TabCount - 1
                If IsBrowserTab(i) Then
                    OpenedBrowser(i).Refresh2(3)
                End If
            Next
        End If
    End Sub
    Private Sub SaveCurrentTab()
        ExecSelectedBrowser(SHDocVw.OLECMDID.OLECMDID_SAVEAS)
    End Sub
    ''' <summary>
    ''' Each browser tab opens its own Save As prompt, one after another in tab order.
    ''' </summary>
    Private Sub SaveAllTabs()
        For i As Integer = 0 To tcMain.TabCount - 1
            If IsBrowserTab(i) Then OpenedBrowser(i).ExecWB(SHDocVw.OLECMDID.OLECMDID_SAVEAS, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        Next
    End Sub
    Private Sub SaveCurrentTabURL()
        Dim svfdDocumentURL As New SaveFileDialog
        svfdDocumentURL.Title = "Save Tab URL..."
        svfdDocumentURL.Filter = "TC Links File (*.tln)|*.tln|Text file (*.txt)|*.txt"
        If svfdDocumentURL.ShowDialog() = DialogResult.OK Then
            ' The StreamWriter replaces any existing file. The file holds a header line followed
            ' by the selected browser's URL.
            Dim sw As New StreamWriter(svfdDocumentURL.FileName)
            sw.Write("TC Links File:" & vbCrLf & SelectedBrowser.LocationURL)
            sw.Close()
        End If
    End Sub
End Class
