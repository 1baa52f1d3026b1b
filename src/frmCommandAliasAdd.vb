''' <summary>
''' Dialog that either adds a new command alias to tcMod.CommandAliasTbl or rewrites an existing row
''' in place, depending on the actionType passed to the constructor. In Edit mode the Load handler
''' reads the row at editAliasID and maps its stored values back onto the controls. The three
''' radio-button handlers enable only the controls of the chosen link type. The preview button
''' checks the same inputs and shows a sample command and result without touching the table. The
''' add/save button checks the inputs, builds a row through tcMod.CommandAlias and writes it, then
''' asks the owning options form to refresh before closing.
''' </summary>
Public Class frmCommandAliasAdd

    ''' <summary>
    ''' Options form that opened this dialog; after a successful add or save its
    ''' RefreshCommandAliases is called so its list shows the change.
    ''' </summary>
    Private sendingForm As frmOptions
    ''' <summary>
    ''' Decides both how Load fills the controls and whether the add/save button appends a row or
    ''' replaces one.
    ''' </summary>
    Private formAction As actionType
    ''' <summary>
    ''' Position in tcMod.CommandAliasTbl.Rows of the alias being edited; it keeps the default -1 in
    ''' Add mode, where no code reads it.
    ''' </summary>
    Private editAliasID As Integer

    ''' <summary>
    ''' Only stores the caller's choices; nothing reads them until Load runs, so the table row is
    ''' looked up when the form is shown, not when it is constructed.
    ''' </summary>
    Public Sub New(ByRef sender As frmOptions, _
                   ByVal openAction As actionType, _
                   Optional ByVal commandAliasToEdit As Integer = -1)
        MyBase.New()
        sendingForm = sender
        formAction = openAction
        editAliasID = commandAliasToEdit
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' In Add mode the designer defaults are kept. In Edit mode the title and button caption change
    ''' and each control is filled from the row's fields, reversing the encoding that the add/save
    ''' button applies when it writes the row.
    ''' </summary>
    Private Sub frmCommandAliasAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case formAction
            Case actionType.Add
                'Initial settings will already be correct.

            Case actionType.Edit
                Me.Text = "TorbeTor - Edit Command Alias"
                Me.btnAddAlias.Text = "&Save"

                'Populate controls with data from the desired alias
                Dim row As DataRow = tcMod.CommandAliasTbl.Rows(editAliasID)
                Me.txtCmdBase.Text = CStr(row.Item(AliasFields.CommandBase))
                Me.txtDescription.Text = CStr(row.Item(AliasFields.Description))
                ' The link type is read as an Object and compared with the tcMod.LinkType values;
                ' only web, system and browser are handled, and any other value leaves every link
                ' control at its designer default.
                Dim link As Object = row.Item(AliasFields.LinkType)
                If link = LinkType.web Then
                    'Web Link:
                    Me.rbtnWebLink.Checked = True
                    ' Links opened in a new tab are stored with the "NewTab:" prefix. It sets the
                    ' new-tab box and is removed, so the text box shows the bare address.
                    Me.chkWebLinkOpenInNewTab.Checked = CStr(row.Item(AliasFields.Link)).StartsWith("NewTab:")
                    ' When the flag is set, the link holds no usable target, so the text box is
                    ' left empty.
                    If row.Item(AliasFields.LinkFromCmdArgument) = True Then
                        'From cmd argument
                        Me.chkWebLinkFromCmdArg.Checked = True
                    Else
                        ' Unchecking here matters when the designer default differs, so the form
                        ' reflects the stored flag rather than a leftover setting.
                        Me.chkWebLinkFromCmdArg.Checked = False
                        ' The marker is stripped only for display; the add/save button puts it
                        ' back in front of the text when the new-tab box is checked. Example:
                        ' stored "NewTab:abc" shows "abc" with the box checked.
                        Me.txtWebLink.Text = CStr(row.Item(AliasFields.Link)).Replace("NewTab:", "")
                    End If
                ElseIf link = LinkType.system Then
                    'System Link:
                    Me.rbtnSystemLink.Checked = True
                    If row.Item(AliasFields.LinkFromCmdArgument) = True Then
                        'From cmd argument
                        Me.chkSystemLinkFromCmdArg.Checked = True
                    Else
                        Me.chkSystemLinkFromCmdArg.Checked = False
                        ' System links are shown exactly as stored, since the add/save button adds
                        ' no prefix to them.
                        Me.txtSystemLink.Text = CStr(row.Item(AliasFields.Link))
                    End If
                ElseIf link = LinkType.browser Then
                    'Browser Link:
                    Me.rbtnBrowserLink.Checked = True
                    ' Browser links are stored as short codes. These branches turn each code back
                    ' into its list label, mirroring the Select Case in the add/save button, so
                    ' the two mappings must be changed together. Example: stored "News" selects
                    ' "News (RSS Feed)".
                    Dim value As Object = row.Item(AliasFields.Link)
                    'Set lbBrowserLink selection to correct item
                    If value = "Media" Then
                        Me.lbBrowserLink.SelectedItem = "Media Player"
                    ElseIf value = "News" Then
                        Me.lbBrowserLink.SelectedItem = "News (RSS Feed)"
                    ElseIf value = "IM" Then
                        Me.lbBrowserLink.SelectedItem = "Instant Messenger"
                    ElseIf value = "HTMLEditor" Then
                        Me.lbBrowserLink.SelectedItem = "HTML Editor"
                    ElseIf value = "Tools" Then
                        Me.lbBrowserLink.SelectedItem = "System Tools"
                    Else
                        ' Any other stored value is used as the label itself, because the add/save
                        ' button stores labels without a code unchanged.
                        Me.lbBrowserLink.SelectedItem = row.Item(AliasFields.Link)
                    End If
                End If
                ' Clears only the local reference; the row itself stays in the table.
                row = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' When this radio button's state changes, including when Load checks it, the web-link controls
    ''' follow it, so only the chosen link type's inputs can be edited.
    ''' </summary>
    Private Sub rbtnWebLink_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnWebLink.CheckedChanged
        Me.chkWebLinkFromCmdArg.Enabled = Me.rbtnWebLink.Checked
        Me.chkWebLinkOpenInNewTab.Enabled = Me.rbtnWebLink.Checked
        Me.txtWebLink.Enabled = Me.rbtnWebLink.Checked
    End Sub

    ''' <summary>
    ''' Same pattern for the system-link controls, including the browse button.
    ''' </summary>
    Private Sub rbtnSystemLink_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnSystemLink.CheckedChanged
        Me.chkSystemLinkFromCmdArg.Enabled = Me.rbtnSystemLink.Checked
        Me.btnSystemLinkBrowse.Enabled = Me.rbtnSystemLink.Checked
        Me.txtSystemLink.Enabled = Me.rbtnSystemLink.Checked
    End Sub

    ''' <summary>
    ''' Same pattern for the browser-function list.
    ''' </summary>
    Private Sub rbtnBrowserLink_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnBrowserLink.CheckedChanged
        Me.lbBrowserLink.Enabled = Me.rbtnBrowserLink.Checked
    End Sub

    ''' <summary>
    ''' Checks inputs in the same order as the add/save button (command base first, then the
    ''' selected link type), but it only writes the two sample labels. From-argument modes show a
    ''' fixed sample argument after the command base; fixed-target modes show the base alone and the
    ''' entered target.
    ''' </summary>
    Private Sub btnAliasPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAliasPreview.Click
        If txtCmdBase.Text <> "" Then
            If rbtnWebLink.Checked Then
                'Web Link
                If chkWebLinkFromCmdArg.Checked Then
                    ' In this mode the sample is fixed text and does not depend on txtWebLink.
                    lblSampleInput.Text = txtCmdBase.Text & " www.msn.com"
                    If chkWebLinkOpenInNewTab.Checked Then
                        lblSampleResult.Text = "Opens http://www.msn.com in new browser tab."
                    Else
                        lblSampleResult.Text = "Opens http://www.msn.com in current browser tab."
                    End If
                ElseIf txtWebLink.Text <> "" Then
                    lblSampleInput.Text = txtCmdBase.Text
                    If chkWebLinkOpenInNewTab.Checked Then
                        lblSampleResult.Text = "Opens " & txtWebLink.Text & " in new browser tab."
                    Else
                        lblSampleResult.Text = "Opens " & txtWebLink.Text & " in current browser tab."
                    End If
                Else
                    MsgBox("Please enter a web link (URL).", MsgBoxStyle.Information, "Enter web link")
                End If
            ElseIf rbtnSystemLink.Checked Then
                'System Link
                If chkSystemLinkFromCmdArg.Checked Then
                    ' Fixed sample path, used only to illustrate an argument-supplied target.
                    lblSampleInput.Text = txtCmdBase.Text & " C:\Program Files\TC\TC.exe"
                    lblSampleResult.Text = "Opens C:\Program Files\TC\TC.exe"
                ElseIf txtSystemLink.Text <> "" Then
                    lblSampleInput.Text = txtCmdBase.Text
                    lblSampleResult.Text = "Opens " & txtSystemLink.Text
                Else
                    MsgBox("Please enter a system link/filename.", MsgBoxStyle.Information, "Enter system link")
                End If
            ElseIf rbtnBrowserLink.Checked Then
                'Browser Link
                If lbBrowserLink.SelectedItems.Count > 0 Then
                    lblSampleInput.Text = txtCmdBase.Text
                    ' Shows the list label, not the short code that would be stored for it.
                    lblSampleResult.Text = "Opens browser function: " & lbBrowserLink.SelectedItem
                Else
                    MsgBox("Please select a browser function.", MsgBoxStyle.Information, "Select browser function")
                End If
            End If
        Else
            MsgBox("Please enter a base command name.", MsgBoxStyle.Information, "Enter Command Text")
        End If
    End Sub

    ''' <summary>
    ''' Every failed check shows a message and exits before the refresh and Close at the end, so the
    ''' dialog stays open with the user's input. Each branch builds the row with tcMod.CommandAlias
    ''' and either appends it (Add) or replaces the row at editAliasID (Edit).
    ''' </summary>
    Private Sub btnAddAlias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAlias.Click
        If txtCmdBase.Text <> "" Then
            If rbtnWebLink.Checked Then
                'Web Link
                If chkWebLinkFromCmdArg.Checked Then
                    'Adding a link with argument from command
                    'Determine if link url has NewTab: prepended
                    Dim url As String
                    If chkWebLinkOpenInNewTab.Checked Then
                        ' When the target comes from the command argument, the stored link holds
                        ' only the new-tab marker or an empty string.
                        url = "NewTab:"
                    Else
                        url = ""
                    End If
                    Select Case formAction
                        Case actionType.Add
                            ' CommandAlias takes its arguments in the order command base, link
                            ' type, from-argument flag, target, description.
                            tcMod.CommandAliasTbl.Rows.Add(tcMod.CommandAlias(txtCmdBase.Text, _
                                                                              tcMod.LinkType.web, _
                                                                              True, _
                                                                              url, _
                                                                              txtDescription.Text))
                        Case actionType.Edit
                            ' Replacing in place keeps the alias at its position. The new row goes
                            ' in at editAliasID, pushing the old one down to editAliasID + 1,
                            ' which is then removed. Example: editing row 2 inserts at 2, the old
                            ' row moves to 3, and RemoveAt(3) drops it, leaving the new row at 2.
                            tcMod.CommandAliasTbl.Rows.InsertAt(tcMod.CommandAlias(txtCmdBase.Text, _
                                                                                   tcMod.LinkType.web, _
                                                                                   True, _
                                                                                   url, _
                                                                                   txtDescription.Text), _
                                                                editAliasID)
                            ' The +1 accounts for the shift caused by InsertAt; removing at
                            ' editAliasID would delete the row just inserted.
                            tcMod.CommandAliasTbl.Rows.RemoveAt(editAliasID + 1)
                    End Select
                ElseIf txtWebLink.Text <> "" Then
                    'Web Link Specified from Text
                    'Determine if link url has NewTab: prepended
                    Dim url As String
                    If chkWebLinkOpenInNewTab.Checked Then
                        ' The marker is joined directly with no separator, matching the StartsWith
                        ' and Replace checks in Load.
                        url = "NewTab:" & txtWebLink.Text
                    Else
                        url = txtWebLink.Text
                    End If
                    Select Case formAction
                        Case actionType.Add
                            tcMod.CommandAliasTbl.Rows.Add(tcMod.CommandAlias(txtCmdBase.Text, _
                                                                              tcMod.LinkType.web, _
                                                                              False, _
                                                                              url, _
                                                                              txtDescription.Text))
                        Case actionType.Edit
                            tcMod.CommandAliasTbl.Rows.InsertAt(tcMod.CommandAlias(txtCmdBase.Text, _
                                                                                   tcMod.LinkType.web, _
                                                                                   False, _
                                                                                   url, _
                                                                                   txtDescription.Text), _
                                                                editAliasID)
                            tcMod.CommandAliasTbl.Rows.RemoveAt(editAliasID + 1)
                    End Select
                Else
                    MsgBox("Please enter a web link (URL).", MsgBoxStyle.Information, "Enter web link")
                    Exit Sub
                End If
            ElseIf rbtnSystemLink.Checked Then
                'System Link
                If chkSystemLinkFromCmdArg.Checked Then
                    'Adding a link with argument from command
                    Select Case formAction
                        Case actionType.Add
                            ' From-argument system links store an empty target, since the path
                            ' comes from the command argument.
                            tcMod.CommandAliasTbl.Rows.Add(tcMod.CommandAlias(txtCmdBase.Text, _
                                                                              tcMod.LinkType.system, _
                                                                              True, _
                                                                              "", _
                                                                              txtDescription.Text))
                        Case actionType.Edit
                            tcMod.CommandAliasTbl.Rows.InsertAt(tcMod.CommandAlias(txtCmdBase.Text, _
                                                                                   tcMod.LinkType.system, _
                                                                                   True, _
                                                                                   "", _
                                                                                   txtDescription.Text), _
                                                                editAliasID)
                            tcMod.CommandAliasTbl.Rows.RemoveAt(editAliasID + 1)
                    End Select
                ElseIf txtSystemLink.Text <> "" Then
                    'System Link Specified from Text
                    Select Case formAction
                        Case actionType.Add
                            tcMod.CommandAliasTbl.Rows.Add(tcMod.CommandAlias(txtCmdBase.Text, _
                                                                              tcMod.LinkType.system, _
                                                                              False, _
                                                                              txtSystemLink.Text, _
                                                                              txtDescription.Text))
                        Case actionType.Edit
                            tcMod.CommandAliasTbl.Rows.InsertAt(tcMod.CommandAlias(txtCmdBase.Text, _
                                                                                   tcMod.LinkType.system, _
                                                                                   False, _
                                                                                   txtSystemLink.Text, _
                                                                                   txtDescription.Text), _
                                                                editAliasID)
                            tcMod.CommandAliasTbl.Rows.RemoveAt(editAliasID + 1)
                    End Select
                Else
                    MsgBox("Please enter a system link/filename.", MsgBoxStyle.Information, "Enter system link")
                    Exit Sub
                End If
            ElseIf rbtnBrowserLink.Checked Then
                'Browser Link
                If lbBrowserLink.SelectedItems.Count > 0 Then
                    Dim browserCmd As String
                    ' Turns the list label into the short code stored in the table; Load performs
                    ' the reverse mapping.
                    Select Case lbBrowserLink.SelectedItem
                        Case "Media Player"
                            browserCmd = "Media"
                        Case "News (RSS Feed)"
                            browserCmd = "News"
                        Case "Instant Messenger"
                            browserCmd = "IM"
                        Case "HTML Editor"
                            browserCmd = "HTMLEditor"
                        Case "System Tools"
                            browserCmd = "Tools"
                        Case Else
                            ' Labels without a code are stored as the label text itself.
                            browserCmd = lbBrowserLink.SelectedItem
                    End Select
                    Select Case formAction
                        Case actionType.Add
                            tcMod.CommandAliasTbl.Rows.Add(tcMod.CommandAlias(txtCmdBase.Text, _
                                                                              tcMod.LinkType.browser, _
                                                                              False, _
                                                                              browserCmd, _
                                                                              txtDescription.Text))
                        Case actionType.Edit
                            tcMod.CommandAliasTbl.Rows.InsertAt(tcMod.CommandAlias(txtCmdBase.Text, _
                                                                                   tcMod.LinkType.browser, _
                                                                                   False, _
                                                                                   browserCmd, _
                                                                                   txtDescription.Text), _
                                                                editAliasID)
                            tcMod.CommandAliasTbl.Rows.RemoveAt(editAliasID + 1)
                    End Select
                Else
                    MsgBox("Please select a browser function.", MsgBoxStyle.Information, "Select browser function")
                    Exit Sub
                End If
            End If
        Else
            MsgBox("Please enter a base command name.", MsgBoxStyle.Information, "Enter Command Text")
            Exit Sub
        End If
        ' Runs after the table has changed, so the options form reloads its view before this
        ' dialog closes.
        sendingForm.RefreshCommandAliases()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without touching the table or refreshing the options form.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Passed to the constructor to choose between appending a new alias and replacing the row at
    ''' editAliasID.
    ''' </summary>
    Public Enum actionType
        Add = 0
        Edit = 1
    End Enum

End Class
