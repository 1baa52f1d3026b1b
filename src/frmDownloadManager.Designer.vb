Partial Class frmDownloadManager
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

    Friend WithEvents bpMain As VbPowerPack.BlendPanel
    Friend WithEvents lbDownloads As System.Windows.Forms.ListBox
    Friend WithEvents pbDownload As System.Windows.Forms.PictureBox
    Friend WithEvents lblDownloadManager As System.Windows.Forms.Label
    Friend WithEvents ilDownloads As System.Windows.Forms.ImageList
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents lblDestDirL As System.Windows.Forms.Label
    Friend WithEvents txtDestDir As System.Windows.Forms.TextBox
    Friend WithEvents lblURLsL As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents pbTotal As System.Windows.Forms.ProgressBar
    Friend WithEvents pbCurrent As System.Windows.Forms.ProgressBar
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblCurrentProgress As System.Windows.Forms.Label
    Friend WithEvents lblTotalProgress As System.Windows.Forms.Label
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents btnSaveURLs As System.Windows.Forms.Button
    Friend WithEvents btnImportURLs As System.Windows.Forms.Button
    Friend WithEvents btnEditURL As System.Windows.Forms.Button
    Friend WithEvents btnRemoveURL As System.Windows.Forms.Button
    Friend WithEvents btnAddURL As System.Windows.Forms.Button

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDownloadManager))
        Me.bpMain = New VbPowerPack.BlendPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnDownload = New System.Windows.Forms.Button
        Me.lblURLsL = New System.Windows.Forms.Label
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.lblDestDirL = New System.Windows.Forms.Label
        Me.txtDestDir = New System.Windows.Forms.TextBox
        Me.btnEditURL = New System.Windows.Forms.Button
        Me.ilDownloads = New System.Windows.Forms.ImageList(Me.components)
        Me.btnRemoveURL = New System.Windows.Forms.Button
        Me.btnAddURL = New System.Windows.Forms.Button
        Me.lbDownloads = New System.Windows.Forms.ListBox
        Me.pbDownload = New System.Windows.Forms.PictureBox
        Me.lblDownloadManager = New System.Windows.Forms.Label
        Me.lblTotalProgress = New System.Windows.Forms.Label
        Me.lblCurrentProgress = New System.Windows.Forms.Label
        Me.lblFileName = New System.Windows.Forms.Label
        Me.pbCurrent = New System.Windows.Forms.ProgressBar
        Me.lblStatus = New System.Windows.Forms.Label
        Me.pbTotal = New System.Windows.Forms.ProgressBar
        Me.btnImportURLs = New System.Windows.Forms.Button
        Me.btnSaveURLs = New System.Windows.Forms.Button
        Me.bpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'bpMain
        '
        Me.bpMain.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.SingleDown, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpMain.Controls.Add(Me.btnCancel)
        Me.bpMain.Controls.Add(Me.btnDownload)
        Me.bpMain.Controls.Add(Me.lblURLsL)
        Me.bpMain.Controls.Add(Me.btnBrowse)
        Me.bpMain.Controls.Add(Me.lblDestDirL)
        Me.bpMain.Controls.Add(Me.txtDestDir)
        Me.bpMain.Controls.Add(Me.btnEditURL)
        Me.bpMain.Controls.Add(Me.btnRemoveURL)
        Me.bpMain.Controls.Add(Me.btnAddURL)
        Me.bpMain.Controls.Add(Me.lbDownloads)
        Me.bpMain.Controls.Add(Me.pbDownload)
        Me.bpMain.Controls.Add(Me.lblDownloadManager)
        Me.bpMain.Controls.Add(Me.lblTotalProgress)
        Me.bpMain.Controls.Add(Me.lblCurrentProgress)
        Me.bpMain.Controls.Add(Me.lblFileName)
        Me.bpMain.Controls.Add(Me.pbCurrent)
        Me.bpMain.Controls.Add(Me.lblStatus)
        Me.bpMain.Controls.Add(Me.pbTotal)
        Me.bpMain.Controls.Add(Me.btnImportURLs)
        Me.bpMain.Controls.Add(Me.btnSaveURLs)
        Me.bpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpMain.Location = New System.Drawing.Point(0, 0)
        Me.bpMain.Name = "bpMain"
        Me.bpMain.Size = New System.Drawing.Size(544, 405)
        Me.bpMain.TabIndex = 2
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCancel.Location = New System.Drawing.Point(276, 272)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(112, 24)
        Me.btnCancel.TabIndex = 19
        Me.btnCancel.Text = "Cancel downloads"
        '
        'btnDownload
        '
        Me.btnDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDownload.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDownload.Location = New System.Drawing.Point(156, 272)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(88, 24)
        Me.btnDownload.TabIndex = 18
        Me.btnDownload.Text = "Download files"
        '
        'lblURLsL
        '
        Me.lblURLsL.BackColor = System.Drawing.Color.Transparent
        Me.lblURLsL.Location = New System.Drawing.Point(8, 40)
        Me.lblURLsL.Name = "lblURLsL"
        Me.lblURLsL.Size = New System.Drawing.Size(104, 16)
        Me.lblURLsL.TabIndex = 17
        Me.lblURLsL.Text = "Files to Download:"
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.BackColor = System.Drawing.Color.Lavender
        Me.btnBrowse.Location = New System.Drawing.Point(440, 240)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(40, 20)
        Me.btnBrowse.TabIndex = 16
        Me.btnBrowse.Text = ". . ."
        '
        'lblDestDirL
        '
        Me.lblDestDirL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDestDirL.BackColor = System.Drawing.Color.Transparent
        Me.lblDestDirL.Location = New System.Drawing.Point(8, 224)
        Me.lblDestDirL.Name = "lblDestDirL"
        Me.lblDestDirL.Size = New System.Drawing.Size(384, 16)
        Me.lblDestDirL.TabIndex = 15
        Me.lblDestDirL.Text = "Please enter the name of the directory you wish to save the above URLs to:"
        Me.lblDestDirL.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtDestDir
        '
        Me.txtDestDir.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDestDir.BackColor = System.Drawing.Color.Lavender
        Me.txtDestDir.Location = New System.Drawing.Point(8, 240)
        Me.txtDestDir.Name = "txtDestDir"
        Me.txtDestDir.Size = New System.Drawing.Size(432, 20)
        Me.txtDestDir.TabIndex = 14
        Me.txtDestDir.Text = ""
        '
        'btnEditURL
        '
        Me.btnEditURL.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEditURL.BackColor = System.Drawing.Color.Transparent
        Me.btnEditURL.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnEditURL.ImageIndex = 6
        Me.btnEditURL.ImageList = Me.ilDownloads
        Me.btnEditURL.Location = New System.Drawing.Point(512, 132)
        Me.btnEditURL.Name = "btnEditURL"
        Me.btnEditURL.Size = New System.Drawing.Size(22, 24)
        Me.btnEditURL.TabIndex = 9
        '
        'ilDownloads
        '
        Me.ilDownloads.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilDownloads.ImageStream = CType(resources.GetObject("ilDownloads.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilDownloads.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnRemoveURL
        '
        Me.btnRemoveURL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveURL.BackColor = System.Drawing.Color.Transparent
        Me.btnRemoveURL.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRemoveURL.ImageIndex = 1
        Me.btnRemoveURL.ImageList = Me.ilDownloads
        Me.btnRemoveURL.Location = New System.Drawing.Point(512, 200)
        Me.btnRemoveURL.Name = "btnRemoveURL"
        Me.btnRemoveURL.Size = New System.Drawing.Size(22, 24)
        Me.btnRemoveURL.TabIndex = 8
        '
        'btnAddURL
        '
        Me.btnAddURL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddURL.BackColor = System.Drawing.Color.Transparent
        Me.btnAddURL.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAddURL.ImageIndex = 2
        Me.btnAddURL.ImageList = Me.ilDownloads
        Me.btnAddURL.Location = New System.Drawing.Point(512, 64)
        Me.btnAddURL.Name = "btnAddURL"
        Me.btnAddURL.Size = New System.Drawing.Size(22, 24)
        Me.btnAddURL.TabIndex = 7
        '
        'lbDownloads
        '
        Me.lbDownloads.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbDownloads.BackColor = System.Drawing.Color.Lavender
        Me.lbDownloads.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDownloads.Location = New System.Drawing.Point(8, 64)
        Me.lbDownloads.Name = "lbDownloads"
        Me.lbDownloads.Size = New System.Drawing.Size(496, 158)
        Me.lbDownloads.TabIndex = 1
        '
        'pbDownload
        '
        Me.pbDownload.BackColor = System.Drawing.Color.Transparent
        Me.pbDownload.Image = CType(resources.GetObject("pbDownload.Image"), System.Drawing.Image)
        Me.pbDownload.Location = New System.Drawing.Point(4, 2)
        Me.pbDownload.Name = "pbDownload"
        Me.pbDownload.Size = New System.Drawing.Size(32, 34)
        Me.pbDownload.TabIndex = 6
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
        Me.lblDownloadManager.TabIndex = 5
        Me.lblDownloadManager.Text = "Download Manager"
        '
        'lblTotalProgress
        '
        Me.lblTotalProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalProgress.Location = New System.Drawing.Point(26, 360)
        Me.lblTotalProgress.Name = "lblTotalProgress"
        Me.lblTotalProgress.Size = New System.Drawing.Size(488, 16)
        Me.lblTotalProgress.TabIndex = 15
        Me.lblTotalProgress.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCurrentProgress
        '
        Me.lblCurrentProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurrentProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentProgress.Location = New System.Drawing.Point(450, 320)
        Me.lblCurrentProgress.Name = "lblCurrentProgress"
        Me.lblCurrentProgress.Size = New System.Drawing.Size(64, 16)
        Me.lblCurrentProgress.TabIndex = 16
        Me.lblCurrentProgress.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblFileName
        '
        Me.lblFileName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFileName.BackColor = System.Drawing.Color.Transparent
        Me.lblFileName.Location = New System.Drawing.Point(26, 320)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(252, 16)
        Me.lblFileName.TabIndex = 14
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pbCurrent
        '
        Me.pbCurrent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbCurrent.Location = New System.Drawing.Point(26, 336)
        Me.pbCurrent.Name = "pbCurrent"
        Me.pbCurrent.Size = New System.Drawing.Size(493, 16)
        Me.pbCurrent.Step = 1
        Me.pbCurrent.TabIndex = 18
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Location = New System.Drawing.Point(298, 320)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(136, 16)
        Me.lblStatus.TabIndex = 17
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'pbTotal
        '
        Me.pbTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbTotal.Location = New System.Drawing.Point(26, 376)
        Me.pbTotal.Name = "pbTotal"
        Me.pbTotal.Size = New System.Drawing.Size(493, 16)
        Me.pbTotal.Step = 1
        Me.pbTotal.TabIndex = 19
        '
        'btnImportURLs
        '
        Me.btnImportURLs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportURLs.BackColor = System.Drawing.Color.Transparent
        Me.btnImportURLs.Location = New System.Drawing.Point(376, 8)
        Me.btnImportURLs.Name = "btnImportURLs"
        Me.btnImportURLs.Size = New System.Drawing.Size(160, 23)
        Me.btnImportURLs.TabIndex = 16
        Me.btnImportURLs.Text = "Import URLs from a text file..."
        '
        'btnSaveURLs
        '
        Me.btnSaveURLs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveURLs.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveURLs.Location = New System.Drawing.Point(376, 32)
        Me.btnSaveURLs.Name = "btnSaveURLs"
        Me.btnSaveURLs.Size = New System.Drawing.Size(160, 23)
        Me.btnSaveURLs.TabIndex = 17
        Me.btnSaveURLs.Text = "Save URLs to a text file..."
        '
        'frmDownloadManager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(544, 405)
        Me.Controls.Add(Me.bpMain)
        Me.Name = "frmDownloadManager"
        Me.Text = "TorbeTor - Download Manager"
        Me.bpMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
