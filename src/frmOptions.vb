''' <summary>
''' Edits the browser settings held in tcMod. On load, each setting is copied into a control, and
''' ApplyChanges copies the controls back; the Apply and OK buttons then call tcMod.SaveOptions.
''' Toolbar buttons and command aliases are changed in tcMod's tables straight away, by this form's
''' delete and remove buttons or by child dialogs that are handed this form. RefreshBtnList and
''' RefreshCommandAliases then redraw those lists from the tables. Popup-allowed sites live only in
''' the list box until ApplyChanges writes them back, and when the form came from a frmMain that
''' window is told to redraw its bars and tabs.
''' </summary>
Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The main window to refresh after changes. It stays Nothing when the form is built without a
    ''' frmMain, and ApplyChanges tests for that.
    ''' </summary>
    Public sendingForm As frmMain

    Public Sub New(Optional ByRef sender As Object = "")
        MyBase.New()

        Try
            ' With the default empty string the cast to frmMain throws, the empty Catch swallows
            ' it, and sendingForm stays Nothing; a Nothing sender casts to Nothing as well.
            sendingForm = CType(sender, frmMain)
        Catch ex As Exception
        End Try
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' An empty tcMod.Homepage means the default homepage. It is shown as a checked box with a
    ''' disabled, empty text field.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set Homepage info
        If tcMod.Homepage = "" Then
            chkHomepageDefault.Checked = True
            txtHomepage.Enabled = False
            txtHomepage.Text = ""
        Else
            chkHomepageDefault.Checked = False
            txtHomepage.Enabled = True
            txtHomepage.Text = tcMod.Homepage
        End If

        ' Any value other than exactly "IE", including an empty one, selects Gecko. When this
        ' changes rbtnGecko's state, rbtnGecko_CheckedChanged runs, so the install check can
        ' happen during load.
        If tcMod.DefaultEngine = "IE" Then
            rbtnIE.Checked = True
            rbtnGecko.Checked = False
        Else
            rbtnGecko.Checked = True
            rbtnIE.Checked = False
        End If

        chkAddressBarHT.Checked = tcMod.AddressBarHT
        chkTBPopupsInNewTabs.Checked = tcMod.HandlePopupsInNewTabs
        chkTBShowTabbedUIforSingleTab.Checked = tcMod.ShowTabbedUIforSingleTab

        ' Two radio buttons mirror one Boolean, and on save only rbtnRSSLinkNewTab is read back.
        rbtnRSSLinkSameTab.Checked = Not tcMod.OpenRSSLinkInNewTab
        rbtnRSSLinkNewTab.Checked = tcMod.OpenRSSLinkInNewTab
        chkRSSAddFeedPrompt.Checked = tcMod.PromptRSSAddFeed

        chkEnableSiteIcons.Checked = tcMod.EnableWebsiteIcons

        ' The lists are filled last, each replacing whatever it held, so list positions line up
        ' with tcMod's rows and sites.
        RefreshBtnList()
        RefreshPopupAllowedSites()
        RefreshCommandAliases()
    End Sub

    ''' <summary>
    ''' Same work as OK, but the form stays open for further edits.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ApplyChanges()
        tcMod.SaveOptions()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ApplyChanges()
        tcMod.SaveOptions()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without ApplyChanges, so homepage, engine, checkbox, toolbar check and popup-site
    ''' edits are dropped. Toolbar button deletions and alias removals have already changed tcMod's
    ''' tables and are not undone.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The homepage field is editable only while the default box is unchecked. Text typed earlier
    ''' stays in the field but is ignored by ApplyChanges while the box is checked.
    ''' </summary>
    Private Sub chkHomepageDefault_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHomepageDefault.CheckedChanged
        If chkHomepageDefault.Checked = True Then
            txtHomepage.Enabled = False
        Else
            txtHomepage.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes back in a fixed order: homepage and engine, toolbar Show flags, popup sites, the main
    ''' window's bar refreshes, the remaining flags, and finally the tab rebuild. The bar refreshes
    ''' therefore run before AddressBarHT and the later flags are stored.
    ''' </summary>
    Private Sub ApplyChanges()
        If chkHomepageDefault.Checked = True Then
            tcMod.Homepage = ""
        Else
            tcMod.Homepage = txtHomepage.Text
        End If

        If rbtnIE.Checked Then
            tcMod.DefaultEngine = "IE"
        Else
            tcMod.DefaultEngine = "Gecko"
        End If

        UpdateBtnList()

        UpdatePopupAllowedSites()


        ' With no main window the first call throws and the empty Catch skips all four refreshes.
        ' An exception in any one of them also skips the calls after it.
        Try
            sendingForm.SetToolbarButtons()
            sendingForm.SetAddyBar()
            sendingForm.SetPBar()
            sendingForm.SetStatusIcons()
        Catch ex As Exception
        End Try

        tcMod.AddressBarHT = chkAddressBarHT.Checked
        tcMod.HandlePopupsInNewTabs = chkTBPopupsInNewTabs.Checked
        tcMod.ShowTabbedUIforSingleTab = chkTBShowTabbedUIforSingleTab.Checked

        tcMod.OpenRSSLinkInNewTab = rbtnRSSLinkNewTab.Checked
        tcMod.PromptRSSAddFeed = chkRSSAddFeedPrompt.Checked


        tcMod.EnableWebsiteIcons = chkEnableSiteIcons.Checked


        ' This is called after the tab settings are stored, so the tabbed interface is rebuilt
        ' from the new values. An options form opened without a main window has none to rebuild.
        If sendingForm IsNot Nothing Then sendingForm.UpdateTabbedUI(True, True)


    End Sub

#Region "Toolbar Buttons Tab"

    Public Sub RefreshBtnList()
        Dim intBtnCounter As Integer
        Dim drToolbarButtonTbl As DataRow
        clbToolbarButtons.Items.Clear()

        ' Item i is added for row i, in table order, with its check taken from the Show field.
        ' UpdateBtnList and the edit and delete buttons rely on that matching order.
        For intBtnCounter = 0 To tcMod.ToolbarButtonTbl.Rows.Count - 1
            drToolbarButtonTbl = tcMod.ToolbarButtonTbl.Rows(intBtnCounter)
            clbToolbarButtons.Items.Add(drToolbarButtonTbl(tcMod.ButtonFields.Description), drToolbarButtonTbl(tcMod.ButtonFields.Show))
        Next
    End Sub

    ''' <summary>
    ''' Only the Checked state stores True, so an indeterminate item is saved as False.
    ''' </summary>
    Private Sub UpdateBtnList()
        Dim intBtnCounter As Integer

        For intBtnCounter = 0 To clbToolbarButtons.Items.Count - 1
            If clbToolbarButtons.GetItemCheckState(intBtnCounter) = System.Windows.Forms.CheckState.Checked Then
                ' List item i stands for table row i, which holds only while the list is filled in
                ' row order.
                tcMod.ToolbarButtonTbl.Rows(intBtnCounter)(tcMod.ButtonFields.Show) = True
            Else
                tcMod.ToolbarButtonTbl.Rows(intBtnCounter)(tcMod.ButtonFields.Show) = False
            End If
        Next

    End Sub

    Private Sub btnToolbarBtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToolbarBtnAdd.Click
        ' The dialog gets this form and -1 because there is no existing row to edit. ShowDialog is
        ' modal, so this handler waits until the dialog closes.
        Dim frmBtnAdd As New frmToolbarBtnAdd(Me, frmToolbarBtnAdd.actionType.Add, -1)
        frmBtnAdd.ShowDialog()
    End Sub

    Private Sub btnToolbarBtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToolbarBtnEdit.Click
        Try
            If clbToolbarButtons.SelectedIndices.Count > 0 Then
                ' SelectedIndex doubles as the table row index, which holds because the list
                ' follows row order.
                Dim frmBtnAdd As New frmToolbarBtnAdd(Me, frmToolbarBtnAdd.actionType.Edit, clbToolbarButtons.SelectedIndex)
                frmBtnAdd.ShowDialog()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnToolbarBtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToolbarBtnDelete.Click
        Try
            If clbToolbarButtons.SelectedIndices.Count > 0 Then
                ' Only a Yes answer deletes the row at the selected index and redraws the list.
                ' Any exception in this handler is swallowed by the empty Catch.
                If MsgBox("Are you sure to want to the delete the " & clbToolbarButtons.SelectedItem & " button?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete " & clbToolbarButtons.SelectedItem & " button?") = MsgBoxResult.Yes Then
                    tcMod.ToolbarButtonTbl.Rows(clbToolbarButtons.SelectedIndex).Delete()
                    RefreshBtnList()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


