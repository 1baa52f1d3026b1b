Option Strict Off
Option Explicit On
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuFileNewWindow = New System.Windows.Forms.MenuItem
        Me.mnuFileNewTab = New System.Windows.Forms.MenuItem
        Me.mnuFileOpen = New System.Windows.Forms.MenuItem
        Me.mnuFileSaveAs = New System.Windows.Forms.MenuItem
        Me.mnuFileSep1 = New System.Windows.Forms.MenuItem
        Me.mnuFilePageSetup = New System.Windows.Forms.MenuItem
        Me.mnuFilePrint = New System.Windows.Forms.MenuItem
        Me.mnuFilePrintPreview = New System.Windows.Forms.MenuItem
        Me.mnuFileSep2 = New System.Windows.Forms.MenuItem
        Me.mnuFileSend = New System.Windows.Forms.MenuItem
        Me.mnuFileSendShortcutToDesktop = New System.Windows.Forms.MenuItem
        Me.mnuFileSep3 = New System.Windows.Forms.MenuItem
        Me.mnuFileProperties = New System.Windows.Forms.MenuItem
        Me.mnuFileSep4 = New System.Windows.Forms.MenuItem
        Me.mnuFileImportExport = New System.Windows.Forms.MenuItem
        Me.mnuFileImport = New System.Windows.Forms.MenuItem
        Me.mnuFileExport = New System.Windows.Forms.MenuItem
        Me.mnuFileSep5 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuEditCut = New System.Windows.Forms.MenuItem
        Me.mnuEditCopy = New System.Windows.Forms.MenuItem
        Me.mnuEditPaste = New System.Windows.Forms.MenuItem
        Me.mnuEditSep1 = New System.Windows.Forms.MenuItem
        Me.mnuEditSelectAll = New System.Windows.Forms.MenuItem
        Me.mnuEditSep2 = New System.Windows.Forms.MenuItem
        Me.mnuEditFind = New System.Windows.Forms.MenuItem
        Me.mnuView = New System.Windows.Forms.MenuItem
        Me.mnuViewToolbar = New System.Windows.Forms.MenuItem
        Me.mnuViewStatusbar = New System.Windows.Forms.MenuItem
        Me.mnuViewAddressBar = New System.Windows.Forms.MenuItem
        Me.mnuViewSep1 = New System.Windows.Forms.MenuItem
        Me.mnuViewFolders = New System.Windows.Forms.MenuItem
        Me.mnuViewFoldersFavorites = New System.Windows.Forms.MenuItem
        Me.mnuViewFoldersCookie = New System.Windows.Forms.MenuItem
        Me.mnuViewFoldersHistory = New System.Windows.Forms.MenuItem
        Me.mnuViewFoldersCache = New System.Windows.Forms.MenuItem
        Me.mnuViewSep2 = New System.Windows.Forms.MenuItem
        Me.mnuViewGoto = New System.Windows.Forms.MenuItem
        Me.mnuViewGotoHome = New System.Windows.Forms.MenuItem
        Me.mnuViewGotoForward = New System.Windows.Forms.MenuItem
        Me.mnuViewGotoBack = New System.Windows.Forms.MenuItem
        Me.mnuViewStop = New System.Windows.Forms.MenuItem
        Me.mnuViewRefresh = New System.Windows.Forms.MenuItem
        Me.mnuViewSep3 = New System.Windows.Forms.MenuItem
        Me.mnuViewSource = New System.Windows.Forms.MenuItem
        Me.mnuViewPrivacyReport = New System.Windows.Forms.MenuItem
        Me.mnuViewFullScreen = New System.Windows.Forms.MenuItem
        Me.mnuFavorites = New System.Windows.Forms.MenuItem
        Me.mnuFavoritesAdd = New System.Windows.Forms.MenuItem
        Me.mnuFavoritesOrganize = New System.Windows.Forms.MenuItem
        Me.mnuFavoritesSep1 = New System.Windows.Forms.MenuItem
        Me.mnuTools = New System.Windows.Forms.MenuItem
        Me.mnuToolsTranslate = New System.Windows.Forms.MenuItem
        Me.mnuToolsTranslateFrench = New System.Windows.Forms.MenuItem
        Me.mnuToolsTranslateGerman = New System.Windows.Forms.MenuItem
        Me.mnuToolsTranslateItalian = New System.Windows.Forms.MenuItem
        Me.mnuToolsTranslateJapanese = New System.Windows.Forms.MenuItem
        Me.mnuToolsTranslateKorean = New System.Windows.Forms.MenuItem
        Me.mnuToolsTranslatePortuguese = New System.Windows.Forms.MenuItem
        Me.mnuToolsTranslateRussian = New System.Windows.Forms.MenuItem
        Me.mnuToolsTranslateSpanish = New System.Windows.Forms.MenuItem
        Me.mnuToolsSep1 = New System.Windows.Forms.MenuItem
        Me.mnuToolsOptions = New System.Windows.Forms.MenuItem
        Me.mnuToolsIEOptions = New System.Windows.Forms.MenuItem
        Me.mnuToolsSep2 = New System.Windows.Forms.MenuItem
        Me.mnuSystemTools = New System.Windows.Forms.MenuItem
        Me.mnuHTMLEditor = New System.Windows.Forms.MenuItem
        Me.mnuToolsSep3 = New System.Windows.Forms.MenuItem
        Me.mnuToolsSendBugReport = New System.Windows.Forms.MenuItem
        Me.mnuToolsUpdates = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHelpAbout = New System.Windows.Forms.MenuItem
        Me.tbMain = New System.Windows.Forms.ToolBar
        Me.tbBack = New System.Windows.Forms.ToolBarButton
        Me.tbForward = New System.Windows.Forms.ToolBarButton
        Me.tbStop = New System.Windows.Forms.ToolBarButton
        Me.tbRefresh = New System.Windows.Forms.ToolBarButton
        Me.tbHome = New System.Windows.Forms.ToolBarButton
        Me.tbbSeparator1 = New System.Windows.Forms.ToolBarButton
        Me.tbPopup = New System.Windows.Forms.ToolBarButton
        Me.tbbSeparator2 = New System.Windows.Forms.ToolBarButton
        Me.tbPrint = New System.Windows.Forms.ToolBarButton
        Me.tbSearch = New System.Windows.Forms.ToolBarButton
        Me.tbFavs = New System.Windows.Forms.ToolBarButton
        Me.tbHistory = New System.Windows.Forms.ToolBarButton
        Me.tbMedia = New System.Windows.Forms.ToolBarButton
        Me.tbNews = New System.Windows.Forms.ToolBarButton
        Me.tbIM = New System.Windows.Forms.ToolBarButton
        Me.tbbSeparator3 = New System.Windows.Forms.ToolBarButton
        Me.tbSettings = New System.Windows.Forms.ToolBarButton
        Me.tbTools = New System.Windows.Forms.ToolBarButton
        Me.tbbSeparator4 = New System.Windows.Forms.ToolBarButton
        Me.cmTBMain = New System.Windows.Forms.ContextMenu
        Me.mnuTBMainAddButton = New System.Windows.Forms.MenuItem
        Me.mnuTBMainCustomize = New System.Windows.Forms.MenuItem
        Me.ilImages = New System.Windows.Forms.ImageList(Me.components)
        Me.sbMain = New System.Windows.Forms.StatusBar
        Me.sbStatus = New System.Windows.Forms.StatusBarPanel
        Me.sbPopupBlocker = New System.Windows.Forms.StatusBarPanel
        Me.sbDownloads = New System.Windows.Forms.StatusBarPanel
        Me.sbPBar = New System.Windows.Forms.StatusBarPanel
        Me.sbTime = New System.Windows.Forms.StatusBarPanel
        Me.sbDate = New System.Windows.Forms.StatusBarPanel
        Me.sbSecure = New System.Windows.Forms.StatusBarPanel
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.pBar = New System.Windows.Forms.ProgressBar
        Me.PicGlobe = New System.Windows.Forms.PictureBox
        Me.tbAddressBar = New System.Windows.Forms.ToolBar
        Me.tbbFiller1 = New System.Windows.Forms.ToolBarButton
        Me.tbbFiller2 = New System.Windows.Forms.ToolBarButton
        Me.tbbFiller3 = New System.Windows.Forms.ToolBarButton
        Me.tbbGo = New System.Windows.Forms.ToolBarButton
        Me.tbbFiller4 = New System.Windows.Forms.ToolBarButton
        Me.tbbSearch = New System.Windows.Forms.ToolBarButton
        Me.cmSearch = New System.Windows.Forms.ContextMenu
        Me.mnuSearchGoogle = New System.Windows.Forms.MenuItem
        Me.mnuSearchGoogleImages = New System.Windows.Forms.MenuItem
        Me.mnuSearchMSN = New System.Windows.Forms.MenuItem
        Me.mnuSearchYahoo = New System.Windows.Forms.MenuItem
        Me.mnuSearchReference = New System.Windows.Forms.MenuItem
        Me.mnuSearchReferenceDictionaryCom = New System.Windows.Forms.MenuItem
        Me.mnuSearchReferenceThesaurusCom = New System.Windows.Forms.MenuItem
        Me.lblAddress = New System.Windows.Forms.Label
        Me.sDia = New System.Windows.Forms.SaveFileDialog
        Me.fBrowse = New System.Windows.Forms.FolderBrowserDialog
        Me.pnlLeft = New System.Windows.Forms.Panel
        Me.lblSidebar = New System.Windows.Forms.Label
        Me.tcSidebar = New System.Windows.Forms.TabControl
        Me.tbpFavorites = New System.Windows.Forms.TabPage
        Me.tvFavorites = New System.Windows.Forms.TreeView
        Me.tbFavorites = New System.Windows.Forms.ToolBar
        Me.tbbFavoritesAdd = New System.Windows.Forms.ToolBarButton
        Me.tbbFavoritesOrganize = New System.Windows.Forms.ToolBarButton
        Me.tbpRSS = New System.Windows.Forms.TabPage
        Me.txtRSSDescription = New System.Windows.Forms.TextBox
        Me.item = New System.Data.DataSet
        Me.items = New System.Data.DataTable
        Me.titles = New System.Data.DataColumn
        Me.descriptions = New System.Data.DataColumn
        Me.links = New System.Data.DataColumn
        Me.cmbRss = New System.Windows.Forms.ComboBox
        Me.XmlRssDS = New TorbeTor.XMLRss
        Me.lblRSSPosition = New System.Windows.Forms.Label
        Me.lblRSSLast = New System.Windows.Forms.Label
        Me.lblRSSNext = New System.Windows.Forms.Label
        Me.lblRSSBack = New System.Windows.Forms.Label
        Me.lblRSSFirst = New System.Windows.Forms.Label
        Me.lnkRSSTitle = New System.Windows.Forms.LinkLabel
        Me.btnRSSRefresh = New System.Windows.Forms.Button
        Me.btnRSSEdit = New System.Windows.Forms.Button
        Me.tbpMedia = New System.Windows.Forms.TabPage
        Me.btnMediaOpenURL = New System.Windows.Forms.Button
        Me.btnMediaOpenFile = New System.Windows.Forms.Button
        Me.btnMediaMute = New System.Windows.Forms.Button
        Me.txtMediaStatus = New System.Windows.Forms.TextBox
        Me.txtMediaTitle = New System.Windows.Forms.TextBox
        Me.tbMediaVolume = New System.Windows.Forms.TrackBar
        Me.tbMediaPosition = New System.Windows.Forms.TrackBar
        Me.btnMediaStop = New VbPowerPack.ImageButton
        Me.btnMediaPlayPause = New VbPowerPack.ImageButton
        Me.wmpPlayer = New AxWMPLib.AxWindowsMediaPlayer
        Me.tbpSystemCleanup = New System.Windows.Forms.TabPage
        Me.btnSystemCleanup = New System.Windows.Forms.Button
        Me.tbpIM = New System.Windows.Forms.TabPage
        Me.tbSidebarTop = New System.Windows.Forms.ToolBar
        Me.tbbSidebarBlank1 = New System.Windows.Forms.ToolBarButton
        Me.tbbSidebarBlank2 = New System.Windows.Forms.ToolBarButton
        Me.tbbSidebarBlank3 = New System.Windows.Forms.ToolBarButton
        Me.tbbSidebarBlank4 = New System.Windows.Forms.ToolBarButton
        Me.tbbSidebarBlank5 = New System.Windows.Forms.ToolBarButton
        Me.tbbSidebarBlank6 = New System.Windows.Forms.ToolBarButton
        Me.tbbSidebarClose = New System.Windows.Forms.ToolBarButton
        Me.ilRSS = New System.Windows.Forms.ImageList(Me.components)
        Me.cmCookies = New System.Windows.Forms.ContextMenu
        Me.mnuCookiesView = New System.Windows.Forms.MenuItem
        Me.mnuCookiesSep1 = New System.Windows.Forms.MenuItem
        Me.mnuCookiesDelete = New System.Windows.Forms.MenuItem
        Me.mnuCookiesSep2 = New System.Windows.Forms.MenuItem
        Me.mnuCookiesDeleteAll = New System.Windows.Forms.MenuItem
        Me.mnuCookiesSep3 = New System.Windows.Forms.MenuItem
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.tcMain = New System.Windows.Forms.TabControl
        Me.cmTCMain = New System.Windows.Forms.ContextMenu
        Me.mnuTCMainNewTab = New System.Windows.Forms.MenuItem
        Me.mnuTCMainSeparator1 = New System.Windows.Forms.MenuItem
        Me.mnuTCMainSaveTab = New System.Windows.Forms.MenuItem
        Me.mnuTCMainSaveCurrentTabURL = New System.Windows.Forms.MenuItem
        Me.mnuTCMainSaveCurrentTab = New System.Windows.Forms.MenuItem
        Me.mnuTCMainSaveAllTabURLs = New System.Windows.Forms.MenuItem
        Me.mnuTCMainSaveAllTabs = New System.Windows.Forms.MenuItem
        Me.mnuTCMainSeparator2 = New System.Windows.Forms.MenuItem
        Me.mnuTCMainRefreshTab = New System.Windows.Forms.MenuItem
        Me.mnuTCMainRefreshAllTabs = New System.Windows.Forms.MenuItem
        Me.mnuTCMainCloseAllOtherTabs = New System.Windows.Forms.MenuItem
        Me.mnuTCMainSeparator3 = New System.Windows.Forms.MenuItem
        Me.mnuTCMainCloseTab = New System.Windows.Forms.MenuItem
        Me.tbpBrowser = New System.Windows.Forms.TabPage
        Me.WB = New AxSHDocVw.AxWebBrowser
        Me.spltLeft = New System.Windows.Forms.Splitter
        Me.pnlRight = New System.Windows.Forms.Panel
        Me.cmbSearch = New System.Windows.Forms.ComboBox
        Me.cmbURL = New CP.Windows.Forms.URLComboBox
        Me.pbPopupBlocked = New System.Windows.Forms.PictureBox
        Me.cmPopupBlocked = New System.Windows.Forms.ContextMenu
        Me.mnuPopupBlockedAllowSite = New System.Windows.Forms.MenuItem
        Me.mnuPopupBlockedAllowSiteRefresh = New System.Windows.Forms.MenuItem
        Me.mnuPopupBlockedEditOptions = New System.Windows.Forms.MenuItem
        Me.tmrPopupBlocked = New System.Windows.Forms.Timer(Me.components)
        Me.pbDownloads = New System.Windows.Forms.PictureBox
        Me.btnAddTab = New System.Windows.Forms.Button
        Me.btnRemoveTab = New System.Windows.Forms.Button
        CType(Me.sbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbPopupBlocker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbDownloads, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbPBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbSecure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        Me.tcSidebar.SuspendLayout()
        Me.tbpFavorites.SuspendLayout()
        Me.tbpRSS.SuspendLayout()
        CType(Me.item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.items, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XmlRssDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpMedia.SuspendLayout()
        CType(Me.tbMediaVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbMediaPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wmpPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpSystemCleanup.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.tcMain.SuspendLayout()
        Me.tbpBrowser.SuspendLayout()
        CType(Me.WB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuEdit, Me.mnuView, Me.mnuFavorites, Me.mnuTools, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileNewWindow, Me.mnuFileNewTab, Me.mnuFileOpen, Me.mnuFileSaveAs, Me.mnuFileSep1, Me.mnuFilePageSetup, Me.mnuFilePrint, Me.mnuFilePrintPreview, Me.mnuFileSep2, Me.mnuFileSend, Me.mnuFileSep3, Me.mnuFileProperties, Me.mnuFileSep4, Me.mnuFileImportExport, Me.mnuFileSep5, Me.mnuClose})
        Me.mnuFile.Text = "File"
        '
        'mnuFileNewWindow
        '
        Me.mnuFileNewWindow.Index = 0
        Me.mnuFileNewWindow.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.mnuFileNewWindow.Text = "New Window"
        '
        'mnuFileNewTab
        '
        Me.mnuFileNewTab.Index = 1
        Me.mnuFileNewTab.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.mnuFileNewTab.Text = "New Tab"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Index = 2
        Me.mnuFileOpen.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.mnuFileOpen.Text = "Open"
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Index = 3
        Me.mnuFileSaveAs.Text = "Save As..."
        '
        'mnuFileSep1
        '
        Me.mnuFileSep1.Index = 4
        Me.mnuFileSep1.Text = "-"
        '
        'mnuFilePageSetup
        '
        Me.mnuFilePageSetup.Index = 5
        Me.mnuFilePageSetup.Text = "Page Setup..."
        '
        'mnuFilePrint
        '
        Me.mnuFilePrint.Index = 6
        Me.mnuFilePrint.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.mnuFilePrint.Text = "Print"
        '
        'mnuFilePrintPreview
        '
        Me.mnuFilePrintPreview.Index = 7
        Me.mnuFilePrintPreview.Text = "Print Preview..."
        '
        'mnuFileSep2
        '
        Me.mnuFileSep2.Index = 8
        Me.mnuFileSep2.Text = "-"
        '
        'mnuFileSend
        '
        Me.mnuFileSend.Index = 9
        Me.mnuFileSend.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileSendShortcutToDesktop})
        Me.mnuFileSend.Text = "Send"
        '
        'mnuFileSendShortcutToDesktop
        '
        Me.mnuFileSendShortcutToDesktop.Index = 0
        Me.mnuFileSendShortcutToDesktop.Text = "Shortcut to Desktop"
        '
        'mnuFileSep3
        '
        Me.mnuFileSep3.Index = 10
        Me.mnuFileSep3.Text = "-"
        '
        'mnuFileProperties
        '
        Me.mnuFileProperties.Index = 11
        Me.mnuFileProperties.Text = "Properties"
        '
        'mnuFileSep4
        '
        Me.mnuFileSep4.Index = 12
        Me.mnuFileSep4.Text = "-"
        '
        'mnuFileImportExport
        '
        Me.mnuFileImportExport.Index = 13
        Me.mnuFileImportExport.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileImport, Me.mnuFileExport})
        Me.mnuFileImportExport.Text = "Import and Export..."
        '
        'mnuFileImport
        '
        Me.mnuFileImport.Index = 0
        Me.mnuFileImport.Text = "Import"
        '
        'mnuFileExport
        '
        Me.mnuFileExport.Index = 1
        Me.mnuFileExport.Text = "Export"
        '
        'mnuFileSep5
        '
        Me.mnuFileSep5.Index = 14
        Me.mnuFileSep5.Text = "-"
        '
        'mnuClose
        '
        Me.mnuClose.Index = 15
        Me.mnuClose.Text = "Close"
        '
        'mnuEdit
        '
        Me.mnuEdit.Index = 1
        Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditCut, Me.mnuEditCopy, Me.mnuEditPaste, Me.mnuEditSep1, Me.mnuEditSelectAll, Me.mnuEditSep2, Me.mnuEditFind})
        Me.mnuEdit.Text = "Edit"
        '
        'mnuEditCut
        '
        Me.mnuEditCut.Enabled = False
        Me.mnuEditCut.Index = 0
        Me.mnuEditCut.Text = "Cut"
        '
        'mnuEditCopy
        '
        Me.mnuEditCopy.Index = 1
        Me.mnuEditCopy.Text = "Copy"
        '
        'mnuEditPaste
        '
        Me.mnuEditPaste.Enabled = False
        Me.mnuEditPaste.Index = 2
        Me.mnuEditPaste.Text = "Paste"
        '
        'mnuEditSep1
        '
        Me.mnuEditSep1.Index = 3
        Me.mnuEditSep1.Text = "-"
        '
        'mnuEditSelectAll
        '
        Me.mnuEditSelectAll.Index = 4
        Me.mnuEditSelectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.mnuEditSelectAll.Text = "Select All"
        '
        'mnuEditSep2
        '
        Me.mnuEditSep2.Index = 5
        Me.mnuEditSep2.Text = "-"
        '
        'mnuEditFind
        '
        Me.mnuEditFind.Index = 6
        Me.mnuEditFind.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        Me.mnuEditFind.Text = "Find (On this page)..."
        '
        'mnuView
        '
        Me.mnuView.Index = 2
        Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewToolbar, Me.mnuViewStatusbar, Me.mnuViewAddressBar, Me.mnuViewSep1, Me.mnuViewFolders, Me.mnuViewSep2, Me.mnuViewGoto, Me.mnuViewStop, Me.mnuViewRefresh, Me.mnuViewSep3, Me.mnuViewSource, Me.mnuViewPrivacyReport, Me.mnuViewFullScreen})
        Me.mnuView.Text = "View"
        '
        'mnuViewToolbar
        '
        Me.mnuViewToolbar.Checked = True
        Me.mnuViewToolbar.Index = 0
        Me.mnuViewToolbar.Text = "Toolbar"
        '
        'mnuViewStatusbar
        '
        Me.mnuViewStatusbar.Checked = True
        Me.mnuViewStatusbar.Index = 1
        Me.mnuViewStatusbar.Text = "Statusbar"
        '
        'mnuViewAddressBar
        '
        Me.mnuViewAddressBar.Checked = True
        Me.mnuViewAddressBar.Index = 2
        Me.mnuViewAddressBar.Text = "Address Bar"
        '
        'mnuViewSep1
        '
        Me.mnuViewSep1.Index = 3
        Me.mnuViewSep1.Text = "-"
        '
        'mnuViewFolders
        '
        Me.mnuViewFolders.Index = 4
        Me.mnuViewFolders.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewFoldersFavorites, Me.mnuViewFoldersCookie, Me.mnuViewFoldersHistory, Me.mnuViewFoldersCache})
        Me.mnuViewFolders.Text = "Folders"
        '
        'mnuViewFoldersFavorites
        '
        Me.mnuViewFoldersFavorites.Index = 0
        Me.mnuViewFoldersFavorites.Text = "Favorites Folder"
        '
        'mnuViewFoldersCookie
        '
        Me.mnuViewFoldersCookie.Index = 1
        Me.mnuViewFoldersCookie.Text = "Cookie Folder"
        '
        'mnuViewFoldersHistory
        '
        Me.mnuViewFoldersHistory.Index = 2
        Me.mnuViewFoldersHistory.Text = "History Folder"
        '
        'mnuViewFoldersCache
        '
        Me.mnuViewFoldersCache.Index = 3
        Me.mnuViewFoldersCache.Text = "Internet Cache"
        '
        'mnuViewSep2
        '
        Me.mnuViewSep2.Index = 5
        Me.mnuViewSep2.Text = "-"
        '
        'mnuViewGoto
        '
        Me.mnuViewGoto.Index = 6
        Me.mnuViewGoto.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewGotoHome, Me.mnuViewGotoForward, Me.mnuViewGotoBack})
        Me.mnuViewGoto.Text = "Go to"
        '
        'mnuViewGotoHome
        '
        Me.mnuViewGotoHome.Index = 0
        Me.mnuViewGotoHome.Text = "Home"
        '
        'mnuViewGotoForward
        '
        Me.mnuViewGotoForward.Index = 1
        Me.mnuViewGotoForward.Text = "Forward"
        '
        'mnuViewGotoBack
        '
        Me.mnuViewGotoBack.Index = 2
        Me.mnuViewGotoBack.Text = "Back"
        '
        'mnuViewStop
        '
        Me.mnuViewStop.Index = 7
        Me.mnuViewStop.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.mnuViewStop.Text = "Stop"
        '
        'mnuViewRefresh
        '
        Me.mnuViewRefresh.Index = 8
        Me.mnuViewRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.mnuViewRefresh.Text = "Refresh"
        '
        'mnuViewSep3
        '
        Me.mnuViewSep3.Index = 9
        Me.mnuViewSep3.Text = "-"
        '
        'mnuViewSource
        '
        Me.mnuViewSource.Index = 10
        Me.mnuViewSource.Text = "Source"
        '
        'mnuViewPrivacyReport
        '
        Me.mnuViewPrivacyReport.Index = 11
        Me.mnuViewPrivacyReport.Text = "Privacy Report..."
        '
        'mnuViewFullScreen
        '
        Me.mnuViewFullScreen.Index = 12
        Me.mnuViewFullScreen.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.mnuViewFullScreen.Text = "Full Screen"
        '
        'mnuFavorites
        '
        Me.mnuFavorites.Index = 3
        Me.mnuFavorites.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFavoritesAdd, Me.mnuFavoritesOrganize, Me.mnuFavoritesSep1})
        Me.mnuFavorites.Text = "Favorites"
        '
        'mnuFavoritesAdd
        '
        Me.mnuFavoritesAdd.Index = 0
        Me.mnuFavoritesAdd.Text = "Add to Favorites..."
        '
        'mnuFavoritesOrganize
        '
        Me.mnuFavoritesOrganize.Index = 1
        Me.mnuFavoritesOrganize.Text = "Organize Favorites..."
        '
        'mnuFavoritesSep1
        '
        Me.mnuFavoritesSep1.Index = 2
        Me.mnuFavoritesSep1.Text = "-"
        '
        'mnuTools
        '
        Me.mnuTools.Index = 4
        Me.mnuTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuToolsTranslate, Me.mnuToolsSep1, Me.mnuToolsOptions, Me.mnuToolsIEOptions, Me.mnuToolsSep2, Me.mnuSystemTools, Me.mnuHTMLEditor, Me.mnuToolsSep3, Me.mnuToolsSendBugReport, Me.mnuToolsUpdates})
        Me.mnuTools.Text = "Tools"
        '
        'mnuToolsTranslate
        '
        Me.mnuToolsTranslate.Index = 0
        Me.mnuToolsTranslate.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuToolsTranslateFrench, Me.mnuToolsTranslateGerman, Me.mnuToolsTranslateItalian, Me.mnuToolsTranslateJapanese, Me.mnuToolsTranslateKorean, Me.mnuToolsTranslatePortuguese, Me.mnuToolsTranslateRussian, Me.mnuToolsTranslateSpanish})
        Me.mnuToolsTranslate.Text = "&Translate"
        '
        'mnuToolsTranslateFrench
        '
        Me.mnuToolsTranslateFrench.Index = 0
        Me.mnuToolsTranslateFrench.Text = "from French"
        '
        'mnuToolsTranslateGerman
        '
        Me.mnuToolsTranslateGerman.Index = 1
        Me.mnuToolsTranslateGerman.Text = "from German"
        '
        'mnuToolsTranslateItalian
        '
        Me.mnuToolsTranslateItalian.Index = 2
        Me.mnuToolsTranslateItalian.Text = "from Italian"
        '
        'mnuToolsTranslateJapanese
        '
        Me.mnuToolsTranslateJapanese.Index = 3
        Me.mnuToolsTranslateJapanese.Text = "from Japanese"
        '
        'mnuToolsTranslateKorean
        '
        Me.mnuToolsTranslateKorean.Index = 4
        Me.mnuToolsTranslateKorean.Text = "from Korean"
        '
        'mnuToolsTranslatePortuguese
        '
        Me.mnuToolsTranslatePortuguese.Index = 5
        Me.mnuToolsTranslatePortuguese.Text = "from Portuguese"
        '
        'mnuToolsTranslateRussian
        '
        Me.mnuToolsTranslateRussian.Index = 6
        Me.mnuToolsTranslateRussian.Text = "from Russian"
        '
        'mnuToolsTranslateSpanish
        '
        Me.mnuToolsTranslateSpanish.Index = 7
        Me.mnuToolsTranslateSpanish.Text = "from Spanish"
        '
        'mnuToolsSep1
        '
        Me.mnuToolsSep1.Index = 1
        Me.mnuToolsSep1.Text = "-"
        '
        'mnuToolsOptions
        '
        Me.mnuToolsOptions.Index = 2
        Me.mnuToolsOptions.Text = "&Settings"
        '
        'mnuToolsIEOptions
        '
        Me.mnuToolsIEOptions.Index = 3
        Me.mnuToolsIEOptions.Text = "I&E Options"
        '
        'mnuToolsSep2
        '
        Me.mnuToolsSep2.Index = 4
        Me.mnuToolsSep2.Text = "-"
        '
        'mnuSystemTools
        '
        Me.mnuSystemTools.Index = 5
        Me.mnuSystemTools.Text = "&System Cleanup"
        '
        'mnuHTMLEditor
        '
        Me.mnuHTMLEditor.Index = 6
        Me.mnuHTMLEditor.Text = "&HTML Editor"
        '
        'mnuToolsSep3
        '
        Me.mnuToolsSep3.Index = 7
        Me.mnuToolsSep3.Text = "-"
        '
        'mnuToolsSendBugReport
        '
        Me.mnuToolsSendBugReport.Index = 8
        Me.mnuToolsSendBugReport.Text = "&Send Bug Report/Comments"
        '
        'mnuToolsUpdates
        '
        Me.mnuToolsUpdates.Enabled = False
        Me.mnuToolsUpdates.Index = 9
        Me.mnuToolsUpdates.Text = "&Check for Updates"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 5
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpAbout})
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Index = 0
        Me.mnuHelpAbout.Text = "About"
        '
        'tbMain
        '
        Me.tbMain.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbBack, Me.tbForward, Me.tbStop, Me.tbRefresh, Me.tbHome, Me.tbbSeparator1, Me.tbPopup, Me.tbbSeparator2, Me.tbPrint, Me.tbSearch, Me.tbFavs, Me.tbHistory, Me.tbMedia, Me.tbNews, Me.tbIM, Me.tbbSeparator3, Me.tbSettings, Me.tbTools, Me.tbbSeparator4})
        Me.tbMain.ContextMenu = Me.cmTBMain
        Me.tbMain.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tbMain.DropDownArrows = True
        Me.tbMain.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMain.ImageList = Me.ilImages
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.ShowToolTips = True
        Me.tbMain.Size = New System.Drawing.Size(832, 28)
        Me.tbMain.TabIndex = 0
        Me.tbMain.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'tbBack
        '
        Me.tbBack.Enabled = False
        Me.tbBack.ImageIndex = 22
        Me.tbBack.Tag = "Back"
        Me.tbBack.Text = "Back"
        Me.tbBack.ToolTipText = "Back"
        '
        'tbForward
        '
        Me.tbForward.Enabled = False
        Me.tbForward.ImageIndex = 24
        Me.tbForward.Tag = "Forward"
        Me.tbForward.Text = "Forward"
        Me.tbForward.ToolTipText = "Forward"
        '
        'tbStop
        '
        Me.tbStop.ImageIndex = 28
        Me.tbStop.Tag = "Stop"
        Me.tbStop.ToolTipText = "Stop"
        '
        'tbRefresh
        '
        Me.tbRefresh.ImageIndex = 29
        Me.tbRefresh.Tag = "Refresh"
        Me.tbRefresh.ToolTipText = "Refresh"
        '
        'tbHome
        '
        Me.tbHome.ImageIndex = 21
        Me.tbHome.Tag = "Home"
        Me.tbHome.ToolTipText = "Home"
        '
        'tbbSeparator1
        '
        Me.tbbSeparator1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbSeparator1.Tag = "Separator"
        '
        'tbPopup
        '
        Me.tbPopup.ImageIndex = 60
        Me.tbPopup.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbPopup.Tag = "Popup"
        Me.tbPopup.ToolTipText = "Enable / Disable pop-up blocker"
        '
        'tbbSeparator2
        '
        Me.tbbSeparator2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbSeparator2.Tag = "Separator"
        '
        'tbPrint
        '
        Me.tbPrint.ImageIndex = 30
        Me.tbPrint.Tag = "Print"
        Me.tbPrint.Text = "Print"
        Me.tbPrint.ToolTipText = "Print current webpage"
        '
        'tbSearch
        '
        Me.tbSearch.ImageIndex = 45
        Me.tbSearch.Tag = "Search"
        Me.tbSearch.Text = "Search"
        Me.tbSearch.ToolTipText = "Search"
        '
        'tbFavs
        '
        Me.tbFavs.ImageIndex = 37
        Me.tbFavs.Tag = "Favs"
        Me.tbFavs.Text = "Favorites"
        Me.tbFavs.ToolTipText = "Favorites Folder"
        '
        'tbHistory
        '
        Me.tbHistory.ImageIndex = 44
        Me.tbHistory.Tag = "History"
        Me.tbHistory.Text = "History"
        Me.tbHistory.ToolTipText = "View history folder"
        '
        'tbMedia
        '
        Me.tbMedia.ImageIndex = 49
        Me.tbMedia.Tag = "Media"
        Me.tbMedia.Text = "Media"
        Me.tbMedia.ToolTipText = "Media Player"
        '
        'tbNews
        '
        Me.tbNews.ImageIndex = 69
        Me.tbNews.Tag = "News"
        Me.tbNews.Text = "News"
        Me.tbNews.ToolTipText = "News (RSS Feed)"
        '
        'tbIM
        '
        Me.tbIM.ImageIndex = 35
        Me.tbIM.Tag = "IM"
        Me.tbIM.Text = "IM"
        Me.tbIM.ToolTipText = "Instant Messaging"
        '
        'tbbSeparator3
        '
        Me.tbbSeparator3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbSeparator3.Tag = "Separator"
        '
        'tbSettings
        '
        Me.tbSettings.ImageIndex = 62
        Me.tbSettings.Tag = "Settings"
        Me.tbSettings.Text = "Settings"
        Me.tbSettings.ToolTipText = "View Browser Options"
        '
        'tbTools
        '
        Me.tbTools.ImageIndex = 71
        Me.tbTools.Tag = "Tools"
        Me.tbTools.Text = "Tools"
        Me.tbTools.ToolTipText = "Open System Tools"
        '
        'tbbSeparator4
        '
        Me.tbbSeparator4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbSeparator4.Tag = "SeparatorOpt"
        '
        'cmTBMain
        '
        Me.cmTBMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTBMainAddButton, Me.mnuTBMainCustomize})
        '
        'mnuTBMainAddButton
        '
        Me.mnuTBMainAddButton.Index = 0
        Me.mnuTBMainAddButton.Text = "Add Button"
        '
        'mnuTBMainCustomize
        '
        Me.mnuTBMainCustomize.Index = 1
        Me.mnuTBMainCustomize.Text = "Customize"
        '
        'ilImages
        '
        Me.ilImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilImages.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilImages.ImageStream = CType(resources.GetObject("ilImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'sbMain
        '
        Me.sbMain.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbMain.Location = New System.Drawing.Point(0, 497)
        Me.sbMain.Name = "sbMain"
        Me.sbMain.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbStatus, Me.sbPopupBlocker, Me.sbDownloads, Me.sbPBar, Me.sbTime, Me.sbDate, Me.sbSecure})
        Me.sbMain.ShowPanels = True
        Me.sbMain.Size = New System.Drawing.Size(832, 24)
        Me.sbMain.TabIndex = 1
        '
        'sbStatus
        '
        Me.sbStatus.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbStatus.Width = 530
        '
        'sbPopupBlocker
        '
        Me.sbPopupBlocker.ToolTipText = "Popup Blocker"
        Me.sbPopupBlocker.Width = 25
        '
        'sbDownloads
        '
        Me.sbDownloads.ToolTipText = "Download Manager"
        Me.sbDownloads.Width = 25
        '
        'sbPBar
        '
        Me.sbPBar.Width = 200
        '
        'sbTime
        '
        Me.sbTime.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbTime.Width = 10
        '
        'sbDate
        '
        Me.sbDate.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbDate.Width = 10
        '
        'sbSecure
        '
        Me.sbSecure.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbSecure.MinWidth = 16
        Me.sbSecure.Width = 16
        '
        'tmrUpdate
        '
        Me.tmrUpdate.Enabled = True
        '
        'pBar
        '
        Me.pBar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pBar.Location = New System.Drawing.Point(590, 502)
        Me.pBar.Name = "pBar"
        Me.pBar.Size = New System.Drawing.Size(184, 16)
        Me.pBar.TabIndex = 5
        Me.pBar.Visible = False
        '
        'PicGlobe
        '
        Me.PicGlobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicGlobe.BackColor = System.Drawing.Color.Transparent
        Me.PicGlobe.Image = CType(resources.GetObject("PicGlobe.Image"), System.Drawing.Image)
        Me.PicGlobe.Location = New System.Drawing.Point(800, 2)
        Me.PicGlobe.Name = "PicGlobe"
        Me.PicGlobe.Size = New System.Drawing.Size(24, 24)
        Me.PicGlobe.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGlobe.TabIndex = 12
        Me.PicGlobe.TabStop = False
        Me.PicGlobe.Visible = False
        '
        'tbAddressBar
        '
        Me.tbAddressBar.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tbAddressBar.AutoSize = False
        Me.tbAddressBar.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbFiller1, Me.tbbFiller2, Me.tbbFiller3, Me.tbbGo, Me.tbbFiller4, Me.tbbSearch})
        Me.tbAddressBar.DropDownArrows = True
        Me.tbAddressBar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddressBar.ImageList = Me.ilImages
        Me.tbAddressBar.Location = New System.Drawing.Point(0, 28)
        Me.tbAddressBar.Name = "tbAddressBar"
        Me.tbAddressBar.ShowToolTips = True
        Me.tbAddressBar.Size = New System.Drawing.Size(832, 28)
        Me.tbAddressBar.TabIndex = 18
        Me.tbAddressBar.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'tbbFiller1
        '
        Me.tbbFiller1.Enabled = False
        '
        'tbbFiller2
        '
        Me.tbbFiller2.Enabled = False
        Me.tbbFiller2.Text = ".........................................................................................................................................."
        '
        'tbbFiller3
        '
        Me.tbbFiller3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbGo
        '
        Me.tbbGo.ImageIndex = 25
        Me.tbbGo.Tag = "Go"
        Me.tbbGo.Text = " Go"
        '
        'tbbFiller4
        '
        Me.tbbFiller4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbSearch
        '
        Me.tbbSearch.DropDownMenu = Me.cmSearch
        Me.tbbSearch.ImageIndex = 0
        Me.tbbSearch.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbSearch.Tag = "Search"
        Me.tbbSearch.Text = "Search"
        '
        'cmSearch
        '
        Me.cmSearch.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSearchGoogle, Me.mnuSearchGoogleImages, Me.mnuSearchMSN, Me.mnuSearchYahoo, Me.mnuSearchReference})
        '
        'mnuSearchGoogle
        '
        Me.mnuSearchGoogle.Index = 0
        Me.mnuSearchGoogle.Text = "Google"
        '
        'mnuSearchGoogleImages
        '
        Me.mnuSearchGoogleImages.Index = 1
        Me.mnuSearchGoogleImages.Text = "Google Images"
        '
        'mnuSearchMSN
        '
        Me.mnuSearchMSN.Index = 2
        Me.mnuSearchMSN.Text = "MSN Search"
        '
        'mnuSearchYahoo
        '
        Me.mnuSearchYahoo.Index = 3
        Me.mnuSearchYahoo.Text = "Yahoo"
        '
        'mnuSearchReference
        '
        Me.mnuSearchReference.Index = 4
        Me.mnuSearchReference.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSearchReferenceDictionaryCom, Me.mnuSearchReferenceThesaurusCom})
        Me.mnuSearchReference.Text = "Reference"
        '
        'mnuSearchReferenceDictionaryCom
        '
        Me.mnuSearchReferenceDictionaryCom.Index = 0
        Me.mnuSearchReferenceDictionaryCom.Text = "Dictionary.com"
        '
        'mnuSearchReferenceThesaurusCom
        '
        Me.mnuSearchReferenceThesaurusCom.Index = 1
        Me.mnuSearchReferenceThesaurusCom.Text = "Thesaurus.com"
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(0, 32)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(56, 23)
        Me.lblAddress.TabIndex = 23
        Me.lblAddress.Text = " Address"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlLeft
        '
        Me.pnlLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLeft.Controls.Add(Me.lblSidebar)
        Me.pnlLeft.Controls.Add(Me.tcSidebar)
        Me.pnlLeft.Controls.Add(Me.tbSidebarTop)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 56)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(190, 441)
        Me.pnlLeft.TabIndex = 24
        '
        'lblSidebar
        '
        Me.lblSidebar.Font = New System.Drawing.Font("Bradley Hand ITC", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSidebar.AutoSize = True
        Me.lblSidebar.Location = New System.Drawing.Point(4, 4)
        Me.lblSidebar.Name = "lblSidebar"
        Me.lblSidebar.Size = New System.Drawing.Size(74, 18)
        Me.lblSidebar.TabIndex = 2
        Me.lblSidebar.Text = "Sidebar"
        '
        'tcSidebar
        '
        Me.tcSidebar.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tcSidebar.Controls.Add(Me.tbpFavorites)
        Me.tcSidebar.Controls.Add(Me.tbpRSS)
        Me.tcSidebar.Controls.Add(Me.tbpMedia)
        Me.tcSidebar.Controls.Add(Me.tbpSystemCleanup)
        Me.tcSidebar.Controls.Add(Me.tbpIM)
        Me.tcSidebar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcSidebar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcSidebar.HotTrack = True
        Me.tcSidebar.ImageList = Me.ilImages
        Me.tcSidebar.Location = New System.Drawing.Point(0, 28)
        Me.tcSidebar.Name = "tcSidebar"
        Me.tcSidebar.SelectedIndex = 0
        Me.tcSidebar.Size = New System.Drawing.Size(188, 411)
        Me.tcSidebar.TabIndex = 0
        '
        'tbpFavorites
        '
        Me.tbpFavorites.Controls.Add(Me.tvFavorites)
        Me.tbpFavorites.Controls.Add(Me.tbFavorites)
        Me.tbpFavorites.ImageIndex = 38
        Me.tbpFavorites.Location = New System.Drawing.Point(4, 26)
        Me.tbpFavorites.Name = "tbpFavorites"
        Me.tbpFavorites.Size = New System.Drawing.Size(180, 381)
        Me.tbpFavorites.TabIndex = 0
        Me.tbpFavorites.Text = "Favorites"
        '
        'tvFavorites
        '
        Me.tvFavorites.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvFavorites.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tvFavorites.HotTracking = True
        Me.tvFavorites.ImageIndex = 10
        Me.tvFavorites.ImageList = Me.ilImages
        Me.tvFavorites.Location = New System.Drawing.Point(0, 24)
        Me.tvFavorites.Name = "tvFavorites"
        Me.tvFavorites.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Favorites", 10, 10)})
        Me.tvFavorites.SelectedImageIndex = 10
        Me.tvFavorites.Size = New System.Drawing.Size(180, 355)
        Me.tvFavorites.TabIndex = 0
        '
        'tbFavorites
        '
        Me.tbFavorites.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tbFavorites.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbFavoritesAdd, Me.tbbFavoritesOrganize})
        Me.tbFavorites.DropDownArrows = True
        Me.tbFavorites.ImageList = Me.ilImages
        Me.tbFavorites.Location = New System.Drawing.Point(0, 0)
        Me.tbFavorites.Name = "tbFavorites"
        Me.tbFavorites.ShowToolTips = True
        Me.tbFavorites.Size = New System.Drawing.Size(180, 28)
        Me.tbFavorites.TabIndex = 2
        Me.tbFavorites.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'tbbFavoritesAdd
        '
        Me.tbbFavoritesAdd.ImageIndex = 15
        Me.tbbFavoritesAdd.Tag = "Add"
        Me.tbbFavoritesAdd.Text = "Add"
        Me.tbbFavoritesAdd.ToolTipText = "Add a favorite"
        '
        'tbbFavoritesOrganize
        '
        Me.tbbFavoritesOrganize.ImageIndex = 17
        Me.tbbFavoritesOrganize.Tag = "Organize"
        Me.tbbFavoritesOrganize.Text = "Organize"
        Me.tbbFavoritesOrganize.ToolTipText = "Organize Favorites"
        '
        'tbpRSS
        '
        Me.tbpRSS.Controls.Add(Me.txtRSSDescription)
        Me.tbpRSS.Controls.Add(Me.cmbRss)
        Me.tbpRSS.Controls.Add(Me.lblRSSPosition)
        Me.tbpRSS.Controls.Add(Me.lblRSSLast)
        Me.tbpRSS.Controls.Add(Me.lblRSSNext)
        Me.tbpRSS.Controls.Add(Me.lblRSSBack)
        Me.tbpRSS.Controls.Add(Me.lblRSSFirst)
        Me.tbpRSS.Controls.Add(Me.lnkRSSTitle)
        Me.tbpRSS.Controls.Add(Me.btnRSSRefresh)
        Me.tbpRSS.Controls.Add(Me.btnRSSEdit)
        Me.tbpRSS.ImageIndex = 69
        Me.tbpRSS.Location = New System.Drawing.Point(4, 26)
        Me.tbpRSS.Name = "tbpRSS"
        Me.tbpRSS.Size = New System.Drawing.Size(180, 381)
        Me.tbpRSS.TabIndex = 5
        Me.tbpRSS.Text = "News"
        '
        'txtRSSDescription
        '
        Me.txtRSSDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRSSDescription.BackColor = System.Drawing.SystemColors.Control
        Me.txtRSSDescription.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRSSDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.item, "item.description"))
        Me.txtRSSDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtRSSDescription.Location = New System.Drawing.Point(3, 56)
        Me.txtRSSDescription.Multiline = True
        Me.txtRSSDescription.Name = "txtRSSDescription"
        Me.txtRSSDescription.ReadOnly = True
        Me.txtRSSDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRSSDescription.Size = New System.Drawing.Size(174, 248)
        Me.txtRSSDescription.TabIndex = 21
        Me.txtRSSDescription.Text = ""
        '
        'item
        '
        Me.item.DataSetName = "item"
        Me.item.Locale = New System.Globalization.CultureInfo("en-US")
        Me.item.Tables.AddRange(New System.Data.DataTable() {Me.items})
        '
        'items
        '
        Me.items.Columns.AddRange(New System.Data.DataColumn() {Me.titles, Me.descriptions, Me.links})
        Me.items.TableName = "item"
        '
        'titles
        '
        Me.titles.ColumnName = "title"
        '
        'descriptions
        '
        Me.descriptions.ColumnName = "description"
        '
        'links
        '
        Me.links.ColumnName = "link"
        '
        'cmbRss
        '
        Me.cmbRss.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbRss.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbRss.DataSource = Me.XmlRssDS.Rsses
        Me.cmbRss.DisplayMember = "Rss_Name"
        Me.cmbRss.Location = New System.Drawing.Point(3, 328)
        Me.cmbRss.Name = "cmbRss"
        Me.cmbRss.Size = New System.Drawing.Size(174, 21)
        Me.cmbRss.TabIndex = 20
        Me.cmbRss.ValueMember = "Rsses.Rss_ID"
        '
        'XmlRssDS
        '
        Me.XmlRssDS.DataSetName = "XmlRss"
        Me.XmlRssDS.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'lblRSSPosition
        '
        Me.lblRSSPosition.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblRSSPosition.Location = New System.Drawing.Point(62, 309)
        Me.lblRSSPosition.Name = "lblRSSPosition"
        Me.lblRSSPosition.Size = New System.Drawing.Size(56, 14)
        Me.lblRSSPosition.TabIndex = 19
        Me.lblRSSPosition.Text = "0 of 0"
        Me.lblRSSPosition.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRSSLast
        '
        Me.lblRSSLast.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRSSLast.Location = New System.Drawing.Point(134, 309)
        Me.lblRSSLast.Name = "lblRSSLast"
        Me.lblRSSLast.Size = New System.Drawing.Size(24, 14)
        Me.lblRSSLast.TabIndex = 18
        Me.lblRSSLast.Text = ">>"
        '
        'lblRSSNext
        '
        Me.lblRSSNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRSSNext.Location = New System.Drawing.Point(118, 309)
        Me.lblRSSNext.Name = "lblRSSNext"
        Me.lblRSSNext.Size = New System.Drawing.Size(16, 14)
        Me.lblRSSNext.TabIndex = 17
        Me.lblRSSNext.Text = ">"
        '
        'lblRSSBack
        '
        Me.lblRSSBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRSSBack.Location = New System.Drawing.Point(46, 309)
        Me.lblRSSBack.Name = "lblRSSBack"
        Me.lblRSSBack.Size = New System.Drawing.Size(16, 14)
        Me.lblRSSBack.TabIndex = 16
        Me.lblRSSBack.Text = "<"
        '
        'lblRSSFirst
        '
        Me.lblRSSFirst.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRSSFirst.Location = New System.Drawing.Point(22, 309)
        Me.lblRSSFirst.Name = "lblRSSFirst"
        Me.lblRSSFirst.Size = New System.Drawing.Size(24, 14)
        Me.lblRSSFirst.TabIndex = 15
        Me.lblRSSFirst.Text = "<<"
        '
        'lnkRSSTitle
        '
        Me.lnkRSSTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkRSSTitle.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.item, "item.title"))
        Me.lnkRSSTitle.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkRSSTitle.Location = New System.Drawing.Point(3, 8)
        Me.lnkRSSTitle.Name = "lnkRSSTitle"
        Me.lnkRSSTitle.Size = New System.Drawing.Size(174, 48)
        Me.lnkRSSTitle.TabIndex = 12
        '
        'btnRSSRefresh
        '
        Me.btnRSSRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRSSRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnRSSRefresh.Location = New System.Drawing.Point(3, 355)
        Me.btnRSSRefresh.Name = "btnRSSRefresh"
        Me.btnRSSRefresh.Size = New System.Drawing.Size(64, 23)
        Me.btnRSSRefresh.TabIndex = 11
        Me.btnRSSRefresh.Text = "Refresh"
        '
        'btnRSSEdit
        '
        Me.btnRSSEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRSSEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnRSSEdit.Location = New System.Drawing.Point(113, 355)
        Me.btnRSSEdit.Name = "btnRSSEdit"
        Me.btnRSSEdit.Size = New System.Drawing.Size(64, 23)
        Me.btnRSSEdit.TabIndex = 10
        Me.btnRSSEdit.Text = "Edit / Add"
        '
        'tbpMedia
        '
        Me.tbpMedia.Controls.Add(Me.btnMediaOpenURL)
        Me.tbpMedia.Controls.Add(Me.btnMediaOpenFile)
        Me.tbpMedia.Controls.Add(Me.btnMediaMute)
        Me.tbpMedia.Controls.Add(Me.txtMediaStatus)
        Me.tbpMedia.Controls.Add(Me.txtMediaTitle)
        Me.tbpMedia.Controls.Add(Me.tbMediaVolume)
        Me.tbpMedia.Controls.Add(Me.tbMediaPosition)
        Me.tbpMedia.Controls.Add(Me.btnMediaStop)
        Me.tbpMedia.Controls.Add(Me.btnMediaPlayPause)
        Me.tbpMedia.Controls.Add(Me.wmpPlayer)
        Me.tbpMedia.ImageIndex = 49
        Me.tbpMedia.Location = New System.Drawing.Point(4, 26)
        Me.tbpMedia.Name = "tbpMedia"
        Me.tbpMedia.Size = New System.Drawing.Size(180, 381)
        Me.tbpMedia.TabIndex = 2
        Me.tbpMedia.Text = "Media"
        '
        'btnMediaOpenURL
        '
        Me.btnMediaOpenURL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnMediaOpenURL.Location = New System.Drawing.Point(0, 304)
        Me.btnMediaOpenURL.Name = "btnMediaOpenURL"
        Me.btnMediaOpenURL.Size = New System.Drawing.Size(75, 20)
        Me.btnMediaOpenURL.TabIndex = 9
        Me.btnMediaOpenURL.Text = "Open URL"
        '
        'btnMediaOpenFile
        '
        Me.btnMediaOpenFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnMediaOpenFile.Location = New System.Drawing.Point(0, 280)
        Me.btnMediaOpenFile.Name = "btnMediaOpenFile"
        Me.btnMediaOpenFile.Size = New System.Drawing.Size(75, 20)
        Me.btnMediaOpenFile.TabIndex = 8
        Me.btnMediaOpenFile.Text = "Open File"
        '
        'btnMediaMute
        '
        Me.btnMediaMute.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMediaMute.Location = New System.Drawing.Point(87, 362)
        Me.btnMediaMute.Name = "btnMediaMute"
        Me.btnMediaMute.Size = New System.Drawing.Size(56, 16)
        Me.btnMediaMute.TabIndex = 7
        Me.btnMediaMute.Text = "Mute"
        '
        'txtMediaStatus
        '
        Me.txtMediaStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMediaStatus.BackColor = System.Drawing.SystemColors.Control
        Me.txtMediaStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMediaStatus.Location = New System.Drawing.Point(0, 184)
        Me.txtMediaStatus.Multiline = True
        Me.txtMediaStatus.Name = "txtMediaStatus"
        Me.txtMediaStatus.ReadOnly = True
        Me.txtMediaStatus.Size = New System.Drawing.Size(184, 56)
        Me.txtMediaStatus.TabIndex = 6
        Me.txtMediaStatus.Text = ""
        '
        'txtMediaTitle
        '
        Me.txtMediaTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMediaTitle.BackColor = System.Drawing.SystemColors.Control
        Me.txtMediaTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMediaTitle.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMediaTitle.Location = New System.Drawing.Point(4, 8)
        Me.txtMediaTitle.Name = "txtMediaTitle"
        Me.txtMediaTitle.ReadOnly = True
        Me.txtMediaTitle.Size = New System.Drawing.Size(172, 19)
        Me.txtMediaTitle.TabIndex = 5
        Me.txtMediaTitle.Text = ""
        Me.txtMediaTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbMediaVolume
        '
        Me.tbMediaVolume.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbMediaVolume.Location = New System.Drawing.Point(150, 280)
        Me.tbMediaVolume.Maximum = 100
        Me.tbMediaVolume.Name = "tbMediaVolume"
        Me.tbMediaVolume.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbMediaVolume.Size = New System.Drawing.Size(45, 104)
        Me.tbMediaVolume.TabIndex = 4
        Me.tbMediaVolume.TickFrequency = 10
        Me.tbMediaVolume.Value = 100
        '
        'tbMediaPosition
        '
        Me.tbMediaPosition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbMediaPosition.Location = New System.Drawing.Point(-2, 238)
        Me.tbMediaPosition.Maximum = 100
        Me.tbMediaPosition.Name = "tbMediaPosition"
        Me.tbMediaPosition.Size = New System.Drawing.Size(184, 45)
        Me.tbMediaPosition.TabIndex = 3
        Me.tbMediaPosition.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'btnMediaStop
        '
        Me.btnMediaStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMediaStop.BackColor = System.Drawing.Color.Transparent
        Me.btnMediaStop.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnMediaStop.Location = New System.Drawing.Point(46, 349)
        Me.btnMediaStop.Name = "btnMediaStop"
        Me.btnMediaStop.NormalImage = CType(resources.GetObject("btnMediaStop.NormalImage"), System.Drawing.Image)
        Me.btnMediaStop.Size = New System.Drawing.Size(32, 32)
        Me.btnMediaStop.SizeMode = VbPowerPack.ImageButtonSizeMode.Clip
        Me.btnMediaStop.TabIndex = 2
        Me.btnMediaStop.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnMediaPlayPause
        '
        Me.btnMediaPlayPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMediaPlayPause.BackColor = System.Drawing.Color.Transparent
        Me.btnMediaPlayPause.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnMediaPlayPause.Location = New System.Drawing.Point(0, 340)
        Me.btnMediaPlayPause.Name = "btnMediaPlayPause"
        Me.btnMediaPlayPause.NormalImage = CType(resources.GetObject("btnMediaPlayPause.NormalImage"), System.Drawing.Image)
        Me.btnMediaPlayPause.Size = New System.Drawing.Size(44, 42)
        Me.btnMediaPlayPause.SizeMode = VbPowerPack.ImageButtonSizeMode.Clip
        Me.btnMediaPlayPause.TabIndex = 1
        Me.btnMediaPlayPause.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'wmpPlayer
        '
        Me.wmpPlayer.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.wmpPlayer.ContainingControl = Me
        Me.wmpPlayer.Enabled = True
        Me.wmpPlayer.Location = New System.Drawing.Point(4, 27)
        Me.wmpPlayer.Name = "wmpPlayer"
        Me.wmpPlayer.OcxState = CType(resources.GetObject("wmpPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.wmpPlayer.Size = New System.Drawing.Size(172, 152)
        Me.wmpPlayer.TabIndex = 0
        '
        'tbpSystemCleanup
        '
        Me.tbpSystemCleanup.Controls.Add(Me.btnSystemCleanup)
        Me.tbpSystemCleanup.ImageIndex = 62
        Me.tbpSystemCleanup.Location = New System.Drawing.Point(4, 26)
        Me.tbpSystemCleanup.Name = "tbpSystemCleanup"
        Me.tbpSystemCleanup.Size = New System.Drawing.Size(180, 381)
        Me.tbpSystemCleanup.TabIndex = 1
        Me.tbpSystemCleanup.Text = "Cleanup"
        '
        'btnSystemCleanup
        '
        Me.btnSystemCleanup.BackColor = System.Drawing.Color.Transparent
        Me.btnSystemCleanup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSystemCleanup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSystemCleanup.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnSystemCleanup.Location = New System.Drawing.Point(6, 162)
        Me.btnSystemCleanup.Name = "btnSystemCleanup"
        Me.btnSystemCleanup.Size = New System.Drawing.Size(170, 56)
        Me.btnSystemCleanup.TabIndex = 1
        Me.btnSystemCleanup.Text = "TorbeTor System Cleanup"
        '
        'tbpIM
        '
        Me.tbpIM.ImageIndex = 35
        Me.tbpIM.Location = New System.Drawing.Point(4, 26)
        Me.tbpIM.Name = "tbpIM"
        Me.tbpIM.Size = New System.Drawing.Size(180, 381)
        Me.tbpIM.TabIndex = 4
        Me.tbpIM.Text = "IM"
        '
        'tbSidebarTop
        '
        Me.tbSidebarTop.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tbSidebarTop.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbSidebarBlank1, Me.tbbSidebarBlank2, Me.tbbSidebarBlank3, Me.tbbSidebarBlank4, Me.tbbSidebarBlank5, Me.tbbSidebarBlank6, Me.tbbSidebarClose})
        Me.tbSidebarTop.DropDownArrows = True
        Me.tbSidebarTop.ImageList = Me.ilImages
        Me.tbSidebarTop.Location = New System.Drawing.Point(0, 0)
        Me.tbSidebarTop.Name = "tbSidebarTop"
        Me.tbSidebarTop.ShowToolTips = True
        Me.tbSidebarTop.Size = New System.Drawing.Size(188, 28)
        Me.tbSidebarTop.TabIndex = 0
        Me.tbSidebarTop.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'tbbSidebarBlank1
        '
        Me.tbbSidebarBlank1.Enabled = False
        '
        'tbbSidebarBlank2
        '
        Me.tbbSidebarBlank2.Enabled = False
        '
        'tbbSidebarBlank3
        '
        Me.tbbSidebarBlank3.Enabled = False
        '
        'tbbSidebarBlank4
        '
        Me.tbbSidebarBlank4.Enabled = False
        '
        'tbbSidebarBlank5
        '
        Me.tbbSidebarBlank5.Enabled = False
        '
        'tbbSidebarBlank6
        '
        Me.tbbSidebarBlank6.Enabled = False
        '
        'tbbSidebarClose
        '
        Me.tbbSidebarClose.ImageIndex = 5
        Me.tbbSidebarClose.Tag = "Close"
        Me.tbbSidebarClose.ToolTipText = "Close Sidebar"
        '
        'ilRSS
        '
        Me.ilRSS.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilRSS.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilRSS.ImageStream = CType(resources.GetObject("ilRSS.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilRSS.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmCookies
        '
        Me.cmCookies.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCookiesView, Me.mnuCookiesSep1, Me.mnuCookiesDelete, Me.mnuCookiesSep2, Me.mnuCookiesDeleteAll, Me.mnuCookiesSep3})
        '
        'mnuCookiesView
        '
        Me.mnuCookiesView.Index = 0
        Me.mnuCookiesView.Text = "View Cookie"
        '
        'mnuCookiesSep1
        '
        Me.mnuCookiesSep1.Index = 1
        Me.mnuCookiesSep1.Text = "-"
        '
        'mnuCookiesDelete
        '
        Me.mnuCookiesDelete.Index = 2
        Me.mnuCookiesDelete.Text = "Delete Cookie"
        '
        'mnuCookiesSep2
        '
        Me.mnuCookiesSep2.Index = 3
        Me.mnuCookiesSep2.Text = "-"
        '
        'mnuCookiesDeleteAll
        '
        Me.mnuCookiesDeleteAll.Index = 4
        Me.mnuCookiesDeleteAll.Text = "Delete All Cookies"
        '
        'mnuCookiesSep3
        '
        Me.mnuCookiesSep3.Index = 5
        Me.mnuCookiesSep3.Text = "-"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.tcMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(190, 56)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(642, 441)
        Me.pnlMain.TabIndex = 25
        '
        'tcMain
        '
        Me.tcMain.ContextMenu = Me.cmTCMain
        Me.tcMain.Controls.Add(Me.tbpBrowser)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.ImageList = Me.ilImages
        Me.tcMain.Location = New System.Drawing.Point(0, 0)
        Me.tcMain.Multiline = True
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(642, 441)
        Me.tcMain.TabIndex = 1
        '
        'cmTCMain
        '
        Me.cmTCMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTCMainNewTab, Me.mnuTCMainSeparator1, Me.mnuTCMainSaveTab, Me.mnuTCMainSeparator2, Me.mnuTCMainRefreshTab, Me.mnuTCMainRefreshAllTabs, Me.mnuTCMainCloseAllOtherTabs, Me.mnuTCMainSeparator3, Me.mnuTCMainCloseTab})
        '
        'mnuTCMainNewTab
        '
        Me.mnuTCMainNewTab.Index = 0
        Me.mnuTCMainNewTab.Text = "&New Tab"
        '
        'mnuTCMainSeparator1
        '
        Me.mnuTCMainSeparator1.Index = 1
        Me.mnuTCMainSeparator1.Text = "-"
        '
        'mnuTCMainSaveTab
        '
        Me.mnuTCMainSaveTab.Enabled = False
        Me.mnuTCMainSaveTab.Index = 2
        Me.mnuTCMainSaveTab.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTCMainSaveCurrentTabURL, Me.mnuTCMainSaveCurrentTab, Me.mnuTCMainSaveAllTabURLs, Me.mnuTCMainSaveAllTabs})
        Me.mnuTCMainSaveTab.Text = "Save"
        '
        'mnuTCMainSaveCurrentTabURL
        '
        Me.mnuTCMainSaveCurrentTabURL.Index = 0
        Me.mnuTCMainSaveCurrentTabURL.Text = "Current Tab URL"
        '
        'mnuTCMainSaveCurrentTab
        '
        Me.mnuTCMainSaveCurrentTab.Index = 1
        Me.mnuTCMainSaveCurrentTab.Text = "Current Tab"
        '
        'mnuTCMainSaveAllTabURLs
        '
        Me.mnuTCMainSaveAllTabURLs.Index = 2
        Me.mnuTCMainSaveAllTabURLs.Text = "All Tab URLs"
        '
        'mnuTCMainSaveAllTabs
        '
        Me.mnuTCMainSaveAllTabs.Index = 3
        Me.mnuTCMainSaveAllTabs.Text = "All Tabs"
        '
        'mnuTCMainSeparator2
        '
        Me.mnuTCMainSeparator2.Index = 3
        Me.mnuTCMainSeparator2.Text = "-"
        '
        'mnuTCMainRefreshTab
        '
        Me.mnuTCMainRefreshTab.Index = 4
        Me.mnuTCMainRefreshTab.Text = "&Refresh Tab"
        '
        'mnuTCMainRefreshAllTabs
        '
        Me.mnuTCMainRefreshAllTabs.Index = 5
        Me.mnuTCMainRefreshAllTabs.Text = "Refresh &All Tabs"
        '
        'mnuTCMainCloseAllOtherTabs
        '
        Me.mnuTCMainCloseAllOtherTabs.Index = 6
        Me.mnuTCMainCloseAllOtherTabs.Text = "Cl&ose All Other Tabs"
        '
        'mnuTCMainSeparator3
        '
        Me.mnuTCMainSeparator3.Index = 7
        Me.mnuTCMainSeparator3.Text = "-"
        '
        'mnuTCMainCloseTab
        '
        Me.mnuTCMainCloseTab.Index = 8
        Me.mnuTCMainCloseTab.Text = "&Close Tab"
        '
        'tbpBrowser
        '
        Me.tbpBrowser.Controls.Add(Me.WB)
        Me.tbpBrowser.ImageIndex = 66
        Me.tbpBrowser.Location = New System.Drawing.Point(4, 23)
        Me.tbpBrowser.Name = "tbpBrowser"
        Me.tbpBrowser.Size = New System.Drawing.Size(634, 414)
        Me.tbpBrowser.TabIndex = 0
        Me.tbpBrowser.Tag = "BrowserIETab"
        Me.tbpBrowser.Text = "TorbeTor"
        '
        'WB
        '
        Me.WB.ContainingControl = Me
        Me.WB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WB.Enabled = True
        Me.WB.Location = New System.Drawing.Point(0, 0)
        Me.WB.OcxState = CType(resources.GetObject("WB.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WB.Size = New System.Drawing.Size(634, 414)
        Me.WB.TabIndex = 0
        '
        'spltLeft
        '
        Me.spltLeft.Location = New System.Drawing.Point(190, 56)
        Me.spltLeft.Name = "spltLeft"
        Me.spltLeft.Size = New System.Drawing.Size(3, 441)
        Me.spltLeft.TabIndex = 26
        Me.spltLeft.TabStop = False
        '
        'pnlRight
        '
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRight.Location = New System.Drawing.Point(832, 56)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(0, 441)
        Me.pnlRight.TabIndex = 27
        '
        'cmbSearch
        '
        Me.cmbSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSearch.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cmbSearch.Location = New System.Drawing.Point(672, 32)
        Me.cmbSearch.Name = "cmbSearch"
        Me.cmbSearch.Size = New System.Drawing.Size(160, 21)
        Me.cmbSearch.TabIndex = 28
        '
        'cmbURL
        '
        Me.cmbURL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cmbURL.Flags = CType(7, CP.Windows.Forms.AutoCompleteFlags)
        Me.cmbURL.Location = New System.Drawing.Point(56, 32)
        Me.cmbURL.MRUKey = "Software\Microsoft\Internet Explorer\TypedURLs"
        Me.cmbURL.MRUKeyHive = CP.Windows.Forms.MRUKeyHive.HKEY_CURRENT_USER
        Me.cmbURL.Name = "cmbURL"
        Me.cmbURL.Size = New System.Drawing.Size(472, 21)
        Me.cmbURL.TabIndex = 0
        '
        'pbPopupBlocked
        '
        Me.pbPopupBlocked.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbPopupBlocked.BackColor = System.Drawing.Color.Transparent
        Me.pbPopupBlocked.ContextMenu = Me.cmPopupBlocked
        Me.pbPopupBlocked.Image = CType(resources.GetObject("pbPopupBlocked.Image"), System.Drawing.Image)
        Me.pbPopupBlocked.Location = New System.Drawing.Point(532, 500)
        Me.pbPopupBlocked.Name = "pbPopupBlocked"
        Me.pbPopupBlocked.Size = New System.Drawing.Size(20, 20)
        Me.pbPopupBlocked.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPopupBlocked.TabIndex = 1
        Me.pbPopupBlocked.TabStop = False
        Me.pbPopupBlocked.Visible = False
        '
        'cmPopupBlocked
        '
        Me.cmPopupBlocked.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPopupBlockedAllowSite, Me.mnuPopupBlockedAllowSiteRefresh, Me.mnuPopupBlockedEditOptions})
        '
        'mnuPopupBlockedAllowSite
        '
        Me.mnuPopupBlockedAllowSite.Index = 0
        Me.mnuPopupBlockedAllowSite.Text = "Allow &popups for this site"
        '
        'mnuPopupBlockedAllowSiteRefresh
        '
        Me.mnuPopupBlockedAllowSiteRefresh.Index = 1
        Me.mnuPopupBlockedAllowSiteRefresh.Text = "Allow popups for this site, &reload this page"
        '
        'mnuPopupBlockedEditOptions
        '
        Me.mnuPopupBlockedEditOptions.Index = 2
        Me.mnuPopupBlockedEditOptions.Text = "&Edit Popup Blocker Options"
        '
        'tmrPopupBlocked
        '
        Me.tmrPopupBlocked.Interval = 4000
        '
        'pbDownloads
        '
        Me.pbDownloads.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbDownloads.BackColor = System.Drawing.Color.Transparent
        Me.pbDownloads.Image = CType(resources.GetObject("pbDownloads.Image"), System.Drawing.Image)
        Me.pbDownloads.Location = New System.Drawing.Point(558, 500)
        Me.pbDownloads.Name = "pbDownloads"
        Me.pbDownloads.Size = New System.Drawing.Size(20, 20)
        Me.pbDownloads.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbDownloads.TabIndex = 29
        Me.pbDownloads.TabStop = False
        '
        'btnAddTab
        '
        Me.btnAddTab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddTab.ContextMenu = Me.cmTCMain
        Me.btnAddTab.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnAddTab.ImageIndex = 64
        Me.btnAddTab.ImageList = Me.ilImages
        Me.btnAddTab.Location = New System.Drawing.Point(786, 54)
        Me.btnAddTab.Name = "btnAddTab"
        Me.btnAddTab.Size = New System.Drawing.Size(22, 23)
        Me.btnAddTab.TabIndex = 30
        Me.btnAddTab.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRemoveTab
        '
        Me.btnRemoveTab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveTab.ContextMenu = Me.cmTCMain
        Me.btnRemoveTab.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnRemoveTab.ImageIndex = 65
        Me.btnRemoveTab.ImageList = Me.ilImages
        Me.btnRemoveTab.Location = New System.Drawing.Point(809, 54)
        Me.btnRemoveTab.Name = "btnRemoveTab"
        Me.btnRemoveTab.Size = New System.Drawing.Size(22, 23)
        Me.btnRemoveTab.TabIndex = 31
        Me.btnRemoveTab.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(832, 521)
        Me.Controls.Add(Me.btnRemoveTab)
        Me.Controls.Add(Me.btnAddTab)
        Me.Controls.Add(Me.pbDownloads)
        Me.Controls.Add(Me.pbPopupBlocked)
        Me.Controls.Add(Me.cmbURL)
        Me.Controls.Add(Me.cmbSearch)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.pBar)
        Me.Controls.Add(Me.spltLeft)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.tbAddressBar)
        Me.Controls.Add(Me.PicGlobe)
        Me.Controls.Add(Me.sbMain)
        Me.Controls.Add(Me.tbMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mnuMain
        Me.Name = "frmMain"
        Me.Text = "TorbeTor"
        CType(Me.sbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbPopupBlocker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbDownloads, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbPBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbSecure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        Me.tcSidebar.ResumeLayout(False)
        Me.tbpFavorites.ResumeLayout(False)
        Me.tbpRSS.ResumeLayout(False)
        CType(Me.item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.items, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XmlRssDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpMedia.ResumeLayout(False)
        CType(Me.tbMediaVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbMediaPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wmpPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpSystemCleanup.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.tcMain.ResumeLayout(False)
        Me.tbpBrowser.ResumeLayout(False)
        CType(Me.WB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
