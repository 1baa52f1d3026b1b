' Runs the tabbed browser window's navigation, tab housekeeping, favicon lookup, RSS reader and
' status timer. Typed text is checked against the command-alias table first; anything else goes
' into a browser tab. A page counts as a browser tab by its Tag string, and its browser control is
' expected as the page's first control. SelectedBrowser and OpenedBrowser return that control as a
' late-bound Object, so one code path drives both browser control types. Changing tabs refreshes
' the title, toolbar, progress bar and tab strip from the BrowserTag kept on the selected browser.
' RSS items live in the item DataSet and are paged through the form's BindingContext.
Imports System.Web
Imports System.Web.Mail
Imports System.Drawing.Design
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " My Variables "
    'Media
    'Browser
#End Region

#Region " Title/Status Bars "
    ''' <summary>
    ''' Writes a header line, then one LocationURL line per browser tab in tab order. Non-browser
    ''' tabs are skipped, so three tabs with two browsers give the header plus two URL lines.
    ''' </summary>
    Private Sub SaveAllTabURLs()
        Dim fsave As New SaveFileDialog()
        fsave.Title = "Save Tab URL..."
        fsave.Filter = "TC Links File (*.tln)|*.tln|Text file (*.txt)|*.txt"
        ' Cancelling writes no file.
        If fsave.ShowDialog() = DialogResult.OK Then
            ' This StreamWriter constructor overwrites an existing file rather than appending to
            ' it.
            Dim fio As New StreamWriter(fsave.FileName)

            ' The whole text is built in memory and written with a single Write call.
            Dim Urls As String = "TC Links File:" & vbNewLine
            If tcMain.TabCount > 0 Then
                For i As Integer = 0 To tcMain.TabCount - 1
                    If IsBrowserTab(i) Then
                        Urls = Urls & OpenedBrowser(i).LocationURL & vbNewLine
                    End If
                Next
            End If
            fio.Write(Urls)

            ' Close flushes the buffered text to disk and releases the file.
            fio.Close()
        End If
    End Sub
#End Region


    Private Sub btnAddTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTab.Click
        AddBrowserTab()
    End Sub

    Private Sub btnRemoveTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveTab.Click
        RemoveCurrentTab()
    End Sub