#End Region

#Region "Command Aliases Tab"

    Private Sub btnCmdAliasAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdAliasAdd.Click
        Dim frmAdd As New frmCommandAliasAdd(Me, frmCommandAliasAdd.actionType.Add, -1)
        frmAdd.ShowDialog()
    End Sub

    Private Sub btnCmdAliasEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdAliasEdit.Click
        Try
            If lbAliases.SelectedItems.Count > 0 Then
                ' Only the first selected alias is passed to the edit dialog, even when several
                ' are selected.
                Dim frmAdd As New frmCommandAliasAdd(Me, frmCommandAliasAdd.actionType.Edit, lbAliases.SelectedIndices(0))
                frmAdd.ShowDialog()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnCmdAliasRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdAliasRemove.Click
        Try
            If lbAliases.SelectedItems.Count > 0 Then
                ' The row is removed from CommandAliasTbl immediately rather than at ApplyChanges.
                ' The redraw makes list positions match table rows again.
                tcMod.CommandAliasTbl.Rows.RemoveAt(lbAliases.SelectedIndices(0))
                RefreshCommandAliases()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Popup Blocker Tab"
    Private Sub btnPBAddAllowedSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPBAddAllowedSite.Click
        ' Empty text is ignored and duplicates are not checked. The site exists only in the list
        ' box until ApplyChanges copies it into tcMod.
        If txtPBAddAllowedSite.Text <> "" Then
            lbPBAllowedSites.Items.Add(txtPBAddAllowedSite.Text)
            txtPBAddAllowedSite.Text = ""
        End If
    End Sub

    Private Sub btnPBRemoveAllowedSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPBRemoveAllowedSite.Click
        Dim intCounter As Integer
        If lbPBAllowedSites.SelectedIndices.Count > 0 Then
            ' Walks the selected indices from last to first so a removal never shifts a selection
            ' still waiting. For example, with items 1 and 3 selected, removing 3 first leaves
            ' item 1 at position 1.
            For intCounter = lbPBAllowedSites.SelectedIndices.Count - 1 To 0 Step -1
                lbPBAllowedSites.Items.RemoveAt(lbPBAllowedSites.SelectedIndices(intCounter))
            Next

        End If

    End Sub

    Private Sub btnPBRemoveAllAllowedSites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPBRemoveAllAllowedSites.Click
        Dim intCounter As Integer

        If lbPBAllowedSites.Items.Count > 0 Then
            ' Asks once, showing the current count. BeginUpdate and EndUpdate keep the list from
            ' redrawing after each removal.
            If MsgBox("Are you sure you wish to delete all " & lbPBAllowedSites.Items.Count & " sites in the popup-allowed list?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Popup Blocker") = MsgBoxResult.Yes Then
                lbPBAllowedSites.BeginUpdate()
                For intCounter = lbPBAllowedSites.Items.Count - 1 To 0 Step -1
                    lbPBAllowedSites.Items.RemoveAt(intCounter)
                Next
                lbPBAllowedSites.EndUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the list box contents with tcMod.PopupAllowedSites as strings, so the list starts
    ''' from the stored sites.
    ''' </summary>
    Public Sub RefreshPopupAllowedSites()
        Dim intCounter As Integer

        'remove all sites from the list
        For intCounter = lbPBAllowedSites.Items.Count - 1 To 0 Step -1
            lbPBAllowedSites.Items.RemoveAt(intCounter)
        Next

        'add all sites from the popup allowed sites list to the sites-to-allow listbox
        For intCounter = 0 To tcMod.PopupAllowedSites.Count - 1
            lbPBAllowedSites.Items.Add(tcMod.PopupAllowedSites(intCounter).ToString)
        Next
    End Sub

    ''' <summary>
    ''' Empties tcMod.PopupAllowedSites and refills it from the list box in display order. An empty
    ''' list box leaves the stored list empty.
    ''' </summary>
    Public Sub UpdatePopupAllowedSites()
        Dim intCounter As Integer

        'remove all sites from the popup sites array
        For intCounter = tcMod.PopupAllowedSites.Count - 1 To 0 Step -1
            tcMod.PopupAllowedSites.RemoveAt(intCounter)
        Next

        'add all sites from the sites-to-allow listbox to the array
        For intCounter = 0 To lbPBAllowedSites.Items.Count - 1
            tcMod.PopupAllowedSites.Add(lbPBAllowedSites.Items(intCounter).ToString)
        Next
    End Sub
