''' <summary>
''' Dialog opened from the options form to create a new custom toolbar button or to edit an existing
''' row of ToolbarButtonTbl. The constructor records the calling form, the mode and, for edits, the
''' row index. Load then fills the icon picker from the image list reached through the caller's own
''' sendingForm and, in Edit mode, copies that row into the fields. The radio-button handlers enable
''' only the inputs for the chosen link type. Saving validates the fields, builds a row with
''' CustomBtn, and either appends it or swaps it in at the same index; it then asks the options form
''' to refresh its list and closes.
''' </summary>
Public Class frmToolbarBtnAdd


#Region "Custom Events"
    ''' <summary>
    ''' Add appends a new row on save. Edit reads the row at editButtonID on load and replaces that
    ''' row in place on save.
    ''' </summary>
    Public Enum actionType
        Add
        Edit
    End Enum
#End Region

#Region "Globalized Variables"
    Private sendingForm As frmOptions
    Private formAction As actionType
    ''' <summary>
    ''' Row index into ToolbarButtonTbl, read only in Edit mode; it stays -1 when the caller omits
    ''' it.
    ''' </summary>
    Private editButtonID As Integer

    ''' <summary>
    ''' Same ImageList object the caller's parent form holds, so list positions here match the Icon
    ''' values stored in the table.
    ''' </summary>
    Private ilImages As ImageList
#End Region

#Region "New Constructor"
    ''' <summary>
    ''' The fields are stored before InitializeComponent, so they are already set when Load runs.
    ''' </summary>
    Sub New(ByRef sender As frmOptions, ByVal openAction As actionType, Optional ByVal toolbarButtonToEdit As Integer = -1)
        sendingForm = sender
        formAction = openAction
        editButtonID = toolbarButtonToEdit

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region

    Private Sub frmToolbarBtnAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ilImages = sendingForm.sendingForm.ilImages

        lvIcons.LargeImageList = ilImages
        btnIconDisplay.ImageList = ilImages

        lvIcons.Items.Clear()

        ' The preview shows image 0 until an icon is selected in the list.
        btnIconDisplay.ImageIndex = 0

        ' One item per image, labelled with its index, so item i shows image i and
        ' SelectedIndices(0) is the icon index saved later.
        For i As Integer = 0 To ilImages.Images.Count - 1
            lvIcons.Items.Add(i.ToString, i)
        Next

        'Populate fields with previous data if we are editing a button
        Select Case formAction
            ' Add mode leaves every field blank.
            Case actionType.Add
            Case actionType.Edit
                Me.Text = "TorbeTor - Edit Toolbar Button"
                btnAddButton.Text = "Save"

                ' The icon index must be below ilImages.Images.Count.
                Dim btnLine As DataRow = ToolbarButtonTbl.Rows(editButtonID)

                txtBtnText.Text = CStr(btnLine.Item(ButtonFields.Text))
                txtTooltipText.Text = CStr(btnLine.Item(ButtonFields.TooltipText))
                txtDescription.Text = CStr(btnLine.Item(ButtonFields.Description))
                ' Selecting the item raises lvIcons_SelectedIndexChanged, which moves the preview
                ' to the stored icon.
                lvIcons.Items(CInt(btnLine.Item(ButtonFields.Icon))).Selected = True
                lvIcons.Items(CInt(btnLine.Item(ButtonFields.Icon))).Focused = True

                Select Case btnLine.Item(ButtonFields.LinkType) 'Link Type
                    Case LinkType.web
                        rbtnWebLink.Checked = True

                        ' A web link stored with the "NewTab:" prefix means open in a new tab. For
                        ' example, "NewTab:abc" loads as "abc" with the box ticked, which undoes
                        ' what btnAddButton_Click writes.
                        If btnLine.Item(ButtonFields.Link).StartsWith("NewTab") Then
                            chkWebLinkOpenInNewTab.Checked = True
                            txtWebLink.Text = btnLine.Item(ButtonFields.Link).Replace("NewTab:", "")

                        Else
                            chkWebLinkOpenInNewTab.Checked = False
                            txtWebLink.Text = CStr(btnLine.Item(ButtonFields.Link))
                        End If

                    Case LinkType.system
                        rbtnSystemLink.Checked = True
                        txtSystemLink.Text = CStr(btnLine.Item(ButtonFields.Link))

                    Case LinkType.browser
                        rbtnBrowserLink.Checked = True

                        ' Stored values are short codes that are mapped back to the labels shown
                        ' in lbBrowserLink; a code with no mapping is selected by its raw text.
                        Select Case btnLine.Item(ButtonFields.Link)
                            Case "Favs"
                                lbBrowserLink.SelectedItem = "Favorites"
                            Case "Media"
                                lbBrowserLink.SelectedItem = "Media Player"
                            Case "News"
                                lbBrowserLink.SelectedItem = "News (RSS Feed)"
                            Case "IM"
                                lbBrowserLink.SelectedItem = "Instant Messenger"
                            Case "HTMLEditor"
                                lbBrowserLink.SelectedItem = "HTML Editor"
                            Case "Tools"
                                lbBrowserLink.SelectedItem = "System Tools"
                            Case Else
                                lbBrowserLink.SelectedItem = btnLine.Item(ButtonFields.Link)

                        End Select



                End Select

                btnLine = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Each radio handler runs on both check and uncheck, so switching the link type enables the
    ''' new inputs and disables the old ones.
    ''' </summary>
    Private Sub rbtnWebLink_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnWebLink.CheckedChanged
        txtWebLink.Enabled = rbtnWebLink.Checked
        chkWebLinkOpenInNewTab.Enabled = rbtnWebLink.Checked
    End Sub

    Private Sub rbtnSystemLink_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnSystemLink.CheckedChanged
        txtSystemLink.Enabled = rbtnSystemLink.Checked
        btnSystemLinkBrowse.Enabled = rbtnSystemLink.Checked
    End Sub

    Private Sub rbtnBrowserLink_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnBrowserLink.CheckedChanged
        lbBrowserLink.Enabled = rbtnBrowserLink.Checked
    End Sub

    Private Sub txtDescription_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.GotFocus
        ' Spaces are stripped before the empty test, so a description of only spaces counts as
        ' empty. The copied text is selected so that typing replaces the suggestion.
        If txtDescription.Text.Replace(" ", "") = "" And txtBtnText.Text <> "" Then
            txtDescription.Text = txtBtnText.Text
            txtDescription.SelectAll()
        End If
    End Sub

    Private Sub lvIcons_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvIcons.SelectedIndexChanged
        Try
            ' When the selection is cleared, SelectedIndices(0) throws, and the empty Catch leaves
            ' the preview on its last image.
            btnIconDisplay.ImageIndex = lvIcons.SelectedIndices(0)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The chosen file must exist. Cancelling leaves txtSystemLink unchanged, and the dialog is
    ''' disposed either way.
    ''' </summary>
    Private Sub btnSystemLinkBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSystemLinkBrowse.Click

        Dim ofdSystemLink As New OpenFileDialog

        With ofdSystemLink
            .Title = "Select Program/File to Link to"
            .Filter = "All Files (*.*)|*.*"
            .CheckFileExists = True
            .CheckPathExists = True
            .Multiselect = False

            If .ShowDialog = DialogResult.OK Then
                txtSystemLink.Text = .FileName
            End If

        End With
        ofdSystemLink.Dispose()

    End Sub

    Private Sub btnAddButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddButton.Click

        ' Checks run in this order: button text, description, icon, then the input for the chosen
        ' link type. Each failure shows one message and saves nothing.
        If txtBtnText.Text <> "" Then
            If txtDescription.Text <> "" Then

                If lvIcons.SelectedIndices.Count > 0 Then

                    ' Stays False unless the checked link type has its input filled, which also
                    ' covers the case where no link type is checked.
                    Dim validData As Boolean = False

                    If rbtnWebLink.Checked = True Then
                        If txtWebLink.Text <> "" Then
                            validData = True
                        Else
                            MsgBox("Please fill in a URL for the Web Link.", MsgBoxStyle.Information, "Enter Web Link")
                        End If
                    ElseIf rbtnSystemLink.Checked = True Then
                        If txtSystemLink.Text <> "" Then
                            validData = True
                        Else
                            MsgBox("Please enter a program/file to link to.", MsgBoxStyle.Information, "Enter Program/File Link")
                        End If
                    ElseIf rbtnBrowserLink.Checked = True Then
                        If lbBrowserLink.SelectedIndices.Count > 0 Then
                            validData = True
                        Else
                            MsgBox("Please select which browser function you want to link to.", MsgBoxStyle.Information, "Select Browser Function to Link to")
                        End If
                    Else
                        MsgBox("Please select a link type.", MsgBoxStyle.Information, "Select Link Type")
                    End If

                    If validData = True Then

                        If rbtnWebLink.Checked = True Then
                            Dim theUrl As String

                            ' The prefix matches what Load strips off when it restores the new-tab
                            ' check box.
                            If chkWebLinkOpenInNewTab.Checked = True Then
                                theUrl = "NewTab:" & txtWebLink.Text
                            Else
                                theUrl = txtWebLink.Text
                            End If

                            Select Case formAction
                                Case actionType.Add
                                    ToolbarButtonTbl.Rows.Add(CustomBtn(txtBtnText.Text, txtDescription.Text, lvIcons.SelectedIndices(0), txtTooltipText.Text, LinkType.web, theUrl, True))
                                Case actionType.Edit
                                    'Insert the new toolbar item and remove the original
                                    ToolbarButtonTbl.Rows.InsertAt(CustomBtn(txtBtnText.Text, txtDescription.Text, lvIcons.SelectedIndices(0), txtTooltipText.Text, LinkType.web, theUrl, True), editButtonID)
                                    ' The insert pushed the original row down to editButtonID + 1.
                                    ' For example, editing row 3 inserts the new row at 3, moves
                                    ' the old row to 4 and removes it, so the button keeps its
                                    ' position.
                                    ToolbarButtonTbl.Rows.RemoveAt(editButtonID + 1)
                            End Select

                        ElseIf rbtnSystemLink.Checked = True Then

                            Select Case formAction
                                Case actionType.Add
                                    ToolbarButtonTbl.Rows.Add(CustomBtn(txtBtnText.Text, txtDescription.Text, lvIcons.SelectedIndices(0), txtTooltipText.Text, LinkType.system, txtSystemLink.Text, True))
                                Case actionType.Edit
                                    'Insert the new toolbar item and remove the original
                                    ToolbarButtonTbl.Rows.InsertAt(CustomBtn(txtBtnText.Text, txtDescription.Text, lvIcons.SelectedIndices(0), txtTooltipText.Text, LinkType.system, txtSystemLink.Text, True), editButtonID)
                                    ToolbarButtonTbl.Rows.RemoveAt(editButtonID + 1)
                            End Select
                        ElseIf rbtnBrowserLink.Checked = True Then
                            Dim theFunction As String

                            ' Display labels are turned back into the short codes stored in the
                            ' Link field; any other item is stored as its own text.
                            Select Case lbBrowserLink.SelectedItem
                                Case "Media Player"
                                    theFunction = "Media"
                                Case "News (RSS Feed)"
                                    theFunction = "News"
                                Case "Instant Messenger"
                                    theFunction = "IM"
                                Case "HTML Editor"
                                    theFunction = "HTMLEditor"
                                Case "System Tools"
                                    theFunction = "Tools"
                                Case Else
                                    theFunction = CStr(lbBrowserLink.SelectedItem)
                            End Select

                            Select Case formAction
                                Case actionType.Add
                                    ToolbarButtonTbl.Rows.Add(CustomBtn(txtBtnText.Text, txtDescription.Text, lvIcons.SelectedIndices(0), txtTooltipText.Text, LinkType.browser, theFunction, True))
                                Case actionType.Edit
                                    'Insert the new toolbar item and remove the original
                                    ToolbarButtonTbl.Rows.InsertAt(CustomBtn(txtBtnText.Text, txtDescription.Text, lvIcons.SelectedIndices(0), txtTooltipText.Text, LinkType.browser, theFunction, True), editButtonID)
                                    ToolbarButtonTbl.Rows.RemoveAt(editButtonID + 1)
                            End Select
                        End If

                        ' The options form rebuilds its button list from the updated table before
                        ' this dialog closes.
                        sendingForm.RefreshBtnList()

                        Me.Close()
                    End If

                Else
                    MsgBox("Please select an icon for the button.", MsgBoxStyle.Information, "Button Icon")
                End If


            Else
                ' An empty description defaults to the button text and the click is replayed. For
                ' example, text "Home" gives description "Home", so the second pass goes on to the
                ' icon and link checks.
                txtDescription.Text = txtBtnText.Text
                btnAddButton.PerformClick()
            End If
        Else
            MsgBox("Please enter button text.", MsgBoxStyle.Information, "Button Text")
        End If
    End Sub

    ''' <summary>
    ''' Closes without touching ToolbarButtonTbl.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