#Region " Navigation Settings "
    ''' <summary>
    ''' Aliases are resolved before anything reaches a browser. The selected tab is reused only when
    ''' its Tag exactly equals one of the two browser tags; otherwise a new tab is opened. This is
    ''' an equality test, unlike IsBrowserTab's prefix test.
    ''' </summary>
    Private Sub NavigateTab(ByVal URL As String)
        If IsCommandAlias(URL) Then
            RunCommandAlias(URL)
            Exit Sub
        End If
        If tcMain.TabCount > 0 Then
            If tcMain.SelectedTab.Tag = "BrowserIETab" Or tcMain.SelectedTab.Tag = "BrowserMozTab" Then
                SelectedBrowser.Navigate(URL)
                SelectedBrowser.Focus()
            Else
                ' The Navigate call below goes to whatever SelectedBrowser returns after
                ' AddBrowserTab, so it relies on the new tab being the selected one.
                AddBrowserTab()
                SelectedBrowser.Navigate(URL)
                SelectedBrowser.Focus()
            End If
        Else
            AddBrowserTab()
            SelectedBrowser.Navigate(URL)
            SelectedBrowser.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same as NavigateTab, except non-alias text always gets a fresh tab, even when a browser tab
    ''' is already selected.
    ''' </summary>
    Private Sub NavigateNewTab(ByVal URL As String)
        If IsCommandAlias(URL) Then
            RunCommandAlias(URL)
            Exit Sub
        End If
        AddBrowserTab()
        SelectedBrowser.Navigate(URL)
        SelectedBrowser.Focus()
    End Sub

    Private Sub NavigateNewWindow(ByVal URL As String)
        ' The URL is handed to the new window's own NavigateTab after Show. Alias lookup and tab
        ' creation therefore use that window's controls, not this one's.
        Dim Win As New frmMain()
        Win.Show()
        Win.NavigateTab(URL)
    End Sub
#End Region

#Region " UI stuff "
    Public Sub UpdateTabbedUI(Optional ByVal ShowTabbedUI As Boolean = True, Optional ByVal ShowTabbedUIControls As Boolean = True)
        ' The ShowTabbedUIforSingleTab setting forces the tab strip on. Without it, the strip
        ' shows only when there are two or more pages, and the add/remove buttons stay visible in
        ' both cases.
        If tcMod.ShowTabbedUIforSingleTab = True Then
            ShowTabbedUI = True
            ShowTabbedUIControls = True
        Else
            If tcMain.TabPages.Count > 1 Then
                ShowTabbedUI = True
                ShowTabbedUIControls = True
            Else
                ShowTabbedUI = False
                ShowTabbedUIControls = True
            End If
        End If

        If ShowTabbedUI = True Then
            Me.SuspendLayout()
            tcMain.Dock = DockStyle.Fill
            tcMod.TabbedUIEnabled = True
            Me.ResumeLayout()
        Else
            Me.SuspendLayout()
            tcMod.TabbedUIEnabled = False
            tcMain.Dock = DockStyle.None
            ' With docking off, the tab control is pushed 22 pixels up and 2 left, so its header
            ' row sits outside the visible area while its page content fills the space.
            tcMain.Top = -22
            ' Example: form height 600, toolbar 40, address bar 25 and status bar 20 give 600 - 22
            ' - 4 - 40 - 25 - 20 = 489.
            tcMain.Height = Me.Height - 22 - 4 - tbMain.Height - tbAddressBar.Height - sbMain.Height
            tcMain.Left = -2
            ' The width leaves room for the sidebar to the right of the tab control.
            tcMain.Width = Me.Width - tcSidebar.Width - 2
            Me.ResumeLayout()
        End If

        If ShowTabbedUIControls = True Then
            btnAddTab.Visible = True
            btnRemoveTab.Visible = True
        Else
            btnAddTab.Visible = False
            btnRemoveTab.Visible = False
        End If
    End Sub

    Private Sub UpdateFormTitle()
        If tcMain.TabCount > 0 Then
            ' A tab still showing the placeholder text "New Browser Tab" leaves the bare title
            ' instead of prefixing it.
            If tcMain.SelectedTab.Text <> "New Browser Tab" Then
                Me.Text = tcMain.SelectedTab.Text & " - TorbeTor"
            Else
                Me.Text = "TorbeTor"
            End If
        Else
            Me.Text = "TorbeTor"
        End If
    End Sub

    ''' <summary>
    ''' The toolbar, URL box, progress and lock icon are filled from the BrowserTag stored in the
    ''' browser control's Tag. They show whatever values were last written there, not values queried
    ''' from the control.
    ''' </summary>
    Private Sub UpdateBrowserUIStatus()
        Try
            If BrowserTabSelected() Then
                Dim BTag As tcMod.BrowserTag
                BTag = SelectedBrowser.Tag

                tbBack.Enabled = BTag.CanBack
                tbForward.Enabled = BTag.CanForward

                cmbURL.Text = BTag.CurrentURL

                PicGlobe.Visible = Not BTag.ProgressDone
                pBar.Visible = Not BTag.ProgressDone

                ' Maximum is set before Value so the new value falls inside the range. An
                ' out-of-range Value makes ProgressBar throw, which lands in the empty Catch
                ' below.
                pBar.Maximum = BTag.ProgressMax
                pBar.Value = BTag.ProgressValue

                SetSecureLockIcon(BTag.SecureLockIcon)
            Else
                tbBack.Enabled = False
                tbForward.Enabled = False

                PicGlobe.Visible = False
                pBar.Visible = False
                pBar.Value = 0 'Make sure that it goes all the way back in it's animation (back to 0)
                sbStatus.Text = ""
                sbSecure.Icon = Nothing
            End If
        Catch ex As Exception
            'Just incase the new browser's tag is deleted.
        End Try
    End Sub

    ''' <summary>
    ''' Title and browser state are refreshed before the tab strip layout, then the progress,
    ''' address and status-icon helpers run for the new selection.
    ''' </summary>
    Private Sub tcMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcMain.SelectedIndexChanged
        UpdateFormTitle()
        UpdateBrowserUIStatus()
        UpdateTabbedUI()
        SetPBar()
        SetAddyBar()
        SetStatusIcons()
    End Sub

    Private Sub mnuTCMainNewTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTCMainNewTab.Click
        AddBrowserTab()
    End Sub

    Private Sub mnuTCMainRefreshTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTCMainRefreshTab.Click
        RefreshCurrentTab()
    End Sub

    Private Sub mnuTCMainRefreshAllTabs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTCMainRefreshAllTabs.Click
        RefreshAllTabs()
    End Sub

    Private Sub mnuTCMainCloseAllOtherTabs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTCMainCloseAllOtherTabs.Click
        RemoveAllOtherTabs()
    End Sub

    Private Sub mnuTCMainCloseTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTCMainCloseTab.Click
        RemoveCurrentTab()
    End Sub

    Private Sub mnuTCMainSaveCurrentTabURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTCMainSaveCurrentTabURL.Click
        SaveCurrentTabURL()
    End Sub

    Private Sub mnuTCMainSaveCurrentTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTCMainSaveCurrentTab.Click
        SaveCurrentTab()
    End Sub

    Private Sub mnuTCMainSaveAllTabURLs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTCMainSaveAllTabURLs.Click
        SaveAllTabURLs()
    End Sub

    Private Sub mnuTCMainSaveAllTabs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTCMainSaveAllTabs.Click
        SaveAllTabs()
    End Sub

