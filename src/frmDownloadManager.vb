' A Windows Forms download manager. The user builds a list of URLs in a list box (adding, editing,
' removing, importing from or saving to a text file) and picks a destination folder, then starts a
' batch download on a thread-pool thread. The worker gets a DownloadInstructions copy of the list
' and folder rather than reading controls. Every UI change from the worker goes back through
' Invoke using the delegates bound to the GUI updating methods. A ManualResetEvent, made fresh for
' each batch, is shared with the downloader so the Cancel button can signal it.
Imports System.Threading
Imports System.IO

Public Class frmDownloadManager
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' These delegate shapes match the GUI updating methods, so Invoke can call them with their
    ''' arguments packed into an Object array.
    ''' </summary>
    Public Delegate Sub StringDelegate(ByVal value As String)
    Public Delegate Sub IntDelegate(ByVal value As Integer)
    Public Delegate Sub BoolsDelegate(ByVal value1 As Boolean, ByVal value2 As Boolean)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The field is typed WaitHandle and is passed that way to the downloaders, while
    ''' btnCancel_Click casts it back to ManualResetEvent to set it.
    ''' </summary>
    Private cancelEvent As WaitHandle
    Private fileNameChanger As StringDelegate = AddressOf ChangeFileName
    Private statusChanger As StringDelegate = AddressOf ChangeStatus
    Private singlePercentChanger As IntDelegate = AddressOf ChangeSinglePercent
    Private totalPercentChanger As IntDelegate = AddressOf ChangeTotalPercent
    Private activeStateChanger As BoolsDelegate = AddressOf ChangeActiveState

    Private Sub frmDownloadManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts in the idle state: the list controls and control box are enabled, and Cancel is
        ' disabled because active is False.
        Invoke(activeStateChanger, New Object() {False, True})
    End Sub


    Private Sub btnAddURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddURL.Click
        Dim input As New Download.InputBox(Me)
        If input.ShowDialog("Enter the URL you wish to add.", "Add File") = Windows.Forms.DialogResult.OK Then
            lbDownloads.Items.Add(input.Value)
        End If
    End Sub


    Private Sub btnEditURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditURL.Click
        ' With no URL chosen there is nothing to edit.
        If lbDownloads.SelectedIndex = -1 Then Exit Sub
        Dim input As New Download.InputBox(Me)
        ' The current URL is passed in as the value to edit.
        If input.ShowDialog("Enter the new value for this URL.", "Edit File", CStr(lbDownloads.SelectedItem), False) = Windows.Forms.DialogResult.OK Then
            'The index will be lost when the item is removed, save it.
            Dim index As Integer = lbDownloads.SelectedIndex
            ' Removing and then inserting at the saved index keeps the edited URL in place, so
            ' editing item 2 of 5 leaves it at index 2.
            lbDownloads.Items.RemoveAt(index)
            lbDownloads.Items.Insert(index, input.Value)
        End If
    End Sub


    Private Sub btnRemoveURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveURL.Click
        If MsgBox(String.Format("Are you sure you wish to remove" & vbLf & "{0}?", lbDownloads.SelectedItem), _
                  MsgBoxStyle.YesNo, "Verify Removal") = MsgBoxResult.Yes Then
            lbDownloads.Items.Remove(lbDownloads.SelectedItem)
        End If
    End Sub


    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        cancelEvent = New ManualResetEvent(False)
        ' The upper bound is Count - 1, so an empty list gives a zero-length array rather than
        ' failing.
        Dim urls(lbDownloads.Items.Count - 1) As String
        lbDownloads.Items.CopyTo(urls, 0)
        Dim data As DownloadInstructions = New DownloadInstructions(urls, txtDestDir.Text)
        ' The handler returns at once and the UI stays responsive while BatchDownload runs on a
        ' pool thread.
        ThreadPool.QueueUserWorkItem(AddressOf BatchDownload, data)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel is enabled only while a batch download is active, so by then btnDownload_Click
        ' has already created this event.
        CType(cancelEvent, ManualResetEvent).Set()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim dialog As New FolderBrowserDialog()
        dialog.Description = "Download files to:"
        dialog.ShowNewFolderButton = True
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtDestDir.Text = dialog.SelectedPath
        End If
    End Sub


    Private Sub btnImportURLs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportURLs.Click
        Dim open As New OpenFileDialog
        open.DefaultExt = "txt"
        open.Filter = "Text Files (*.txt)|*.txt"
        open.Title = "Choose the URL file you wish to import..."
        If open.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' If the items from the new file need to be appended, the Insert method could come in handy.
            lbDownloads.Items.Clear()
            lbDownloads.Items.AddRange(Download.TextFile.ReadFile(open.FileName))
        End If
    End Sub


    Private Sub btnSaveURLs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveURLs.Click
        Dim save As New SaveFileDialog
        save.DefaultExt = "txt"
        save.Filter = "Text Files (*.txt)|*.txt"
        save.Title = "Save URL file as..."
        If save.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim urls(lbDownloads.Items.Count - 1) As String
            lbDownloads.Items.CopyTo(urls, 0)
            Download.TextFile.WriteFile(urls, save.FileName)
        End If
    End Sub

