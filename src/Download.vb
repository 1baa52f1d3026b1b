Imports System.IO
Imports System.Net
Imports System.Threading

''' <summary>
''' The batch download manager's parts: a prompt for an address, address lists kept as text files,
''' and downloaders that report progress through DownloadEventArgs.
''' </summary>
Namespace Download

    ''' <summary>
    ''' Every event raised by FileDownloader and BatchDownloader carries one of these. For
    ''' FileChanged the percent is always 0 and the state holds the file name.
    ''' </summary>
    Public Class DownloadEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' The state events before data arrives send 0, completion sends 100, and progress in
        ''' between is done * 100 \ total.
        ''' </summary>
        Public ReadOnly PercentDone As Integer
        ''' <summary>A state such as "Downloading", or for FileChanged the file's name.</summary>
        Public ReadOnly DownloadState As String

        Public Sub New(ByVal percentDone As Integer, ByVal downloadState As String)
            Me.PercentDone = percentDone
            Me.DownloadState = downloadState
        End Sub
    End Class

    ''' <summary>
    ''' This is a modal prompt built in code. The ShowDialog overload fills in the prompt, title and
    ''' default text each time, so one instance can be reused. Read Value after the dialog closes.
    ''' </summary>
    Public Class InputBox
        Inherits Form
        Private ReadOnly lblPrompt As New Label
        Private ReadOnly txtValue As New TextBox

        Public Sub New(ByVal owner As Form)
            Me.Owner = owner
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            MinimizeBox = False
            MaximizeBox = False
            ClientSize = New Size(360, 96)
            lblPrompt.SetBounds(8, 8, 344, 20)
            txtValue.SetBounds(8, 32, 344, 20)
            Dim btnOK As New Button
            btnOK.Text = "OK"
            ' Setting DialogResult on a button closes the modal form with that result, so no click
            ' handlers are needed. AcceptButton and CancelButton map Enter and Escape to these
            ' buttons.
            btnOK.DialogResult = DialogResult.OK
            btnOK.SetBounds(196, 64, 75, 23)
            Dim btnCancel As New Button
            btnCancel.Text = "Cancel"
            btnCancel.DialogResult = DialogResult.Cancel
            btnCancel.SetBounds(277, 64, 75, 23)
            Controls.AddRange(New Control() {lblPrompt, txtValue, btnOK, btnCancel})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        ''' <summary>
        ''' This still returns the typed text after Cancel, so callers must check the returned
        ''' DialogResult first.
        ''' </summary>
        Public ReadOnly Property Value() As String
            Get
                Return txtValue.Text
            End Get
        End Property

        Public Overloads Function ShowDialog(ByVal prompt As String, ByVal title As String, Optional ByVal defaultValue As String = "", Optional ByVal selectText As Boolean = True) As DialogResult
            lblPrompt.Text = prompt
            Text = title
            txtValue.Text = defaultValue
            ' When selectText is False, the caret goes after the default text. For "abc" that is
            ' Select(3, 0), which selects nothing.
            If selectText Then txtValue.SelectAll() Else txtValue.Select(defaultValue.Length, 0)
            ' Owner is an IWin32Window, so this resolves to Form.ShowDialog(owner) rather than
            ' this overload. The window then centres on its owner.
            Return ShowDialog(Owner)
        End Function
    End Class

    Public Class TextFile
        ''' <summary>One address a line; blank lines are left out.</summary>
        Public Shared Function ReadFile(ByVal fileName As String) As String()
            ' Only lines that are empty after trimming are dropped, and kept lines stay untrimmed.
            ' For example {"a", "  ", "b "} gives {"a", "b "}.
            Return Array.FindAll(File.ReadAllLines(fileName), Function(line) line.Trim() <> "")
        End Function

        Public Shared Sub WriteFile(ByVal lines() As String, ByVal fileName As String)
            ' The file is overwritten, with one line per array entry.
            File.WriteAllLines(fileName, lines)
        End Sub
    End Class

    ''' <summary>Downloads one address to a file, stopping when the cancel handle is set.</summary>
    Public Class FileDownloader
        Implements IDisposable

        Public Event ProgressChanged(ByVal sender As Object, ByVal e As DownloadEventArgs)
        Public Event StateChanged(ByVal sender As Object, ByVal e As DownloadEventArgs)

        ''' <summary>Returns False when the download was cancelled; the partial file is deleted.</summary>
        Public Function Download(ByVal url As String, ByVal destination As String, ByVal cancelEvent As WaitHandle) As Boolean
            ' The method blocks until the copy ends, and it raises every event synchronously on
            ' the calling thread. Errors from the request or the file propagate without a state
            ' event.
            RaiseEvent StateChanged(Me, New DownloadEventArgs(0, "Connecting"))
            Using response As WebResponse = WebRequest.Create(url).GetResponse(), input As Stream = response.GetResponseStream()
                ' ContentLength is -1 when the server sends no length. In that case no percentages
                ' are raised while copying, only the final 100.
                Dim total As Long = response.ContentLength
                Dim done As Long = 0
                Dim buffer(8191) As Byte
                Using output As New FileStream(destination, FileMode.Create)
                    RaiseEvent StateChanged(Me, New DownloadEventArgs(0, "Downloading"))
                    Do
                        ' WaitOne(0) polls without blocking before each read. A Nothing handle
                        ' means the download is never cancelled.
                        If cancelEvent IsNot Nothing AndAlso cancelEvent.WaitOne(0) Then
                            ' The stream is closed first because the file cannot be deleted while
                            ' it is still open.
                            output.Close()
                            File.Delete(destination)
                            RaiseEvent StateChanged(Me, New DownloadEventArgs(0, "Cancelled"))
                            Return False
                        End If
                        Dim count As Integer = input.Read(buffer, 0, buffer.Length)
                        If count = 0 Then Exit Do
                        output.Write(buffer, 0, count)
                        done += count
                        ' The sum uses Long arithmetic before CInt. For example, with total 20000
                        ' and done 8192, 819200 \ 20000 gives 40.
                        If total > 0 Then RaiseEvent ProgressChanged(Me, New DownloadEventArgs(CInt(done * 100 \ total), "Downloading"))
                    Loop
                End Using
            End Using
            ' Both events fire after the streams are disposed, so the file is complete on disk
            ' when handlers run.
            RaiseEvent ProgressChanged(Me, New DownloadEventArgs(100, "Completed"))
            RaiseEvent StateChanged(Me, New DownloadEventArgs(100, "Completed"))
            Return True
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Downloads each address in turn into one folder, under the address's file name.</summary>
    Public Class BatchDownloader
        Implements IDisposable

        Public Event FileChanged(ByVal sender As Object, ByVal e As DownloadEventArgs)
        Public Event StateChanged(ByVal sender As Object, ByVal e As DownloadEventArgs)
        Public Event CurrentProgressChanged(ByVal sender As Object, ByVal e As DownloadEventArgs)
        Public Event TotalProgressChanged(ByVal sender As Object, ByVal e As DownloadEventArgs)

        ''' <summary>
        ''' Files are downloaded one after another. The first cancellation ends the batch, and no
        ''' TotalProgressChanged is raised for that file.
        ''' </summary>
        Public Sub Download(ByVal urls() As String, ByVal destinationFolder As String, ByVal cancelEvent As WaitHandle)
            For i As Integer = 0 To urls.Length - 1
                Dim fileName As String = Path.GetFileName(New Uri(urls(i)).LocalPath)
                RaiseEvent FileChanged(Me, New DownloadEventArgs(0, fileName))
                Using fileDownload As New FileDownloader()
                    ' The inner events are re-raised with this batch as sender but the same
                    ' arguments.
                    AddHandler fileDownload.ProgressChanged, Sub(sender, e) RaiseEvent CurrentProgressChanged(Me, e)
                    AddHandler fileDownload.StateChanged, Sub(sender, e) RaiseEvent StateChanged(Me, e)
                    If Not fileDownload.Download(urls(i), Path.Combine(destinationFolder, fileName), cancelEvent) Then Exit Sub
                End Using
                ' Integer division is used here. With 3 addresses, finishing the second gives 200
                ' \ 3 = 66.
                RaiseEvent TotalProgressChanged(Me, New DownloadEventArgs((i + 1) * 100 \ urls.Length, "Downloading"))
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