#End Region

#Region " Multi Threading Web Browsing "
    ''' <summary>
    ''' Late-bound StartsWith on Tag means every page needs a string Tag. A page whose Tag is
    ''' Nothing makes this throw instead of returning False.
    ''' </summary>
    Public Function IsBrowserTab(ByVal TabIndex As Integer) As Boolean
        If tcMain.TabPages(TabIndex).Tag.StartsWith("BrowserIETab") Or tcMain.TabPages(TabIndex).Tag.StartsWith("BrowserMozTab") Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function BrowserTabSelected() As Boolean
        ' The TabCount guard keeps SelectedIndex from being -1 when it is passed to IsBrowserTab.
        If tcMain.TabCount > 0 Then
            If IsBrowserTab(tcMain.SelectedIndex) Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns Nothing when no browser tab is selected or the page has no controls. The function
    ''' then ends without a Return and the swallowed exception leaves the default.
    ''' </summary>
    Public Function SelectedBrowser() As Object
        If BrowserTabSelected() Then
            Try
                Return tcMain.SelectedTab.Controls(0)
            Catch ex As Exception
            End Try
        End If
    End Function

    ''' <summary>
    ''' Same lookup as SelectedBrowser, for any page index; it returns Nothing for non-browser pages
    ''' or pages without controls.
    ''' </summary>
    Public Function OpenedBrowser(ByVal TabIndex As Integer) As Object
        If IsBrowserTab(TabIndex) Then
            Try
                Return tcMain.TabPages(TabIndex).Controls(0)
            Catch ex As Exception
            End Try
        End If
    End Function

    ''' <summary>
    ''' Identifies the control by comparing its runtime type's full name as text. A Nothing argument
    ''' throws inside the Try, and the function returns its default False.
    ''' </summary>
    Public Function IsBrowserIE(ByRef Browser As Object) As Boolean
        Try
            If Browser.GetType().ToString() = "AxSHDocVw.AxWebBrowser" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same type-name test as IsBrowserIE, for the other browser control type.
    ''' </summary>
    Public Function IsBrowserMoz(ByRef Browser As Object) As Boolean
        Try
            If Browser.GetType().ToString() = "AxMOZILLACONTROLLib.AxMozillaBrowser" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception

        End Try
    End Function
#End Region

#Region "Command Aliases"
    Private Function IsCommandAlias(ByVal Text As String) As Boolean
        ' With an empty alias table the loop never runs, and all text is treated as a normal
        ' address.
        For i As Integer = 0 To CommandAliasTbl.Rows.Count - 1
            ' The text's first word must equal the base, case-insensitively, and the first
            ' matching row wins. A base of "g" claims "g cats" but not "google.com".
            If Text.ToLower.Split(" ")(0) = CommandAliasTbl.Rows(i)("CommandBase").ToLower Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' If no row matches, CommandI keeps its default 0 and row 0 runs. Both navigation callers
    ''' check IsCommandAlias first, so a matching row exists.
    ''' </summary>
    Private Sub RunCommandAlias(ByVal Command As String)
        Dim Base As String = Command.Split(" ")(0)
        ' Options is the text after the first space, e.g. "wiki cats" gives Base "wiki" and
        ' Options "cats". Input with no space gives empty Options.
        Dim Options As String = If(Command.Contains(" "), Command.Substring(Command.IndexOf(" ") + 1), "")

        Dim Link As String

        Dim CommandI As Integer
        ' Uses the same lower-cased first-word test as IsCommandAlias, so both find the same first
        ' matching row.
        For i As Integer = 0 To CommandAliasTbl.Rows.Count - 1
            If Base.ToLower = CommandAliasTbl.Rows(i)("CommandBase").ToLower Then
                CommandI = i
                Exit For
            End If
        Next

        With CommandAliasTbl.Rows(CommandI)
            ' LinkFromCmdArgument True means the typed options replace the stored link.
            Select Case .Item(AliasFields.LinkType)
                ' The stored link, not the typed options, decides between a new tab and the
                ' current one. A stored link "NewTab:X" opens X in a new tab. The result goes back
                ' through the Navigate methods, so a link that is itself an alias is resolved
                ' again.
                Case LinkType.web
                    If .Item(AliasFields.LinkFromCmdArgument) = True Then
                        Link = Options
                    Else
                        Link = .Item(AliasFields.Link).Replace("NewTab:", "")
                    End If
                    If .Item(AliasFields.Link).StartsWith("NewTab") Then
                        NavigateNewTab(Link)
                    Else
                        NavigateTab(Link)
                    End If
                ' System links go through RunSystemLink, which asks for confirmation before
                ' starting anything.
                Case LinkType.system
                    If .Item(AliasFields.LinkFromCmdArgument) = True Then
                        Link = Options
                    Else
                        Link = .Item(AliasFields.Link)
                    End If
                    RunSystemLink(Link)
                Case LinkType.browser
                    ' A throwaway ToolBarButton carries the stored link as its Tag, and the
                    ' toolbar click handler is called directly. The alias therefore acts like a
                    ' toolbar button with that Tag; typed options are not used.
                    Dim TB As New ToolBarButton()
                    TB.Tag = CommandAliasTbl.Rows(CommandI).Item(AliasFields.Link)
                    Dim TBC As New System.Windows.Forms.ToolBarButtonClickEventArgs(TB)
                    tbMain_ButtonClick(Me, TBC)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Asks, then starts the program or file that a system link names.
    ''' </summary>
    Private Sub RunSystemLink(ByVal Link As String)
        ' Only a Yes answer starts the process; No does nothing.
        Select Case MsgBox("Are you sure you want to run " & Link & "?", MsgBoxStyle.YesNo, "Run " & Link & "?")
            Case MsgBoxResult.Yes
                Const ErrorSystemCannotFindFile As Integer = 2
                Const ErrorAccessDenied As Integer = 5
                Try
                    Process.Start(Link)
                Catch ex As System.ComponentModel.Win32Exception
                    ' Native error codes 2 and 5 get a message box, and other codes are silent.
                    ' Every Win32Exception is logged, and exceptions of other types are not caught
                    ' here.
                    Select Case ex.NativeErrorCode
                        Case ErrorSystemCannotFindFile
                            MsgBox(ex.Message & ".  Check the path.")
                        Case ErrorAccessDenied
                            MsgBox(ex.Message & ".  You do not have permission to print this file.")
                        Case Else
                            'Do nothing
                    End Select
                    tcMod.ErrorLogAdd(ex.ToString())
                End Try
        End Select
    End Sub
