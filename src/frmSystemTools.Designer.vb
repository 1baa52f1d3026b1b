Partial Public Class frmSystemTools
    Inherits System.Windows.Forms.Form

    Friend WithEvents bpMain As VbPowerPack.BlendPanel
    Friend WithEvents tcMain As System.Windows.Forms.TabControl
    Friend WithEvents tbpStartupProgs As System.Windows.Forms.TabPage
    Friend WithEvents tbpTempFiles As System.Windows.Forms.TabPage
    Friend WithEvents tbpSpyware As System.Windows.Forms.TabPage
    Friend WithEvents pbStartupProgs As VbPowerPack.BlendPanel
    Friend WithEvents bpTempFiles As VbPowerPack.BlendPanel
    Friend WithEvents bpSpyware As VbPowerPack.BlendPanel
    Friend WithEvents pbStartup As System.Windows.Forms.PictureBox
    Friend WithEvents lblStartupProgs As System.Windows.Forms.Label
    Friend WithEvents pbTempFiles As System.Windows.Forms.PictureBox
    Friend WithEvents lblTempFiles As System.Windows.Forms.Label
    Friend WithEvents pbSpywareScan As System.Windows.Forms.PictureBox
    Friend WithEvents lblSpywareScan As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblSPList As System.Windows.Forms.Label
    Friend WithEvents lblSPInfo As System.Windows.Forms.Label
    Friend WithEvents lblSPKey As System.Windows.Forms.Label
    Friend WithEvents lblSPKeyLbl As System.Windows.Forms.Label
    Friend WithEvents lblSPAdd As System.Windows.Forms.Label
    Friend WithEvents lblSPDirectoryLbl As System.Windows.Forms.Label
    Friend WithEvents lblSPDirectory As System.Windows.Forms.Label
    Friend WithEvents lblSPAddName As System.Windows.Forms.Label
    Friend WithEvents txtSPAddName As System.Windows.Forms.TextBox
    Friend WithEvents btnSPRemove As System.Windows.Forms.Button
    Friend WithEvents lbInstallUser As System.Windows.Forms.Label
    Friend WithEvents btnSPAdd As System.Windows.Forms.Button
    Friend WithEvents btnSPBrowse As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents rbSPAddCurrentUser As System.Windows.Forms.RadioButton
    Friend WithEvents rbSPAddAllUsers As System.Windows.Forms.RadioButton
    Friend WithEvents lbProgs As System.Windows.Forms.ListBox
    Friend WithEvents btnSPRefresh As System.Windows.Forms.Button
    Friend WithEvents ilSystemTools As System.Windows.Forms.ImageList
    Friend WithEvents tvCookies As System.Windows.Forms.TreeView
    Friend WithEvents lblCookiesL As System.Windows.Forms.Label
    Friend WithEvents btnTFRefresh As System.Windows.Forms.Button
    Friend WithEvents btnClearTempFiles As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmCookies As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuCookiesView As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem65 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCookiesDelete As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem66 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCookiesDeleteAll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem67 As System.Windows.Forms.MenuItem
    Friend WithEvents pbSpyShield As System.Windows.Forms.PictureBox
    Friend WithEvents lblSpyShield As System.Windows.Forms.Label
    Friend WithEvents lblNorbeNia As System.Windows.Forms.Label
    Friend WithEvents bpSpyShield As VbPowerPack.BlendPanel
    Friend WithEvents lblComingSoon As System.Windows.Forms.Label
    Friend WithEvents btnTFDeleteAll As System.Windows.Forms.Button
    Friend WithEvents txtSPAddPath As System.Windows.Forms.TextBox
    Friend WithEvents lblSPAddPath As System.Windows.Forms.Label

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSystemTools))
        Me.bpMain = New VbPowerPack.BlendPanel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.tbpStartupProgs = New System.Windows.Forms.TabPage()
        Me.pbStartupProgs = New VbPowerPack.BlendPanel()
        Me.btnSPRefresh = New System.Windows.Forms.Button()
        Me.ilSystemTools = New System.Windows.Forms.ImageList(Me.components)
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSPBrowse = New System.Windows.Forms.Button()
        Me.btnSPAdd = New System.Windows.Forms.Button()
        Me.rbSPAddAllUsers = New System.Windows.Forms.RadioButton()
        Me.rbSPAddCurrentUser = New System.Windows.Forms.RadioButton()
        Me.lbInstallUser = New System.Windows.Forms.Label()
        Me.txtSPAddPath = New System.Windows.Forms.TextBox()
        Me.txtSPAddName = New System.Windows.Forms.TextBox()
        Me.lblSPAddPath = New System.Windows.Forms.Label()
        Me.lblSPAddName = New System.Windows.Forms.Label()
        Me.lblSPDirectoryLbl = New System.Windows.Forms.Label()
        Me.lblSPDirectory = New System.Windows.Forms.Label()
        Me.lblSPAdd = New System.Windows.Forms.Label()
        Me.lblSPKeyLbl = New System.Windows.Forms.Label()
        Me.lblSPKey = New System.Windows.Forms.Label()
        Me.lblSPInfo = New System.Windows.Forms.Label()
        Me.lblSPList = New System.Windows.Forms.Label()
        Me.btnSPRemove = New System.Windows.Forms.Button()
        Me.pbStartup = New System.Windows.Forms.PictureBox()
        Me.lblStartupProgs = New System.Windows.Forms.Label()
        Me.lbProgs = New System.Windows.Forms.ListBox()
        Me.tbpTempFiles = New System.Windows.Forms.TabPage()
        Me.bpTempFiles = New VbPowerPack.BlendPanel()
        Me.btnTFDeleteAll = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnClearTempFiles = New System.Windows.Forms.Button()
        Me.btnTFRefresh = New System.Windows.Forms.Button()
        Me.lblCookiesL = New System.Windows.Forms.Label()
        Me.tvCookies = New System.Windows.Forms.TreeView()
        Me.cmCookies = New System.Windows.Forms.ContextMenu()
        Me.mnuCookiesView = New System.Windows.Forms.MenuItem()
        Me.MenuItem65 = New System.Windows.Forms.MenuItem()
        Me.mnuCookiesDelete = New System.Windows.Forms.MenuItem()
        Me.MenuItem66 = New System.Windows.Forms.MenuItem()
        Me.mnuCookiesDeleteAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem67 = New System.Windows.Forms.MenuItem()
        Me.pbTempFiles = New System.Windows.Forms.PictureBox()
        Me.lblTempFiles = New System.Windows.Forms.Label()
        Me.tbpSpyware = New System.Windows.Forms.TabPage()
        Me.bpSpyware = New VbPowerPack.BlendPanel()
        Me.bpSpyShield = New VbPowerPack.BlendPanel()
        Me.lblSpyShield = New System.Windows.Forms.Label()
        Me.lblComingSoon = New System.Windows.Forms.Label()
        Me.pbSpyShield = New System.Windows.Forms.PictureBox()
        Me.lblNorbeNia = New System.Windows.Forms.Label()
        Me.pbSpywareScan = New System.Windows.Forms.PictureBox()
        Me.lblSpywareScan = New System.Windows.Forms.Label()
        Me.bpMain.SuspendLayout()
        Me.tcMain.SuspendLayout()
        Me.tbpStartupProgs.SuspendLayout()
        Me.pbStartupProgs.SuspendLayout()
        Me.tbpTempFiles.SuspendLayout()
        Me.bpTempFiles.SuspendLayout()
        Me.tbpSpyware.SuspendLayout()
        Me.bpSpyware.SuspendLayout()
        Me.bpSpyShield.SuspendLayout()
        Me.SuspendLayout()
        '
        'bpMain
        '
        Me.bpMain.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpMain.Controls.Add(Me.btnClose)
        Me.bpMain.Controls.Add(Me.tcMain)
        Me.bpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpMain.Location = New System.Drawing.Point(0, 0)
        Me.bpMain.Name = "bpMain"
        Me.bpMain.Size = New System.Drawing.Size(608, 341)
        Me.bpMain.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(531, 316)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'tcMain
        '
        Me.tcMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tcMain.Controls.Add(Me.tbpStartupProgs)
        Me.tcMain.Controls.Add(Me.tbpTempFiles)
        Me.tcMain.Controls.Add(Me.tbpSpyware)
        Me.tcMain.HotTrack = True
        Me.tcMain.ImageList = Me.ilSystemTools
        Me.tcMain.Location = New System.Drawing.Point(8, 8)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(592, 304)
        Me.tcMain.TabIndex = 0
        '
        'tbpStartupProgs
        '
        Me.tbpStartupProgs.Controls.Add(Me.pbStartupProgs)
        Me.tbpStartupProgs.ImageIndex = 0
        Me.tbpStartupProgs.Location = New System.Drawing.Point(4, 23)
        Me.tbpStartupProgs.Name = "tbpStartupProgs"
        Me.tbpStartupProgs.Size = New System.Drawing.Size(584, 277)
        Me.tbpStartupProgs.TabIndex = 0
        Me.tbpStartupProgs.Text = "Startup Programs"
        '
        'pbStartupProgs
        '
        Me.pbStartupProgs.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.pbStartupProgs.Controls.Add(Me.btnSPRefresh)
        Me.pbStartupProgs.Controls.Add(Me.btnClear)
        Me.pbStartupProgs.Controls.Add(Me.btnSPBrowse)
        Me.pbStartupProgs.Controls.Add(Me.btnSPAdd)
        Me.pbStartupProgs.Controls.Add(Me.rbSPAddAllUsers)
        Me.pbStartupProgs.Controls.Add(Me.rbSPAddCurrentUser)
        Me.pbStartupProgs.Controls.Add(Me.lbInstallUser)
        Me.pbStartupProgs.Controls.Add(Me.txtSPAddPath)
        Me.pbStartupProgs.Controls.Add(Me.txtSPAddName)
        Me.pbStartupProgs.Controls.Add(Me.lblSPAddPath)
        Me.pbStartupProgs.Controls.Add(Me.lblSPAddName)
        Me.pbStartupProgs.Controls.Add(Me.lblSPDirectoryLbl)
        Me.pbStartupProgs.Controls.Add(Me.lblSPDirectory)
        Me.pbStartupProgs.Controls.Add(Me.lblSPAdd)
        Me.pbStartupProgs.Controls.Add(Me.lblSPKeyLbl)
        Me.pbStartupProgs.Controls.Add(Me.lblSPKey)
        Me.pbStartupProgs.Controls.Add(Me.lblSPInfo)
        Me.pbStartupProgs.Controls.Add(Me.lblSPList)
        Me.pbStartupProgs.Controls.Add(Me.btnSPRemove)
        Me.pbStartupProgs.Controls.Add(Me.pbStartup)
        Me.pbStartupProgs.Controls.Add(Me.lblStartupProgs)
        Me.pbStartupProgs.Controls.Add(Me.lbProgs)
        Me.pbStartupProgs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbStartupProgs.Location = New System.Drawing.Point(0, 0)
        Me.pbStartupProgs.Name = "pbStartupProgs"
        Me.pbStartupProgs.Size = New System.Drawing.Size(584, 277)
        Me.pbStartupProgs.TabIndex = 0
        '
        'btnSPRefresh
        '
        Me.btnSPRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSPRefresh.BackColor = System.Drawing.Color.PowderBlue
        Me.btnSPRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSPRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSPRefresh.ImageIndex = 3
        Me.btnSPRefresh.ImageList = Me.ilSystemTools
        Me.btnSPRefresh.Location = New System.Drawing.Point(5, 248)
        Me.btnSPRefresh.Name = "btnSPRefresh"
        Me.btnSPRefresh.Size = New System.Drawing.Size(75, 24)
        Me.btnSPRefresh.TabIndex = 25
        Me.btnSPRefresh.Text = "Refresh"
        Me.btnSPRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ilSystemTools
        '
        Me.ilSystemTools.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilSystemTools.ImageStream = CType(resources.GetObject("ilSystemTools.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilSystemTools.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.ImageIndex = 7
        Me.btnClear.ImageList = Me.ilSystemTools
        Me.btnClear.Location = New System.Drawing.Point(504, 144)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(64, 23)
        Me.btnClear.TabIndex = 24
        Me.btnClear.Text = "&Clear"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSPBrowse
        '
        Me.btnSPBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSPBrowse.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSPBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSPBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSPBrowse.ImageIndex = 6
        Me.btnSPBrowse.ImageList = Me.ilSystemTools
        Me.btnSPBrowse.Location = New System.Drawing.Point(355, 144)
        Me.btnSPBrowse.Name = "btnSPBrowse"
        Me.btnSPBrowse.TabIndex = 23
        Me.btnSPBrowse.Text = "&Browse"
        Me.btnSPBrowse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSPAdd
        '
        Me.btnSPAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSPAdd.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSPAdd.Enabled = False
        Me.btnSPAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSPAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSPAdd.ImageIndex = 5
        Me.btnSPAdd.ImageList = Me.ilSystemTools
        Me.btnSPAdd.Location = New System.Drawing.Point(225, 144)
        Me.btnSPAdd.Name = "btnSPAdd"
        Me.btnSPAdd.Size = New System.Drawing.Size(56, 23)
        Me.btnSPAdd.TabIndex = 22
        Me.btnSPAdd.Text = "&Add"
        Me.btnSPAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbSPAddAllUsers
        '
        Me.rbSPAddAllUsers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbSPAddAllUsers.BackColor = System.Drawing.Color.Transparent
        Me.rbSPAddAllUsers.Checked = True
        Me.rbSPAddAllUsers.Location = New System.Drawing.Point(395, 120)
        Me.rbSPAddAllUsers.Name = "rbSPAddAllUsers"
        Me.rbSPAddAllUsers.Size = New System.Drawing.Size(152, 16)
        Me.rbSPAddAllUsers.TabIndex = 21
        Me.rbSPAddAllUsers.TabStop = True
        Me.rbSPAddAllUsers.Text = "All users on this computer"
        '
        'rbSPAddCurrentUser
        '
        Me.rbSPAddCurrentUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbSPAddCurrentUser.BackColor = System.Drawing.Color.Transparent
        Me.rbSPAddCurrentUser.Location = New System.Drawing.Point(284, 120)
        Me.rbSPAddCurrentUser.Name = "rbSPAddCurrentUser"
        Me.rbSPAddCurrentUser.Size = New System.Drawing.Size(112, 16)
        Me.rbSPAddCurrentUser.TabIndex = 20
        Me.rbSPAddCurrentUser.Text = "Current user only"
        '
        'lbInstallUser
        '
        Me.lbInstallUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbInstallUser.BackColor = System.Drawing.Color.Transparent
        Me.lbInstallUser.Location = New System.Drawing.Point(225, 104)
        Me.lbInstallUser.Name = "lbInstallUser"
        Me.lbInstallUser.Size = New System.Drawing.Size(95, 14)
        Me.lbInstallUser.TabIndex = 19
        Me.lbInstallUser.Text = "Run at startup for:"
        '
        'txtSPAddPath
        '
        Me.txtSPAddPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSPAddPath.Location = New System.Drawing.Point(284, 80)
        Me.txtSPAddPath.Name = "txtSPAddPath"
        Me.txtSPAddPath.Size = New System.Drawing.Size(284, 20)
        Me.txtSPAddPath.TabIndex = 18
        Me.txtSPAddPath.Text = ""
        '
        'txtSPAddName
        '
        Me.txtSPAddName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSPAddName.Location = New System.Drawing.Point(284, 59)
        Me.txtSPAddName.Name = "txtSPAddName"
        Me.txtSPAddName.Size = New System.Drawing.Size(284, 20)
        Me.txtSPAddName.TabIndex = 17
        Me.txtSPAddName.Text = ""
        '
        'lblSPAddPath
        '
        Me.lblSPAddPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSPAddPath.BackColor = System.Drawing.Color.Transparent
        Me.lblSPAddPath.Location = New System.Drawing.Point(225, 83)
        Me.lblSPAddPath.Name = "lblSPAddPath"
        Me.lblSPAddPath.Size = New System.Drawing.Size(55, 16)
        Me.lblSPAddPath.TabIndex = 16
        Me.lblSPAddPath.Text = "Path:"
        '
        'lblSPAddName
        '
        Me.lblSPAddName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSPAddName.BackColor = System.Drawing.Color.Transparent
        Me.lblSPAddName.Location = New System.Drawing.Point(225, 61)
        Me.lblSPAddName.Name = "lblSPAddName"
        Me.lblSPAddName.Size = New System.Drawing.Size(40, 16)
        Me.lblSPAddName.TabIndex = 15
        Me.lblSPAddName.Text = "Name:"
        '
        'lblSPDirectoryLbl
        '
        Me.lblSPDirectoryLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSPDirectoryLbl.BackColor = System.Drawing.Color.Transparent
        Me.lblSPDirectoryLbl.Location = New System.Drawing.Point(225, 240)
        Me.lblSPDirectoryLbl.Name = "lblSPDirectoryLbl"
        Me.lblSPDirectoryLbl.Size = New System.Drawing.Size(56, 16)
        Me.lblSPDirectoryLbl.TabIndex = 14
        Me.lblSPDirectoryLbl.Text = "Directory:"
        '
        'lblSPDirectory
        '
        Me.lblSPDirectory.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSPDirectory.BackColor = System.Drawing.Color.Transparent
        Me.lblSPDirectory.Location = New System.Drawing.Point(297, 240)
        Me.lblSPDirectory.Name = "lblSPDirectory"
        Me.lblSPDirectory.Size = New System.Drawing.Size(280, 32)
        Me.lblSPDirectory.TabIndex = 13
        '
        'lblSPAdd
        '
        Me.lblSPAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSPAdd.BackColor = System.Drawing.Color.Transparent
        Me.lblSPAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSPAdd.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblSPAdd.Location = New System.Drawing.Point(224, 36)
        Me.lblSPAdd.Name = "lblSPAdd"
        Me.lblSPAdd.Size = New System.Drawing.Size(224, 18)
        Me.lblSPAdd.TabIndex = 12
        Me.lblSPAdd.Text = "Add Program to System Startup"
        '
        'lblSPKeyLbl
        '
        Me.lblSPKeyLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSPKeyLbl.BackColor = System.Drawing.Color.Transparent
        Me.lblSPKeyLbl.Location = New System.Drawing.Point(225, 208)
        Me.lblSPKeyLbl.Name = "lblSPKeyLbl"
        Me.lblSPKeyLbl.Size = New System.Drawing.Size(72, 16)
        Me.lblSPKeyLbl.TabIndex = 11
        Me.lblSPKeyLbl.Text = "Registry Key:"
        '
        'lblSPKey
        '
        Me.lblSPKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSPKey.BackColor = System.Drawing.Color.Transparent
        Me.lblSPKey.Location = New System.Drawing.Point(296, 208)
        Me.lblSPKey.Name = "lblSPKey"
        Me.lblSPKey.Size = New System.Drawing.Size(280, 32)
        Me.lblSPKey.TabIndex = 10
        '
        'lblSPInfo
        '
        Me.lblSPInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSPInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblSPInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSPInfo.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblSPInfo.Location = New System.Drawing.Point(224, 184)
        Me.lblSPInfo.Name = "lblSPInfo"
        Me.lblSPInfo.Size = New System.Drawing.Size(88, 18)
        Me.lblSPInfo.TabIndex = 9
        Me.lblSPInfo.Text = "Information:"
        '
        'lblSPList
        '
        Me.lblSPList.BackColor = System.Drawing.Color.Transparent
        Me.lblSPList.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSPList.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblSPList.Location = New System.Drawing.Point(2, 36)
        Me.lblSPList.Name = "lblSPList"
        Me.lblSPList.Size = New System.Drawing.Size(40, 20)
        Me.lblSPList.TabIndex = 8
        Me.lblSPList.Text = "List:"
        '
        'btnSPRemove
        '
        Me.btnSPRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSPRemove.BackColor = System.Drawing.Color.Pink
        Me.btnSPRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSPRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSPRemove.ImageIndex = 4
        Me.btnSPRemove.ImageList = Me.ilSystemTools
        Me.btnSPRemove.Location = New System.Drawing.Point(140, 248)
        Me.btnSPRemove.Name = "btnSPRemove"
        Me.btnSPRemove.Size = New System.Drawing.Size(76, 24)
        Me.btnSPRemove.TabIndex = 7
        Me.btnSPRemove.Text = "Remove"
        Me.btnSPRemove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbStartup
        '
        Me.pbStartup.BackColor = System.Drawing.Color.Transparent
        Me.pbStartup.Image = CType(resources.GetObject("pbStartup.Image"), System.Drawing.Image)
        Me.pbStartup.Location = New System.Drawing.Point(4, 2)
        Me.pbStartup.Name = "pbStartup"
        Me.pbStartup.Size = New System.Drawing.Size(32, 34)
        Me.pbStartup.TabIndex = 6
        Me.pbStartup.TabStop = False
        '
        'lblStartupProgs
        '
        Me.lblStartupProgs.BackColor = System.Drawing.Color.Transparent
        Me.lblStartupProgs.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartupProgs.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblStartupProgs.Location = New System.Drawing.Point(38, 6)
        Me.lblStartupProgs.Name = "lblStartupProgs"
        Me.lblStartupProgs.Size = New System.Drawing.Size(170, 24)
        Me.lblStartupProgs.TabIndex = 5
        Me.lblStartupProgs.Text = "Startup Programs"
        '
        'lbProgs
        '
        Me.lbProgs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbProgs.Location = New System.Drawing.Point(5, 56)
        Me.lbProgs.Name = "lbProgs"
        Me.lbProgs.Size = New System.Drawing.Size(211, 186)
        Me.lbProgs.TabIndex = 0
        '
        'tbpTempFiles
        '
        Me.tbpTempFiles.Controls.Add(Me.bpTempFiles)
        Me.tbpTempFiles.ImageIndex = 1
        Me.tbpTempFiles.Location = New System.Drawing.Point(4, 23)
        Me.tbpTempFiles.Name = "tbpTempFiles"
        Me.tbpTempFiles.Size = New System.Drawing.Size(584, 277)
        Me.tbpTempFiles.TabIndex = 1
        Me.tbpTempFiles.Text = "Temporary Files"
        '
        'bpTempFiles
        '
        Me.bpTempFiles.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpTempFiles.Controls.Add(Me.btnTFDeleteAll)
        Me.bpTempFiles.Controls.Add(Me.Button1)
        Me.bpTempFiles.Controls.Add(Me.btnClearTempFiles)
        Me.bpTempFiles.Controls.Add(Me.btnTFRefresh)
        Me.bpTempFiles.Controls.Add(Me.lblCookiesL)
        Me.bpTempFiles.Controls.Add(Me.tvCookies)
        Me.bpTempFiles.Controls.Add(Me.pbTempFiles)
        Me.bpTempFiles.Controls.Add(Me.lblTempFiles)
        Me.bpTempFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpTempFiles.Location = New System.Drawing.Point(0, 0)
        Me.bpTempFiles.Name = "bpTempFiles"
        Me.bpTempFiles.Size = New System.Drawing.Size(584, 277)
        Me.bpTempFiles.TabIndex = 0
        '
        'btnTFDeleteAll
        '
        Me.btnTFDeleteAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTFDeleteAll.BackColor = System.Drawing.Color.Pink
        Me.btnTFDeleteAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTFDeleteAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTFDeleteAll.ImageIndex = 4
        Me.btnTFDeleteAll.ImageList = Me.ilSystemTools
        Me.btnTFDeleteAll.Location = New System.Drawing.Point(167, 250)
        Me.btnTFDeleteAll.Name = "btnTFDeleteAll"
        Me.btnTFDeleteAll.Size = New System.Drawing.Size(89, 24)
        Me.btnTFDeleteAll.TabIndex = 32
        Me.btnTFDeleteAll.Text = "Delete All"
        Me.btnTFDeleteAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button1.Location = New System.Drawing.Point(472, 112)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 32)
        Me.Button1.TabIndex = 30
        Me.Button1.Text = "Clear Temporary Internet Files"
        Me.Button1.Visible = False
        '
        'btnClearTempFiles
        '
        Me.btnClearTempFiles.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnClearTempFiles.Location = New System.Drawing.Point(472, 72)
        Me.btnClearTempFiles.Name = "btnClearTempFiles"
        Me.btnClearTempFiles.Size = New System.Drawing.Size(104, 32)
        Me.btnClearTempFiles.TabIndex = 29
        Me.btnClearTempFiles.Text = "Clear Temporary Files"
        Me.btnClearTempFiles.Visible = False
        '
        'btnTFRefresh
        '
        Me.btnTFRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTFRefresh.BackColor = System.Drawing.Color.PowderBlue
        Me.btnTFRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTFRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTFRefresh.ImageIndex = 3
        Me.btnTFRefresh.ImageList = Me.ilSystemTools
        Me.btnTFRefresh.Location = New System.Drawing.Point(6, 250)
        Me.btnTFRefresh.Name = "btnTFRefresh"
        Me.btnTFRefresh.Size = New System.Drawing.Size(75, 24)
        Me.btnTFRefresh.TabIndex = 26
        Me.btnTFRefresh.Text = "Refresh"
        Me.btnTFRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCookiesL
        '
        Me.lblCookiesL.BackColor = System.Drawing.Color.Transparent
        Me.lblCookiesL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCookiesL.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblCookiesL.Location = New System.Drawing.Point(4, 41)
        Me.lblCookiesL.Name = "lblCookiesL"
        Me.lblCookiesL.Size = New System.Drawing.Size(68, 20)
        Me.lblCookiesL.TabIndex = 10
        Me.lblCookiesL.Text = "Cookies"
        '
        'tvCookies
        '
        Me.tvCookies.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvCookies.ContextMenu = Me.cmCookies
        Me.tvCookies.ImageIndex = 8
        Me.tvCookies.ImageList = Me.ilSystemTools
        Me.tvCookies.Location = New System.Drawing.Point(6, 64)
        Me.tvCookies.Name = "tvCookies"
        Me.tvCookies.SelectedImageIndex = 8
        Me.tvCookies.Size = New System.Drawing.Size(250, 184)
        Me.tvCookies.TabIndex = 9
        '
        'cmCookies
        '
        Me.cmCookies.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCookiesView, Me.MenuItem65, Me.mnuCookiesDelete, Me.MenuItem66, Me.mnuCookiesDeleteAll, Me.MenuItem67})
        '
        'mnuCookiesView
        '
        Me.mnuCookiesView.Index = 0
        Me.mnuCookiesView.Text = "View Cookie"
        '
        'MenuItem65
        '
        Me.MenuItem65.Index = 1
        Me.MenuItem65.Text = "-"
        '
        'mnuCookiesDelete
        '
        Me.mnuCookiesDelete.Index = 2
        Me.mnuCookiesDelete.Text = "Delete Cookie"
        '
        'MenuItem66
        '
        Me.MenuItem66.Index = 3
        Me.MenuItem66.Text = "-"
        '
        'mnuCookiesDeleteAll
        '
        Me.mnuCookiesDeleteAll.Index = 4
        Me.mnuCookiesDeleteAll.Text = "Delete All Cookies"
        '
        'MenuItem67
        '
        Me.MenuItem67.Index = 5
        Me.MenuItem67.Text = "-"
        '
        'pbTempFiles
        '
        Me.pbTempFiles.BackColor = System.Drawing.Color.Transparent
        Me.pbTempFiles.Image = CType(resources.GetObject("pbTempFiles.Image"), System.Drawing.Image)
        Me.pbTempFiles.Location = New System.Drawing.Point(4, 2)
        Me.pbTempFiles.Name = "pbTempFiles"
        Me.pbTempFiles.Size = New System.Drawing.Size(32, 34)
        Me.pbTempFiles.TabIndex = 8
        Me.pbTempFiles.TabStop = False
        '
        'lblTempFiles
        '
        Me.lblTempFiles.BackColor = System.Drawing.Color.Transparent
        Me.lblTempFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFiles.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblTempFiles.Location = New System.Drawing.Point(38, 6)
        Me.lblTempFiles.Name = "lblTempFiles"
        Me.lblTempFiles.Size = New System.Drawing.Size(162, 24)
        Me.lblTempFiles.TabIndex = 7
        Me.lblTempFiles.Text = "Temporary Files"
        '
        'tbpSpyware
        '
        Me.tbpSpyware.Controls.Add(Me.bpSpyware)
        Me.tbpSpyware.ImageIndex = 2
        Me.tbpSpyware.Location = New System.Drawing.Point(4, 23)
        Me.tbpSpyware.Name = "tbpSpyware"
        Me.tbpSpyware.Size = New System.Drawing.Size(584, 277)
        Me.tbpSpyware.TabIndex = 2
        Me.tbpSpyware.Text = "Spyware Scan"
        '
        'bpSpyware
        '
        Me.bpSpyware.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpSpyware.Controls.Add(Me.bpSpyShield)
        Me.bpSpyware.Controls.Add(Me.pbSpywareScan)
        Me.bpSpyware.Controls.Add(Me.lblSpywareScan)
        Me.bpSpyware.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpSpyware.Location = New System.Drawing.Point(0, 0)
        Me.bpSpyware.Name = "bpSpyware"
        Me.bpSpyware.Size = New System.Drawing.Size(584, 277)
        Me.bpSpyware.TabIndex = 0
        '
        'bpSpyShield
        '
        Me.bpSpyShield.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.bpSpyShield.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.Color.LightSlateGray, System.Drawing.SystemColors.Window)
        Me.bpSpyShield.Controls.Add(Me.lblSpyShield)
        Me.bpSpyShield.Controls.Add(Me.lblComingSoon)
        Me.bpSpyShield.Controls.Add(Me.pbSpyShield)
        Me.bpSpyShield.Controls.Add(Me.lblNorbeNia)
        Me.bpSpyShield.Location = New System.Drawing.Point(168, 90)
        Me.bpSpyShield.Name = "bpSpyShield"
        Me.bpSpyShield.Size = New System.Drawing.Size(248, 96)
        Me.bpSpyShield.TabIndex = 12
        '
        'lblSpyShield
        '
        Me.lblSpyShield.BackColor = System.Drawing.Color.Transparent
        Me.lblSpyShield.Font = New System.Drawing.Font("CopprplGoth Bd BT", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpyShield.ForeColor = System.Drawing.Color.Navy
        Me.lblSpyShield.Location = New System.Drawing.Point(42, 24)
        Me.lblSpyShield.Name = "lblSpyShield"
        Me.lblSpyShield.Size = New System.Drawing.Size(206, 32)
        Me.lblSpyShield.TabIndex = 10
        Me.lblSpyShield.Text = "SpyShield"
        '
        'lblComingSoon
        '
        Me.lblComingSoon.BackColor = System.Drawing.Color.Transparent
        Me.lblComingSoon.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComingSoon.Location = New System.Drawing.Point(40, 72)
        Me.lblComingSoon.Name = "lblComingSoon"
        Me.lblComingSoon.Size = New System.Drawing.Size(152, 16)
        Me.lblComingSoon.TabIndex = 12
        Me.lblComingSoon.Text = "Coming Soon"
        Me.lblComingSoon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbSpyShield
        '
        Me.pbSpyShield.BackColor = System.Drawing.Color.Transparent
        Me.pbSpyShield.Image = CType(resources.GetObject("pbSpyShield.Image"), System.Drawing.Image)
        Me.pbSpyShield.Location = New System.Drawing.Point(10, 27)
        Me.pbSpyShield.Name = "pbSpyShield"
        Me.pbSpyShield.Size = New System.Drawing.Size(32, 32)
        Me.pbSpyShield.TabIndex = 9
        Me.pbSpyShield.TabStop = False
        '
        'lblNorbeNia
        '
        Me.lblNorbeNia.BackColor = System.Drawing.Color.Transparent
        Me.lblNorbeNia.Font = New System.Drawing.Font("Humanst521 BT", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNorbeNia.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblNorbeNia.Location = New System.Drawing.Point(11, 4)
        Me.lblNorbeNia.Name = "lblNorbeNia"
        Me.lblNorbeNia.Size = New System.Drawing.Size(112, 24)
        Me.lblNorbeNia.TabIndex = 11
        Me.lblNorbeNia.Text = "NorbeNia"
        '
        'pbSpywareScan
        '
        Me.pbSpywareScan.BackColor = System.Drawing.Color.Transparent
        Me.pbSpywareScan.Image = CType(resources.GetObject("pbSpywareScan.Image"), System.Drawing.Image)
        Me.pbSpywareScan.Location = New System.Drawing.Point(4, 2)
        Me.pbSpywareScan.Name = "pbSpywareScan"
        Me.pbSpywareScan.Size = New System.Drawing.Size(32, 34)
        Me.pbSpywareScan.TabIndex = 8
        Me.pbSpywareScan.TabStop = False
        '
        'lblSpywareScan
        '
        Me.lblSpywareScan.BackColor = System.Drawing.Color.Transparent
        Me.lblSpywareScan.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpywareScan.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSpywareScan.Location = New System.Drawing.Point(38, 6)
        Me.lblSpywareScan.Name = "lblSpywareScan"
        Me.lblSpywareScan.Size = New System.Drawing.Size(138, 24)
        Me.lblSpywareScan.TabIndex = 7
        Me.lblSpywareScan.Text = "Spyware Scan"
        '
        'frmSystemTools
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(608, 341)
        Me.Controls.Add(Me.bpMain)
        Me.Name = "frmSystemTools"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TorbeTor - System Tools"
        Me.bpMain.ResumeLayout(False)
        Me.tcMain.ResumeLayout(False)
        Me.tbpStartupProgs.ResumeLayout(False)
        Me.pbStartupProgs.ResumeLayout(False)
        Me.tbpTempFiles.ResumeLayout(False)
        Me.bpTempFiles.ResumeLayout(False)
        Me.tbpSpyware.ResumeLayout(False)
        Me.bpSpyware.ResumeLayout(False)
        Me.bpSpyShield.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
