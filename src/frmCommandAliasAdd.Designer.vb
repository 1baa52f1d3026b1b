Partial Class frmCommandAliasAdd
    Inherits System.Windows.Forms.Form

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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCommandAliasAdd))
        Me.bpMain = New VbPowerPack.BlendPanel
        Me.chkWebLinkOpenInNewTab = New System.Windows.Forms.CheckBox
        Me.btnAliasPreview = New System.Windows.Forms.Button
        Me.ilOptions = New System.Windows.Forms.ImageList(Me.components)
        Me.lblSampleResult = New System.Windows.Forms.Label
        Me.lblSampleInput = New System.Windows.Forms.Label
        Me.lblAliasSampleResultL = New System.Windows.Forms.Label
        Me.lblAliasSampleInputL = New System.Windows.Forms.Label
        Me.pbCmdAliasPreview = New System.Windows.Forms.PictureBox
        Me.lblCmdAliasPreviewL = New System.Windows.Forms.Label
        Me.chkSystemLinkFromCmdArg = New System.Windows.Forms.CheckBox
        Me.chkWebLinkFromCmdArg = New System.Windows.Forms.CheckBox
        Me.pbDescription = New System.Windows.Forms.PictureBox
        Me.pbCmdBase = New System.Windows.Forms.PictureBox
        Me.pbLinkType = New System.Windows.Forms.PictureBox
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.lblDescriptionL = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnAddAlias = New System.Windows.Forms.Button
        Me.lbBrowserLink = New System.Windows.Forms.ListBox
        Me.btnSystemLinkBrowse = New System.Windows.Forms.Button
        Me.txtSystemLink = New System.Windows.Forms.TextBox
        Me.txtWebLink = New System.Windows.Forms.TextBox
        Me.txtCmdBase = New System.Windows.Forms.TextBox
        Me.lblCmdBaseL = New System.Windows.Forms.Label
        Me.rbtnBrowserLink = New System.Windows.Forms.RadioButton
        Me.rbtnSystemLink = New System.Windows.Forms.RadioButton
        Me.rbtnWebLink = New System.Windows.Forms.RadioButton
        Me.lblLinkTypeL = New System.Windows.Forms.Label
        Me.bpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'bpMain
        '
        Me.bpMain.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpMain.Controls.Add(Me.chkWebLinkOpenInNewTab)
        Me.bpMain.Controls.Add(Me.btnAliasPreview)
        Me.bpMain.Controls.Add(Me.lblSampleResult)
        Me.bpMain.Controls.Add(Me.lblSampleInput)
        Me.bpMain.Controls.Add(Me.lblAliasSampleResultL)
        Me.bpMain.Controls.Add(Me.lblAliasSampleInputL)
        Me.bpMain.Controls.Add(Me.pbCmdAliasPreview)
        Me.bpMain.Controls.Add(Me.lblCmdAliasPreviewL)
        Me.bpMain.Controls.Add(Me.chkSystemLinkFromCmdArg)
        Me.bpMain.Controls.Add(Me.chkWebLinkFromCmdArg)
        Me.bpMain.Controls.Add(Me.pbDescription)
        Me.bpMain.Controls.Add(Me.pbCmdBase)
        Me.bpMain.Controls.Add(Me.pbLinkType)
        Me.bpMain.Controls.Add(Me.txtDescription)
        Me.bpMain.Controls.Add(Me.lblDescriptionL)
        Me.bpMain.Controls.Add(Me.btnCancel)
        Me.bpMain.Controls.Add(Me.btnAddAlias)
        Me.bpMain.Controls.Add(Me.lbBrowserLink)
        Me.bpMain.Controls.Add(Me.btnSystemLinkBrowse)
        Me.bpMain.Controls.Add(Me.txtSystemLink)
        Me.bpMain.Controls.Add(Me.txtWebLink)
        Me.bpMain.Controls.Add(Me.txtCmdBase)
        Me.bpMain.Controls.Add(Me.lblCmdBaseL)
        Me.bpMain.Controls.Add(Me.rbtnBrowserLink)
        Me.bpMain.Controls.Add(Me.rbtnSystemLink)
        Me.bpMain.Controls.Add(Me.rbtnWebLink)
        Me.bpMain.Controls.Add(Me.lblLinkTypeL)
        Me.bpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpMain.Location = New System.Drawing.Point(0, 0)
        Me.bpMain.Name = "bpMain"
        Me.bpMain.Size = New System.Drawing.Size(514, 400)
        Me.bpMain.TabIndex = 0
        '
        'chkWebLinkOpenInNewTab
        '
        Me.chkWebLinkOpenInNewTab.BackColor = System.Drawing.Color.Transparent
        Me.chkWebLinkOpenInNewTab.Location = New System.Drawing.Point(331, 162)
        Me.chkWebLinkOpenInNewTab.Name = "chkWebLinkOpenInNewTab"
        Me.chkWebLinkOpenInNewTab.Size = New System.Drawing.Size(169, 16)
        Me.chkWebLinkOpenInNewTab.TabIndex = 5
        Me.chkWebLinkOpenInNewTab.Text = "Open link in new browser tab"
        '
        'btnAliasPreview
        '
        Me.btnAliasPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAliasPreview.BackColor = System.Drawing.Color.Azure
        Me.btnAliasPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAliasPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAliasPreview.ImageIndex = 4
        Me.btnAliasPreview.ImageList = Me.ilOptions
        Me.btnAliasPreview.Location = New System.Drawing.Point(409, 285)
        Me.btnAliasPreview.Name = "btnAliasPreview"
        Me.btnAliasPreview.Size = New System.Drawing.Size(102, 22)
        Me.btnAliasPreview.TabIndex = 12
        Me.btnAliasPreview.Text = "&Preview Alias"
        Me.btnAliasPreview.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ilOptions
        '
        Me.ilOptions.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilOptions.ImageStream = CType(resources.GetObject("ilOptions.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilOptions.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblSampleResult
        '
        Me.lblSampleResult.BackColor = System.Drawing.Color.Transparent
        Me.lblSampleResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleResult.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSampleResult.Location = New System.Drawing.Point(288, 320)
        Me.lblSampleResult.Name = "lblSampleResult"
        Me.lblSampleResult.Size = New System.Drawing.Size(220, 48)
        Me.lblSampleResult.TabIndex = 66
        '
        'lblSampleInput
        '
        Me.lblSampleInput.BackColor = System.Drawing.Color.Transparent
        Me.lblSampleInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleInput.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblSampleInput.Location = New System.Drawing.Point(40, 320)
        Me.lblSampleInput.Name = "lblSampleInput"
        Me.lblSampleInput.Size = New System.Drawing.Size(232, 24)
        Me.lblSampleInput.TabIndex = 65
        '
        'lblAliasSampleResultL
        '
        Me.lblAliasSampleResultL.BackColor = System.Drawing.Color.Transparent
        Me.lblAliasSampleResultL.Location = New System.Drawing.Point(286, 304)
        Me.lblAliasSampleResultL.Name = "lblAliasSampleResultL"
        Me.lblAliasSampleResultL.Size = New System.Drawing.Size(48, 16)
        Me.lblAliasSampleResultL.TabIndex = 64
        Me.lblAliasSampleResultL.Text = "Result:"
        '
        'lblAliasSampleInputL
        '
        Me.lblAliasSampleInputL.BackColor = System.Drawing.Color.Transparent
        Me.lblAliasSampleInputL.Location = New System.Drawing.Point(40, 304)
        Me.lblAliasSampleInputL.Name = "lblAliasSampleInputL"
        Me.lblAliasSampleInputL.Size = New System.Drawing.Size(144, 16)
        Me.lblAliasSampleInputL.TabIndex = 63
        Me.lblAliasSampleInputL.Text = "Sample Address Bar Input:"
        '
        'pbCmdAliasPreview
        '
        Me.pbCmdAliasPreview.BackColor = System.Drawing.Color.Transparent
        Me.pbCmdAliasPreview.Image = CType(resources.GetObject("pbCmdAliasPreview.Image"), System.Drawing.Image)
        Me.pbCmdAliasPreview.Location = New System.Drawing.Point(4, 271)
        Me.pbCmdAliasPreview.Name = "pbCmdAliasPreview"
        Me.pbCmdAliasPreview.Size = New System.Drawing.Size(32, 34)
        Me.pbCmdAliasPreview.TabIndex = 62
        Me.pbCmdAliasPreview.TabStop = False
        '
        'lblCmdAliasPreviewL
        '
        Me.lblCmdAliasPreviewL.BackColor = System.Drawing.Color.Transparent
        Me.lblCmdAliasPreviewL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCmdAliasPreviewL.Location = New System.Drawing.Point(40, 280)
        Me.lblCmdAliasPreviewL.Name = "lblCmdAliasPreviewL"
        Me.lblCmdAliasPreviewL.Size = New System.Drawing.Size(112, 18)
        Me.lblCmdAliasPreviewL.TabIndex = 61
        Me.lblCmdAliasPreviewL.Text = "Alias Preview"
        '
        'chkSystemLinkFromCmdArg
        '
        Me.chkSystemLinkFromCmdArg.BackColor = System.Drawing.Color.Transparent
        Me.chkSystemLinkFromCmdArg.Location = New System.Drawing.Point(73, 212)
        Me.chkSystemLinkFromCmdArg.Name = "chkSystemLinkFromCmdArg"
        Me.chkSystemLinkFromCmdArg.Size = New System.Drawing.Size(231, 16)
        Me.chkSystemLinkFromCmdArg.TabIndex = 8
        Me.chkSystemLinkFromCmdArg.Text = "Open file path from command argument"
        '
        'chkWebLinkFromCmdArg
        '
        Me.chkWebLinkFromCmdArg.BackColor = System.Drawing.Color.Transparent
        Me.chkWebLinkFromCmdArg.Location = New System.Drawing.Point(73, 162)
        Me.chkWebLinkFromCmdArg.Name = "chkWebLinkFromCmdArg"
        Me.chkWebLinkFromCmdArg.Size = New System.Drawing.Size(247, 16)
        Me.chkWebLinkFromCmdArg.TabIndex = 4
        Me.chkWebLinkFromCmdArg.Text = "Open web address from command argument"
        '
        'pbDescription
        '
        Me.pbDescription.BackColor = System.Drawing.Color.Transparent
        Me.pbDescription.Image = CType(resources.GetObject("pbDescription.Image"), System.Drawing.Image)
        Me.pbDescription.Location = New System.Drawing.Point(4, 55)
        Me.pbDescription.Name = "pbDescription"
        Me.pbDescription.Size = New System.Drawing.Size(32, 34)
        Me.pbDescription.TabIndex = 58
        Me.pbDescription.TabStop = False
        '
        'pbCmdBase
        '
        Me.pbCmdBase.BackColor = System.Drawing.Color.Transparent
        Me.pbCmdBase.Image = CType(resources.GetObject("pbCmdBase.Image"), System.Drawing.Image)
        Me.pbCmdBase.Location = New System.Drawing.Point(4, 10)
        Me.pbCmdBase.Name = "pbCmdBase"
        Me.pbCmdBase.Size = New System.Drawing.Size(32, 34)
        Me.pbCmdBase.TabIndex = 56
        Me.pbCmdBase.TabStop = False
        '
        'pbLinkType
        '
        Me.pbLinkType.BackColor = System.Drawing.Color.Transparent
        Me.pbLinkType.Image = CType(resources.GetObject("pbLinkType.Image"), System.Drawing.Image)
        Me.pbLinkType.Location = New System.Drawing.Point(4, 100)
        Me.pbLinkType.Name = "pbLinkType"
        Me.pbLinkType.Size = New System.Drawing.Size(32, 34)
        Me.pbLinkType.TabIndex = 54
        Me.pbLinkType.TabStop = False
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.ForeColor = System.Drawing.Color.LightCyan
        Me.txtDescription.Location = New System.Drawing.Point(136, 64)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(368, 22)
        Me.txtDescription.TabIndex = 1
        Me.txtDescription.Text = ""
        '
        'lblDescriptionL
        '
        Me.lblDescriptionL.BackColor = System.Drawing.Color.Transparent
        Me.lblDescriptionL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescriptionL.Location = New System.Drawing.Point(40, 64)
        Me.lblDescriptionL.Name = "lblDescriptionL"
        Me.lblDescriptionL.Size = New System.Drawing.Size(90, 18)
        Me.lblDescriptionL.TabIndex = 49
        Me.lblDescriptionL.Text = "Description:"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(439, 375)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 23)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        '
        'btnAddAlias
        '
        Me.btnAddAlias.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddAlias.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddAlias.Location = New System.Drawing.Point(361, 375)
        Me.btnAddAlias.Name = "btnAddAlias"
        Me.btnAddAlias.Size = New System.Drawing.Size(72, 23)
        Me.btnAddAlias.TabIndex = 13
        Me.btnAddAlias.Text = "&Add Alias"
        '
        'lbBrowserLink
        '
        Me.lbBrowserLink.Items.AddRange(New Object() {"Search", "Favorites", "History", "Media Player", "News (RSS Feed)", "Instant Messenger", "HTML Editor", "Settings", "System Tools"})
        Me.lbBrowserLink.Location = New System.Drawing.Point(179, 237)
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
        Me.btnSystemLinkBrowse.Location = New System.Drawing.Point(434, 204)
        Me.btnSystemLinkBrowse.Name = "btnSystemLinkBrowse"
        Me.btnSystemLinkBrowse.Size = New System.Drawing.Size(70, 22)
        Me.btnSystemLinkBrowse.TabIndex = 9
        Me.btnSystemLinkBrowse.Text = "&Browse"
        Me.btnSystemLinkBrowse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSystemLink
        '
        Me.txtSystemLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSystemLink.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtSystemLink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSystemLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSystemLink.ForeColor = System.Drawing.Color.LightCyan
        Me.txtSystemLink.Location = New System.Drawing.Point(151, 184)
        Me.txtSystemLink.Name = "txtSystemLink"
        Me.txtSystemLink.Size = New System.Drawing.Size(353, 21)
        Me.txtSystemLink.TabIndex = 7
        Me.txtSystemLink.Text = ""
        '
        'txtWebLink
        '
        Me.txtWebLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWebLink.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtWebLink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWebLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebLink.ForeColor = System.Drawing.Color.LightCyan
        Me.txtWebLink.Location = New System.Drawing.Point(112, 134)
        Me.txtWebLink.Name = "txtWebLink"
        Me.txtWebLink.Size = New System.Drawing.Size(392, 21)
        Me.txtWebLink.TabIndex = 3
        Me.txtWebLink.Text = ""
        '
        'txtCmdBase
        '
        Me.txtCmdBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCmdBase.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtCmdBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCmdBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCmdBase.ForeColor = System.Drawing.Color.LightCyan
        Me.txtCmdBase.Location = New System.Drawing.Point(136, 18)
        Me.txtCmdBase.Name = "txtCmdBase"
        Me.txtCmdBase.Size = New System.Drawing.Size(368, 22)
        Me.txtCmdBase.TabIndex = 0
        Me.txtCmdBase.Text = ""
        '
        'lblCmdBaseL
        '
        Me.lblCmdBaseL.BackColor = System.Drawing.Color.Transparent
        Me.lblCmdBaseL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCmdBaseL.Location = New System.Drawing.Point(40, 10)
        Me.lblCmdBaseL.Name = "lblCmdBaseL"
        Me.lblCmdBaseL.Size = New System.Drawing.Size(90, 34)
        Me.lblCmdBaseL.TabIndex = 37
        Me.lblCmdBaseL.Text = "Command Base:"
        '
        'rbtnBrowserLink
        '
        Me.rbtnBrowserLink.BackColor = System.Drawing.Color.Transparent
        Me.rbtnBrowserLink.Location = New System.Drawing.Point(39, 238)
        Me.rbtnBrowserLink.Name = "rbtnBrowserLink"
        Me.rbtnBrowserLink.Size = New System.Drawing.Size(137, 16)
        Me.rbtnBrowserLink.TabIndex = 10
        Me.rbtnBrowserLink.Text = "Browser Function Link:"
        '
        'rbtnSystemLink
        '
        Me.rbtnSystemLink.BackColor = System.Drawing.Color.Transparent
        Me.rbtnSystemLink.Location = New System.Drawing.Point(38, 187)
        Me.rbtnSystemLink.Name = "rbtnSystemLink"
        Me.rbtnSystemLink.Size = New System.Drawing.Size(114, 16)
        Me.rbtnSystemLink.TabIndex = 6
        Me.rbtnSystemLink.Text = "Program/File Link:"
        '
        'rbtnWebLink
        '
        Me.rbtnWebLink.BackColor = System.Drawing.Color.Transparent
        Me.rbtnWebLink.Location = New System.Drawing.Point(38, 136)
        Me.rbtnWebLink.Name = "rbtnWebLink"
        Me.rbtnWebLink.Size = New System.Drawing.Size(72, 16)
        Me.rbtnWebLink.TabIndex = 2
        Me.rbtnWebLink.Text = "Web Link:"
        '
        'lblLinkTypeL
        '
        Me.lblLinkTypeL.BackColor = System.Drawing.Color.Transparent
        Me.lblLinkTypeL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinkTypeL.Location = New System.Drawing.Point(40, 109)
        Me.lblLinkTypeL.Name = "lblLinkTypeL"
        Me.lblLinkTypeL.Size = New System.Drawing.Size(112, 18)
        Me.lblLinkTypeL.TabIndex = 30
        Me.lblLinkTypeL.Text = "Alias Link Type"
        '
        'frmCommandAliasAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(514, 400)
        Me.Controls.Add(Me.bpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCommandAliasAdd"
        Me.Text = "TorbeTor - Add Command Alias"
        Me.TopMost = True
        Me.bpMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bpMain As VbPowerPack.BlendPanel
    Friend WithEvents rbtnWebLink As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnSystemLink As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnBrowserLink As System.Windows.Forms.RadioButton
    Friend WithEvents txtWebLink As System.Windows.Forms.TextBox
    Friend WithEvents btnSystemLinkBrowse As System.Windows.Forms.Button
    Friend WithEvents lbBrowserLink As System.Windows.Forms.ListBox
    Friend WithEvents txtSystemLink As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblDescriptionL As System.Windows.Forms.Label
    Friend WithEvents ilOptions As System.Windows.Forms.ImageList
    Friend WithEvents pbDescription As System.Windows.Forms.PictureBox
    Friend WithEvents pbLinkType As System.Windows.Forms.PictureBox
    Friend WithEvents txtCmdBase As System.Windows.Forms.TextBox
    Friend WithEvents lblCmdBaseL As System.Windows.Forms.Label
    Friend WithEvents lblLinkTypeL As System.Windows.Forms.Label
    Friend WithEvents pbCmdBase As System.Windows.Forms.PictureBox
    Friend WithEvents chkWebLinkFromCmdArg As System.Windows.Forms.CheckBox
    Friend WithEvents chkSystemLinkFromCmdArg As System.Windows.Forms.CheckBox
    Friend WithEvents btnAddAlias As System.Windows.Forms.Button
    Friend WithEvents pbCmdAliasPreview As System.Windows.Forms.PictureBox
    Friend WithEvents lblCmdAliasPreviewL As System.Windows.Forms.Label
    Friend WithEvents lblAliasSampleInputL As System.Windows.Forms.Label
    Friend WithEvents lblAliasSampleResultL As System.Windows.Forms.Label
    Friend WithEvents lblSampleInput As System.Windows.Forms.Label
    Friend WithEvents lblSampleResult As System.Windows.Forms.Label
    Friend WithEvents btnAliasPreview As System.Windows.Forms.Button
    Friend WithEvents chkWebLinkOpenInNewTab As System.Windows.Forms.CheckBox
End Class
