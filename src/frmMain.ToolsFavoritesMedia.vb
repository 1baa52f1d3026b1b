' Turns the browser form's Tools menu, favorites sidebar, media panel and page commands into
' actions on the selected browser, the shell, the Favorites folder or the embedded media player.
' Favorites flow from disk into tvFavorites through LoadFavorites, LoadSubFolders and GetUrl.
' AfterSelect records the chosen node in FavoritesCurrentNode, which DoubleClick then reads to
' open the node's URL through NavigateTab. WB_BeforeNavigate2 runs before each navigation: it
' shows progress for the selected tab, offers to add RSS feeds or send .zip links to the download
' manager, and records the URL on the browser's Tag object. Option Compare Text makes every InStr
' and Select Case string test here ignore case.
Option Compare Text
#Region "Imports"
Imports System
Imports System.IO
Imports System.Xml
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports mshtml
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.CallType
Imports Microsoft.Win32
Imports Microsoft.CSharp
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Collections.Generic
#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Variable Declarations "

#Region "Media Player"
#End Region
#End Region

#Region "Menus"

#Region "Tools"

    Private Sub mnuToolsUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsUpdates.Click
        CheckForUpdates()
    End Sub

    Private Sub mnuHTMLEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHTMLEditor.Click
        AddHTMLEditorTab()
    End Sub

    ''' <summary>
    ''' Asks the shell to add the current page of the selected browser as a desktop component of
    ''' type "website". Any shell error is only shown in a message box.
    ''' </summary>
    Private Sub mnuFileSendShortcutToDesktop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSendShortcutToDesktop.Click
        Dim sh As New SHDocVw.ShellUIHelper
        Try
            sh.AddDesktopComponent(SelectedBrowser.LocationURL, "website")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        sh = Nothing
    End Sub

    Private Sub mnuToolsOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsOptions.Click
        ' The dialog is kept in the shared tcMod field and receives this form, so the options
        ' dialog can reach the main window while it is open modally.
        tcMod.frmOptions = New frmOptions(Me)
        tcMod.frmOptions.ShowDialog()
    End Sub

    Private Sub mnuSystemTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSystemTools.Click
        tcMod.frmSystemTools = New frmSystemTools
        tcMod.frmSystemTools.ShowDialog()
    End Sub

    Private Sub mnuToolsSendBugReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuToolsSendBugReport.Click
        Dim SendBugDialog As New frmBugReport(Me)
        SendBugDialog.ShowDialog()
    End Sub

    Private Sub mnuToolsTranslateFrench_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsTranslateFrench.Click
        ' The address box text, not the browser's location, is placed in the translate link,
        ' encoded as one parameter, which opens through NavigateTab. Focus then returns to the page.
        NavigateTab("http://translate.google.com/translate?u=" + HttpUtility.UrlEncode(Me.cmbURL.Text) + "&langpair=fr|en")
        SelectedBrowser.Focus()
    End Sub

    ''' <summary>
    ''' Same pattern as the French item, with the German source code; every translate item uses
    ''' English as the target.
    ''' </summary>
    Private Sub mnuToolsTranslateGerman_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsTranslateGerman.Click
        NavigateTab("http://translate.google.com/translate?u=" + HttpUtility.UrlEncode(Me.cmbURL.Text) + "&langpair=de|en")
        SelectedBrowser.Focus()
    End Sub

    Private Sub mnuToolsTranslateItalian_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsTranslateItalian.Click
        NavigateTab("http://translate.google.com/translate?u=" + HttpUtility.UrlEncode(Me.cmbURL.Text) + "&langpair=it|en")
        SelectedBrowser.Focus()
    End Sub

    Private Sub mnuToolsTranslateJapanese_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsTranslateJapanese.Click
        NavigateTab("http://translate.google.com/translate?u=" + HttpUtility.UrlEncode(Me.cmbURL.Text) + "&langpair=ja|en")
        SelectedBrowser.Focus()
    End Sub

    Private Sub mnuToolsTranslateKorean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsTranslateKorean.Click
        NavigateTab("http://translate.google.com/translate?u=" + HttpUtility.UrlEncode(Me.cmbURL.Text) + "&langpair=ko|en")
        SelectedBrowser.Focus()
    End Sub

    Private Sub mnuToolsTranslatePortuguese_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsTranslatePortuguese.Click
        NavigateTab("http://translate.google.com/translate?u=" + HttpUtility.UrlEncode(Me.cmbURL.Text) + "&langpair=pt|en")
        SelectedBrowser.Focus()
    End Sub

    Private Sub mnuToolsTranslateSpanish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsTranslateSpanish.Click
        NavigateTab("http://translate.google.com/translate?u=" + HttpUtility.UrlEncode(Me.cmbURL.Text) + "&langpair=es|en")
        SelectedBrowser.Focus()
    End Sub

    ' Favorites

    Private Sub LoadFavorites()
        Dim sCurrentFilePath As String
        Dim sCurrentFileName() As String
        Dim k As Short
        Dim tn As System.Windows.Forms.TreeNode

        ' The tree is rebuilt from scratch on each call, so calling it again after a change to the
        ' favorites discards the old nodes. The single root "Favorites" node is always Nodes(0),
        ' and every item found below is added to it.
        Me.tvFavorites.Nodes.Clear()
        Me.tvFavorites.Nodes.Add("Favorites")
        Me.tvFavorites.Nodes(0).ImageIndex = 10
        Me.tvFavorites.Nodes(0).SelectedImageIndex = 10

        Dim sa() As String

        Try
            ' Folders are added before files, so folders are listed first under the root.
            sa = Directory.GetDirectories(Environment.GetFolderPath(System.Environment.SpecialFolder.Favorites))
            Dim s As String
            For Each s In sa
                sCurrentFilePath = s
                tn = New System.Windows.Forms.TreeNode

                'FInd the last slash
                sCurrentFileName = Split(sCurrentFilePath, "\")
                ' Takes the last piece after "\" as the display name; for example "C:\Fav\Links"
                ' splits into three parts, UBound is 2, and the node text becomes "Links".
                k = UBound(sCurrentFileName)
                'Set the image to the globe
                tn.ImageIndex = 18
                tn.SelectedImageIndex = 19
                tn.Text = sCurrentFileName(k)

                'Store the entire path in the tag.
                'Then it is flexible for any route
                tn.Tag = sCurrentFilePath

                'Add the node
                Me.tvFavorites.Nodes(0).Nodes.Add(tn)

                ' LoadSubFolders fills in the folder's contents, one level deep.
                LoadSubFolders(tn, sCurrentFilePath)
            Next s

            sa = Directory.GetFiles(Environment.GetFolderPath(System.Environment.SpecialFolder.Favorites))

            For Each s In sa
                sCurrentFilePath = s

                'Remove all.ini files for desktop.ini
                If InStr(sCurrentFilePath, ".ini") <> 0 Then

                Else
                    tn = New System.Windows.Forms.TreeNode
                    Dim fi As New FileInfo(sCurrentFilePath)

                    ' Splitting "News.url" on ".url" gives "News" and an empty string, so the
                    ' first part is the node text. A file without ".url" in its name keeps its
                    ' full name.
                    sCurrentFileName = Split(fi.Name, ".url")
                    tn.Text = sCurrentFileName(0)
                    tn.ImageIndex = 16
                    tn.SelectedImageIndex = 16
                    tn.Tag = GetUrl(sCurrentFilePath)
                    Me.tvFavorites.Nodes(0).Nodes.Add(tn)
                End If
            Next s
        Catch ex As System.Exception

        End Try
        tn = Nothing
    End Sub

    ''' <summary>
    ''' Adds the subfolders and link files of mPath under mNode, applying the same naming, icon and
    ''' .ini rules as LoadFavorites. Subfolder nodes created here get no Tag and are not searched
    ''' further, so the tree shows at most two levels of folders.
    ''' </summary>
    Private Sub LoadSubFolders(ByVal mNode As TreeNode, ByVal mPath As String)

        Dim sCurrentFilePath As String
        Dim sCurrentFileName() As String
        Dim k As Short
        Dim sa() As String
        Dim tn As System.Windows.Forms.TreeNode

        Try
            sa = Directory.GetDirectories(mPath)
            Dim s As String

            For Each s In sa
                sCurrentFilePath = s

                tn = New System.Windows.Forms.TreeNode

                'FInd the last slash
                sCurrentFileName = Split(sCurrentFilePath, "\")

                k = UBound(sCurrentFileName)

                'Set the image to the globe
                tn.ImageIndex = 18
                tn.SelectedImageIndex = 19


                tn.Text = sCurrentFileName(k)
                mNode.Nodes.Add(tn)
            Next s

            sa = Directory.GetFiles(mPath)

            For Each s In sa
                sCurrentFilePath = s

                'Remove all.ini files for desktop.ini
                If InStr(sCurrentFilePath, ".ini") <> 0 Then

                Else
                    tn = New System.Windows.Forms.TreeNode
                    Dim fi As New FileInfo(sCurrentFilePath)

                    sCurrentFileName = Split(fi.Name, ".url")
                    tn.Text = sCurrentFileName(0)
                    tn.ImageIndex = 16
                    tn.SelectedImageIndex = 16
                    tn.Tag = GetUrl(sCurrentFilePath)
                    mNode.Nodes.Add(tn)
                End If
            Next s
        Catch ex As System.Exception

        End Try
        tn = Nothing
    End Sub

    Private Function GetUrl(ByVal mPath As String) As String
        Dim mUrl As String
        Dim fs As FileStream
        Dim Reader As StreamReader
        Dim items As ListBox
        Try
            fs = New FileStream(mPath, FileMode.Open, FileAccess.Read)
            Reader = New StreamReader(fs)
            items = New ListBox
            Dim tempArray() As String
            Dim line As String

            items.Items.Clear()
            Do
                line = Reader.ReadLine
                If Not line Is Nothing Then
                    items.Items.Add(line)
                End If
            Loop Until line Is Nothing

            tempArray = Split(CType(items.Items.Item(1), String), "URL=")
            mUrl = tempArray(1)
        Catch ex As System.Exception
        Finally
            ' Closing the FileStream also releases the file for the reader that wraps it.
            If Not fs Is Nothing Then fs.Close()
            fs = Nothing
            Reader = Nothing
            items = Nothing
        End Try
        Return mUrl
    End Function

    ''' <summary>
    ''' Stores the selected node so DoubleClick can use it, because the DoubleClick event args carry
    ''' no node.
    ''' </summary>
    Private Sub tvFavorites_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvFavorites.AfterSelect
        FavoritesCurrentNode = e.Node
    End Sub

    Private Sub tvFavorites_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvFavorites.DoubleClick
        If FavoritesCurrentNode Is Nothing Then Exit Sub
        If InStr(FavoritesCurrentNode.Tag, "http://") <> 0 Or InStr(FavoritesCurrentNode.Tag, "https://") <> 0 Then
            NavigateTab(FavoritesCurrentNode.Tag)
        End If
    End Sub

#End Region

#Region "Sidebar"

#Region "Sidebar Top Toolbar"
    Private Sub tbSidebarTop_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbSidebarTop.ButtonClick
        ' Buttons are told apart by their Tag string. Only "Close" has an action here.
        Select Case e.Button.Tag
            Case "Close"
                SidebarHide()
        End Select
    End Sub
#End Region

#Region "Sidebar Favorites Toolbar"
    Private Sub tbFavorites_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbFavorites.ButtonClick
        Select Case e.Button.Tag
            Case "Add"
                Dim sh As New SHDocVw.ShellUIHelper
                Try
                    ' Adds a favorite from WB's URL and title through the shell, then reloads the
                    ' tree so that the new entry appears.
                    sh.AddFavorite(WB.LocationURL, WB.LocationName)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                sh = Nothing
                Call LoadFavorites()

            Case "Organize"
                Dim sh As New SHDocVw.ShellUIHelper
                Try
                    ' Shows the shell's Organize Favorites dialog. The tree is reloaded afterwards
                    ' so that moves, renames and deletions made there are displayed.
                    sh.ShowBrowserUI("OrganizeFavorites", Nothing)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                sh = Nothing
                Call LoadFavorites()
        End Select
    End Sub

    Private Sub tvFavorites_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvFavorites.BeforeExpand
    End Sub
#End Region

#End Region

#End Region

#Region "Media Player"
    Private Sub btnMediaPlayPause_Click() Handles btnMediaPlayPause.Click
        ' The mediaPlaying flag decides the action: when it is True the button pauses, otherwise
        ' it plays.
        If mediaPlaying = True Then
            wmpPlayer.Ctlcontrols.pause()
        Else
            wmpPlayer.Ctlcontrols.play()
        End If
    End Sub

    Private Sub btnMediaStop_Click() Handles btnMediaStop.Click
        wmpPlayer.Ctlcontrols.stop()
    End Sub

    Private Sub tbMediaPosition_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMediaPosition.Scroll
        ' The trackbar's Maximum is set to the item's duration when a file is opened, so its value
        ' is used directly as the position in seconds.
        Me.wmpPlayer.Ctlcontrols.currentPosition = tbMediaPosition.Value
    End Sub

    Private Sub tbMediaVolume_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMediaVolume.Scroll
        wmpPlayer.settings.volume = tbMediaVolume.Value
    End Sub

    Private Sub btnMediaMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMediaMute.Click
        ' Toggles mute. The button text always names the action the next click will perform.
        If wmpPlayer.settings.mute = False Then
            wmpPlayer.settings.mute = True
            btnMediaMute.Text = "Unmute"
        Else
            wmpPlayer.settings.mute = False
            btnMediaMute.Text = "Mute"
        End If
    End Sub

    Private Sub btnMediaOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMediaOpenFile.Click
        Dim ofdMultimediaFile As New OpenFileDialog
        ofdMultimediaFile.Title = "Open Media File"
        ofdMultimediaFile.CheckFileExists = True
        ' The "*.mp*" pattern matches mpg, mpeg and mp3, and also any other extension that begins
        ' with mp.
        ofdMultimediaFile.Filter = "MPEG files (*.mpg, *.mpeg, *.mp3)|*.mp*|Windows Media Audio/Video (*.wma, *.wmv)|*.wm*|AVI videos (*.avi)|*.avi|WAV files (*.wav)|*.wav|MIDI files (*.mid, *.midi)|*.mid*|All files (*.*)|*.*"
        ofdMultimediaFile.Multiselect = False

        ' A cancelled dialog leaves the player as it was.
        If ofdMultimediaFile.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            wmpPlayer.URL = ofdMultimediaFile.FileName
            wmpPlayer.Ctlcontrols.play()
            tbMediaPosition.Minimum = 0
            ' The duration in seconds is rounded by CInt to an integer trackbar range, and any
            ' failure while loading or reading the duration is ignored.
            tbMediaPosition.Maximum = CInt(wmpPlayer.Ctlcontrols.currentItem.duration)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMediaOpenURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMediaOpenURL.Click
        Dim mURLDialog As New frmMediaURLDialog(Me)
        mURLDialog.ShowDialog()
    End Sub

#End Region

#Region "View Source"
    ''' <summary>
    ''' Sends the view-source command through the IOleCommandTarget interface of the selected
    ''' browser's document, using cmdGUID as the command group. It does nothing unless a browser tab
    ''' is selected. Any failure is shown to the user and written to the error log.
    ''' </summary>
    Public Sub ViewSource()
        Dim commandTarget As frmMain.IOleCommandTarget
        If Not BrowserTabSelected() Then Exit Sub
        Try
            commandTarget = SelectedBrowser.Document
            If IsBrowserIE(SelectedBrowser) Then
                commandTarget.Exec(cmdGUID, MiscCommandTarget.ViewSource, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT, Nothing, Nothing)
            Else
                commandTarget.Exec(cmdGUID, MiscCommandTarget.ViewSource, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT, Nothing, Nothing)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "TorbeTor Browser")
            ErrorLogAdd(ex.ToString)
        End Try
    End Sub
