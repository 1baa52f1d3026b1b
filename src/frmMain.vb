Option Explicit On
Option Strict On

Imports System.Web
Imports System.Web.HttpUtility
Imports CP.Windows.Forms
Imports System.Runtime.InteropServices.Marshal
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the controls and components of the main browser window, plus a few state fields
    ''' that the rest of the class shares. Each control field is declared WithEvents, so any method
    ''' here with a Handles clause naming one of them is wired to that control's events. Assigning a
    ''' new object to such a field detaches those handlers from the old object and attaches them to
    ''' the new one. The state fields after the region cover popups, media, the sidebar, the
    ''' favorites tree, downloads and the two browser engines. The two browser-engine fields are
    ''' plain fields, not WithEvents, so their events can only be handled through AddHandler.
    ''' </summary>
    Friend WithEvents lblRSSPosition As System.Windows.Forms.Label
    Friend WithEvents tbbSidebarBlank1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSidebarBlank2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSidebarBlank4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSidebarClose As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSidebarBlank3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSidebarBlank5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblSidebar As System.Windows.Forms.Label
    Friend WithEvents tbSidebarTop As System.Windows.Forms.ToolBar
    Friend WithEvents tbpMedia As System.Windows.Forms.TabPage
    Friend WithEvents tbpIM As System.Windows.Forms.TabPage
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents tbbFavoritesOrganize As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFavoritesAdd As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbFavorites As System.Windows.Forms.ToolBar
    Friend WithEvents sbMain As System.Windows.Forms.StatusBar
    Friend WithEvents tcSidebar As System.Windows.Forms.TabControl
    ''' <summary>
    ''' A ProgressBar throws ArgumentOutOfRangeException if Value is set outside Minimum to Maximum,
    ''' so any computed progress must be clamped to that range before it is assigned.
    ''' </summary>
    Friend WithEvents pBar As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' AxHost wrapper around the Windows Media Player ActiveX control. Its methods and properties
    ''' raise InvalidActiveXStateException if they are used before the control's window handle
    ''' exists, so player calls belong after the form has loaded.
    ''' </summary>
    Friend WithEvents wmpPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents tbpFavorites As System.Windows.Forms.TabPage
    Friend WithEvents tbbSeparator1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbAddressBar As System.Windows.Forms.ToolBar
    Friend WithEvents spltLeft As System.Windows.Forms.Splitter
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents tbbSeparator2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuEditFind As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so its handler
    ''' may touch controls directly. Work done inside Tick freezes the window until it returns, and
    ''' Tick never fires until Enabled is True or Start is called.
    ''' </summary>
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
    Friend WithEvents tbbSeparator3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    ''' <summary>
    ''' Controls that draw from an ImageList pick their picture by ImageIndex. Inserting or removing
    ''' an image here shifts the picture of every control that points past that position, so new
    ''' images should be appended.
    ''' </summary>
    Friend WithEvents ilImages As System.Windows.Forms.ImageList
    Friend WithEvents mnuToolsIEOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsOptions As System.Windows.Forms.MenuItem
    Friend WithEvents tbbFiller1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuCookiesSep3 As System.Windows.Forms.MenuItem
    Friend WithEvents tbbFiller2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuCookiesSep2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCookiesSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsSep3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsSep2 As System.Windows.Forms.MenuItem
    Friend WithEvents tbbFiller3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuToolsSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents tbbSearch As System.Windows.Forms.ToolBarButton
    Friend WithEvents cmbSearch As System.Windows.Forms.ComboBox
    Friend WithEvents mnuFavoritesSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents tbMedia As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbIM As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuViewSep3 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A TrackBar only holds integer values between Minimum and Maximum, and setting Value outside
    ''' that range throws. A media position in seconds or a fractional volume must be scaled and
    ''' rounded into that range first.
    ''' </summary>
    Friend WithEvents tbMediaPosition As System.Windows.Forms.TrackBar
    Friend WithEvents tbMediaVolume As System.Windows.Forms.TrackBar
    Friend WithEvents mnuViewSep2 As System.Windows.Forms.MenuItem
    Friend WithEvents txtMediaTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtMediaStatus As System.Windows.Forms.TextBox
    Friend WithEvents mnuViewSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents btnMediaStop As VbPowerPack.ImageButton
    Friend WithEvents mnuEditSep2 As System.Windows.Forms.MenuItem
    Friend WithEvents btnMediaPlayPause As VbPowerPack.ImageButton
    Friend WithEvents btnMediaMute As System.Windows.Forms.Button
    Friend WithEvents mnuEditSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents btnMediaOpenFile As System.Windows.Forms.Button
    Friend WithEvents btnMediaOpenURL As System.Windows.Forms.Button
    Friend WithEvents tbbSidebarBlank6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuFileSep5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsUpdates As System.Windows.Forms.MenuItem
    Friend WithEvents cmbURL As CP.Windows.Forms.URLComboBox
    Friend WithEvents mnuFileSep4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSystemTools As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCookiesView As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileSep3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCookiesDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCookiesDeleteAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileSep2 As System.Windows.Forms.MenuItem
    Friend WithEvents cmSearch As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuFileSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearchGoogle As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearchGoogleImages As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearchMSN As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearchYahoo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFavoritesOrganize As System.Windows.Forms.MenuItem
    Friend WithEvents tbpSystemCleanup As System.Windows.Forms.TabPage
    Friend WithEvents mnuToolsTranslate As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFavoritesAdd As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsTranslateFrench As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsTranslateSpanish As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsTranslateJapanese As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFavorites As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsTranslateRussian As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsTranslateGerman As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewFullScreen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsTranslatePortuguese As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsTranslateItalian As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsTranslateKorean As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewPrivacyReport As System.Windows.Forms.MenuItem
    Friend WithEvents btnSystemCleanup As System.Windows.Forms.Button
    Friend WithEvents pbPopupBlocked As System.Windows.Forms.PictureBox
    Friend WithEvents mnuViewSource As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This timer follows the same UI-thread Tick rules as tmrUpdate, and it is declared separately
    ''' so that it can be started and stopped on its own schedule.
    ''' </summary>
    Friend WithEvents tmrPopupBlocked As System.Windows.Forms.Timer
    ''' <summary>
    ''' SelectedTab returns Nothing when the control has no pages, and SelectedIndex is then -1.
    ''' Code that reads the current tab must handle that case, for example after the last page is
    ''' removed.
    ''' </summary>
    Friend WithEvents tcMain As System.Windows.Forms.TabControl
    Friend WithEvents tbpBrowser As System.Windows.Forms.TabPage
    Friend WithEvents mnuViewRefresh As System.Windows.Forms.MenuItem
    Friend WithEvents sbDownloads As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pbDownloads As System.Windows.Forms.PictureBox
    Friend WithEvents mnuViewStop As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewGotoBack As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewGotoForward As System.Windows.Forms.MenuItem
    Friend WithEvents btnAddTab As System.Windows.Forms.Button
    Friend WithEvents mnuViewGotoHome As System.Windows.Forms.MenuItem
    Friend WithEvents btnRemoveTab As System.Windows.Forms.Button
    Friend WithEvents mnuViewGoto As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewFoldersCache As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewFoldersHistory As System.Windows.Forms.MenuItem
    Friend WithEvents sbPopupBlocker As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuSearchReference As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewFoldersCookie As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearchReferenceDictionaryCom As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearchReferenceThesaurusCom As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewFoldersFavorites As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' AxHost wrapper around the Internet Explorer WebBrowser ActiveX control. This field is
    ''' WithEvents, so Handles clauses can bind to its navigation events, unlike browserIE below,
    ''' which has the same type.
    ''' </summary>
    Friend WithEvents WB As AxSHDocVw.AxWebBrowser
    Friend WithEvents mnuViewFolders As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHTMLEditor As System.Windows.Forms.MenuItem
    Friend WithEvents tbNews As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuViewAddressBar As System.Windows.Forms.MenuItem
    Friend WithEvents tbSettings As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuViewStatusbar As System.Windows.Forms.MenuItem
    Friend WithEvents tbTools As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuViewToolbar As System.Windows.Forms.MenuItem
    Friend WithEvents tbpRSS As System.Windows.Forms.TabPage
    Friend WithEvents tbbSeparator4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuView As System.Windows.Forms.MenuItem
    Friend WithEvents ilRSS As System.Windows.Forms.ImageList
    Friend WithEvents mnuEditSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents btnRSSRefresh As System.Windows.Forms.Button
    Friend WithEvents mnuEditPaste As System.Windows.Forms.MenuItem
    Friend WithEvents btnRSSEdit As System.Windows.Forms.Button
    Friend WithEvents lnkRSSTitle As System.Windows.Forms.LinkLabel
    Friend WithEvents mnuEditCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditCut As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImport As System.Windows.Forms.MenuItem
    Friend WithEvents cmbRss As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A DataTable can belong to only one DataSet at a time. Adding this table to a second set
    ''' throws ArgumentException unless it is first removed from the first one.
    ''' </summary>
    Friend WithEvents items As System.Data.DataTable
    Friend WithEvents mnuFileImportExport As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A DataColumn can belong to only one DataTable. Adding this column object to another table
    ''' throws ArgumentException, and the same rule holds for descriptions and links.
    ''' </summary>
    Friend WithEvents titles As System.Data.DataColumn
    Friend WithEvents mnuFileProperties As System.Windows.Forms.MenuItem
    Friend WithEvents descriptions As System.Data.DataColumn
    Friend WithEvents links As System.Data.DataColumn
    Friend WithEvents mnuFileSendShortcutToDesktop As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileSend As System.Windows.Forms.MenuItem
    Friend WithEvents txtRSSDescription As System.Windows.Forms.TextBox
    Friend WithEvents mnuFilePrintPreview As System.Windows.Forms.MenuItem
    Friend WithEvents lblRSSLast As System.Windows.Forms.Label
    Friend WithEvents mnuFilePrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFilePageSetup As System.Windows.Forms.MenuItem
    Friend WithEvents lblRSSNext As System.Windows.Forms.Label
    Friend WithEvents lblRSSBack As System.Windows.Forms.Label
    Friend WithEvents mnuFileSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents lblRSSFirst As System.Windows.Forms.Label
    Friend WithEvents XmlRssDS As XMLRss
    ''' <summary>
    ''' Removing a table from this set's Tables collection does not clear the table's rows. It only
    ''' detaches the table, after which it can be added to another set.
    ''' </summary>
    Friend WithEvents item As System.Data.DataSet
    Friend WithEvents mnuFileOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileNewWindow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents tbbGo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFiller4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbMain As System.Windows.Forms.ToolBar
    Friend WithEvents cmCookies As System.Windows.Forms.ContextMenu
    Friend WithEvents tvFavorites As System.Windows.Forms.TreeView
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    ''' <summary>
    ''' SelectedPath is only meaningful when ShowDialog returns DialogResult.OK. On Cancel it keeps
    ''' whatever value it had before, so callers must check the result first.
    ''' </summary>
    Friend WithEvents fBrowse As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmTCMain As System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' FileName holds the user's choice only when ShowDialog returns DialogResult.OK. The dialog
    ''' keeps its last FileName between calls, so a reused instance can return an old path after
    ''' Cancel if the result is not checked.
    ''' </summary>
    Friend WithEvents sDia As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuTCMainNewTab As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTCMainRefreshTab As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTCMainRefreshAllTabs As System.Windows.Forms.MenuItem
    Friend WithEvents sbSecure As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuTCMainCloseAllOtherTabs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTCMainCloseTab As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileNewTab As System.Windows.Forms.MenuItem
    Friend WithEvents PicGlobe As System.Windows.Forms.PictureBox
    Friend WithEvents cmPopupBlocked As System.Windows.Forms.ContextMenu
    Friend WithEvents tbHistory As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuPopupBlockedAllowSite As System.Windows.Forms.MenuItem
    Friend WithEvents tbPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuPopupBlockedAllowSiteRefresh As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPopupBlockedEditOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTCMainSeparator2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTCMainSeparator3 As System.Windows.Forms.MenuItem
    Friend WithEvents tbFavs As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbPopup As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuTCMainSaveTab As System.Windows.Forms.MenuItem
    Friend WithEvents tbSearch As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuTCMainSeparator1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTCMainSaveCurrentTabURL As System.Windows.Forms.MenuItem
    Friend WithEvents tbHome As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuTCMainSaveAllTabURLs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTCMainSaveCurrentTab As System.Windows.Forms.MenuItem
    Friend WithEvents tbRefresh As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuTCMainSaveAllTabs As System.Windows.Forms.MenuItem
    Friend WithEvents cmTBMain As System.Windows.Forms.ContextMenu
    Friend WithEvents tbStop As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbForward As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBack As System.Windows.Forms.ToolBarButton
    Friend WithEvents sbDate As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuTBMainAddButton As System.Windows.Forms.MenuItem
    Friend WithEvents sbTime As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbPBar As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuTBMainCustomize As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsSendBugReport As System.Windows.Forms.MenuItem
    Friend WithEvents sbStatus As System.Windows.Forms.StatusBarPanel
