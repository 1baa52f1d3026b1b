Partial Class frmToolbarBtnAdd
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmToolbarBtnAdd))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("1", 2)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("2", 0)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("3", 3)
        Me.bpMain = New VbPowerPack.BlendPanel
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.pbDescription = New System.Windows.Forms.PictureBox
        Me.lblDescriptionL = New System.Windows.Forms.Label
        Me.chkWebLinkOpenInNewTab = New System.Windows.Forms.CheckBox
        Me.lvIcons = New System.Windows.Forms.ListView
        Me.ilOptions = New System.Windows.Forms.ImageList(Me.components)
        Me.btnIconDisplay = New System.Windows.Forms.Button
        Me.txtTooltipText = New System.Windows.Forms.TextBox
        Me.pbTooltipText = New System.Windows.Forms.PictureBox
        Me.lblTooltipTextL = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnAddButton = New System.Windows.Forms.Button
        Me.lbBrowserLink = New System.Windows.Forms.ListBox
        Me.btnSystemLinkBrowse = New System.Windows.Forms.Button
        Me.txtSystemLink = New System.Windows.Forms.TextBox
        Me.txtWebLink = New System.Windows.Forms.TextBox
        Me.txtBtnText = New System.Windows.Forms.TextBox
        Me.pbBtnText = New System.Windows.Forms.PictureBox
        Me.lblBtnTextL = New System.Windows.Forms.Label
        Me.pbIconI = New System.Windows.Forms.PictureBox
        Me.lblBtnIconL = New System.Windows.Forms.Label
        Me.rbtnBrowserLink = New System.Windows.Forms.RadioButton
        Me.rbtnSystemLink = New System.Windows.Forms.RadioButton
        Me.rbtnWebLink = New System.Windows.Forms.RadioButton
        Me.pbLinkType = New System.Windows.Forms.PictureBox
        Me.lblBtnLinkTypeL = New System.Windows.Forms.Label
        Me.bpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'bpMain
        '
        Me.bpMain.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.HorizontalFromLeft, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpMain.Controls.Add(Me.txtDescription)
        Me.bpMain.Controls.Add(Me.pbDescription)
        Me.bpMain.Controls.Add(Me.lblDescriptionL)
        Me.bpMain.Controls.Add(Me.chkWebLinkOpenInNewTab)
        Me.bpMain.Controls.Add(Me.lvIcons)
        Me.bpMain.Controls.Add(Me.btnIconDisplay)
        Me.bpMain.Controls.Add(Me.txtTooltipText)
        Me.bpMain.Controls.Add(Me.pbTooltipText)
        Me.bpMain.Controls.Add(Me.lblTooltipTextL)
        Me.bpMain.Controls.Add(Me.btnCancel)
        Me.bpMain.Controls.Add(Me.btnAddButton)
        Me.bpMain.Controls.Add(Me.lbBrowserLink)
        Me.bpMain.Controls.Add(Me.btnSystemLinkBrowse)
        Me.bpMain.Controls.Add(Me.txtSystemLink)
        Me.bpMain.Controls.Add(Me.txtWebLink)
        Me.bpMain.Controls.Add(Me.txtBtnText)
        Me.bpMain.Controls.Add(Me.pbBtnText)
        Me.bpMain.Controls.Add(Me.lblBtnTextL)
        Me.bpMain.Controls.Add(Me.pbIconI)
        Me.bpMain.Controls.Add(Me.lblBtnIconL)
        Me.bpMain.Controls.Add(Me.rbtnBrowserLink)
        Me.bpMain.Controls.Add(Me.rbtnSystemLink)
        Me.bpMain.Controls.Add(Me.rbtnWebLink)
        Me.bpMain.Controls.Add(Me.pbLinkType)
        Me.bpMain.Controls.Add(Me.lblBtnLinkTypeL)
        Me.bpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpMain.Location = New System.Drawing.Point(0, 0)
        Me.bpMain.Name = "bpMain"
        Me.bpMain.Size = New System.Drawing.Size(514, 352)
        Me.bpMain.TabIndex = 0
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.ForeColor = System.Drawing.Color.LightCyan
        Me.txtDescription.Location = New System.Drawing.Point(136, 94)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(368, 22)
        Me.txtDescription.TabIndex = 2
        Me.txtDescription.Text = ""
        '
        'pbDescription
        '
        Me.pbDescription.BackColor = System.Drawing.Color.Transparent
        Me.pbDescription.Image = CType(resources.GetObject("pbDescription.Image"), System.Drawing.Image)
        Me.pbDescription.Location = New System.Drawing.Point(4, 85)
        Me.pbDescription.Name = "pbDescription"
        Me.pbDescription.Size = New System.Drawing.Size(32, 34)
        Me.pbDescription.TabIndex = 62
        Me.pbDescription.TabStop = False
        '
        'lblDescriptionL
        '
        Me.lblDescriptionL.BackColor = System.Drawing.Color.Transparent
        Me.lblDescriptionL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescriptionL.Location = New System.Drawing.Point(40, 89)
        Me.lblDescriptionL.Name = "lblDescriptionL"
        Me.lblDescriptionL.Size = New System.Drawing.Size(90, 34)
        Me.lblDescriptionL.TabIndex = 61
        Me.lblDescriptionL.Text = "List in Options window as:"
        '
        'chkWebLinkOpenInNewTab
        '
        Me.chkWebLinkOpenInNewTab.BackColor = System.Drawing.Color.Transparent
        Me.chkWebLinkOpenInNewTab.Location = New System.Drawing.Point(73, 227)
        Me.chkWebLinkOpenInNewTab.Name = "chkWebLinkOpenInNewTab"
        Me.chkWebLinkOpenInNewTab.Size = New System.Drawing.Size(199, 16)
        Me.chkWebLinkOpenInNewTab.TabIndex = 6
        Me.chkWebLinkOpenInNewTab.Text = "Open web link in new browser tab"
        '
        'lvIcons
        '
        Me.lvIcons.HideSelection = False
        Me.lvIcons.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3})
        Me.lvIcons.LargeImageList = Me.ilOptions
        Me.lvIcons.Location = New System.Drawing.Point(96, 128)
        Me.lvIcons.MultiSelect = False
        Me.lvIcons.Name = "lvIcons"
        Me.lvIcons.Size = New System.Drawing.Size(368, 40)
        Me.lvIcons.TabIndex = 3
        '
        'ilOptions
        '
        Me.ilOptions.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilOptions.ImageStream = CType(resources.GetObject("ilOptions.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilOptions.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnIconDisplay
        '
        Me.btnIconDisplay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIconDisplay.ImageIndex = 2
        Me.btnIconDisplay.ImageList = Me.ilOptions
        Me.btnIconDisplay.Location = New System.Drawing.Point(469, 129)
        Me.btnIconDisplay.Name = "btnIconDisplay"
        Me.btnIconDisplay.Size = New System.Drawing.Size(35, 35)
        Me.btnIconDisplay.TabIndex = 52
        Me.btnIconDisplay.TabStop = False
        '
        'txtTooltipText
        '
        Me.txtTooltipText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTooltipText.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtTooltipText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTooltipText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTooltipText.ForeColor = System.Drawing.Color.LightCyan
        Me.txtTooltipText.Location = New System.Drawing.Point(136, 54)
        Me.txtTooltipText.Name = "txtTooltipText"
        Me.txtTooltipText.Size = New System.Drawing.Size(368, 22)
        Me.txtTooltipText.TabIndex = 1
        Me.txtTooltipText.Text = ""
        '
        'pbTooltipText
        '
        Me.pbTooltipText.BackColor = System.Drawing.Color.Transparent
        Me.pbTooltipText.Image = CType(resources.GetObject("pbTooltipText.Image"), System.Drawing.Image)
        Me.pbTooltipText.Location = New System.Drawing.Point(4, 45)
        Me.pbTooltipText.Name = "pbTooltipText"
        Me.pbTooltipText.Size = New System.Drawing.Size(32, 34)
        Me.pbTooltipText.TabIndex = 47
        Me.pbTooltipText.TabStop = False
        '
        'lblTooltipTextL
        '
        Me.lblTooltipTextL.BackColor = System.Drawing.Color.Transparent
        Me.lblTooltipTextL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTooltipTextL.Location = New System.Drawing.Point(40, 54)
        Me.lblTooltipTextL.Name = "lblTooltipTextL"
        Me.lblTooltipTextL.Size = New System.Drawing.Size(90, 18)
        Me.lblTooltipTextL.TabIndex = 46
        Me.lblTooltipTextL.Text = "Tooltip Text:"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = (CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(439, 327)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 23)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Cancel"
        '
        'btnAddButton
        '
        Me.btnAddButton.Anchor = (CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.btnAddButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddButton.Location = New System.Drawing.Point(361, 327)
        Me.btnAddButton.Name = "btnAddButton"
        Me.btnAddButton.Size = New System.Drawing.Size(72, 23)
        Me.btnAddButton.TabIndex = 12
        Me.btnAddButton.Text = "&Add Button"
        '
        'lbBrowserLink
        '
        Me.lbBrowserLink.Items.AddRange(New Object() {"Search", "Favorites", "History", "Media Player", "News (RSS Feed)", "Instant Messenger", "HTML Editor", "Settings", "System Tools"})
        Me.lbBrowserLink.Location = New System.Drawing.Point(179, 287)
        Me.lbBrowserLink.Name = "lbBrowserLink"
        Me.lbBrowserLink.Size = New System.Drawing.Size(160, 30)
        Me.lbBrowserLink.TabIndex = 11
        '
        'btnSystemLinkBrowse
        '
        Me.btnSystemLinkBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSystemLinkBrowse.BackColor = System.Drawing.Color.Azure
        Me.btnSystemLinkBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSystemLinkBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSystemLinkBrowse.ImageIndex = 3
        Me.btnSystemLinkBrowse.ImageList = Me.ilOptions
        Me.btnSystemLinkBrowse.Location = New System.Drawing.Point(434, 268)
        Me.btnSystemLinkBrowse.Name = "btnSystemLinkBrowse"
        Me.btnSystemLinkBrowse.Size = New System.Drawing.Size(70, 22)
        Me.btnSystemLinkBrowse.TabIndex = 9
        Me.btnSystemLinkBrowse.Text = "&Browse"
        Me.btnSystemLinkBrowse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSystemLink
        '
        Me.txtSystemLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSystemLink.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtSystemLink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSystemLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSystemLink.ForeColor = System.Drawing.Color.LightCyan
        Me.txtSystemLink.Location = New System.Drawing.Point(151, 248)
        Me.txtSystemLink.Name = "txtSystemLink"
        Me.txtSystemLink.Size = New System.Drawing.Size(353, 21)
        Me.txtSystemLink.TabIndex = 8
        Me.txtSystemLink.Text = ""
        '
        'txtWebLink
        '
        Me.txtWebLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWebLink.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtWebLink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWebLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebLink.ForeColor = System.Drawing.Color.LightCyan
        Me.txtWebLink.Location = New System.Drawing.Point(112, 199)
        Me.txtWebLink.Name = "txtWebLink"
        Me.txtWebLink.Size = New System.Drawing.Size(392, 21)
        Me.txtWebLink.TabIndex = 5
        Me.txtWebLink.Text = ""
        '
        'txtBtnText
        '
        Me.txtBtnText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBtnText.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtBtnText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBtnText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBtnText.ForeColor = System.Drawing.Color.LightCyan
        Me.txtBtnText.Location = New System.Drawing.Point(136, 14)
        Me.txtBtnText.Name = "txtBtnText"
        Me.txtBtnText.Size = New System.Drawing.Size(368, 22)
        Me.txtBtnText.TabIndex = 0
        Me.txtBtnText.Text = ""
        '
        'pbBtnText
        '
        Me.pbBtnText.BackColor = System.Drawing.Color.Transparent
        Me.pbBtnText.Image = CType(resources.GetObject("pbBtnText.Image"), System.Drawing.Image)
        Me.pbBtnText.Location = New System.Drawing.Point(4, 5)
        Me.pbBtnText.Name = "pbBtnText"
        Me.pbBtnText.Size = New System.Drawing.Size(32, 34)
        Me.pbBtnText.TabIndex = 38
        Me.pbBtnText.TabStop = False
        '
        'lblBtnTextL
        '
        Me.lblBtnTextL.BackColor = System.Drawing.Color.Transparent
        Me.lblBtnTextL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBtnTextL.Location = New System.Drawing.Point(40, 14)
        Me.lblBtnTextL.Name = "lblBtnTextL"
        Me.lblBtnTextL.Size = New System.Drawing.Size(90, 18)
        Me.lblBtnTextL.TabIndex = 37
        Me.lblBtnTextL.Text = "Button Text:"
        '
        'pbIconI
        '
        Me.pbIconI.BackColor = System.Drawing.Color.Transparent
        Me.pbIconI.Image = CType(resources.GetObject("pbIconI.Image"), System.Drawing.Image)
        Me.pbIconI.Location = New System.Drawing.Point(4, 127)
        Me.pbIconI.Name = "pbIconI"
        Me.pbIconI.Size = New System.Drawing.Size(32, 34)
        Me.pbIconI.TabIndex = 36
        Me.pbIconI.TabStop = False
        '
        'lblBtnIconL
        '
        Me.lblBtnIconL.BackColor = System.Drawing.Color.Transparent
        Me.lblBtnIconL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBtnIconL.Location = New System.Drawing.Point(40, 135)
        Me.lblBtnIconL.Name = "lblBtnIconL"
        Me.lblBtnIconL.Size = New System.Drawing.Size(40, 18)
        Me.lblBtnIconL.TabIndex = 35
        Me.lblBtnIconL.Text = "Icon:"
        '
        'rbtnBrowserLink
        '
        Me.rbtnBrowserLink.BackColor = System.Drawing.Color.Transparent
        Me.rbtnBrowserLink.Location = New System.Drawing.Point(39, 288)
        Me.rbtnBrowserLink.Name = "rbtnBrowserLink"
        Me.rbtnBrowserLink.Size = New System.Drawing.Size(137, 16)
        Me.rbtnBrowserLink.TabIndex = 10
        Me.rbtnBrowserLink.TabStop = True
        Me.rbtnBrowserLink.Text = "Browser Function Link:"
        '
        'rbtnSystemLink
        '
        Me.rbtnSystemLink.BackColor = System.Drawing.Color.Transparent
        Me.rbtnSystemLink.Location = New System.Drawing.Point(38, 251)
        Me.rbtnSystemLink.Name = "rbtnSystemLink"
        Me.rbtnSystemLink.Size = New System.Drawing.Size(114, 16)
        Me.rbtnSystemLink.TabIndex = 7
        Me.rbtnSystemLink.TabStop = True
        Me.rbtnSystemLink.Text = "Program/File Link:"
        '
        'rbtnWebLink
        '
        Me.rbtnWebLink.BackColor = System.Drawing.Color.Transparent
        Me.rbtnWebLink.Location = New System.Drawing.Point(38, 201)
        Me.rbtnWebLink.Name = "rbtnWebLink"
        Me.rbtnWebLink.Size = New System.Drawing.Size(72, 16)
        Me.rbtnWebLink.TabIndex = 4
        Me.rbtnWebLink.TabStop = True
        Me.rbtnWebLink.Text = "Web Link:"
        '
        'pbLinkType
        '
        Me.pbLinkType.BackColor = System.Drawing.Color.Transparent
        Me.pbLinkType.Image = CType(resources.GetObject("pbLinkType.Image"), System.Drawing.Image)
        Me.pbLinkType.Location = New System.Drawing.Point(4, 165)
        Me.pbLinkType.Name = "pbLinkType"
        Me.pbLinkType.Size = New System.Drawing.Size(32, 34)
        Me.pbLinkType.TabIndex = 31
        Me.pbLinkType.TabStop = False
        '
        'lblBtnLinkTypeL
        '
        Me.lblBtnLinkTypeL.BackColor = System.Drawing.Color.Transparent
        Me.lblBtnLinkTypeL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBtnLinkTypeL.Location = New System.Drawing.Point(40, 174)
        Me.lblBtnLinkTypeL.Name = "lblBtnLinkTypeL"
        Me.lblBtnLinkTypeL.Size = New System.Drawing.Size(128, 18)
        Me.lblBtnLinkTypeL.TabIndex = 30
        Me.lblBtnLinkTypeL.Text = "Button Link Type"
        '
        'frmToolbarBtnAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(514, 352)
        Me.Controls.Add(Me.bpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmToolbarBtnAdd"
        Me.Text = "TorbeTor - Add Toolbar Button"
        Me.TopMost = True
        Me.bpMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bpMain As VbPowerPack.BlendPanel
    Friend WithEvents pbLinkType As System.Windows.Forms.PictureBox
    Friend WithEvents lblBtnLinkTypeL As System.Windows.Forms.Label
    Friend WithEvents rbtnWebLink As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnSystemLink As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnBrowserLink As System.Windows.Forms.RadioButton
    Friend WithEvents pbIconI As System.Windows.Forms.PictureBox
    Friend WithEvents lblBtnIconL As System.Windows.Forms.Label
    Friend WithEvents pbBtnText As System.Windows.Forms.PictureBox
    Friend WithEvents txtBtnText As System.Windows.Forms.TextBox
    Friend WithEvents txtWebLink As System.Windows.Forms.TextBox
    Friend WithEvents btnSystemLinkBrowse As System.Windows.Forms.Button
    Friend WithEvents ilOptions As System.Windows.Forms.ImageList
    Friend WithEvents lbBrowserLink As System.Windows.Forms.ListBox
    Friend WithEvents txtSystemLink As System.Windows.Forms.TextBox
    Friend WithEvents lblBtnTextL As System.Windows.Forms.Label
    Friend WithEvents btnAddButton As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtTooltipText As System.Windows.Forms.TextBox
    Friend WithEvents pbTooltipText As System.Windows.Forms.PictureBox
    Friend WithEvents lblTooltipTextL As System.Windows.Forms.Label
    Friend WithEvents btnIconDisplay As System.Windows.Forms.Button
    Friend WithEvents lvIcons As System.Windows.Forms.ListView
    Friend WithEvents chkWebLinkOpenInNewTab As System.Windows.Forms.CheckBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents pbDescription As System.Windows.Forms.PictureBox
    Friend WithEvents lblDescriptionL As System.Windows.Forms.Label
End Class
