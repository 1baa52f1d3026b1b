<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDownloadPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ucDownloadPanel))
        Me.bpMain = New VbPowerPack.BlendPanel
        Me.lblTotalProgress = New System.Windows.Forms.Label
        Me.lblSelProgress = New System.Windows.Forms.Label
        Me.pbTotal = New System.Windows.Forms.ProgressBar
        Me.pbSelectedFile = New System.Windows.Forms.ProgressBar
        Me.btnHide = New System.Windows.Forms.PictureBox
        Me.btnRemove = New System.Windows.Forms.Button
        Me.ilDownloads = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAdd = New System.Windows.Forms.Button
        Me.lbDownloads = New System.Windows.Forms.ListBox
        Me.pbDownload = New System.Windows.Forms.PictureBox
        Me.lblDownloadManager = New System.Windows.Forms.Label
        Me.btnResume = New System.Windows.Forms.Button
        Me.btnPause = New System.Windows.Forms.Button
        Me.ttButtons = New System.Windows.Forms.ToolTip(Me.components)
        Me.bpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'bpMain
        '
        Me.bpMain.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.LinearGradientVertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpMain.Controls.Add(Me.btnPause)
        Me.bpMain.Controls.Add(Me.btnResume)
        Me.bpMain.Controls.Add(Me.lblTotalProgress)
        Me.bpMain.Controls.Add(Me.lblSelProgress)
        Me.bpMain.Controls.Add(Me.pbTotal)
        Me.bpMain.Controls.Add(Me.pbSelectedFile)
        Me.bpMain.Controls.Add(Me.btnHide)
        Me.bpMain.Controls.Add(Me.btnRemove)
        Me.bpMain.Controls.Add(Me.btnAdd)
        Me.bpMain.Controls.Add(Me.lbDownloads)
        Me.bpMain.Controls.Add(Me.pbDownload)
        Me.bpMain.Controls.Add(Me.lblDownloadManager)
        Me.bpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpMain.Location = New System.Drawing.Point(0, 0)
        Me.bpMain.Name = "bpMain"
        Me.bpMain.Size = New System.Drawing.Size(504, 120)
        Me.bpMain.TabIndex = 1
        '
        'lblTotalProgress
        '
        Me.lblTotalProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalProgress.Location = New System.Drawing.Point(228, 100)
        Me.lblTotalProgress.Name = "lblTotalProgress"
        Me.lblTotalProgress.Size = New System.Drawing.Size(82, 16)
        Me.lblTotalProgress.TabIndex = 13
        Me.lblTotalProgress.Text = "Total Progress:"
        '
        'lblSelProgress
        '
        Me.lblSelProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblSelProgress.Location = New System.Drawing.Point(8, 100)
        Me.lblSelProgress.Name = "lblSelProgress"
        Me.lblSelProgress.Size = New System.Drawing.Size(74, 16)
        Me.lblSelProgress.TabIndex = 12
        Me.lblSelProgress.Text = "File Progress:"
        '
        'pbTotal
        '
        Me.pbTotal.Location = New System.Drawing.Point(313, 99)
        Me.pbTotal.Name = "pbTotal"
        Me.pbTotal.Size = New System.Drawing.Size(128, 16)
        Me.pbTotal.TabIndex = 11
        '
        'pbSelectedFile
        '
        Me.pbSelectedFile.Location = New System.Drawing.Point(87, 99)
        Me.pbSelectedFile.Name = "pbSelectedFile"
        Me.pbSelectedFile.Size = New System.Drawing.Size(128, 16)
        Me.pbSelectedFile.TabIndex = 10
        '
        'btnHide
        '
        Me.btnHide.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHide.BackColor = System.Drawing.Color.Transparent
        Me.btnHide.Image = CType(resources.GetObject("btnHide.Image"), System.Drawing.Image)
        Me.btnHide.Location = New System.Drawing.Point(482, 2)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(20, 20)
        Me.btnHide.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnHide.TabIndex = 9
        Me.btnHide.TabStop = False
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.BackColor = System.Drawing.Color.Transparent
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRemove.ImageIndex = 5
        Me.btnRemove.ImageList = Me.ilDownloads
        Me.btnRemove.Location = New System.Drawing.Point(472, 67)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(22, 24)
        Me.btnRemove.TabIndex = 8
        '
        'ilDownloads
        '
        Me.ilDownloads.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilDownloads.ImageStream = CType(resources.GetObject("ilDownloads.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilDownloads.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAdd.ImageIndex = 2
        Me.btnAdd.ImageList = Me.ilDownloads
        Me.btnAdd.Location = New System.Drawing.Point(472, 39)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(22, 24)
        Me.btnAdd.TabIndex = 7
        '
        'lbDownloads
        '
        Me.lbDownloads.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbDownloads.BackColor = System.Drawing.Color.Lavender
        Me.lbDownloads.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDownloads.Location = New System.Drawing.Point(8, 39)
        Me.lbDownloads.Name = "lbDownloads"
        Me.lbDownloads.Size = New System.Drawing.Size(456, 54)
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
        'btnResume
        '
        Me.btnResume.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResume.BackColor = System.Drawing.Color.Transparent
        Me.btnResume.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnResume.ImageIndex = 6
        Me.btnResume.ImageList = Me.ilDownloads
        Me.btnResume.Location = New System.Drawing.Point(472, 95)
        Me.btnResume.Name = "btnResume"
        Me.btnResume.Size = New System.Drawing.Size(22, 24)
        Me.btnResume.TabIndex = 14
        '
        'btnPause
        '
        Me.btnPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPause.BackColor = System.Drawing.Color.Transparent
        Me.btnPause.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPause.ImageIndex = 7
        Me.btnPause.ImageList = Me.ilDownloads
        Me.btnPause.Location = New System.Drawing.Point(448, 95)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(22, 24)
        Me.btnPause.TabIndex = 15
        '
        'ucDownloadPanel
        '
        Me.Controls.Add(Me.bpMain)
        Me.Name = "ucDownloadPanel"
        Me.Size = New System.Drawing.Size(504, 120)
        Me.bpMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bpMain As VbPowerPack.BlendPanel
    Friend WithEvents lbDownloads As System.Windows.Forms.ListBox
    Friend WithEvents ilDownloads As System.Windows.Forms.ImageList
    Friend WithEvents pbDownload As System.Windows.Forms.PictureBox
    Friend WithEvents lblDownloadManager As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnHide As System.Windows.Forms.PictureBox
    Friend WithEvents lblSelProgress As System.Windows.Forms.Label
    Friend WithEvents lblTotalProgress As System.Windows.Forms.Label
    Friend WithEvents pbSelectedFile As System.Windows.Forms.ProgressBar
    Friend WithEvents pbTotal As System.Windows.Forms.ProgressBar
    Friend WithEvents btnResume As System.Windows.Forms.Button
    Friend WithEvents ttButtons As System.Windows.Forms.ToolTip
    Friend WithEvents btnPause As System.Windows.Forms.Button

End Class
