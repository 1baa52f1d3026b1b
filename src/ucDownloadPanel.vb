''' <summary>
''' Shows the shared download manager's downloads as a list of URLs and lets the user add, pause,
''' resume and cancel them. Each list row's index is passed straight to the manager as the
''' download's index, so the rows must stay in the manager's order. UpdateUI rebuilds that list
''' whenever the manager reports a change in the download set or a status update. Status updates are
''' marshalled onto the panel's thread first. The per-file progress bar follows the selected row.
''' </summary>
Public Class ucDownloadPanel

    Private Sub ucDownloadPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SetTooltips()
        UpdateUI()

        ' These handlers are attached only after the first UpdateUI, so the list has already been
        ' filled once before any event can rebuild it.
        AddHandler tcMod.DownloadManager.DownloadsChanged, AddressOf DownloadsChanged
        AddHandler tcMod.DownloadManager.DownloaderStatusChanged, AddressOf DownloaderStatusChanged

    End Sub

    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        ' The panel's parent is the pop-up panel that shows it.
        Me.Parent.Hide()
    End Sub

    Private Sub pbDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbDownload.Click
        ' Each click opens a new, separate manager window.
        Dim manager As New frmDownloadManager
        manager.Show()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        ' An empty string means the user cleared the box or pressed Cancel, and nothing is added.
        Dim NewURL As String = InputBox("Enter file download URL:", "Add File", "")

        If NewURL <> "" Then

            Dim sfdSaveDialog As New SaveFileDialog
            sfdSaveDialog.CheckPathExists = True
            sfdSaveDialog.Title = "Save file to:"

            Try
                'try to set a few initial values
                Dim strFileType As String = NewURL.Substring(NewURL.LastIndexOf(".") + 1)
                ' For a URL whose last segment is setup.exe, strFileType is "exe" and strFileName
                ' becomes "setup". The title then reads "Save setup.exe as:", and the filter lists
                ' *.exe before All files.
                Dim strFileName As String = NewURL.Substring(NewURL.LastIndexOf("/") + 1)
                ' With no dot in the last segment, LastIndexOf gives -1 and Remove throws, so the
                ' Catch branch picks the generic title and filter.
                strFileName = strFileName.Remove(strFileName.LastIndexOf("."), strFileName.Length - strFileName.LastIndexOf("."))

                With sfdSaveDialog
                    .Title = "Save " + strFileName + "." + strFileType + " as:"
                    .Filter = "*." + strFileType + "|*." + strFileType + "|All files (*.*)|*.*"
                End With

            Catch ex As Exception
                'just show all files...but don't set initial values
                sfdSaveDialog.Title = "Save file as:"
                sfdSaveDialog.Filter = "All files (*.*)|*.*"
            End Try

            sfdSaveDialog.OverwritePrompt = True

            If sfdSaveDialog.ShowDialog = DialogResult.OK Then

                ' The download is only queued after a save path is confirmed. Cancelling the
                ' dialog drops the URL.
                tcMod.DownloadManager.AddDownload(NewURL, sfdSaveDialog.FileName)

            End If

        End If

    End Sub

    Private Sub btnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        If lbDownloads.SelectedItems.Count > 0 Then
            ' The row index is used as the download index. This works because UpdateUI adds rows
            ' in the manager's order, 0 to Count-1.
            tcMod.DownloadManager.PauseDownload(lbDownloads.SelectedIndex)
        End If
    End Sub

    Private Sub btnResume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResume.Click
        If lbDownloads.SelectedItems.Count > 0 Then
            tcMod.DownloadManager.ResumeDownload(lbDownloads.SelectedIndex)
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click

        If lbDownloads.SelectedItems.Count > 0 Then

            ' The confirmation names the download by its URL. Only a Yes answer cancels it.
            If MsgBox("Cancel download of " + tcMod.DownloadManager.GetInfo(lbDownloads.SelectedIndex).URL + "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                tcMod.DownloadManager.CancelDownload(lbDownloads.SelectedIndex)
            End If

        End If

    End Sub

    Private Sub lbDownloads_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbDownloads.SelectedIndexChanged
        If lbDownloads.Items.Count > 0 Then
            If lbDownloads.SelectedItems.Count > 0 Then
                Try
                    ' Any failure here is swallowed, for example a percentage outside the bar's
                    ' range. In that case the bar keeps its previous value.
                    pbSelectedFile.Value = tcMod.DownloadManager.GetInfo(lbDownloads.SelectedIndex).PercentComplete
                Catch ex As Exception
                End Try
            Else
                pbSelectedFile.Value = 0
            End If
        Else
            ' An empty list resets both bars. The total bar is not set anywhere else in this
            ' panel.
            pbSelectedFile.Value = 0
            pbTotal.Value = 0
        End If

    End Sub

    Private Sub SetTooltips()
        ttButtons.SetToolTip(btnAdd, "Add new download")
        ttButtons.SetToolTip(btnRemove, "Cancel selected download")
        ttButtons.SetToolTip(btnPause, "Pause download")
        ttButtons.SetToolTip(btnResume, "Resume download")

    End Sub

    Private Sub UpdateUI()

        Dim selected As Integer = lbDownloads.SelectedIndex
        Dim top As Integer = lbDownloads.TopIndex
        ' No paint while rebuilding: Mono's ListBox would paint a scrolled list's removed rows.
        lbDownloads.BeginUpdate()
        If lbDownloads.Items.Count > 0 Then
            ' Rows are removed from the last one down, so each remaining index stays valid.
            For i As Integer = lbDownloads.Items.Count - 1 To 0 Step -1
                lbDownloads.Items.RemoveAt(i)
            Next
        End If

        If tcMod.DownloadManager.Downloads.Count > 0 Then
            For i As Integer = 0 To tcMod.DownloadManager.Downloads.Count - 1
                lbDownloads.Items.Add(tcMod.DownloadManager.GetInfo(i).URL)
            Next
        End If
        ' The chosen row and the scroll position are kept, so Pause, Resume, Remove and the file bar
        ' still act on that row, and the scroll bar reaches lower rows while a download runs.
        If selected < lbDownloads.Items.Count Then lbDownloads.SelectedIndex = selected
        ' If the rebuilt list is shorter, the old selection and scroll position are dropped rather
        ' than set out of range.
        If top < lbDownloads.Items.Count Then lbDownloads.TopIndex = top
        lbDownloads.EndUpdate()

    End Sub

    Private Sub DownloadsChanged()
        UpdateUI()
    End Sub

    ''' <summary>
    ''' The four status values are not used. Every report just triggers a full rebuild of the list.
    ''' </summary>
    Private Sub DownloaderStatusChanged(ByVal DownloadID As Integer, ByVal PercentComplete As Integer, ByVal BytesTransferred As Integer, ByVal TotalBytes As Integer)
        ' Status comes from the download's thread; the list is rebuilt on the panel's own thread.
        If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf UpdateUI))
    End Sub

End Class