#Region "Downloader Threads"
    'Do a single download on a background thread
    Private Sub SingleDownload(ByVal data As Object)
        ' Active with singleFile True disables the editing controls and also keeps Cancel
        ' disabled.
        Invoke(activeStateChanger, New Object() {True, True})

        Try
            Dim instructions As DownloadInstructions = data
            Invoke(fileNameChanger, New Object() {Path.GetFileName(instructions.DestinationPublic)})
            Using dl As New Download.FileDownloader()
                AddHandler dl.ProgressChanged, AddressOf SingleProgressChanged
                AddHandler dl.StateChanged, AddressOf StateChanged
                ' Only the first URL is used, saved under the destination path shown in the file
                ' name label.
                dl.Download(instructions.URLsPublic(0), instructions.DestinationPublic, cancelEvent)
            End Using
        Catch ex As Exception
            'We are running on a background thread, we need to make sure we catch ALL exceptions,
            'unhandled ones will crash the program.
            ShowErrorMessage(ex)
        End Try

        ' This runs after the Using block has disposed the downloader, whether the download
        ' succeeded or an error was caught, so the form always returns to idle.
        Invoke(activeStateChanger, New Object() {False, True})
    End Sub


    'Do a batch download on a background thread
    Private Sub BatchDownload(ByVal data As Object)
        ' With active True and singleFile False, Cancel is the only button left enabled, and the
        ' control box is hidden.
        Invoke(activeStateChanger, New Object() {True, False})
        Try
            Dim instructions As DownloadInstructions = data
            Using bDL As New Download.BatchDownloader()
                AddHandler bDL.CurrentProgressChanged, AddressOf SingleProgressChanged
                AddHandler bDL.StateChanged, AddressOf StateChanged
                AddHandler bDL.FileChanged, AddressOf bDL_FileChanged
                AddHandler bDL.TotalProgressChanged, AddressOf bDL_TotalProgressChanged
                bDL.Download(instructions.URLsPublic, instructions.DestinationPublic, cancelEvent)
            End Using
        Catch ex As Exception
            'We are running on a background thread, we need to make sure we catch ALL exceptions,
            'unhandled ones will crash the program.
            ShowErrorMessage(ex)
        End Try
        ' Restores the idle state, which disables Cancel and re-enables the list controls.
        Invoke(activeStateChanger, New Object() {False, False})
    End Sub
#End Region

#Region "Progress Changes"
    Private Sub SingleProgressChanged(ByVal sender As Object, ByVal e As Download.DownloadEventArgs)
        ' Downloader events are raised on the worker thread. Invoke runs the update on the UI
        ' thread and blocks the worker until it finishes.
        Invoke(singlePercentChanger, New Object() {e.PercentDone})
    End Sub

    Private Sub StateChanged(ByVal sender As Object, ByVal e As Download.DownloadEventArgs)
        Invoke(statusChanger, New Object() {e.DownloadState})
    End Sub

    Private Sub bDL_FileChanged(ByVal sender As Object, ByVal e As Download.DownloadEventArgs)
        ' For FileChanged the downloader puts the new file name in DownloadState, so the same
        ' label as in SingleDownload is updated.
        Invoke(fileNameChanger, New Object() {e.DownloadState})
    End Sub

    Private Sub bDL_TotalProgressChanged(ByVal sender As Object, ByVal e As Download.DownloadEventArgs)
        Invoke(totalPercentChanger, New Object() {e.PercentDone})
    End Sub

#End Region

#Region "GUI Updating Methods"
    Private Sub ChangeFileName(ByVal fileName As String)
        lblFileName.Text = fileName
    End Sub

    Private Sub ChangeStatus(ByVal status As String)
        lblStatus.Text = String.Format("Status: {0}", status)
    End Sub

    Private Sub ChangeSinglePercent(ByVal percent As Integer)
        lblCurrentProgress.Text = String.Format("{0}%", percent)
        ' The percent must fall within the progress bar's Minimum to Maximum range, or setting
        ' Value throws.
        pbCurrent.Value = percent
    End Sub

    Private Sub ChangeTotalPercent(ByVal percent As Integer)
        lblTotalProgress.Text = String.Format("{0}% Complete", percent)
        pbTotal.Value = percent
    End Sub

    ''' <summary>
    ''' Cancel is enabled only when active is True and singleFile is False. Every other combination
    ''' leaves it disabled.
    ''' </summary>
    Private Sub ChangeActiveState(ByVal active As Boolean, ByVal singleFile As Boolean)
        For Each ctl As Control In New Control() {btnAddURL, btnEditURL, btnRemoveURL, btnImportURLs, btnSaveURLs, btnBrowse, btnDownload}
            ctl.Enabled = Not (active)
        Next
        Me.ControlBox = Not (active)
        btnCancel.Enabled = (Not singleFile And active)
    End Sub
#End Region

    ''' <summary>
    ''' This is called from the worker's catch blocks. It touches no form controls, so it is not
    ''' routed through Invoke.
    ''' </summary>
    Private Shared Sub ShowErrorMessage(ByVal ex As Exception)
        MsgBox(String.Format("An exception of type: {0} has occurred." & vbLf & "Message: {1}", ex.GetType(), ex.Message), MsgBoxStyle.OkOnly, "Error")
    End Sub

    ' When making a background thread, copy ALL variables from GUI thread, and do not read any
    Private Class DownloadInstructions
        Private urls() As String
        Private destination As String

        Public Sub New(ByVal urls() As String, ByVal destination As String)
            ' The constructor keeps the array it is given. btnDownload_Click passes a freshly
            ' copied array, so later list box edits do not reach it.
            Me.urls = urls
            Me.destination = destination
        End Sub

        Public ReadOnly Property URLsPublic() As String()
            Get
                ' Each read returns a new copy of the array, so a caller changing the returned
                ' array cannot alter the stored URL list.
                Return CType(urls.Clone(), String())
            End Get
        End Property

        Public ReadOnly Property DestinationPublic() As String
            Get
                Return destination
            End Get
        End Property
    End Class

End Class