#End Region

#Region "Command Aliases Tab"
    Public Sub RefreshCommandAliases()
        Dim intCounter As Integer
        Dim intCounter2 As Integer

        'remove all aliases from the list
        For intCounter = lbAliases.Items.Count - 1 To 0 Step -1
            lbAliases.Items.RemoveAt(intCounter)
        Next


        If tcMod.CommandAliasTbl.Rows.Count > 0 Then
            'add all rows from the command alias tbl to the aliases list
            For intCounter = 0 To tcMod.CommandAliasTbl.Rows.Count - 1
                ' Each alias row becomes one ListViewItem whose texts are the row's fields in
                ' column order, each via ToString. For a row with two fields the array has length
                ' 2, showing field 0 with field 1 as its subitem.
                Dim aryCmdAlias(tcMod.CommandAliasTbl.Rows(intCounter).ItemArray.Length - 1) As String
                For intCounter2 = 0 To tcMod.CommandAliasTbl.Rows(intCounter).ItemArray.GetLength(0) - 1
                    aryCmdAlias(intCounter2) = tcMod.CommandAliasTbl.Rows(intCounter)(intCounter2).ToString
                Next
                Dim objListItem As New ListViewItem(aryCmdAlias)
                lbAliases.Items.Add(objListItem)
            Next
        End If
    End Sub

#End Region

#Region "Browser Engine Tab"
    ''' <summary>
    ''' Install check: if creating and driving a Mozilla browser control throws, the message is
    ''' shown and IE is selected again.
    ''' </summary>
    Private Sub rbtnGecko_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnGecko.CheckedChanged

        ' Only choosing Gecko checks the control; the same event fires when choosing IE unchecks it.
        If Not rbtnGecko.Checked Then Exit Sub
        Try
            'check if the control is installed
            Dim objGecko As New AxMOZILLACONTROLLib.AxMozillaBrowser
            ' GoHome serves only as a probe, and the control is disposed straight after.
            objGecko.GoHome()
            objGecko.Dispose()
        Catch ex As Exception
            MsgBox("The Mozilla Gecko control does not seem to be installed.  Please download it from http://downloads.example/mozilla/MozillaControl1712.exe.", MsgBoxStyle.Information, "Mozilla Engine")
            ' Reselecting IE raises this handler again, which exits at the unchecked test at its
            ' top.
            rbtnIE.Checked = True
        End Try

    End Sub

#End Region

End Class
