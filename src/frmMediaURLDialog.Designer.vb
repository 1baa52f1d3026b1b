Partial Public Class frmMediaURLDialog
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
    Friend WithEvents lblURL As System.Windows.Forms.Label
    Friend WithEvents cmbURL As System.Windows.Forms.ComboBox
    Friend WithEvents btnClearURL As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents bpMain As VbPowerPack.BlendPanel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblURL = New System.Windows.Forms.Label()
        Me.cmbURL = New System.Windows.Forms.ComboBox()
        Me.btnClearURL = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.bpMain = New VbPowerPack.BlendPanel()
        Me.bpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblURL
        '
        Me.lblURL.BackColor = System.Drawing.Color.Transparent
        Me.lblURL.Location = New System.Drawing.Point(4, 8)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(100, 16)
        Me.lblURL.TabIndex = 0
        Me.lblURL.Text = "Open Media URL:"
        '
        'cmbURL
        '
        Me.cmbURL.Location = New System.Drawing.Point(4, 24)
        Me.cmbURL.Name = "cmbURL"
        Me.cmbURL.Size = New System.Drawing.Size(347, 21)
        Me.cmbURL.TabIndex = 1
        '
        'btnClearURL
        '
        Me.btnClearURL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClearURL.Location = New System.Drawing.Point(3, 73)
        Me.btnClearURL.Name = "btnClearURL"
        Me.btnClearURL.Size = New System.Drawing.Size(75, 20)
        Me.btnClearURL.TabIndex = 2
        Me.btnClearURL.Text = "Clear List"
        '
        'btnCancel
        '
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(276, 70)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(196, 70)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        '
        'bpMain
        '
        Me.bpMain.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.GradientVertical, System.Drawing.Color.LightSteelBlue, System.Drawing.SystemColors.Window)
        Me.bpMain.Controls.Add(Me.lblURL)
        Me.bpMain.Controls.Add(Me.cmbURL)
        Me.bpMain.Controls.Add(Me.btnClearURL)
        Me.bpMain.Controls.Add(Me.btnCancel)
        Me.bpMain.Controls.Add(Me.btnOK)
        Me.bpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpMain.Location = New System.Drawing.Point(0, 0)
        Me.bpMain.Name = "bpMain"
        Me.bpMain.Size = New System.Drawing.Size(352, 94)
        Me.bpMain.TabIndex = 5
        '
        'frmMediaURLDialog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(352, 94)
        Me.Controls.Add(Me.bpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmMediaURLDialog"
        Me.Text = "TorbeTor - Open Media URL"
        Me.bpMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