#End Region

#Region "Member Variables"
    ''' <summary>
    ''' Public, so any code holding the form can change it. Visual Basic initialises Boolean fields
    ''' to False, so popups count as not allowed until something sets this flag.
    ''' </summary>
    Public AllowPopups As Boolean
    ''' <summary>
    ''' A class-level Dim is Private. The string starts as Nothing, so calling an instance member
    ''' such as Length or Trim before the first assignment throws NullReferenceException.
    ''' </summary>
    Dim tmpURL As String
    ''' <summary>
    ''' Holds a reference to a node, not a copy. If that node is removed from tvFavorites, the
    ''' reference stays valid but the node's TreeView property becomes Nothing, so code using this
    ''' field after a tree rebuild must check that the node is still attached.
    ''' </summary>
    Dim FavoritesCurrentNode As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Guid is a structure, so this field always holds a value and never refers to a shared object.
    ''' Assigning it to another variable copies all sixteen bytes.
    ''' </summary>
    Dim cmdGUID As Guid
    ''' <summary>
    ''' Public flag that starts as False. Its value only changes where it is assigned explicitly and
    ''' is not read from wmpPlayer automatically.
    ''' </summary>
    Public mediaPlaying As Boolean
    ''' <summary>
    ''' Public reference that stays Nothing until a panel object is assigned to it, so members must
    ''' not be called on it before then.
    ''' </summary>
    Public downloadPanel As ucDownloadPanel
    ''' <summary>
    ''' Private Boolean that starts as False and is only changed by assignment within this class.
    ''' </summary>
    Dim sidebarStatus As Boolean
    ''' <summary>
    ''' Not WithEvents, so Handles clauses cannot name it. Its event handlers must be attached with
    ''' AddHandler after assignment and removed with RemoveHandler before the field is replaced, or
    ''' the old control keeps calling them.
    ''' </summary>
    Public browserIE As AxSHDocVw.AxWebBrowser
    ''' <summary>
    ''' Same AddHandler rule as browserIE. Because it is also an AxHost wrapper, its members raise
    ''' InvalidActiveXStateException until its window handle has been created.
    ''' </summary>
    Public browserMoz As AxMOZILLACONTROLLib.AxMozillaBrowser
#End Region
End Class