#End Region

#Region "Find"
    ''' <summary>
    ''' Opens the find dialog in the same way as ViewSource, with the Find command ID, and has the
    ''' same selected-tab precondition and error handling.
    ''' </summary>
    Public Sub Find()
        Dim commandTarget As frmMain.IOleCommandTarget
        If Not BrowserTabSelected() Then Exit Sub
        Try
            commandTarget = SelectedBrowser.Document
            If IsBrowserIE(SelectedBrowser) Then
                commandTarget.Exec(cmdGUID, MiscCommandTarget.Find, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT, Nothing, Nothing)
            Else
                commandTarget.Exec(cmdGUID, MiscCommandTarget.Find, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT, Nothing, Nothing)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "TorbeTor Browser")
            ErrorLogAdd(ex.ToString)
        End Try
    End Sub
#End Region

#Region "Internet Options dialog"

    ''' <summary>
    ''' Runs the Options command on WB's document rather than on the selected tab, so it has no
    ''' selected-tab check.
    ''' </summary>
    Public Sub InternetOptions()
        Dim commandTarget As frmMain.IOleCommandTarget
        Try
            commandTarget = WB.Document
            commandTarget.Exec(cmdGUID, MiscCommandTarget.Options, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT, Nothing, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "TorbeTor Browser")
            ErrorLogAdd(ex.ToString)
        End Try
    End Sub