#End Region

#Region " Website Favicon "
    Private Function GetWebsiteIcon(ByVal URL As String) As Integer
        Dim ico As New Net.WebClient()
        Dim hostName As String = URL.Replace("http://", "").Split("/").GetValue(0)
        Try
            Dim icoBytes() As Byte = ico.DownloadData("http://" & hostName & "/favicon.ico")
            ' The downloaded bytes are copied into a stream and rewound so the Bitmap decoder
            ' reads from the first byte.
            Dim memoryStream As New MemoryStream(icoBytes.Length)
            memoryStream.Write(icoBytes, 0, icoBytes.Length)
            memoryStream.Position = 0
            Dim bitmapICO As New Bitmap(memoryStream)
            ' Only images at index 72 and above are compared; entries below that are never
            ' returned as a match.
            If ilImages.Images.Count > 72 Then
                For i As Integer = 72 To ilImages.Images.Count - 1
                    Dim testICO As Bitmap = ilImages.Images(i)
                    ' Only same-size images are compared, pixel by pixel on ARGB values. Exit For
                    ' leaves just the y loop, but goodResult stays False, so a mismatch still
                    ' rejects the candidate.
                    If bitmapICO.Width = testICO.Width And bitmapICO.Height = testICO.Height Then
                        Dim goodResult As Boolean = True
                        For x As Integer = 0 To bitmapICO.Width - 1
                            For y As Integer = 0 To bitmapICO.Height - 1
                                Dim px1 As System.Drawing.Color = bitmapICO.GetPixel(x, y)
                                Dim px2 As System.Drawing.Color = testICO.GetPixel(x, y)
                                If px1.ToArgb() <> px2.ToArgb() Then
                                    goodResult = False
                                    Exit For
                                End If
                            Next
                        Next
                        If goodResult Then
                            Return i
                        End If
                    End If
                Next
            End If
            ' With no match, the icon is appended, so its index is the new Count - 1.
            ilImages.Images.Add(New Bitmap(memoryStream))
            Return ilImages.Images.Count - 1
        Catch ex As Exception
            ' A failed download, an undecodable image or a failed comparison all give -1, and
            ' nothing is added to the list.
            Return -1
        End Try
    End Function
