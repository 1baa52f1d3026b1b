' Dialog that reads a media URL from a combo box and, when it is not empty, loads it into the main
' form's player, starts playback and sets that form's position trackbar range to the item's
' duration. An empty entry or Cancel only closes the dialog.
Partial Public Class frmMediaURLDialog

#Region " Constructors / Destructors / Finalizers "

    Public Sub New(ByRef sender As Object)

        MyBase.New()

        ' The caller must pass a frmMain, or CType throws an InvalidCastException.
        Me.sendingForm = CType(sender, frmMain)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Methods "

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If Me.cmbURL.Text <> "" Then
            sendingForm.wmpPlayer.URL = Me.cmbURL.Text
            sendingForm.wmpPlayer.Ctlcontrols.play()
            sendingForm.tbMediaPosition.Minimum = 0
            ' CInt rounds the duration, so 183.6 seconds gives a Maximum of 184.
            sendingForm.tbMediaPosition.Maximum = CInt(sendingForm.wmpPlayer.Ctlcontrols.currentItem.duration)
            Me.Close()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmMediaURLDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

#End Region

#Region " Member Variables "

    Private sendingForm As frmMain

#End Region

End Class
