''' <summary>
''' Edits the RSS feed list of the main window: a feed's name and address, add and remove. OK saves
''' XmlRss.xml beside the program and shows the chosen feed's news in the sidebar.
''' </summary>
Public Class frmRSSDialog
    Inherits System.Windows.Forms.Form

    Private sendingForm As frmMain

    Public Sub New(ByVal sender As frmMain)
        MyBase.New()
        sendingForm = sender
        InitializeComponent()
        lbFeeds.DataSource = sendingForm.XmlRssDS.Rsses
        lbFeeds.DisplayMember = "Rss_Name"
    End Sub

#Region " Windows Form Designer generated code "
    Friend WithEvents lbFeeds As System.Windows.Forms.ListBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblURL As System.Windows.Forms.Label
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.lbFeeds = New System.Windows.Forms.ListBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblURL = New System.Windows.Forms.Label
        Me.txtURL = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.lbFeeds.SetBounds(8, 8, 376, 108)
        Me.lblName.SetBounds(8, 124, 56, 20)
        Me.lblName.Text = "Name:"
        Me.txtName.SetBounds(64, 122, 320, 20)
        Me.lblURL.SetBounds(8, 150, 56, 20)
        Me.lblURL.Text = "Address:"
        Me.txtURL.SetBounds(64, 148, 320, 20)
        Me.btnAdd.SetBounds(148, 180, 75, 23)
        Me.btnAdd.Text = "&Add"
        Me.btnRemove.SetBounds(228, 180, 75, 23)
        Me.btnRemove.Text = "&Remove"
        Me.btnOK.SetBounds(308, 180, 75, 23)
        Me.btnOK.Text = "OK"
        Me.ClientSize = New System.Drawing.Size(392, 212)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbFeeds, Me.lblName, Me.txtName, Me.lblURL, Me.txtURL, Me.btnAdd, Me.btnRemove, Me.btnOK})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TorbeTor - RSS News Feeds"
    End Sub
#End Region

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtURL.Text = "" Then
            MsgBox("Please enter the feed's address.", MsgBoxStyle.Information, "RSS News Feed")
            Exit Sub
        End If
        ' A feed with no name is listed under its address.
        If txtName.Text = "" Then txtName.Text = txtURL.Text
        sendingForm.XmlRssDS.Rsses.Rows.Add(Nothing, txtName.Text, txtURL.Text)
        txtName.Text = ""
        txtURL.Text = ""
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lbFeeds.SelectedIndex <> -1 Then sendingForm.XmlRssDS.Rsses.Rows.RemoveAt(lbFeeds.SelectedIndex)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' An address typed but not added yet is added as well.
        If txtURL.Text <> "" Then btnAdd.PerformClick()
        sendingForm.XmlRssDS.AcceptChanges()
        sendingForm.XmlRssDS.WriteXml(Application.StartupPath & "\XmlRss.xml", XmlWriteMode.WriteSchema)
        ' The main window is disabled while this dialog is open, so a click on its Refresh button
        ' would do nothing. Mono's feed list loses its choice when a feed is added: choosing the
        ' first feed again reads its news.
        If sendingForm.cmbRss.SelectedIndex = -1 AndAlso sendingForm.cmbRss.Items.Count > 0 Then sendingForm.cmbRss.SelectedIndex = 0
        Me.Close()
    End Sub
End Class
