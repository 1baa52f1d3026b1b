Imports System.IO
Imports System.Net
Imports Microsoft.Win32
Imports TorbeTor

Public Class ToolsTests
    ''' <summary>
    ''' The Run key, used under both the current-user and local-machine hives.
    ''' </summary>
    Private Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    ''' <summary>
    ''' Starts the report stub on a random port from 20000 to 59999, makes it the proxy for every
    ''' web request, and returns the log path through reports.
    ''' </summary>
    Private Shared Function StubServer(ByVal latestVersion As Integer, ByRef reports As String) As StubServer.ReportServer
        reports = TempPath(".log")
        Dim port As Integer = New Random().Next(20000, 60000)
        Dim server As New StubServer.ReportServer(port, reports, latestVersion)
        server.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
        Return server
    End Function

    <Fact()>
    Public Sub StartupProgramsAreAddedAndRemoved()
        ' Both Run keys are created first so the tools form finds them when it opens.
        Registry.CurrentUser.CreateSubKey(RunKey).Close()
        Registry.LocalMachine.CreateSubKey(RunKey).Close()
        Dim tools As New frmSystemTools()
        tools.Show()
        tools.txtSPAddName.Text = "torbetor-test"
        tools.txtSPAddPath.Text = "/usr/bin/true"
        tools.rbSPAddCurrentUser.Checked = True
        ' OK dismisses the message shown after adding.
        Dialogs.Answer(Dialogs.Click("OK"))
        tools.btnSPAdd.PerformClick()
        Assert.Equal("/usr/bin/true", Registry.CurrentUser.OpenSubKey(RunKey).GetValue("torbetor-test"))
        tools.lbProgs.SelectedItem = "torbetor-test"
        Assert.EndsWith(RunKey, tools.lblSPKey.Text, StringComparison.OrdinalIgnoreCase)
        ' Yes confirms the removal and OK dismisses the result message.
        Dialogs.Answer(Dialogs.Click("Yes"), Dialogs.Click("OK"))
        tools.btnSPRemove.PerformClick()
        Assert.Null(Registry.CurrentUser.OpenSubKey(RunKey).GetValue("torbetor-test"))
        Assert.DoesNotContain("torbetor-test", tools.lbProgs.Items.Cast(Of String))
        tools.Close()
    End Sub

    <Fact()>
    Public Sub BugReportIsPostedToTheReportServer()
        Dim reports As String = Nothing
        Dim server As StubServer.ReportServer = StubServer(31, reports)
        Dim main As frmMain = OpenMain()
        Try
            Dim report As New frmBugReport(main)
            report.Show()
            Dialogs.Answer(Dialogs.Click("OK"))
            ' Submitting with empty fields must be refused, so no report reaches the log.
            report.btnSubmit.PerformClick()
            Assert.False(File.Exists(reports))
            report.txtEmail.Text = "someone@example.org"
            report.txtReport.Text = "The back button stays grey."
            ' A server that cannot be reached leaves the report open to be sent again.
            Dim reachable As IWebProxy = WebRequest.DefaultWebProxy
            ' A proxy on port 1 cannot be reached here, so the post fails and the submit button
            ' must stay enabled.
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:1")
            Dialogs.Answer(Dialogs.Click("OK"))
            report.btnSubmit.PerformClick()
            Assert.True(report.btnSubmit.Enabled)
            WebRequest.DefaultWebProxy = reachable
            Dialogs.Answer(Dialogs.Click("OK"))
            report.btnSubmit.PerformClick()
            Dim posted As String = File.ReadAllText(reports)
            Assert.Contains("Email: someone@example.org", posted)
            Assert.Contains("Subject: [TorbeTor] Bug Report", posted)
            Assert.Contains("The back button stays grey.", posted)
        Finally
            main.Close()
            server.Stop()
            WebRequest.DefaultWebProxy = Nothing
        End Try
    End Sub

    <Fact()>
    Public Sub UpdateCheckComparesVersionsAndUpdateCloses()
        Dim reports As String = Nothing
        Dim server As StubServer.ReportServer = StubServer(32, reports)
        Dim main As frmMain = OpenMain()
        Try
            ' The stub reports 32 as the latest version; No declines the update, so the window
            ' stays open.
            Dialogs.Answer(Dialogs.Click("No"))
            main.mnuToolsUpdates.PerformClick()
            Assert.Equal(0, Dialogs.Pending)
            Assert.True(main.Visible)
            ' Yes accepts the update, which closes and disposes the main window.
            Dialogs.Answer(Dialogs.Click("Yes"))
            main.mnuToolsUpdates.PerformClick()
            Assert.True(main.IsDisposed)
        Finally
            server.Stop()
            WebRequest.DefaultWebProxy = Nothing
        End Try
    End Sub

    <Fact()>
    Public Sub HtmlEditorOpensInItsOwnTab()
        Dim main As frmMain = OpenMain()
        main.mnuHTMLEditor.PerformClick()
        Assert.Equal(2, main.tcMain.TabCount)
        ' The editor tab is marked by its Tag and holds an HTMLEditor, so it does not count as a
        ' browser tab.
        Assert.Equal("HTMLEditorTab", main.tcMain.SelectedTab.Tag)
        Assert.IsType(Of HTMLEditor)(main.tcMain.SelectedTab.Controls(0))
        Assert.False(main.BrowserTabSelected())
        main.Close()
    End Sub

    <Fact()>
    Public Sub AboutShowsTheVersionAndInstallPath()
        Dim main As frmMain = OpenMain()
        Dim version As String = Nothing, installPath As String = Nothing
        Dim shown As New List(Of Boolean)
        Dialogs.Answer(Sub(f)
                           Dim about As frmAbout = CType(f, frmAbout)
                           version = about.lblVersion.Text
                           installPath = about.lblInstallPath.Text
                           ' Mono draws a label's text only where the label is higher than its font's line.
                           For Each label As Label In {about.lblTorbeTor, about.lblVersion, about.lblInstallPath}
                               ' A label counts as shown when it is taller than its font's line
                               ' and lies inside the dialog's client area.
                               shown.Add(label.Height > label.Font.Height AndAlso label.Bottom <= about.ClientSize.Height)
                           Next
                           about.btnOK.PerformClick()
                       End Sub)
        main.mnuHelpAbout.PerformClick()
        Assert.Equal("Version 0.3.3", version)
        ' The install path shown is the application's startup folder.
        Assert.Equal(Application.StartupPath, installPath)
        Assert.Equal({True, True, True}, shown)
        main.Close()
    End Sub
End Class
