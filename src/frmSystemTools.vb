' Backs a two-tab tools form. One tab lists, adds and removes programs started at logon from the
' Run keys of the machine and current-user registry hives. The other lists, opens and deletes the
' .txt files in the user's cookies folder. GetStartupProgs and GetCookies are the single refresh
' points: load, and every add, remove, delete and refresh action, calls them again.
' GetStartupProgs keeps lbProgs and the SPPathName and SPData arrays index-aligned, so a selected
' row can be traced back to its key and command. The cookie tree's selection is tracked in
' CookiesCurrentNode, which the view and delete actions read.
Option Compare Text

Imports System.IO
Imports Microsoft.Win32
Imports System.Environment

Partial Public Class frmSystemTools

#Region " Vars "
    ''' <summary>
    ''' Full registry key name for each lbProgs row, at the same index as the list row; removal
    ''' reopens the key from its last 45 characters.
    ''' </summary>
    Private SPPathName() As String
    ''' <summary>
    ''' Command string stored under each row's value name, aligned by index with lbProgs and
    ''' SPPathName, and shown in lblSPDirectory.
    ''' </summary>
    Private SPData() As String
    ''' <summary>
    ''' Last file chosen in the browse dialog; it is only copied into txtSPAddPath.
    ''' </summary>
    Private SPFileName As String
    ''' <summary>
    ''' Node last selected in tvCookies, or Nothing after a reload; view, delete and double-click
    ''' act on its Tag.
    ''' </summary>
    Private CookiesCurrentNode As TreeNode
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Load, Unload "
    ''' <summary>
    ''' Both tabs are filled once at load; later changes come only through the refresh and action
    ''' handlers.
    ''' </summary>
    Private Sub frmSystemTools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetStartupProgs()
        GetCookies()
    End Sub
#End Region

#Region " Tab 1: System Startup Program Management"

    Private Sub GetStartupProgs()
        Try
            Dim LocalMachine As RegistryKey
            Dim CurrentUser As RegistryKey
            Dim x, TempCounterLocal, TempCounterCurrentUser As Integer
            Dim NumKeysLocal, NumKeysCurrentUser As Long
            Dim NumKeysTotal As Long
            Dim index As Integer = 0

            'Get the total number of programs that exist in the registry and resize the SPData array
            'accordingly.  Each element of this array will store the path and filename of the startup 
            'programs as obtained from the registry, which will be used if the user chooses to remove 
            'a program from the startup list.
            'Also clear the lbProgs list to ensure that there is no duplication
            lbProgs.Items.Clear()

            ' Both keys are opened for reading, which needs no administrator rights. A missing key
            ' (Nothing) ends the refresh in the outer Catch, which shows nothing and leaves lbProgs
            ' empty.
            LocalMachine = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            CurrentUser = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")

            ' ValueCount counts only the named values directly on each Run key; subkeys are not
            ' included.
            NumKeysLocal = LocalMachine.ValueCount
            NumKeysCurrentUser = CurrentUser.ValueCount
            NumKeysTotal = NumKeysLocal + NumKeysCurrentUser
            ' ReDim takes an upper bound, so the arrays get NumKeysTotal + 1 slots. With 3 machine
            ' values and 2 user values, rows 0 to 2 hold machine entries, rows 3 and 4 user
            ' entries, and slot 5 stays empty.
            ReDim SPPathName(NumKeysTotal)
            ReDim SPData(NumKeysTotal)

            'Obtain the names of all startup programs in the registry and display them in the lbProgs list.
            'Also, add the registry path and the program's directory to the SPPathName and SPData arrays.
            For TempCounterLocal = 0 To NumKeysLocal - 1
                ' List row i, SPPathName(i) and SPData(i) all come from value name i, relying on
                ' GetValueNames returning the same order on each call.
                lbProgs.Items.Add(LocalMachine.GetValueNames().GetValue(TempCounterLocal))
                SPPathName(TempCounterLocal) = LocalMachine.Name
                SPData(TempCounterLocal) = LocalMachine.GetValue(LocalMachine.GetValueNames().GetValue(TempCounterLocal))
            Next

            ' User rows are appended after all machine rows, so their array slots start at
            ' NumKeysLocal.
            For TempCounterCurrentUser = 0 To NumKeysCurrentUser - 1
                lbProgs.Items.Add(CurrentUser.GetValueNames().GetValue(TempCounterCurrentUser))
            Next

            Try
                ' x walks the array slots from NumKeysLocal while index walks the user value names
                ' from 0, keeping both in step with the rows listed above. A failure here is
                ' reported but does not remove the rows already listed.
                For x = NumKeysLocal To NumKeysTotal - 1
                    SPPathName(x) = CurrentUser.Name
                    SPData(x) = CurrentUser.GetValue(CurrentUser.GetValueNames().GetValue(index))
                    index = index + 1
                Next x
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            LocalMachine.Close()
            CurrentUser.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnSPAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSPAdd.Click
        Dim regkey As Microsoft.Win32.RegistryKey
        Dim newValue As String = txtSPAddName.Text
        Dim FilePath As String = txtSPAddPath.Text

        Try
            ' Opening the all-users key for writing needs administrator rights; a refusal is shown
            ' below.
            If rbSPAddCurrentUser.Checked = True Then
                regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            Else
                regkey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            End If

            ' SetValue creates the named value as a string, or overwrites the command of an
            ' existing value with the same name.
            regkey.SetValue(newValue, FilePath)

            ' Reloading makes the new entry visible in lbProgs before the inputs are cleared for
            ' the next entry.
            GetStartupProgs()
            txtSPAddName.Text = ""
            txtSPAddPath.Text = ""
            txtSPAddName.Focus()
            If rbSPAddCurrentUser.Checked = True Then
                MsgBox(newValue & " has been added to system startup for the current user.", MsgBoxStyle.Information, "TorbeTor System Cleanup")
            Else
                MsgBox(newValue & " has been added to the system startup for all users.", MsgBoxStyle.Information, "TorbeTor System Cleanup")
            End If


        Catch ex As Exception
            MsgBox("Error - could not add " & newValue & "to the system startup: " & ex.Message, , "TorbeTor System Cleanup")
        Finally
            ' regkey is Nothing when the opening threw, so Close is guarded here.
            If regkey IsNot Nothing Then regkey.Close()
        End Try

    End Sub

    Private Sub btnSPBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSPBrowse.Click
        Dim OpenFD As New OpenFileDialog
        OpenFD.Filter = "Programs (*.exe)|*.exe"
        OpenFD.Multiselect = False
        OpenFD.Title = "Add Startup Program"
        OpenFD.CheckFileExists = True
        OpenFD.CheckPathExists = True
        If OpenFD.ShowDialog = DialogResult.OK Then
            SPFileName = OpenFD.FileName
            ' Setting Text raises txtSPAddPath_TextChanged at once. Because the dialog already
            ' checked that the file exists, that handler fills an empty name and sets btnSPAdd
            ' before the lines below run.
            txtSPAddPath.Text = SPFileName
            If txtSPAddName.Text = "" Then
                Dim FileInfo As New FileInfo(SPFileName)
                ' The extension is cut from the file name, for example setup.exe becomes setup.
                txtSPAddName.Text = FileInfo.Name.Replace(FileInfo.Extension, "")

            End If
            If txtSPAddName.Text <> "" And txtSPAddPath.Text <> "" Then
                btnSPAdd.Enabled = True
            Else
                btnSPAdd.Enabled = False
            End If
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Discards the typed entry and rereads the registry so the list matches its current state.
        GetStartupProgs()
        txtSPAddName.Text = ""
        txtSPAddPath.Text = ""
        txtSPAddName.Focus()

    End Sub

    Private Sub btnSPRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSPRemove.Click

        Dim regkey As RegistryKey

        Dim remvalue As String
        ' The Run subkey path Software\Microsoft\Windows\CurrentVersion\Run is exactly 45
        ' characters, so the right 45 of the full key name drop the hive prefix and leave a path
        ' that can be reopened under either hive.
        remvalue = Microsoft.VisualBasic.Right(lblSPKey.Text, 45)
        If MsgBox("Are you sure you want to remove the program " & lbProgs.SelectedItem & " from the system startup?", _
        MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Remove Program from Startup?") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The hive name sits after the "HKEY_" prefix, at index 5, so a match is always greater
        ' than 0. If the label matches neither hive, regkey stays Nothing and the exception from
        ' DeleteValue lands in the Catch below, as does a refused opening of the all-users key.
        Try
            If lblSPKey.Text.IndexOf("LOCAL_MACHINE", StringComparison.OrdinalIgnoreCase) > 0 Then
                regkey = Registry.LocalMachine.OpenSubKey(remvalue, True)
            ElseIf lblSPKey.Text.IndexOf("CURRENT_USER", StringComparison.OrdinalIgnoreCase) > 0 Then
                regkey = Registry.CurrentUser.OpenSubKey(remvalue, True)
            End If

            ' The value name is the selected row's list text, which GetStartupProgs took from
            ' GetValueNames.
            regkey.DeleteValue(CType(lbProgs.SelectedItem, String))
            MsgBox("Program removed from system startup.", MsgBoxStyle.Information, "TorbeTor System Cleanup")
            ' Reloading re-indexes the list and arrays; the labels are then cleared because they
            ' described the removed row.
            GetStartupProgs()
            lblSPKey.Text = ""
            lblSPDirectory.Text = ""
            btnSPRemove.Enabled = True

        Catch ex As Exception
            MsgBox("Could not modify registry entry.  Make sure you are logged in as an administrator to remove startup programs.  Error text: " & ex.Message, _
            MsgBoxStyle.Critical, "TorbeTor System Cleanup")
        End Try

        ' regkey is Nothing when no hive matched or the opening failed; the empty Catch absorbs
        ' the resulting exception.
        Try
            regkey.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub lbProgs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbProgs.SelectedIndexChanged
        ' After the list is cleared or deselected, SelectedIndex is -1 and there is no row to show.
        ' Reloading then would start a second reload inside the one that cleared the list.
        If lbProgs.SelectedIndex = -1 Then Exit Sub
        Try
            ' SelectedIndex indexes the arrays directly, which holds only while the list and
            ' arrays come from the same GetStartupProgs run; a read outside the arrays triggers a
            ' reload of both.
            lblSPKey.Text = SPPathName(lbProgs.SelectedIndex)
            lblSPDirectory.Text = SPData(lbProgs.SelectedIndex)
        Catch ex As Exception
            GetStartupProgs()
        End Try
    End Sub

    Private Sub txtSPAddName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSPAddName.TextChanged
        ' Add stays enabled only while both the name and the path are non-empty.
        If txtSPAddName.Text <> "" And txtSPAddPath.Text <> "" Then
            btnSPAdd.Enabled = True
        Else
            btnSPAdd.Enabled = False
        End If

    End Sub

    Private Sub txtSPAddPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSPAddPath.TextChanged
        ' The name is filled from the path only when the text names an existing file and no name
        ' has been entered; the check runs on each keystroke.
        If File.Exists(txtSPAddPath.Text) = True Then
            Dim FileInfo As New FileInfo(txtSPAddPath.Text)
            If txtSPAddName.Text = "" Then
                txtSPAddName.Text = FileInfo.Name.Replace(FileInfo.Extension, "")
            End If
        End If
        If txtSPAddName.Text <> "" And txtSPAddPath.Text <> "" Then
            btnSPAdd.Enabled = True
        Else
            btnSPAdd.Enabled = False
        End If

    End Sub

    Private Sub btnSPRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSPRefresh.Click
        GetStartupProgs()
    End Sub
#End Region

#Region " Tab 2: Temporary File Cleanup"

    ''' <summary>
    ''' Rebuilds the tree from scratch: one root node with a child for every file whose path
    ''' contains .txt, labelled with the file name and tagged with the full path.
    ''' </summary>
    Private Sub GetCookies()
        tvCookies.Nodes.Clear()
        ' The old nodes are gone, so the stored selection is dropped to keep later actions from
        ' using a node that is no longer in the tree.
        CookiesCurrentNode = Nothing
        tvCookies.Nodes.Add("Cookies")
        tvCookies.Nodes.Item(0).ImageIndex = 20
        tvCookies.Nodes.Item(0).SelectedImageIndex = 20
        Dim strFiles() As String
        Dim strFile As String
        Dim z As Short
        Dim COOKIES_node As TreeNode
        Dim strKeys() As String

        ' A missing folder or a read error leaves the tree with the root and whatever children
        ' were already added.
        Try
            strFiles = Directory.GetFiles(GetFolderPath(Environment.SpecialFolder.Cookies))
            For Each strFile In strFiles
                ' InStr matches .txt anywhere in the full path, not only at its end.
                If InStr(strFile, ".txt") <> 0 Then
                    COOKIES_node = New TreeNode
                    ' The last piece after splitting on backslashes is the file name, e.g.
                    ' C:\Cookies\abc.txt gives abc.txt.
                    strKeys = Split(strFile, "\")
                    z = UBound(strKeys)
                    COOKIES_node.ImageIndex = 8
                    COOKIES_node.SelectedImageIndex = 8
                    COOKIES_node.Tag = strFile
                    COOKIES_node.Text = strKeys(z)
                    tvCookies.Nodes(0).Nodes.Add(COOKIES_node)
                End If
            Next
        Catch ex As Exception
        End Try

        COOKIES_node = Nothing
        tvCookies.ExpandAll()
    End Sub

    Private Sub tvCookies_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvCookies.DoubleClick
        ' The root node has no Tag, so double-clicking it does nothing; a file node's path is
        ' opened with the program associated with its type.
        If Not (CookiesCurrentNode Is Nothing) AndAlso Not (CookiesCurrentNode.Tag = Nothing) Then Process.Start(CookiesCurrentNode.Tag)
    End Sub

    Private Sub tvCookies_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvCookies.AfterSelect
        CookiesCurrentNode = e.Node
    End Sub

    Private Sub btnTFRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTFRefresh.Click
        GetCookies()
    End Sub

    Private Sub mnuCookiesDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCookiesDeleteAll.Click
        KillAllCookies()
    End Sub

    Private Sub mnuCookiesView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCookiesView.Click
        Try
            ' With no node selected, reading Tag throws, and the error is shown in the message box
            ' below.
            If Not (CookiesCurrentNode.Tag Is Nothing) Then Process.Start(CookiesCurrentNode.Tag)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TorbeTor", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub mnuCookiesDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCookiesDelete.Click
        Try
            If Not (CookiesCurrentNode.Tag Is Nothing) Then
                If MessageBox.Show("Are you sure you want to delete cookie " & CookiesCurrentNode.Tag & "?", "Delete Cookies? ", _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    File.Delete(CookiesCurrentNode.Tag)
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TorbeTor", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

        ' The tree is rebuilt whether the user confirmed, declined or the delete failed.
        GetCookies()
    End Sub


    Private Sub KillAllCookies()
        Dim strFile As String
        Dim strFiles() As String
        If MessageBox.Show("Are you sure you want to delete all cookies?", "Delete Cookies? ", _
            MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' Deletion stops at the first file that fails; files deleted before it stay deleted,
            ' and the success message is not shown.
            Try
                strFiles = Directory.GetFiles(GetFolderPath(Environment.SpecialFolder.Cookies))
                For Each strFile In strFiles
                    If InStr(strFile, ".txt") <> 0 Then
                        File.Delete(strFile)
                    End If
                Next
                MessageBox.Show("All cookies succesfully deleted", "TorbeTor Cookie Killer", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "TorbeTor")
            End Try
        End If

        ' Reloads in every case so the tree matches the folder.
        GetCookies()
    End Sub

    Private Sub btnTFDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTFDeleteAll.Click
        ' Uses the same confirmation and deletion as the context menu item.
        KillAllCookies()
    End Sub

#End Region
End Class
