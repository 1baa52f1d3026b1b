Imports System.IO
Imports System.Threading
Imports TorbeTor

''' <summary>
''' The tests cover a link handed to the download manager, the downloads panel (add, resume, pause,
''' failure) and the batch manager. Each runs against a local PageServer and compares the files
''' written with the bytes served.
''' </summary>
Public Class DownloadTests
    Private Shared Function Payload(ByVal size As Integer) As Byte()
        Dim data(size - 1) As Byte
        ' Seeding Random with the size gives the same bytes for the same size on every call within
        ' the run, so Payload(1000) twice gives equal arrays. A size of 0 declares data(-1), an
        ' empty array.
        Call New Random(size).NextBytes(data)
        Return data
    End Function

    <Fact()>
    Public Sub ZipLinkIsDownloadedByTheManagerAndThePanelShows()
        Using server As New PageServer()
            server.Pages("/files/archive.zip") = Payload(200000)
            Dim main As frmMain = OpenMain()
            Dim dest As String = TempPath(".zip")
            ' Two modal windows are answered in order: Yes is clicked on the first, then the save
            ' path is entered in the file dialog.
            Dialogs.Answer(Dialogs.Click("Yes"), Dialogs.FileName(dest))
            main.SelectedBrowser().Navigate(server.Url("/files/archive.zip"))
            ' The zip link must not replace the page; the tab stays on about:blank while the
            ' manager fetches the file.
            Assert.Equal("about:blank", main.SelectedBrowser().LocationURL)
            ' The test waits until all 200000 bytes are on disk and the panel's parent is shown.
            WaitFor(Function() File.Exists(dest) AndAlso New FileInfo(dest).Length = 200000 AndAlso main.downloadPanel.Parent.Visible)
            Assert.Equal(server.Pages("/files/archive.zip"), File.ReadAllBytes(dest))
            ' btnHide's handler is private, so it is called by reflection, as the click would call
            ' it.
            Dialogs.Raise(main.downloadPanel, "btnHide_Click", main.downloadPanel.btnHide, EventArgs.Empty)
            Assert.False(main.downloadPanel.Parent.Visible)
            main.Close()
        End Using
    End Sub

    <Fact()>
    Public Sub PanelAddResumesAPartialFileByRange()
        Using server As New PageServer()
            server.Pages("/big.bin") = Payload(100000)
            Dim dest As String = TempPath(".bin")
            ' Only the first 30000 bytes are written beforehand. The panel must then ask for the
            ' rest from byte 30000 onward, which the server logs as "bytes=30000-".
            File.WriteAllBytes(dest, server.Pages("/big.bin").Take(30000).ToArray())
            Dim main As frmMain = OpenMain()
            ' The downloads panel is opened through its private click handler before its Add
            ' button is used.
            Dialogs.Raise(main, "pbDownloads_Click", main.pbDownloads, EventArgs.Empty)
            ' Three answers are given in order: the address typed into the first box, the
            ' destination path, then OK on a third window.
            Dialogs.Answer(Dialogs.Type(server.Url("/big.bin")), Dialogs.FileName(dest), Dialogs.Click("OK"))
            main.downloadPanel.btnAdd.PerformClick()
            WaitFor(Function() New FileInfo(dest).Length = 100000)
            Assert.Equal(server.Pages("/big.bin"), File.ReadAllBytes(dest))
            Assert.Contains("/big.bin bytes=30000-", server.Requests)
            Assert.Contains(server.Url("/big.bin"), main.downloadPanel.lbDownloads.Items.Cast(Of String))
            ' Resuming the finished file asks only for what follows it.
            main.downloadPanel.lbDownloads.SelectedIndex = main.downloadPanel.lbDownloads.Items.Count - 1
            main.downloadPanel.btnResume.PerformClick()
            WaitFor(Function() server.Requests.Contains("/big.bin bytes=100000-"))
            ' The file stays at 100000 bytes, so nothing is appended to a finished file.
            Assert.Equal(100000, New FileInfo(dest).Length)
            main.Close()
        End Using
    End Sub

    <Fact()>
    Public Sub PanelDownloadsLargeFilesAndFilesOfUnknownLength()
        Using server As New PageServer()
            Dim main As frmMain = OpenMain()
            Dialogs.Raise(main, "pbDownloads_Click", main.pbDownloads, EventArgs.Empty)
            For Each size As Integer In {22000000, 100000}
                server.Pages("/file.bin") = Payload(size)
                ' The 22000000-byte file is above 1000000, so it is sent with its length. The
                ' 100000-byte one is sent with NoLength, a download of unknown size.
                server.NoLength = size < 1000000
                Dim dest As String = TempPath(".bin")
                Dialogs.Answer(Dialogs.Type(server.Url("/file.bin")), Dialogs.FileName(dest))
                main.downloadPanel.btnAdd.PerformClick()
                ' The last download added is the one just started. The test expects it to reach
                ' 100 percent even when its length was not announced.
                WaitFor(Function() tcMod.DownloadManager.GetInfo(tcMod.DownloadManager.Downloads.Count - 1).PercentComplete = 100, 60)
                Assert.Equal(size, New FileInfo(dest).Length)
            Next
            main.Close()
        End Using
    End Sub

    <Fact()>
    Public Sub PanelDownloadThatFailsIsWrittenToTheErrorLog()
        Using server As New PageServer()
            Dim main As frmMain = OpenMain()
            ' This is the log length before the test, so only text written after it is searched.
            Dim logged As Integer = tcMod.GetErrorLog().Length
            Dialogs.Raise(main, "pbDownloads_Click", main.pbDownloads, EventArgs.Empty)
            Dialogs.Answer(Dialogs.Type(server.Url("/missing.bin")), Dialogs.FileName(TempPath(".bin")))
            main.downloadPanel.btnAdd.PerformClick()
            WaitFor(Function() tcMod.GetErrorLog().Length > logged)
            ' The request for an address the server lacks must be logged with (404), and the main
            ' window must stay open.
            Assert.Contains("(404)", tcMod.GetErrorLog().Substring(logged))
            Assert.False(main.IsDisposed)
            main.Close()
        End Using
    End Sub

    <Fact()>
    Public Sub PanelPausesTheRunningDownloadChosenBeforeItsStatusEvents()
        Using server As New PageServer()
            server.Pages("/slow.bin") = Payload(200000)
            ' Delay is set so that the download is still running when Pause is clicked.
            server.Delay = 40
            Dim dest As String = TempPath(".bin")
            Dim main As frmMain = OpenMain()
            Dialogs.Raise(main, "pbDownloads_Click", main.pbDownloads, EventArgs.Empty)
            ' Four finished downloads above it make the list scroll to the chosen one.
            For i As Integer = 1 To 4
                Dim done As String = TempPath(".bin")
                server.Pages("/done" & i & ".bin") = Payload(1000)
                Dialogs.Answer(Dialogs.Type(server.Url("/done" & i & ".bin")), Dialogs.FileName(done))
                main.downloadPanel.btnAdd.PerformClick()
                ' Each finished download is waited for before the next is added.
                WaitFor(Function() File.Exists(done) AndAlso New FileInfo(done).Length = 1000)
            Next
            Dialogs.Answer(Dialogs.Type(server.Url("/slow.bin")), Dialogs.FileName(dest))
            main.downloadPanel.btnAdd.PerformClick()
            Dim list As ListBox = main.downloadPanel.lbDownloads
            ' The newest entry, the slow file, is chosen in the list while it is still
            ' downloading.
            list.SelectedIndex = list.Items.Count - 1
            Assert.Equal(server.Url("/slow.bin"), list.SelectedItem)
            WaitFor(Function() File.Exists(dest) AndAlso New FileInfo(dest).Length > 40000)
            main.downloadPanel.btnPause.PerformClick()
            Dim stopped As Long = -1
            ' The pause counts as done once two lengths read 300 ms apart are equal. stopped holds
            ' that length and stays -1 until then.
            WaitFor(Function()
                        Dim length As Long = New FileInfo(dest).Length
                        Thread.Sleep(300)
                        If length = New FileInfo(dest).Length Then stopped = length
                        Return stopped >= 0
                    End Function)
            ' The stopped length must be past the 40000 bytes seen before the pause and short of
            ' the 200000-byte whole.
            Assert.InRange(stopped, 40001, 199999)
            Dim percent As Integer = tcMod.DownloadManager.GetInfo(list.SelectedIndex).PercentComplete
            ' With 200000 bytes, the least stopped length of 40001 is 20.0005 percent, which gives
            ' 20, hence the lower bound. The chosen file's bar must show the same percent that the
            ' manager reports.
            Assert.InRange(percent, 20, 99)
            Assert.Equal(percent, main.downloadPanel.pbSelectedFile.Value)
            Assert.False(main.IsDisposed)
            main.Close()
        End Using
    End Sub

    <Fact()>
    Public Sub BatchManagerDownloadsEachAddressIntoTheFolder()
        Using server As New PageServer()
            server.Pages("/a.txt") = Payload(5000)
            server.Pages("/b.txt") = Payload(7000)
            Dim main As frmMain = OpenMain()
            ' The batch manager is opened from the panel's private handler and found as the last
            ' open frmDownloadManager.
            Dialogs.Raise(main.downloadPanel, "pbDownload_Click", main.downloadPanel.pbDownload, EventArgs.Empty)
            Dim manager As frmDownloadManager = Application.OpenForms.OfType(Of frmDownloadManager)().Last()
            Dialogs.Answer(Dialogs.Type(server.Url("/a.txt")))
            manager.btnAddURL.PerformClick()
            ' Edit with no address chosen changes nothing.
            manager.lbDownloads.SelectedIndex = -1
            Dialogs.Answer(Dialogs.Type(server.Url("/b.txt")))
            manager.btnEditURL.PerformClick()
            Assert.Equal({server.Url("/a.txt")}, manager.lbDownloads.Items.Cast(Of String))
            manager.lbDownloads.Items.Add(server.Url("/b.txt"))
            Dim list As String = TempPath(".txt")
            ' Answer first clears the queue, so the /b.txt answer that Edit left unused cannot
            ' reach this save dialog.
            Dialogs.Answer(Dialogs.FileName(list))
            manager.btnSaveURLs.PerformClick()
            manager.lbDownloads.Items.Clear()
            Dialogs.Answer(Dialogs.FileName(list))
            ' The list was saved to a file and then cleared, so the import must restore both
            ' addresses.
            manager.btnImportURLs.PerformClick()
            Assert.Equal(2, manager.lbDownloads.Items.Count)
            Dim folder As String = Directory.CreateDirectory(TempPath("")).FullName
            manager.txtDestDir.Text = folder
            manager.btnDownload.PerformClick()
            ' The batch counts as done when Download is enabled again and the total bar reaches
            ' 100.
            WaitFor(Function() manager.btnDownload.Enabled AndAlso manager.pbTotal.Value = 100)
            ' Each file is expected in the chosen folder under its address's last part; b.txt is
            ' checked by content.
            Assert.Equal(server.Pages("/b.txt"), File.ReadAllBytes(Path.Combine(folder, "b.txt")))
            Assert.Equal("Status: Completed", manager.lblStatus.Text)
            manager.Close()
            main.Close()
        End Using
    End Sub

    <Fact()>
    Public Sub CancelledBatchStopsBeforeTheNextFile()
        Using server As New PageServer()
            server.Pages("/a.txt") = Payload(5000)
            Dim folder As String = Directory.CreateDirectory(TempPath("")).FullName
            Dim states As New List(Of String)
            ' Download is called directly and the assertions run only after it returns and the
            ' downloader is disposed.
            Using batch As New Download.BatchDownloader()
                AddHandler batch.StateChanged, Sub(sender, e) states.Add(e.DownloadState)
                ' The event passed in is already set. The test expects this to cancel the batch
                ' before any file is written, with Cancelled as the last state reported.
                batch.Download(New String() {server.Url("/a.txt"), server.Url("/a.txt")}, folder, New ManualResetEvent(True))
            End Using
            Assert.Equal("Cancelled", states.Last())
            Assert.Empty(Directory.GetFiles(folder))
        End Using
    End Sub
End Class