#End Region

#Region "Before Navigate 2"
    Private Sub WB_BeforeNavigate2(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_BeforeNavigate2Event)
        Try
            If BrowserTabSelected() Then
                ' Only the browser in the selected tab shows the progress bar and globe, so
                ' background tabs that start loading leave the visible indicators alone.
                If SelectedBrowser() Is sender Then
                    Me.pBar.Visible = True
                    PicGlobe.Visible = True
                End If
            End If

            If tcMod.PromptRSSAddFeed Then

                ' ToLower makes the extension check case-insensitive, so ".XML" and ".Rss" also
                ' trigger the prompt.
                If e.uRL.ToLower.EndsWith(".xml") Or e.uRL.ToLower.EndsWith(".rss") Then
                    Select Case MsgBox("Add XML file (" + e.uRL + ") as new RSS News feed?", MsgBoxStyle.YesNoCancel, "Add as RSS feed?")
                        Case MsgBoxResult.Yes
                            Dim AddRSSFeedDialog As New frmRSSDialog(Me)
                            AddRSSFeedDialog.txtURL.Text = e.uRL
                            AddRSSFeedDialog.ShowDialog()
                            ' After the feed dialog opens, the navigation is cancelled, so the XML
                            ' is not also shown in the browser.
                            e.cancel = True

                        Case MsgBoxResult.No
                            e.cancel = False
                        Case MsgBoxResult.Cancel
                            ' Cancel clicking a link.
                            e.cancel = True
                    End Select
                End If

            End If


            ' Checked independently of the RSS prompt. A URL cannot end in both .zip and .xml or
            ' .rss, so at most one of the two prompts appears.
            If e.uRL.ToLower.EndsWith(".zip") Then

                Select Case MsgBox("Download " + e.uRL + " using TC Download Manager?", MsgBoxStyle.YesNoCancel, _
                                   "Use TC Download Manager?")
                    Case MsgBoxResult.Yes
                        Dim mLocalFilePath As String = CStr(e.uRL)

                        Dim sf1 As New SaveFileDialog
                        sf1.CheckPathExists = True
                        Try
                            Dim mFileTypeName As String = mLocalFilePath.Substring(mLocalFilePath.LastIndexOf(".") + 1)
                            Dim filterstring As String = mLocalFilePath.Substring(mLocalFilePath.LastIndexOf("/") + 1)
                            filterstring = filterstring.Remove(filterstring.LastIndexOf("."), filterstring.Length - filterstring.LastIndexOf("."))
                            sf1.Title = "Save " + filterstring + "." + mFileTypeName + " as:"
                            sf1.Filter = "*." + mFileTypeName + "|*." + mFileTypeName + "|All files (*.*)|*.*"

                        Catch excp As Exception
                            ' If the URL cannot be split this way, the dialog falls back to a
                            ' generic title and an All files filter.
                            sf1.Title = "Save file as:"
                            sf1.Filter = "All files (*.*)|*.*"
                        End Try
                        sf1.OverwritePrompt = True

                        If sf1.ShowDialog() = DialogResult.OK Then
                            ' Pass URL and file
                            DownloadManager.AddDownload(mLocalFilePath, sf1.FileName)

                        Else
                            MsgBox("SaveFileDialog result not OK...")
                        End If
                        ' After a Yes answer the browser's own navigation is cancelled whether or
                        ' not a save path was chosen, so the file is fetched only through the
                        ' download manager.
                        e.cancel = True

                    Case MsgBoxResult.No
                        e.cancel = False
                    Case MsgBoxResult.Cancel
                        ' Cancel clicking a link.
                        e.cancel = True
                End Select

            End If

            ' These late-bound Tag members are set for every navigation that reaches this point,
            ' including cancelled ones, so CurrentURL holds the most recently requested URL.
            sender.Tag.CurrentURL = e.uRL
            sender.Tag.ProgressDone = False

        Catch ex As Exception
            ' Any error raised here is only logged, so it never blocks navigation or reaches the
            ' user.
            ErrorLogAdd(ex.ToString())
        End Try
    End Sub

#End Region

End Class
