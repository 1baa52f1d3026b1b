Partial Class frmOptions
#Region "Windows Form Designer generated code "
    Friend WithEvents tcOptions As System.Windows.Forms.TabControl
    Friend WithEvents tbpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tbpDownloadManager As System.Windows.Forms.TabPage
    Friend WithEvents clbToolbarButtons As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblToolbarButtons As System.Windows.Forms.Label
    Friend WithEvents tbpMediaPlayer As System.Windows.Forms.TabPage
    Friend WithEvents lblMediaPlayer As System.Windows.Forms.Label
    Friend WithEvents lblPoweredBy As System.Windows.Forms.Label
    Friend WithEvents lblTAJukeBox As System.Windows.Forms.Label
    Friend WithEvents bpMediaPlayer As VbPowerPack.BlendPanel
    Friend WithEvents bpGeneral As VbPowerPack.BlendPanel
    Friend WithEvents bpDownloadManager As VbPowerPack.BlendPanel
    Friend WithEvents chkMPAutoStart As System.Windows.Forms.CheckBox
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents lblHomepage As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtHomepage As System.Windows.Forms.TextBox
    Friend WithEvents pbToolbarButtons As System.Windows.Forms.PictureBox
    Friend WithEvents pbHome As System.Windows.Forms.PictureBox
    Friend WithEvents pbDownload As System.Windows.Forms.PictureBox
    Friend WithEvents lblDownloadManager As System.Windows.Forms.Label
    Friend WithEvents tbpPopupBlocker As System.Windows.Forms.TabPage
    Friend WithEvents bpPopupBlocker As VbPowerPack.BlendPanel
    Friend WithEvents pbPopupBlocker As System.Windows.Forms.PictureBox
    Friend WithEvents lblPopupBlocker As System.Windows.Forms.Label
    Friend WithEvents chAlias As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLink As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbAliases As System.Windows.Forms.ListView
    Friend WithEvents pbAliases As System.Windows.Forms.PictureBox
    Friend WithEvents lblAliases As System.Windows.Forms.Label
    Friend WithEvents ilOptions As System.Windows.Forms.ImageList
    Friend WithEvents chkAddressBarHT As System.Windows.Forms.CheckBox
    Friend WithEvents tbpTabbedBrowser As System.Windows.Forms.TabPage
    Friend WithEvents lblTabbedBrowsing As System.Windows.Forms.Label
    Friend WithEvents bpTabbedBrowsing As VbPowerPack.BlendPanel
    Friend WithEvents pbTabbedBrowser As System.Windows.Forms.PictureBox
    Friend WithEvents pbTBNewWindows As System.Windows.Forms.PictureBox
    Friend WithEvents lblTBNewWindows As System.Windows.Forms.Label
    Friend WithEvents chkTBPopupsInNewTabs As System.Windows.Forms.CheckBox
    Friend WithEvents chkHomepageDefault As System.Windows.Forms.CheckBox
    Friend WithEvents pbREngine As System.Windows.Forms.PictureBox
    Friend WithEvents lblREngine As System.Windows.Forms.Label
    Friend WithEvents rbtnIE As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnGecko As System.Windows.Forms.RadioButton
    Friend WithEvents btnToolbarBtnAdd As System.Windows.Forms.Button
    Friend WithEvents btnToolbarBtnDelete As System.Windows.Forms.Button
    Friend WithEvents tbpRSSFeed As System.Windows.Forms.TabPage
    Friend WithEvents bpRSSFeed As VbPowerPack.BlendPanel
    Friend WithEvents pbRSSFeed As System.Windows.Forms.PictureBox
    Friend WithEvents lblRSSFeed As System.Windows.Forms.Label
    Friend WithEvents pbRSSLink As System.Windows.Forms.PictureBox
    Friend WithEvents lblOpenRSSLinksIn As System.Windows.Forms.Label
    Friend WithEvents rbtnRSSLinkNewTab As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnRSSLinkSameTab As System.Windows.Forms.RadioButton
    Friend WithEvents pbRSSPrompt As System.Windows.Forms.PictureBox
    Friend WithEvents lblRSSPrompt As System.Windows.Forms.Label
    Friend WithEvents chkRSSAddFeedPrompt As System.Windows.Forms.CheckBox
    Friend WithEvents pbTBTabbedUI As System.Windows.Forms.PictureBox
    Friend WithEvents lblTBTabbedUI As System.Windows.Forms.Label
    Friend WithEvents chkTBShowTabbedUIforSingleTab As System.Windows.Forms.CheckBox
    Friend WithEvents lblPBAllowSites As System.Windows.Forms.Label
    Friend WithEvents pbPBAllowSites As System.Windows.Forms.PictureBox
    Friend WithEvents lblPBDescription As System.Windows.Forms.Label
    Friend WithEvents txtPBAddAllowedSite As System.Windows.Forms.TextBox
    Friend WithEvents lblPBAddSiteL As System.Windows.Forms.Label
    Friend WithEvents btnPBAddAllowedSite As System.Windows.Forms.Button
    Friend WithEvents lbPBAllowedSites As System.Windows.Forms.ListBox
    Friend WithEvents btnPBRemoveAllowedSite As System.Windows.Forms.Button
    Friend WithEvents btnPBRemoveAllAllowedSites As System.Windows.Forms.Button
    Friend WithEvents btnCmdAliasAdd As System.Windows.Forms.Button
    Friend WithEvents btnCmdAliasRemove As System.Windows.Forms.Button
    Friend WithEvents chCACommandBase As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCALinkType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCALink As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCADescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCALinkFromCmdArg As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnToolbarBtnEdit As System.Windows.Forms.Button
    Friend WithEvents btnCmdAliasEdit As System.Windows.Forms.Button
    Friend WithEvents pbMediaPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents tbpPerformance As System.Windows.Forms.TabPage
    Friend WithEvents bpPerformance As VbPowerPack.BlendPanel
    Friend WithEvents pbPerformance As System.Windows.Forms.PictureBox
    Friend WithEvents chkEnableSiteIcons As System.Windows.Forms.CheckBox
    Friend WithEvents lblPerformance As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions))
        Me.tcOptions = New System.Windows.Forms.TabControl
        Me.tbpGeneral = New System.Windows.Forms.TabPage
        Me.bpGeneral = New VbPowerPack.BlendPanel
        Me.btnCmdAliasEdit = New System.Windows.Forms.Button
        Me.ilOptions = New System.Windows.Forms.ImageList(Me.components)
        Me.btnToolbarBtnEdit = New System.Windows.Forms.Button
        Me.btnToolbarBtnDelete = New System.Windows.Forms.Button
        Me.btnToolbarBtnAdd = New System.Windows.Forms.Button
        Me.rbtnGecko = New System.Windows.Forms.RadioButton
        Me.rbtnIE = New System.Windows.Forms.RadioButton
        Me.pbREngine = New System.Windows.Forms.PictureBox
        Me.lblREngine = New System.Windows.Forms.Label
        Me.chkAddressBarHT = New System.Windows.Forms.CheckBox
        Me.btnCmdAliasAdd = New System.Windows.Forms.Button
        Me.lblAliases = New System.Windows.Forms.Label
        Me.pbAliases = New System.Windows.Forms.PictureBox
        Me.lbAliases = New System.Windows.Forms.ListView
        Me.chCACommandBase = New System.Windows.Forms.ColumnHeader
        Me.chCALinkType = New System.Windows.Forms.ColumnHeader
        Me.chCALink = New System.Windows.Forms.ColumnHeader
        Me.chCALinkFromCmdArg = New System.Windows.Forms.ColumnHeader
        Me.chCADescription = New System.Windows.Forms.ColumnHeader
        Me.pbToolbarButtons = New System.Windows.Forms.PictureBox
        Me.chkHomepageDefault = New System.Windows.Forms.CheckBox
        Me.txtHomepage = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.pbHome = New System.Windows.Forms.PictureBox
        Me.lblHomepage = New System.Windows.Forms.Label
        Me.lblToolbarButtons = New System.Windows.Forms.Label
        Me.clbToolbarButtons = New System.Windows.Forms.CheckedListBox
        Me.btnCmdAliasRemove = New System.Windows.Forms.Button
        Me.tbpTabbedBrowser = New System.Windows.Forms.TabPage
        Me.bpTabbedBrowsing = New VbPowerPack.BlendPanel
        Me.pbTBTabbedUI = New System.Windows.Forms.PictureBox
        Me.lblTBTabbedUI = New System.Windows.Forms.Label
        Me.chkTBShowTabbedUIforSingleTab = New System.Windows.Forms.CheckBox
        Me.pbTBNewWindows = New System.Windows.Forms.PictureBox
        Me.lblTBNewWindows = New System.Windows.Forms.Label
        Me.chkTBPopupsInNewTabs = New System.Windows.Forms.CheckBox
        Me.pbTabbedBrowser = New System.Windows.Forms.PictureBox
        Me.lblTabbedBrowsing = New System.Windows.Forms.Label
        Me.tbpPerformance = New System.Windows.Forms.TabPage
        Me.bpPerformance = New VbPowerPack.BlendPanel
        Me.pbPerformance = New System.Windows.Forms.PictureBox
        Me.chkEnableSiteIcons = New System.Windows.Forms.CheckBox
        Me.lblPerformance = New System.Windows.Forms.Label
        Me.tbpPopupBlocker = New System.Windows.Forms.TabPage
        Me.bpPopupBlocker = New VbPowerPack.BlendPanel
        Me.btnPBRemoveAllAllowedSites = New System.Windows.Forms.Button
        Me.btnPBRemoveAllowedSite = New System.Windows.Forms.Button
        Me.lbPBAllowedSites = New System.Windows.Forms.ListBox
        Me.btnPBAddAllowedSite = New System.Windows.Forms.Button
        Me.lblPBAddSiteL = New System.Windows.Forms.Label
        Me.txtPBAddAllowedSite = New System.Windows.Forms.TextBox
        Me.lblPBDescription = New System.Windows.Forms.Label
        Me.pbPBAllowSites = New System.Windows.Forms.PictureBox
        Me.lblPBAllowSites = New System.Windows.Forms.Label
        Me.pbPopupBlocker = New System.Windows.Forms.PictureBox
        Me.lblPopupBlocker = New System.Windows.Forms.Label
        Me.tbpRSSFeed = New System.Windows.Forms.TabPage
        Me.bpRSSFeed = New VbPowerPack.BlendPanel
        Me.pbRSSPrompt = New System.Windows.Forms.PictureBox
        Me.lblRSSPrompt = New System.Windows.Forms.Label
        Me.chkRSSAddFeedPrompt = New System.Windows.Forms.CheckBox
        Me.rbtnRSSLinkNewTab = New System.Windows.Forms.RadioButton
        Me.rbtnRSSLinkSameTab = New System.Windows.Forms.RadioButton
        Me.pbRSSLink = New System.Windows.Forms.PictureBox
        Me.lblOpenRSSLinksIn = New System.Windows.Forms.Label
        Me.pbRSSFeed = New System.Windows.Forms.PictureBox
        Me.lblRSSFeed = New System.Windows.Forms.Label
        Me.tbpMediaPlayer = New System.Windows.Forms.TabPage
        Me.bpMediaPlayer = New VbPowerPack.BlendPanel
        Me.pbMediaPlayer = New System.Windows.Forms.PictureBox
        Me.chkMPAutoStart = New System.Windows.Forms.CheckBox
        Me.lblPoweredBy = New System.Windows.Forms.Label
        Me.lblTAJukeBox = New System.Windows.Forms.Label
        Me.lblMediaPlayer = New System.Windows.Forms.Label
        Me.tbpDownloadManager = New System.Windows.Forms.TabPage
        Me.bpDownloadManager = New VbPowerPack.BlendPanel
        Me.pbDownload = New System.Windows.Forms.PictureBox
        Me.lblDownloadManager = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.chAlias = New System.Windows.Forms.ColumnHeader
        Me.chLink = New System.Windows.Forms.ColumnHeader
        Me.tcOptions.SuspendLayout()
        Me.tbpGeneral.SuspendLayout()
        Me.bpGeneral.SuspendLayout()
        Me.tbpTabbedBrowser.SuspendLayout()
        Me.bpTabbedBrowsing.SuspendLayout()
        Me.tbpPerformance.SuspendLayout()
        Me.bpPerformance.SuspendLayout()
        Me.tbpPopupBlocker.SuspendLayout()
        Me.bpPopupBlocker.SuspendLayout()
        Me.tbpRSSFeed.SuspendLayout()
        Me.bpRSSFeed.SuspendLayout()
        Me.tbpMediaPlayer.SuspendLayout()
        Me.bpMediaPlayer.SuspendLayout()
        Me.tbpDownloadManager.SuspendLayout()
        Me.bpDownloadManager.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcOptions
        '
        Me.tcOptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tcOptions.Controls.Add(Me.tbpGeneral)
        Me.tcOptions.Controls.Add(Me.tbpTabbedBrowser)
        Me.tcOptions.Controls.Add(Me.tbpPerformance)
        Me.tcOptions.Controls.Add(Me.tbpPopupBlocker)
        Me.tcOptions.Controls.Add(Me.tbpRSSFeed)
        Me.tcOptions.Controls.Add(Me.tbpMediaPlayer)
        Me.tcOptions.Controls.Add(Me.tbpDownloadManager)
        Me.tcOptions.Location = New System.Drawing.Point(0, 0)
        Me.tcOptions.Name = "tcOptions"
        Me.tcOptions.SelectedIndex = 0
        Me.tcOptions.Size = New System.Drawing.Size(506, 423)
        Me.tcOptions.TabIndex = 0
        '
        'tbpGeneral
        '
        Me.tbpGeneral.Controls.Add(Me.bpGeneral)
        Me.tbpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tbpGeneral.Name = "tbpGeneral"
        Me.tbpGeneral.Size = New System.Drawing.Size(498, 397)
        Me.tbpGeneral.TabIndex = 0
        Me.tbpGeneral.Text = "General"
        '
        'bpGeneral
        '
        Me.bpGeneral.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpGeneral.Controls.Add(Me.btnCmdAliasEdit)
        Me.bpGeneral.Controls.Add(Me.btnToolbarBtnEdit)
        Me.bpGeneral.Controls.Add(Me.btnToolbarBtnDelete)
        Me.bpGeneral.Controls.Add(Me.btnToolbarBtnAdd)
        Me.bpGeneral.Controls.Add(Me.rbtnGecko)
        Me.bpGeneral.Controls.Add(Me.rbtnIE)
        Me.bpGeneral.Controls.Add(Me.pbREngine)
        Me.bpGeneral.Controls.Add(Me.lblREngine)
        Me.bpGeneral.Controls.Add(Me.chkAddressBarHT)
        Me.bpGeneral.Controls.Add(Me.btnCmdAliasAdd)
        Me.bpGeneral.Controls.Add(Me.lblAliases)
        Me.bpGeneral.Controls.Add(Me.pbAliases)
        Me.bpGeneral.Controls.Add(Me.lbAliases)
        Me.bpGeneral.Controls.Add(Me.pbToolbarButtons)
        Me.bpGeneral.Controls.Add(Me.chkHomepageDefault)
        Me.bpGeneral.Controls.Add(Me.txtHomepage)
        Me.bpGeneral.Controls.Add(Me.lblAddress)
        Me.bpGeneral.Controls.Add(Me.pbHome)
        Me.bpGeneral.Controls.Add(Me.lblHomepage)
        Me.bpGeneral.Controls.Add(Me.lblToolbarButtons)
        Me.bpGeneral.Controls.Add(Me.clbToolbarButtons)
        Me.bpGeneral.Controls.Add(Me.btnCmdAliasRemove)
        Me.bpGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpGeneral.Location = New System.Drawing.Point(0, 0)
        Me.bpGeneral.Name = "bpGeneral"
        Me.bpGeneral.Size = New System.Drawing.Size(498, 397)
        Me.bpGeneral.TabIndex = 2
        '
        'btnCmdAliasEdit
        '
        Me.btnCmdAliasEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCmdAliasEdit.BackColor = System.Drawing.Color.Gainsboro
        Me.btnCmdAliasEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCmdAliasEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCmdAliasEdit.ImageIndex = 6
        Me.btnCmdAliasEdit.ImageList = Me.ilOptions
        Me.btnCmdAliasEdit.Location = New System.Drawing.Point(61, 368)
        Me.btnCmdAliasEdit.Name = "btnCmdAliasEdit"
        Me.btnCmdAliasEdit.Size = New System.Drawing.Size(54, 23)
        Me.btnCmdAliasEdit.TabIndex = 35
        Me.btnCmdAliasEdit.Text = "Edit"
        Me.btnCmdAliasEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ilOptions
        '
        Me.ilOptions.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilOptions.ImageStream = CType(resources.GetObject("ilOptions.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilOptions.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnToolbarBtnEdit
        '
        Me.btnToolbarBtnEdit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnToolbarBtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToolbarBtnEdit.ImageIndex = 6
        Me.btnToolbarBtnEdit.ImageList = Me.ilOptions
        Me.btnToolbarBtnEdit.Location = New System.Drawing.Point(399, 263)
        Me.btnToolbarBtnEdit.Name = "btnToolbarBtnEdit"
        Me.btnToolbarBtnEdit.Size = New System.Drawing.Size(52, 25)
        Me.btnToolbarBtnEdit.TabIndex = 34
        Me.btnToolbarBtnEdit.Text = "Edit"
        Me.btnToolbarBtnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnToolbarBtnDelete
        '
        Me.btnToolbarBtnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnToolbarBtnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToolbarBtnDelete.ImageIndex = 1
        Me.btnToolbarBtnDelete.ImageList = Me.ilOptions
        Me.btnToolbarBtnDelete.Location = New System.Drawing.Point(420, 239)
        Me.btnToolbarBtnDelete.Name = "btnToolbarBtnDelete"
        Me.btnToolbarBtnDelete.Size = New System.Drawing.Size(60, 25)
        Me.btnToolbarBtnDelete.TabIndex = 33
        Me.btnToolbarBtnDelete.Text = "Delete"
        Me.btnToolbarBtnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnToolbarBtnAdd
        '
        Me.btnToolbarBtnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnToolbarBtnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToolbarBtnAdd.ImageIndex = 2
        Me.btnToolbarBtnAdd.ImageList = Me.ilOptions
        Me.btnToolbarBtnAdd.Location = New System.Drawing.Point(369, 239)
        Me.btnToolbarBtnAdd.Name = "btnToolbarBtnAdd"
        Me.btnToolbarBtnAdd.Size = New System.Drawing.Size(52, 25)
        Me.btnToolbarBtnAdd.TabIndex = 32
        Me.btnToolbarBtnAdd.Text = "Add"
        Me.btnToolbarBtnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbtnGecko
        '
        Me.rbtnGecko.BackColor = System.Drawing.Color.Transparent
        Me.rbtnGecko.Location = New System.Drawing.Point(152, 43)
        Me.rbtnGecko.Name = "rbtnGecko"
        Me.rbtnGecko.Size = New System.Drawing.Size(96, 16)
        Me.rbtnGecko.TabIndex = 31
        Me.rbtnGecko.Text = "Mozilla Gecko"
        '
        'rbtnIE
        '
        Me.rbtnIE.BackColor = System.Drawing.Color.Transparent
        Me.rbtnIE.Location = New System.Drawing.Point(40, 43)
        Me.rbtnIE.Name = "rbtnIE"
        Me.rbtnIE.Size = New System.Drawing.Size(112, 16)
        Me.rbtnIE.TabIndex = 30
        Me.rbtnIE.Text = "Internet Explorer"
        '
        'pbREngine
        '
        Me.pbREngine.BackColor = System.Drawing.Color.Transparent
        Me.pbREngine.Image = CType(resources.GetObject("pbREngine.Image"), System.Drawing.Image)
        Me.pbREngine.Location = New System.Drawing.Point(4, 5)
        Me.pbREngine.Name = "pbREngine"
        Me.pbREngine.Size = New System.Drawing.Size(32, 34)
        Me.pbREngine.TabIndex = 29
        Me.pbREngine.TabStop = False
        '
        'lblREngine
        '
        Me.lblREngine.BackColor = System.Drawing.Color.Transparent
        Me.lblREngine.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblREngine.Location = New System.Drawing.Point(40, 14)
        Me.lblREngine.Name = "lblREngine"
        Me.lblREngine.Size = New System.Drawing.Size(168, 18)
        Me.lblREngine.TabIndex = 28
        Me.lblREngine.Text = "Default Browser Engine"
        '
        'chkAddressBarHT
        '
        Me.chkAddressBarHT.BackColor = System.Drawing.Color.Transparent
        Me.chkAddressBarHT.Location = New System.Drawing.Point(26, 247)
        Me.chkAddressBarHT.Name = "chkAddressBarHT"
        Me.chkAddressBarHT.Size = New System.Drawing.Size(343, 16)
        Me.chkAddressBarHT.TabIndex = 27
        Me.chkAddressBarHT.Text = "Address / Search Bar Hot Tracking (auto-select on mouse-over)"
        '
        'btnCmdAliasAdd
        '
        Me.btnCmdAliasAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCmdAliasAdd.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCmdAliasAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCmdAliasAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCmdAliasAdd.ImageIndex = 2
        Me.btnCmdAliasAdd.ImageList = Me.ilOptions
        Me.btnCmdAliasAdd.Location = New System.Drawing.Point(6, 368)
        Me.btnCmdAliasAdd.Name = "btnCmdAliasAdd"
        Me.btnCmdAliasAdd.Size = New System.Drawing.Size(56, 23)
        Me.btnCmdAliasAdd.TabIndex = 25
        Me.btnCmdAliasAdd.Text = "&Add"
        Me.btnCmdAliasAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAliases
        '
        Me.lblAliases.BackColor = System.Drawing.Color.Transparent
        Me.lblAliases.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAliases.Location = New System.Drawing.Point(39, 282)
        Me.lblAliases.Name = "lblAliases"
        Me.lblAliases.Size = New System.Drawing.Size(136, 22)
        Me.lblAliases.TabIndex = 10
        Me.lblAliases.Text = "Command Aliases"
        '
        'pbAliases
        '
        Me.pbAliases.BackColor = System.Drawing.Color.Transparent
        Me.pbAliases.Image = CType(resources.GetObject("pbAliases.Image"), System.Drawing.Image)
        Me.pbAliases.Location = New System.Drawing.Point(3, 273)
        Me.pbAliases.Name = "pbAliases"
        Me.pbAliases.Size = New System.Drawing.Size(32, 34)
        Me.pbAliases.TabIndex = 9
        Me.pbAliases.TabStop = False
        '
        'lbAliases
        '
        Me.lbAliases.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.lbAliases.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbAliases.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chCACommandBase, Me.chCALinkType, Me.chCALink, Me.chCALinkFromCmdArg, Me.chCADescription})
        Me.lbAliases.GridLines = True
        Me.lbAliases.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lbAliases.HideSelection = False
        Me.lbAliases.Location = New System.Drawing.Point(5, 309)
        Me.lbAliases.MultiSelect = False
        Me.lbAliases.Name = "lbAliases"
        Me.lbAliases.Size = New System.Drawing.Size(486, 56)
        Me.lbAliases.TabIndex = 8
        Me.lbAliases.View = System.Windows.Forms.View.Details
        '
        'chCACommandBase
        '
        Me.chCACommandBase.Text = "Command Name"
        Me.chCACommandBase.Width = 95
        '
        'chCALinkType
        '
        Me.chCALinkType.Text = "Link Type"
        Me.chCALinkType.Width = 65
        '
        'chCALink
        '
        Me.chCALink.Text = "Link"
        Me.chCALink.Width = 110
        '
        'chCALinkFromCmdArg
        '
        Me.chCALinkFromCmdArg.Text = "User-Entered Link"
        Me.chCALinkFromCmdArg.Width = 100
        '
        'chCADescription
        '
        Me.chCADescription.Text = "Description"
        Me.chCADescription.Width = 110
        '
        'pbToolbarButtons
        '
        Me.pbToolbarButtons.BackColor = System.Drawing.Color.Transparent
        Me.pbToolbarButtons.Image = CType(resources.GetObject("pbToolbarButtons.Image"), System.Drawing.Image)
        Me.pbToolbarButtons.Location = New System.Drawing.Point(4, 157)
        Me.pbToolbarButtons.Name = "pbToolbarButtons"
        Me.pbToolbarButtons.Size = New System.Drawing.Size(32, 34)
        Me.pbToolbarButtons.TabIndex = 7
        Me.pbToolbarButtons.TabStop = False
        '
        'chkHomepageDefault
        '
        Me.chkHomepageDefault.BackColor = System.Drawing.Color.Transparent
        Me.chkHomepageDefault.Location = New System.Drawing.Point(96, 133)
        Me.chkHomepageDefault.Name = "chkHomepageDefault"
        Me.chkHomepageDefault.Size = New System.Drawing.Size(240, 16)
        Me.chkHomepageDefault.TabIndex = 6
        Me.chkHomepageDefault.Text = "Use Internet Explorer / Gecko Home Page"
        '
        'txtHomepage
        '
        Me.txtHomepage.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtHomepage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHomepage.Location = New System.Drawing.Point(80, 107)
        Me.txtHomepage.Name = "txtHomepage"
        Me.txtHomepage.Size = New System.Drawing.Size(376, 20)
        Me.txtHomepage.TabIndex = 5
        Me.txtHomepage.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.Location = New System.Drawing.Point(24, 109)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(54, 16)
        Me.lblAddress.TabIndex = 4
        Me.lblAddress.Text = "Address:"
        '
        'pbHome
        '
        Me.pbHome.BackColor = System.Drawing.Color.Transparent
        Me.pbHome.Image = CType(resources.GetObject("pbHome.Image"), System.Drawing.Image)
        Me.pbHome.Location = New System.Drawing.Point(4, 68)
        Me.pbHome.Name = "pbHome"
        Me.pbHome.Size = New System.Drawing.Size(32, 34)
        Me.pbHome.TabIndex = 3
        Me.pbHome.TabStop = False
        '
        'lblHomepage
        '
        Me.lblHomepage.BackColor = System.Drawing.Color.Transparent
        Me.lblHomepage.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomepage.Location = New System.Drawing.Point(40, 76)
        Me.lblHomepage.Name = "lblHomepage"
        Me.lblHomepage.Size = New System.Drawing.Size(88, 24)
        Me.lblHomepage.TabIndex = 2
        Me.lblHomepage.Text = "Homepage"
        '
        'lblToolbarButtons
        '
        Me.lblToolbarButtons.BackColor = System.Drawing.Color.Transparent
        Me.lblToolbarButtons.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToolbarButtons.Location = New System.Drawing.Point(40, 165)
        Me.lblToolbarButtons.Name = "lblToolbarButtons"
        Me.lblToolbarButtons.Size = New System.Drawing.Size(120, 16)
        Me.lblToolbarButtons.TabIndex = 1
        Me.lblToolbarButtons.Text = "Toolbar Buttons"
        '
        'clbToolbarButtons
        '
        Me.clbToolbarButtons.BackColor = System.Drawing.Color.LightSteelBlue
        Me.clbToolbarButtons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.clbToolbarButtons.CheckOnClick = True
        Me.clbToolbarButtons.Items.AddRange(New Object() {"Search", "Favorites", "History", "Media Player", "News (RSS Feed)", "Instant Messenger", "Settings", "System Tools"})
        Me.clbToolbarButtons.Location = New System.Drawing.Point(8, 193)
        Me.clbToolbarButtons.MultiColumn = True
        Me.clbToolbarButtons.Name = "clbToolbarButtons"
        Me.clbToolbarButtons.Size = New System.Drawing.Size(472, 47)
        Me.clbToolbarButtons.TabIndex = 0
        Me.clbToolbarButtons.ThreeDCheckBoxes = True
        '
        'btnCmdAliasRemove
        '
        Me.btnCmdAliasRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCmdAliasRemove.BackColor = System.Drawing.Color.Pink
        Me.btnCmdAliasRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCmdAliasRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCmdAliasRemove.ImageIndex = 1
        Me.btnCmdAliasRemove.ImageList = Me.ilOptions
        Me.btnCmdAliasRemove.Location = New System.Drawing.Point(114, 368)
        Me.btnCmdAliasRemove.Name = "btnCmdAliasRemove"
        Me.btnCmdAliasRemove.Size = New System.Drawing.Size(76, 23)
        Me.btnCmdAliasRemove.TabIndex = 24
        Me.btnCmdAliasRemove.Text = "Remove"
        Me.btnCmdAliasRemove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbpTabbedBrowser
        '
        Me.tbpTabbedBrowser.Controls.Add(Me.bpTabbedBrowsing)
        Me.tbpTabbedBrowser.Location = New System.Drawing.Point(4, 22)
        Me.tbpTabbedBrowser.Name = "tbpTabbedBrowser"
        Me.tbpTabbedBrowser.Size = New System.Drawing.Size(498, 397)
        Me.tbpTabbedBrowser.TabIndex = 5
        Me.tbpTabbedBrowser.Text = "Tabbed Browsing"
        '
        'bpTabbedBrowsing
        '
        Me.bpTabbedBrowsing.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpTabbedBrowsing.Controls.Add(Me.pbTBTabbedUI)
        Me.bpTabbedBrowsing.Controls.Add(Me.lblTBTabbedUI)
        Me.bpTabbedBrowsing.Controls.Add(Me.chkTBShowTabbedUIforSingleTab)
        Me.bpTabbedBrowsing.Controls.Add(Me.pbTBNewWindows)
        Me.bpTabbedBrowsing.Controls.Add(Me.lblTBNewWindows)
        Me.bpTabbedBrowsing.Controls.Add(Me.chkTBPopupsInNewTabs)
        Me.bpTabbedBrowsing.Controls.Add(Me.pbTabbedBrowser)
        Me.bpTabbedBrowsing.Controls.Add(Me.lblTabbedBrowsing)
        Me.bpTabbedBrowsing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpTabbedBrowsing.Location = New System.Drawing.Point(0, 0)
        Me.bpTabbedBrowsing.Name = "bpTabbedBrowsing"
        Me.bpTabbedBrowsing.Size = New System.Drawing.Size(498, 397)
        Me.bpTabbedBrowsing.TabIndex = 1
        '
        'pbTBTabbedUI
        '
        Me.pbTBTabbedUI.BackColor = System.Drawing.Color.Transparent
        Me.pbTBTabbedUI.Image = CType(resources.GetObject("pbTBTabbedUI.Image"), System.Drawing.Image)
        Me.pbTBTabbedUI.Location = New System.Drawing.Point(4, 110)
        Me.pbTBTabbedUI.Name = "pbTBTabbedUI"
        Me.pbTBTabbedUI.Size = New System.Drawing.Size(32, 34)
        Me.pbTBTabbedUI.TabIndex = 12
        Me.pbTBTabbedUI.TabStop = False
        '
        'lblTBTabbedUI
        '
        Me.lblTBTabbedUI.BackColor = System.Drawing.Color.Transparent
        Me.lblTBTabbedUI.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTBTabbedUI.Location = New System.Drawing.Point(40, 118)
        Me.lblTBTabbedUI.Name = "lblTBTabbedUI"
        Me.lblTBTabbedUI.Size = New System.Drawing.Size(122, 16)
        Me.lblTBTabbedUI.TabIndex = 11
        Me.lblTBTabbedUI.Text = "Tabbed Interface"
        '
        'chkTBShowTabbedUIforSingleTab
        '
        Me.chkTBShowTabbedUIforSingleTab.BackColor = System.Drawing.Color.Transparent
        Me.chkTBShowTabbedUIforSingleTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTBShowTabbedUIforSingleTab.Location = New System.Drawing.Point(40, 145)
        Me.chkTBShowTabbedUIforSingleTab.Name = "chkTBShowTabbedUIforSingleTab"
        Me.chkTBShowTabbedUIforSingleTab.Size = New System.Drawing.Size(280, 19)
        Me.chkTBShowTabbedUIforSingleTab.TabIndex = 10
        Me.chkTBShowTabbedUIforSingleTab.Text = "Show tabbed interface even if only one tab is open"
        '
        'pbTBNewWindows
        '
        Me.pbTBNewWindows.BackColor = System.Drawing.Color.Transparent
        Me.pbTBNewWindows.Image = CType(resources.GetObject("pbTBNewWindows.Image"), System.Drawing.Image)
        Me.pbTBNewWindows.Location = New System.Drawing.Point(4, 42)
        Me.pbTBNewWindows.Name = "pbTBNewWindows"
        Me.pbTBNewWindows.Size = New System.Drawing.Size(32, 34)
        Me.pbTBNewWindows.TabIndex = 9
        Me.pbTBNewWindows.TabStop = False
        '
        'lblTBNewWindows
        '
        Me.lblTBNewWindows.BackColor = System.Drawing.Color.Transparent
        Me.lblTBNewWindows.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTBNewWindows.Location = New System.Drawing.Point(40, 50)
        Me.lblTBNewWindows.Name = "lblTBNewWindows"
        Me.lblTBNewWindows.Size = New System.Drawing.Size(104, 16)
        Me.lblTBNewWindows.TabIndex = 8
        Me.lblTBNewWindows.Text = "New Windows"
        '
        'chkTBPopupsInNewTabs
        '
        Me.chkTBPopupsInNewTabs.BackColor = System.Drawing.Color.Transparent
        Me.chkTBPopupsInNewTabs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTBPopupsInNewTabs.Location = New System.Drawing.Point(40, 77)
        Me.chkTBPopupsInNewTabs.Name = "chkTBPopupsInNewTabs"
        Me.chkTBPopupsInNewTabs.Size = New System.Drawing.Size(232, 19)
        Me.chkTBPopupsInNewTabs.TabIndex = 7
        Me.chkTBPopupsInNewTabs.Text = "Open new browser windows in new tabs"
        '
        'pbTabbedBrowser
        '
        Me.pbTabbedBrowser.BackColor = System.Drawing.Color.Transparent
        Me.pbTabbedBrowser.Image = CType(resources.GetObject("pbTabbedBrowser.Image"), System.Drawing.Image)
        Me.pbTabbedBrowser.Location = New System.Drawing.Point(4, 2)
        Me.pbTabbedBrowser.Name = "pbTabbedBrowser"
        Me.pbTabbedBrowser.Size = New System.Drawing.Size(32, 34)
        Me.pbTabbedBrowser.TabIndex = 6
        Me.pbTabbedBrowser.TabStop = False
        '
        'lblTabbedBrowsing
        '
        Me.lblTabbedBrowsing.BackColor = System.Drawing.Color.Transparent
        Me.lblTabbedBrowsing.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabbedBrowsing.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblTabbedBrowsing.Location = New System.Drawing.Point(38, 6)
        Me.lblTabbedBrowsing.Name = "lblTabbedBrowsing"
        Me.lblTabbedBrowsing.Size = New System.Drawing.Size(170, 24)
        Me.lblTabbedBrowsing.TabIndex = 5
        Me.lblTabbedBrowsing.Text = "Tabbed Browsing"
        '
        'tbpPerformance
        '
        Me.tbpPerformance.Controls.Add(Me.bpPerformance)
        Me.tbpPerformance.Location = New System.Drawing.Point(4, 22)
        Me.tbpPerformance.Name = "tbpPerformance"
        Me.tbpPerformance.Size = New System.Drawing.Size(498, 397)
        Me.tbpPerformance.TabIndex = 7
        Me.tbpPerformance.Text = "Performance"
        '
        'bpPerformance
        '
        Me.bpPerformance.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpPerformance.Controls.Add(Me.pbPerformance)
        Me.bpPerformance.Controls.Add(Me.chkEnableSiteIcons)
        Me.bpPerformance.Controls.Add(Me.lblPerformance)
        Me.bpPerformance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpPerformance.Location = New System.Drawing.Point(0, 0)
        Me.bpPerformance.Name = "bpPerformance"
        Me.bpPerformance.Size = New System.Drawing.Size(498, 397)
        Me.bpPerformance.TabIndex = 6
        '
        'pbPerformance
        '
        Me.pbPerformance.BackColor = System.Drawing.Color.Transparent
        Me.pbPerformance.Image = CType(resources.GetObject("pbPerformance.Image"), System.Drawing.Image)
        Me.pbPerformance.Location = New System.Drawing.Point(4, 2)
        Me.pbPerformance.Name = "pbPerformance"
        Me.pbPerformance.Size = New System.Drawing.Size(32, 34)
        Me.pbPerformance.TabIndex = 6
        Me.pbPerformance.TabStop = False
        '
        'chkEnableSiteIcons
        '
        Me.chkEnableSiteIcons.BackColor = System.Drawing.Color.Transparent
        Me.chkEnableSiteIcons.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableSiteIcons.Location = New System.Drawing.Point(13, 45)
        Me.chkEnableSiteIcons.Name = "chkEnableSiteIcons"
        Me.chkEnableSiteIcons.Size = New System.Drawing.Size(176, 24)
        Me.chkEnableSiteIcons.TabIndex = 5
        Me.chkEnableSiteIcons.Text = "Enable website icons"
        '
        'lblPerformance
        '
        Me.lblPerformance.BackColor = System.Drawing.Color.Transparent
        Me.lblPerformance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerformance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblPerformance.Location = New System.Drawing.Point(38, 6)
        Me.lblPerformance.Name = "lblPerformance"
        Me.lblPerformance.Size = New System.Drawing.Size(130, 24)
        Me.lblPerformance.TabIndex = 2
        Me.lblPerformance.Text = "Performance"
        '
        'tbpPopupBlocker
        '
        Me.tbpPopupBlocker.Controls.Add(Me.bpPopupBlocker)
        Me.tbpPopupBlocker.Location = New System.Drawing.Point(4, 22)
        Me.tbpPopupBlocker.Name = "tbpPopupBlocker"
        Me.tbpPopupBlocker.Size = New System.Drawing.Size(498, 397)
        Me.tbpPopupBlocker.TabIndex = 4
        Me.tbpPopupBlocker.Text = "Popup Blocker"
        '
        'bpPopupBlocker
        '
        Me.bpPopupBlocker.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpPopupBlocker.Controls.Add(Me.btnPBRemoveAllAllowedSites)
        Me.bpPopupBlocker.Controls.Add(Me.btnPBRemoveAllowedSite)
        Me.bpPopupBlocker.Controls.Add(Me.lbPBAllowedSites)
        Me.bpPopupBlocker.Controls.Add(Me.btnPBAddAllowedSite)
        Me.bpPopupBlocker.Controls.Add(Me.lblPBAddSiteL)
        Me.bpPopupBlocker.Controls.Add(Me.txtPBAddAllowedSite)
        Me.bpPopupBlocker.Controls.Add(Me.lblPBDescription)
        Me.bpPopupBlocker.Controls.Add(Me.pbPBAllowSites)
        Me.bpPopupBlocker.Controls.Add(Me.lblPBAllowSites)
        Me.bpPopupBlocker.Controls.Add(Me.pbPopupBlocker)
        Me.bpPopupBlocker.Controls.Add(Me.lblPopupBlocker)
        Me.bpPopupBlocker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpPopupBlocker.Location = New System.Drawing.Point(0, 0)
        Me.bpPopupBlocker.Name = "bpPopupBlocker"
        Me.bpPopupBlocker.Size = New System.Drawing.Size(498, 397)
        Me.bpPopupBlocker.TabIndex = 0
        '
        'btnPBRemoveAllAllowedSites
        '
        Me.btnPBRemoveAllAllowedSites.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPBRemoveAllAllowedSites.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPBRemoveAllAllowedSites.ImageIndex = 5
        Me.btnPBRemoveAllAllowedSites.ImageList = Me.ilOptions
        Me.btnPBRemoveAllAllowedSites.Location = New System.Drawing.Point(329, 369)
        Me.btnPBRemoveAllAllowedSites.Name = "btnPBRemoveAllAllowedSites"
        Me.btnPBRemoveAllAllowedSites.Size = New System.Drawing.Size(88, 25)
        Me.btnPBRemoveAllAllowedSites.TabIndex = 36
        Me.btnPBRemoveAllAllowedSites.Text = "Remove All"
        Me.btnPBRemoveAllAllowedSites.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPBRemoveAllowedSite
        '
        Me.btnPBRemoveAllowedSite.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPBRemoveAllowedSite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPBRemoveAllowedSite.ImageIndex = 5
        Me.btnPBRemoveAllowedSite.ImageList = Me.ilOptions
        Me.btnPBRemoveAllowedSite.Location = New System.Drawing.Point(416, 369)
        Me.btnPBRemoveAllowedSite.Name = "btnPBRemoveAllowedSite"
        Me.btnPBRemoveAllowedSite.Size = New System.Drawing.Size(72, 25)
        Me.btnPBRemoveAllowedSite.TabIndex = 35
        Me.btnPBRemoveAllowedSite.Text = "Remove"
        Me.btnPBRemoveAllowedSite.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPBAllowedSites
        '
        Me.lbPBAllowedSites.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbPBAllowedSites.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPBAllowedSites.Location = New System.Drawing.Point(40, 147)
        Me.lbPBAllowedSites.Name = "lbPBAllowedSites"
        Me.lbPBAllowedSites.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbPBAllowedSites.Size = New System.Drawing.Size(448, 223)
        Me.lbPBAllowedSites.TabIndex = 34
        '
        'btnPBAddAllowedSite
        '
        Me.btnPBAddAllowedSite.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPBAddAllowedSite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPBAddAllowedSite.ImageIndex = 4
        Me.btnPBAddAllowedSite.ImageList = Me.ilOptions
        Me.btnPBAddAllowedSite.Location = New System.Drawing.Point(430, 118)
        Me.btnPBAddAllowedSite.Name = "btnPBAddAllowedSite"
        Me.btnPBAddAllowedSite.Size = New System.Drawing.Size(58, 20)
        Me.btnPBAddAllowedSite.TabIndex = 33
        Me.btnPBAddAllowedSite.Text = "Allow"
        Me.btnPBAddAllowedSite.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPBAddSiteL
        '
        Me.lblPBAddSiteL.BackColor = System.Drawing.Color.Transparent
        Me.lblPBAddSiteL.Location = New System.Drawing.Point(40, 121)
        Me.lblPBAddSiteL.Name = "lblPBAddSiteL"
        Me.lblPBAddSiteL.Size = New System.Drawing.Size(95, 16)
        Me.lblPBAddSiteL.TabIndex = 13
        Me.lblPBAddSiteL.Text = "Web site address:"
        '
        'txtPBAddAllowedSite
        '
        Me.txtPBAddAllowedSite.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtPBAddAllowedSite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPBAddAllowedSite.Location = New System.Drawing.Point(137, 118)
        Me.txtPBAddAllowedSite.Name = "txtPBAddAllowedSite"
        Me.txtPBAddAllowedSite.Size = New System.Drawing.Size(293, 20)
        Me.txtPBAddAllowedSite.TabIndex = 12
        Me.txtPBAddAllowedSite.Text = ""
        '
        'lblPBDescription
        '
        Me.lblPBDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblPBDescription.Location = New System.Drawing.Point(40, 79)
        Me.lblPBDescription.Name = "lblPBDescription"
        Me.lblPBDescription.Size = New System.Drawing.Size(440, 27)
        Me.lblPBDescription.TabIndex = 11
        Me.lblPBDescription.Text = "You can specify which websites are allowed to open popup windows.  Type the exact" & _
            " address of the site you want to allow and then click Allow."
        '
        'pbPBAllowSites
        '
        Me.pbPBAllowSites.BackColor = System.Drawing.Color.Transparent
        Me.pbPBAllowSites.Image = CType(resources.GetObject("pbPBAllowSites.Image"), System.Drawing.Image)
        Me.pbPBAllowSites.Location = New System.Drawing.Point(4, 42)
        Me.pbPBAllowSites.Name = "pbPBAllowSites"
        Me.pbPBAllowSites.Size = New System.Drawing.Size(32, 34)
        Me.pbPBAllowSites.TabIndex = 10
        Me.pbPBAllowSites.TabStop = False
        '
        'lblPBAllowSites
        '
        Me.lblPBAllowSites.BackColor = System.Drawing.Color.Transparent
        Me.lblPBAllowSites.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPBAllowSites.Location = New System.Drawing.Point(40, 50)
        Me.lblPBAllowSites.Name = "lblPBAllowSites"
        Me.lblPBAllowSites.Size = New System.Drawing.Size(147, 22)
        Me.lblPBAllowSites.TabIndex = 9
        Me.lblPBAllowSites.Text = "Allowed Popup Sites"
        '
        'pbPopupBlocker
        '
        Me.pbPopupBlocker.BackColor = System.Drawing.Color.Transparent
        Me.pbPopupBlocker.Image = CType(resources.GetObject("pbPopupBlocker.Image"), System.Drawing.Image)
        Me.pbPopupBlocker.Location = New System.Drawing.Point(4, 2)
        Me.pbPopupBlocker.Name = "pbPopupBlocker"
        Me.pbPopupBlocker.Size = New System.Drawing.Size(32, 34)
        Me.pbPopupBlocker.TabIndex = 6
        Me.pbPopupBlocker.TabStop = False
        '
        'lblPopupBlocker
        '
        Me.lblPopupBlocker.BackColor = System.Drawing.Color.Transparent
        Me.lblPopupBlocker.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPopupBlocker.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblPopupBlocker.Location = New System.Drawing.Point(38, 6)
        Me.lblPopupBlocker.Name = "lblPopupBlocker"
        Me.lblPopupBlocker.Size = New System.Drawing.Size(146, 24)
        Me.lblPopupBlocker.TabIndex = 5
        Me.lblPopupBlocker.Text = "Popup Blocker"
        '
        'tbpRSSFeed
        '
        Me.tbpRSSFeed.Controls.Add(Me.bpRSSFeed)
        Me.tbpRSSFeed.Location = New System.Drawing.Point(4, 22)
        Me.tbpRSSFeed.Name = "tbpRSSFeed"
        Me.tbpRSSFeed.Size = New System.Drawing.Size(498, 397)
        Me.tbpRSSFeed.TabIndex = 6
        Me.tbpRSSFeed.Text = "RSS Feed"
        '
        'bpRSSFeed
        '
        Me.bpRSSFeed.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpRSSFeed.Controls.Add(Me.pbRSSPrompt)
        Me.bpRSSFeed.Controls.Add(Me.lblRSSPrompt)
        Me.bpRSSFeed.Controls.Add(Me.chkRSSAddFeedPrompt)
        Me.bpRSSFeed.Controls.Add(Me.rbtnRSSLinkNewTab)
        Me.bpRSSFeed.Controls.Add(Me.rbtnRSSLinkSameTab)
        Me.bpRSSFeed.Controls.Add(Me.pbRSSLink)
        Me.bpRSSFeed.Controls.Add(Me.lblOpenRSSLinksIn)
        Me.bpRSSFeed.Controls.Add(Me.pbRSSFeed)
        Me.bpRSSFeed.Controls.Add(Me.lblRSSFeed)
        Me.bpRSSFeed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpRSSFeed.Location = New System.Drawing.Point(0, 0)
        Me.bpRSSFeed.Name = "bpRSSFeed"
        Me.bpRSSFeed.Size = New System.Drawing.Size(498, 397)
        Me.bpRSSFeed.TabIndex = 2
        '
        'pbRSSPrompt
        '
        Me.pbRSSPrompt.BackColor = System.Drawing.Color.Transparent
        Me.pbRSSPrompt.Image = CType(resources.GetObject("pbRSSPrompt.Image"), System.Drawing.Image)
        Me.pbRSSPrompt.Location = New System.Drawing.Point(4, 104)
        Me.pbRSSPrompt.Name = "pbRSSPrompt"
        Me.pbRSSPrompt.Size = New System.Drawing.Size(32, 34)
        Me.pbRSSPrompt.TabIndex = 14
        Me.pbRSSPrompt.TabStop = False
        '
        'lblRSSPrompt
        '
        Me.lblRSSPrompt.BackColor = System.Drawing.Color.Transparent
        Me.lblRSSPrompt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRSSPrompt.Location = New System.Drawing.Point(44, 112)
        Me.lblRSSPrompt.Name = "lblRSSPrompt"
        Me.lblRSSPrompt.Size = New System.Drawing.Size(164, 20)
        Me.lblRSSPrompt.TabIndex = 13
        Me.lblRSSPrompt.Text = "Add RSS Feed Prompt"
        '
        'chkRSSAddFeedPrompt
        '
        Me.chkRSSAddFeedPrompt.BackColor = System.Drawing.Color.Transparent
        Me.chkRSSAddFeedPrompt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRSSAddFeedPrompt.Location = New System.Drawing.Point(40, 144)
        Me.chkRSSAddFeedPrompt.Name = "chkRSSAddFeedPrompt"
        Me.chkRSSAddFeedPrompt.Size = New System.Drawing.Size(376, 19)
        Me.chkRSSAddFeedPrompt.TabIndex = 12
        Me.chkRSSAddFeedPrompt.Text = "Prompt user to add RSS feed when XML/RSS URL opened in browser"
        '
        'rbtnRSSLinkNewTab
        '
        Me.rbtnRSSLinkNewTab.BackColor = System.Drawing.Color.Transparent
        Me.rbtnRSSLinkNewTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnRSSLinkNewTab.Location = New System.Drawing.Point(224, 77)
        Me.rbtnRSSLinkNewTab.Name = "rbtnRSSLinkNewTab"
        Me.rbtnRSSLinkNewTab.Size = New System.Drawing.Size(144, 24)
        Me.rbtnRSSLinkNewTab.TabIndex = 11
        Me.rbtnRSSLinkNewTab.Text = "New Browser Tab"
        '
        'rbtnRSSLinkSameTab
        '
        Me.rbtnRSSLinkSameTab.BackColor = System.Drawing.Color.Transparent
        Me.rbtnRSSLinkSameTab.Checked = True
        Me.rbtnRSSLinkSameTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnRSSLinkSameTab.Location = New System.Drawing.Point(48, 77)
        Me.rbtnRSSLinkSameTab.Name = "rbtnRSSLinkSameTab"
        Me.rbtnRSSLinkSameTab.Size = New System.Drawing.Size(160, 24)
        Me.rbtnRSSLinkSameTab.TabIndex = 10
        Me.rbtnRSSLinkSameTab.TabStop = True
        Me.rbtnRSSLinkSameTab.Text = "Selected Browser Tab"
        '
        'pbRSSLink
        '
        Me.pbRSSLink.BackColor = System.Drawing.Color.Transparent
        Me.pbRSSLink.Image = CType(resources.GetObject("pbRSSLink.Image"), System.Drawing.Image)
        Me.pbRSSLink.Location = New System.Drawing.Point(4, 42)
        Me.pbRSSLink.Name = "pbRSSLink"
        Me.pbRSSLink.Size = New System.Drawing.Size(32, 34)
        Me.pbRSSLink.TabIndex = 9
        Me.pbRSSLink.TabStop = False
        '
        'lblOpenRSSLinksIn
        '
        Me.lblOpenRSSLinksIn.BackColor = System.Drawing.Color.Transparent
        Me.lblOpenRSSLinksIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenRSSLinksIn.Location = New System.Drawing.Point(40, 50)
        Me.lblOpenRSSLinksIn.Name = "lblOpenRSSLinksIn"
        Me.lblOpenRSSLinksIn.Size = New System.Drawing.Size(144, 22)
        Me.lblOpenRSSLinksIn.TabIndex = 8
        Me.lblOpenRSSLinksIn.Text = "Open RSS Links in:"
        '
        'pbRSSFeed
        '
        Me.pbRSSFeed.BackColor = System.Drawing.Color.Transparent
        Me.pbRSSFeed.Image = CType(resources.GetObject("pbRSSFeed.Image"), System.Drawing.Image)
        Me.pbRSSFeed.Location = New System.Drawing.Point(4, 2)
        Me.pbRSSFeed.Name = "pbRSSFeed"
        Me.pbRSSFeed.Size = New System.Drawing.Size(32, 34)
        Me.pbRSSFeed.TabIndex = 6
        Me.pbRSSFeed.TabStop = False
        '
        'lblRSSFeed
        '
        Me.lblRSSFeed.BackColor = System.Drawing.Color.Transparent
        Me.lblRSSFeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRSSFeed.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblRSSFeed.Location = New System.Drawing.Point(38, 6)
        Me.lblRSSFeed.Name = "lblRSSFeed"
        Me.lblRSSFeed.Size = New System.Drawing.Size(202, 24)
        Me.lblRSSFeed.TabIndex = 5
        Me.lblRSSFeed.Text = "RSS News Reader"
        '
        'tbpMediaPlayer
        '
        Me.tbpMediaPlayer.Controls.Add(Me.bpMediaPlayer)
        Me.tbpMediaPlayer.Location = New System.Drawing.Point(4, 22)
        Me.tbpMediaPlayer.Name = "tbpMediaPlayer"
        Me.tbpMediaPlayer.Size = New System.Drawing.Size(498, 397)
        Me.tbpMediaPlayer.TabIndex = 2
        Me.tbpMediaPlayer.Text = "Media Player"
        '
        'bpMediaPlayer
        '
        Me.bpMediaPlayer.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpMediaPlayer.Controls.Add(Me.pbMediaPlayer)
        Me.bpMediaPlayer.Controls.Add(Me.chkMPAutoStart)
        Me.bpMediaPlayer.Controls.Add(Me.lblPoweredBy)
        Me.bpMediaPlayer.Controls.Add(Me.lblTAJukeBox)
        Me.bpMediaPlayer.Controls.Add(Me.lblMediaPlayer)
        Me.bpMediaPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpMediaPlayer.Location = New System.Drawing.Point(0, 0)
        Me.bpMediaPlayer.Name = "bpMediaPlayer"
        Me.bpMediaPlayer.Size = New System.Drawing.Size(498, 397)
        Me.bpMediaPlayer.TabIndex = 5
        '
        'pbMediaPlayer
        '
        Me.pbMediaPlayer.BackColor = System.Drawing.Color.Transparent
        Me.pbMediaPlayer.Image = CType(resources.GetObject("pbMediaPlayer.Image"), System.Drawing.Image)
        Me.pbMediaPlayer.Location = New System.Drawing.Point(4, 2)
        Me.pbMediaPlayer.Name = "pbMediaPlayer"
        Me.pbMediaPlayer.Size = New System.Drawing.Size(32, 34)
        Me.pbMediaPlayer.TabIndex = 6
        Me.pbMediaPlayer.TabStop = False
        '
        'chkMPAutoStart
        '
        Me.chkMPAutoStart.BackColor = System.Drawing.Color.Transparent
        Me.chkMPAutoStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMPAutoStart.Location = New System.Drawing.Point(8, 40)
        Me.chkMPAutoStart.Name = "chkMPAutoStart"
        Me.chkMPAutoStart.TabIndex = 5
        Me.chkMPAutoStart.Text = "Auto Play"
        '
        'lblPoweredBy
        '
        Me.lblPoweredBy.BackColor = System.Drawing.Color.Transparent
        Me.lblPoweredBy.Location = New System.Drawing.Point(328, 176)
        Me.lblPoweredBy.Name = "lblPoweredBy"
        Me.lblPoweredBy.Size = New System.Drawing.Size(72, 16)
        Me.lblPoweredBy.TabIndex = 3
        Me.lblPoweredBy.Text = "Powered By"
        '
        'lblTAJukeBox
        '
        Me.lblTAJukeBox.BackColor = System.Drawing.Color.Transparent
        Me.lblTAJukeBox.Font = New System.Drawing.Font("Bradley Hand ITC", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTAJukeBox.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblTAJukeBox.Location = New System.Drawing.Point(328, 184)
        Me.lblTAJukeBox.Name = "lblTAJukeBox"
        Me.lblTAJukeBox.Size = New System.Drawing.Size(160, 32)
        Me.lblTAJukeBox.TabIndex = 4
        Me.lblTAJukeBox.Text = "TA JukeBox"
        '
        'lblMediaPlayer
        '
        Me.lblMediaPlayer.BackColor = System.Drawing.Color.Transparent
        Me.lblMediaPlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMediaPlayer.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblMediaPlayer.Location = New System.Drawing.Point(38, 6)
        Me.lblMediaPlayer.Name = "lblMediaPlayer"
        Me.lblMediaPlayer.Size = New System.Drawing.Size(258, 24)
        Me.lblMediaPlayer.TabIndex = 2
        Me.lblMediaPlayer.Text = "TorbeTor Media Player"
        '
        'tbpDownloadManager
        '
        Me.tbpDownloadManager.Controls.Add(Me.bpDownloadManager)
        Me.tbpDownloadManager.Location = New System.Drawing.Point(4, 22)
        Me.tbpDownloadManager.Name = "tbpDownloadManager"
        Me.tbpDownloadManager.Size = New System.Drawing.Size(498, 397)
        Me.tbpDownloadManager.TabIndex = 1
        Me.tbpDownloadManager.Text = "Download Manager"
        '
        'bpDownloadManager
        '
        Me.bpDownloadManager.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpDownloadManager.Controls.Add(Me.pbDownload)
        Me.bpDownloadManager.Controls.Add(Me.lblDownloadManager)
        Me.bpDownloadManager.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpDownloadManager.Location = New System.Drawing.Point(0, 0)
        Me.bpDownloadManager.Name = "bpDownloadManager"
        Me.bpDownloadManager.Size = New System.Drawing.Size(498, 397)
        Me.bpDownloadManager.TabIndex = 0
        '
        'pbDownload
        '
        Me.pbDownload.BackColor = System.Drawing.Color.Transparent
        Me.pbDownload.Image = CType(resources.GetObject("pbDownload.Image"), System.Drawing.Image)
        Me.pbDownload.Location = New System.Drawing.Point(4, 2)
        Me.pbDownload.Name = "pbDownload"
        Me.pbDownload.Size = New System.Drawing.Size(32, 34)
        Me.pbDownload.TabIndex = 4
        Me.pbDownload.TabStop = False
        '
        'lblDownloadManager
        '
        Me.lblDownloadManager.BackColor = System.Drawing.Color.Transparent
        Me.lblDownloadManager.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownloadManager.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblDownloadManager.Location = New System.Drawing.Point(38, 6)
        Me.lblDownloadManager.Name = "lblDownloadManager"
        Me.lblDownloadManager.Size = New System.Drawing.Size(188, 24)
        Me.lblDownloadManager.TabIndex = 3
        Me.lblDownloadManager.Text = "Download Manager"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(352, 425)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(431, 425)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApply.Location = New System.Drawing.Point(273, 425)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.TabIndex = 3
        Me.btnApply.Text = "&Apply"
        '
        'chAlias
        '
        Me.chAlias.Text = "Alias"
        Me.chAlias.Width = 130
        '
        'chLink
        '
        Me.chLink.Text = "Link"
        Me.chLink.Width = 200
        '
        'frmOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(506, 448)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tcOptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TorbeTor - Options"
        Me.TopMost = True
        Me.tcOptions.ResumeLayout(False)
        Me.tbpGeneral.ResumeLayout(False)
        Me.bpGeneral.ResumeLayout(False)
        Me.tbpTabbedBrowser.ResumeLayout(False)
        Me.bpTabbedBrowsing.ResumeLayout(False)
        Me.tbpPerformance.ResumeLayout(False)
        Me.bpPerformance.ResumeLayout(False)
        Me.tbpPopupBlocker.ResumeLayout(False)
        Me.bpPopupBlocker.ResumeLayout(False)
        Me.tbpRSSFeed.ResumeLayout(False)
        Me.bpRSSFeed.ResumeLayout(False)
        Me.tbpMediaPlayer.ResumeLayout(False)
        Me.bpMediaPlayer.ResumeLayout(False)
        Me.tbpDownloadManager.ResumeLayout(False)
        Me.bpDownloadManager.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