#End Region

#Region " RSS Feed "
    ''' <summary>
    ''' Loads the feed list from XmlRss.xml in the startup folder, schema included. If the file is
    ''' missing, the just-cleared DataSet is written out to create it. The item DataSet is then
    ''' filled from a row's Rss_URL, and errors are only logged.
    ''' </summary>
    Private Sub RSSLoad()
        XmlRssDS.Clear()
        Try
            If File.Exists(Application.StartupPath & "\XmlRss.xml") Then
                XmlRssDS.ReadXml(Application.StartupPath & "\XmlRss.xml", XmlReadMode.ReadSchema)
                item.Clear()
                ' Appending "" turns the Rss_URL cell into a String for ReadXml.
                item.ReadXml(XmlRssDS.Tables("Rsses").Rows(cmbRss.SelectedIndex)("Rss_URL") & "")
                UpdateRSSPositionLabel()
            Else
                XmlRssDS.WriteXml(Application.StartupPath & "\XmlRss.xml", XmlWriteMode.WriteSchema)
            End If
            item.ReadXml(XmlRssDS.Tables("Rsses").Rows(BindingContext(XmlRssDS).Position)("Rss_URL") & "")
            UpdateRSSPositionLabel()
        Catch ex As Exception
            tcMod.ErrorLogAdd(ex.ToString())
        End Try
    End Sub

    Private Sub lblRSSFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRSSFirst.Click
        ' First and Last set the item CurrencyManager's position directly; Back and Next step by
        ' one within 0 to Count - 1.
        BindingContext(item, "item").Position = 0
        UpdateRSSPositionLabel()
    End Sub

    Private Sub lblRSSBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRSSBack.Click
        If BindingContext(item, "item").Position > 0 Then
            BindingContext(item, "item").Position -= 1
            UpdateRSSPositionLabel()
        End If
    End Sub

    Private Sub lblRSSNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRSSNext.Click
        If BindingContext(item, "item").Position < BindingContext(item, "item").Count - 1 Then
            BindingContext(item, "item").Position += 1
            UpdateRSSPositionLabel()
        End If
    End Sub

    Private Sub lblRSSLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRSSLast.Click
        BindingContext(item, "item").Position = BindingContext(item, "item").Count - 1
        UpdateRSSPositionLabel()
    End Sub

    Public Sub UpdateRSSPositionLabel()
        Try
            ' Shows the 1-based position; Position 0 with 12 items reads "1 of 12".
            lblRSSPosition.Text = CStr(BindingContext(item, "item").Position + 1) & " of " & CStr(BindingContext(item, "item").Count)
        Catch ex As Exception
            tcMod.ErrorLogAdd(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' The link comes from the "link" column of the item row at the current binding position.
    ''' OpenRSSLinkInNewTab chooses a new tab or the current one.
    ''' </summary>
    Private Sub lnkRSSTitle_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRSSTitle.LinkClicked
        If tcMod.OpenRSSLinkInNewTab = True Then
            NavigateNewTab(item.Tables("item").Rows(BindingContext(item, "item").Position)("link") & "")
        Else
            NavigateTab(item.Tables("item").Rows(BindingContext(item, "item").Position)("link") & "")
        End If
    End Sub

    Private Sub cmbRss_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRss.SelectedIndexChanged
        Try
            ' Clearing first keeps items from the previous feed from mixing with the new one. A
            ' SelectedIndex of -1 or an unreadable feed ends in the Catch and is only logged.
            item.Clear()
            item.ReadXml(XmlRssDS.Tables("Rsses").Rows(cmbRss.SelectedIndex)("Rss_URL") & "")
            UpdateRSSPositionLabel()
        Catch ex As Exception
            tcMod.ErrorLogAdd(ex.ToString())
        End Try
    End Sub

    Private Sub btnRSSEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRSSEdit.Click
        ' The dialog gets this form and is shown modally, so the main form waits until it closes.
        Dim rssdlg As New frmRSSDialog(Me)
        rssdlg.ShowDialog()
    End Sub

    Private Sub btnRSSRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRSSRefresh.Click
        ' Re-reads the feed chosen in cmbRss, the same way a combo change does.
        Try
            item.Clear()
            item.ReadXml(XmlRssDS.Tables("Rsses").Rows(cmbRss.SelectedIndex)("Rss_URL") & "")
            UpdateRSSPositionLabel()
        Catch ex As Exception
            tcMod.ErrorLogAdd(ex.ToString())
        End Try
    End Sub

#End Region

#Region " Misc UI Items "
    Private Sub tcSidebar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcSidebar.SelectedIndexChanged
        lblSidebar.Text = tcSidebar.SelectedTab.Text
    End Sub

    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        ' The clock fields update on every tick, whatever the media player's state.
        sbTime.Text = System.DateTime.Now.ToShortTimeString()
        sbDate.Text = System.DateTime.Now.ToShortDateString()

        Try
            'check if media is playing and display message
            If (wmpPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying) Or (wmpPlayer.playState = WMPLib.WMPPlayState.wmppsBuffering) Or (wmpPlayer.playState = WMPLib.WMPPlayState.wmppsReconnecting) Then
                mediaPlaying = True
            Else
                mediaPlaying = False
            End If

            If mediaPlaying = True Then
                btnMediaPlayPause.NormalImage = New Bitmap(Me.GetType(), "pause.gif")
                Try
                    ' If the position is outside the slider's range, the Catch resets the range to
                    ' 0 through the item's duration, and the next tick sets the value.
                    tbMediaPosition.Value = wmpPlayer.Ctlcontrols.currentPosition
                Catch
                    tbMediaPosition.Minimum = 0
                    tbMediaPosition.Maximum = wmpPlayer.Ctlcontrols.currentItem.duration
                End Try
                Try
                    txtMediaStatus.Text = wmpPlayer.currentMedia.name & vbNewLine & wmpPlayer.currentMedia.getItemInfo("Album") & vbNewLine & wmpPlayer.currentMedia.getItemInfo("Artist") & vbNewLine & wmpPlayer.Ctlcontrols.currentPositionString & " / " & wmpPlayer.currentMedia.durationString
                    txtMediaTitle.Text = wmpPlayer.currentMedia.name
                Catch
                    ' Used when media details can't be read, so stale track text is not left
                    ' behind.
                    txtMediaStatus.Text = "Title:" & vbNewLine & "Album:" & vbNewLine & "Artist:" & vbNewLine & "0:00/0:00"
                End Try
            Else
                btnMediaPlayPause.NormalImage = New Bitmap(Me.GetType(), "play.gif")
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region


#Region " Backend Updating Stuff "
    Private Sub WB_FileDownload(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_FileDownloadEvent)
        ' Setting cancel stops every file download this browser event reports.
        e.cancel = True
    End Sub
#End Region

End Class
