<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBugReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents bpMain As VbPowerPack.BlendPanel
    Friend WithEvents pbSendReport As System.Windows.Forms.PictureBox
    Friend WithEvents lblSendReportL As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblReqField As System.Windows.Forms.Label
    Friend WithEvents lblEmailAddress As System.Windows.Forms.Label
    Friend WithEvents lblBugComments As System.Windows.Forms.Label
    Friend WithEvents lblDescComm As System.Windows.Forms.Label
    Friend WithEvents txtReport As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents chkNSsettings As System.Windows.Forms.CheckBox
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents chkNSbrowserURLs As System.Windows.Forms.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBugReport))
        Me.bpMain = New VbPowerPack.BlendPanel
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.lblSubject = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.chkNSbrowserURLs = New System.Windows.Forms.CheckBox
        Me.chkNSsettings = New System.Windows.Forms.CheckBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtReport = New System.Windows.Forms.TextBox
        Me.lblDescComm = New System.Windows.Forms.Label
        Me.lblReqField = New System.Windows.Forms.Label
        Me.lblBugComments = New System.Windows.Forms.Label
        Me.lblEmailAddress = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.pbSendReport = New System.Windows.Forms.PictureBox
        Me.lblSendReportL = New System.Windows.Forms.Label
        Me.bpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'bpMain
        '
        Me.bpMain.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.LinearVertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpMain.Controls.Add(Me.txtSubject)
        Me.bpMain.Controls.Add(Me.lblSubject)
        Me.bpMain.Controls.Add(Me.btnCancel)
        Me.bpMain.Controls.Add(Me.btnSubmit)
        Me.bpMain.Controls.Add(Me.chkNSbrowserURLs)
        Me.bpMain.Controls.Add(Me.chkNSsettings)
        Me.bpMain.Controls.Add(Me.txtEmail)
        Me.bpMain.Controls.Add(Me.txtName)
        Me.bpMain.Controls.Add(Me.txtReport)
        Me.bpMain.Controls.Add(Me.lblDescComm)
        Me.bpMain.Controls.Add(Me.lblReqField)
        Me.bpMain.Controls.Add(Me.lblBugComments)
        Me.bpMain.Controls.Add(Me.lblEmailAddress)
        Me.bpMain.Controls.Add(Me.lblName)
        Me.bpMain.Controls.Add(Me.pbSendReport)
        Me.bpMain.Controls.Add(Me.lblSendReportL)
        Me.bpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpMain.Location = New System.Drawing.Point(0, 0)
        Me.bpMain.Name = "bpMain"
        Me.bpMain.Size = New System.Drawing.Size(464, 328)
        Me.bpMain.TabIndex = 0
        '
        'txtSubject
        '
        Me.txtSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubject.Location = New System.Drawing.Point(72, 102)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(384, 22)
        Me.txtSubject.TabIndex = 3
        Me.txtSubject.Text = ""
        '
        'lblSubject
        '
        Me.lblSubject.BackColor = System.Drawing.Color.Transparent
        Me.lblSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubject.Location = New System.Drawing.Point(7, 103)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(65, 18)
        Me.lblSubject.TabIndex = 44
        Me.lblSubject.Text = "Subject:"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(374, 301)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.Color.Transparent
        Me.btnSubmit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.Location = New System.Drawing.Point(4, 301)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(88, 24)
        Me.btnSubmit.TabIndex = 7
        Me.btnSubmit.Text = "&Submit"
        '
        'chkNSbrowserURLs
        '
        Me.chkNSbrowserURLs.BackColor = System.Drawing.Color.Transparent
        Me.chkNSbrowserURLs.Location = New System.Drawing.Point(8, 277)
        Me.chkNSbrowserURLs.Name = "chkNSbrowserURLs"
        Me.chkNSbrowserURLs.Size = New System.Drawing.Size(160, 16)
        Me.chkNSbrowserURLs.TabIndex = 6
        Me.chkNSbrowserURLs.Text = "Send currently open URLs"
        '
        'chkNSsettings
        '
        Me.chkNSsettings.BackColor = System.Drawing.Color.Transparent
        Me.chkNSsettings.Location = New System.Drawing.Point(8, 253)
        Me.chkNSsettings.Name = "chkNSsettings"
        Me.chkNSsettings.Size = New System.Drawing.Size(200, 16)
        Me.chkNSsettings.TabIndex = 5
        Me.chkNSsettings.Text = "Do not send TorbeTor settings"
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(64, 77)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(392, 22)
        Me.txtEmail.TabIndex = 2
        Me.txtEmail.Text = ""
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(64, 52)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(392, 22)
        Me.txtName.TabIndex = 1
        Me.txtName.Text = ""
        '
        'txtReport
        '
        Me.txtReport.Location = New System.Drawing.Point(8, 152)
        Me.txtReport.Multiline = True
        Me.txtReport.Name = "txtReport"
        Me.txtReport.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReport.Size = New System.Drawing.Size(448, 96)
        Me.txtReport.TabIndex = 4
        Me.txtReport.Text = ""
        '
        'lblDescComm
        '
        Me.lblDescComm.BackColor = System.Drawing.Color.Transparent
        Me.lblDescComm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescComm.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblDescComm.Location = New System.Drawing.Point(155, 131)
        Me.lblDescComm.Name = "lblDescComm"
        Me.lblDescComm.Size = New System.Drawing.Size(208, 18)
        Me.lblDescComm.TabIndex = 36
        Me.lblDescComm.Text = "Please be as descriptive as possible."
        '
        'lblReqField
        '
        Me.lblReqField.BackColor = System.Drawing.Color.Transparent
        Me.lblReqField.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReqField.ForeColor = System.Drawing.Color.Red
        Me.lblReqField.Location = New System.Drawing.Point(1, 132)
        Me.lblReqField.Name = "lblReqField"
        Me.lblReqField.Size = New System.Drawing.Size(15, 18)
        Me.lblReqField.TabIndex = 33
        Me.lblReqField.Text = "*"
        '
        'lblBugComments
        '
        Me.lblBugComments.BackColor = System.Drawing.Color.Transparent
        Me.lblBugComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBugComments.Location = New System.Drawing.Point(15, 130)
        Me.lblBugComments.Name = "lblBugComments"
        Me.lblBugComments.Size = New System.Drawing.Size(124, 18)
        Me.lblBugComments.TabIndex = 35
        Me.lblBugComments.Text = "Bug / Comments:"
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailAddress.Location = New System.Drawing.Point(7, 78)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(56, 18)
        Me.lblEmailAddress.TabIndex = 34
        Me.lblEmailAddress.Text = "Email:"
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(7, 53)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(57, 18)
        Me.lblName.TabIndex = 32
        Me.lblName.Text = "Name:"
        '
        'pbSendReport
        '
        Me.pbSendReport.BackColor = System.Drawing.Color.Transparent
        Me.pbSendReport.Image = CType(resources.GetObject("pbSendReport.Image"), System.Drawing.Image)
        Me.pbSendReport.Location = New System.Drawing.Point(6, 7)
        Me.pbSendReport.Name = "pbSendReport"
        Me.pbSendReport.Size = New System.Drawing.Size(32, 34)
        Me.pbSendReport.TabIndex = 31
        Me.pbSendReport.TabStop = False
        '
        'lblSendReportL
        '
        Me.lblSendReportL.BackColor = System.Drawing.Color.Transparent
        Me.lblSendReportL.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSendReportL.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblSendReportL.Location = New System.Drawing.Point(45, 11)
        Me.lblSendReportL.Name = "lblSendReportL"
        Me.lblSendReportL.Size = New System.Drawing.Size(282, 26)
        Me.lblSendReportL.TabIndex = 30
        Me.lblSendReportL.Text = "Submit Bug Report / Comments"
        '
        'frmBugReport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(464, 328)
        Me.Controls.Add(Me.bpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmBugReport"
        Me.ShowInTaskbar = False
        Me.Text = "Submit Bug Report / Comments"
        Me.bpMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
