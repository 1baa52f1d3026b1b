' Stand-in for the Web Browser ActiveX control's wrapper (AxSHDocVw). There is no COM and no
' renderer here: this plain control loads a page itself (file:// and http:// through WebClient),
' shows the page's text, keeps its own history and raises the browser events that the program
' handles. AxMozillaBrowser shares it.
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions

Namespace Global.AxSHDocVw

    Public Class DWebBrowserEvents2_BeforeNavigate2Event
        ''' <summary>
        ''' uRL is a String here, while the real interop class declares it as Object and also
        ''' carries pDisp, flags, targetFrameName, postData and headers, which this stub leaves out.
        ''' </summary>
        Public uRL As String
        Public cancel As Boolean
    End Class
    ''' <summary>
    ''' The real class carries pDisp and uRL; here it is empty, so a handler must read the address
    ''' from LocationURL.
    ''' </summary>
    Public Class DWebBrowserEvents2_DocumentCompleteEvent
    End Class
    Public Class DWebBrowserEvents2_NewWindow2Event
        Public ppDisp As Object
        Public cancel As Boolean
    End Class
    Public Class DWebBrowserEvents2_ProgressChangeEvent
        Public progress As Integer
        Public progressMax As Integer
    End Class
    Public Class DWebBrowserEvents2_StatusTextChangeEvent
        Public text As String
    End Class
    Public Class DWebBrowserEvents2_TitleChangeEvent
        Public text As String
    End Class
    Public Class DWebBrowserEvents2_CommandStateChangeEvent
        Public command As Integer
        Public enable As Boolean
    End Class
    Public Class DWebBrowserEvents2_SetSecureLockIconEvent
        Public secureLockIcon As Integer
    End Class
    Public Class DWebBrowserEvents2_FileDownloadEvent
        Public cancel As Boolean
    End Class

    Public Class AxWebBrowser
        Inherits BrowserStandIn(Of DWebBrowserEvents2_BeforeNavigate2Event, DWebBrowserEvents2_DocumentCompleteEvent, DWebBrowserEvents2_NewWindow2Event, DWebBrowserEvents2_ProgressChangeEvent, DWebBrowserEvents2_StatusTextChangeEvent, DWebBrowserEvents2_TitleChangeEvent, DWebBrowserEvents2_CommandStateChangeEvent)
        Public Event SetSecureLockIcon(ByVal sender As Object, ByVal e As DWebBrowserEvents2_SetSecureLockIconEvent)

        ' Each page's security: none (0) for http:// and file://, 128-bit (6) for https://.
        Private Sub RaiseSecureLockIcon(ByVal sender As Object, ByVal e As DWebBrowserEvents2_DocumentCompleteEvent) Handles MyBase.DocumentComplete
            Dim lock As New DWebBrowserEvents2_SetSecureLockIconEvent
            If LocationURL.StartsWith("https:", StringComparison.OrdinalIgnoreCase) Then lock.secureLockIcon = 6
            RaiseEvent SetSecureLockIcon(Me, lock)
        End Sub
    End Class

    Public Class BrowserStandIn(Of TBefore As {DWebBrowserEvents2_BeforeNavigate2Event, New}, TComplete As {DWebBrowserEvents2_DocumentCompleteEvent, New}, TNewWindow As {DWebBrowserEvents2_NewWindow2Event, New}, TProgress As {DWebBrowserEvents2_ProgressChangeEvent, New}, TStatus As {DWebBrowserEvents2_StatusTextChangeEvent, New}, TTitle As {DWebBrowserEvents2_TitleChangeEvent, New}, TCommand As {DWebBrowserEvents2_CommandStateChangeEvent, New})
        Inherits Control
        Implements ISupportInitialize

        Public Event BeforeNavigate2(ByVal sender As Object, ByVal e As TBefore)
        Public Event DocumentComplete(ByVal sender As Object, ByVal e As TComplete)
        Public Event NewWindow2(ByVal sender As Object, ByVal e As TNewWindow)
        Public Event ProgressChange(ByVal sender As Object, ByVal e As TProgress)
        Public Event StatusTextChange(ByVal sender As Object, ByVal e As TStatus)
        Public Event TitleChange(ByVal sender As Object, ByVal e As TTitle)
        Public Event CommandStateChange(ByVal sender As Object, ByVal e As TCommand)

        Public OcxState As AxHost.State
        Public ContainingControl As ContainerControl
        Public RegisterAsBrowser As Boolean
        Public Html As String = ""
        Private ReadOnly view As New TextBox
        Private ReadOnly history As New List(Of String)
        Private position As Integer = -1

        Public Sub New()
            view.Multiline = True
            view.ReadOnly = True
            view.ScrollBars = ScrollBars.Both
            view.Dock = DockStyle.Fill
            Controls.Add(view)
        End Sub

        ' Mono's text box shrinks to one line when its handle is made: lay it out again to fill.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            PerformLayout()
        End Sub

        Public ReadOnly Property LocationURL() As String
            Get
                If position < 0 Then Return ""
                Return history(position)
            End Get
        End Property

        Public ReadOnly Property LocationName() As String
            Get
                Dim m As Match = Regex.Match(Html, "<title>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If m.Success Then Return Net.WebUtility.HtmlDecode(m.Groups(1).Value.Trim())
                Return LocationURL
            End Get
        End Property

        Public ReadOnly Property PageText() As String
            Get
                Return view.Text
            End Get
        End Property

        ' The control itself stands for its Application: a NewWindow2 handler hands it in as ppDisp.
        Public ReadOnly Property Application() As Object
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' Unlike the real control, whose Document is the page's HTML document object, this gives
        ''' only a command target, and each read builds a new one.
        ''' </summary>
        Public ReadOnly Property Document() As Object
            Get
                Return New PageCommands(Me)
            End Get
        End Property

        ''' <summary>
        ''' Unlike the real control, which loads asynchronously, this finishes the whole load and
        ''' raises all its events before returning; it takes only the address, not the optional
        ''' flags, frame, post data and headers.
        ''' </summary>
        Public Sub Navigate(ByVal URL As String)
            ' An address without a scheme, such as example.org, is an http:// one.
            If Not Uri.TryCreate(URL, UriKind.Absolute, Nothing) Then URL = "http://" & URL
            Dim before As New TBefore
            before.uRL = URL
            RaiseEvent BeforeNavigate2(Me, before)
            If before.cancel Then Exit Sub
            history.RemoveRange(position + 1, history.Count - position - 1)
            history.Add(URL)
            Load(history.Count - 1)
        End Sub

        Public Sub GoBack()
            If position > 0 Then Load(position - 1)
        End Sub

        Public Sub GoForward()
            If position < history.Count - 1 Then Load(position + 1)
        End Sub

        Public Sub GoHome()
            Navigate("about:blank")
        End Sub

        ''' <summary>
        ''' Only a status message: loads finish inside Navigate, so nothing is ever in progress to
        ''' stop.
        ''' </summary>
        Public Sub [Stop]()
            RaiseStatus("Stopped")
        End Sub

        Public Overrides Sub Refresh()
            If position >= 0 Then Load(position)
        End Sub

        ''' <summary>
        ''' level is ignored, so every refresh reloads in full, whereas the real control uses it to
        ''' choose how completely to reload.
        ''' </summary>
        Public Sub Refresh2(ByVal level As Object)
            Refresh()
        End Sub

        Private Sub Load(ByVal index As Integer)
            position = index
            Dim progress As New TProgress
            progress.progressMax = 100
            RaiseEvent ProgressChange(Me, progress)
            RaiseStatus("Opening " & LocationURL)
            Try
                If LocationURL = "about:blank" Then
                    Html = ""
                ElseIf LocationURL.StartsWith("file:", StringComparison.OrdinalIgnoreCase) Then
                    Html = File.ReadAllText(New Uri(LocationURL).LocalPath)
                Else
                    Html = New Net.WebClient().DownloadString(LocationURL)
                End If
            Catch ex As Exception
                Html = "<html><head><title>Cannot display the page</title></head><body>" & Net.WebUtility.HtmlEncode(ex.Message) & "</body></html>"
            End Try
            Dim text As String = Regex.Replace(Html, "<(script|style|title)[^>]*>.*?</\1>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            text = Regex.Replace(text, "<(br|/p|/h\d|/div|/li|/tr)\b[^>]*>", vbCrLf, RegexOptions.IgnoreCase)
            view.Text = Net.WebUtility.HtmlDecode(Regex.Replace(text, "<[^>]*>", "")).Trim()
            progress = New TProgress
            progress.progress = 100
            progress.progressMax = 100
            RaiseEvent ProgressChange(Me, progress)
            RaiseStatus("Done")
            Dim title As New TTitle
            title.text = LocationName
            RaiseEvent TitleChange(Me, title)
            RaiseCommand(SHDocVw.CommandStateChangeConstants.CSC_NAVIGATEBACK, position > 0)
            RaiseCommand(SHDocVw.CommandStateChangeConstants.CSC_NAVIGATEFORWARD, position < history.Count - 1)
            RaiseEvent DocumentComplete(Me, New TComplete)
            ' The real control raises NewWindow2 when the page's script opens a window and loads
            ' it itself; this stub raises it for each quoted window.open( address in the source,
            ' after loading, and navigates the returned ppDisp itself.
            For Each m As Match In Regex.Matches(Html, "window\.open\(\s*['""]([^'""]+)['""]")
                Dim popup As New TNewWindow
                RaiseEvent NewWindow2(Me, popup)
                If Not popup.cancel AndAlso popup.ppDisp IsNot Nothing Then
                    popup.ppDisp.Navigate(New Uri(New Uri(LocationURL), m.Groups(1).Value).ToString())
                End If
            Next
        End Sub

        Private Sub RaiseStatus(ByVal text As String)
            Dim status As New TStatus
            status.text = text
            RaiseEvent StatusTextChange(Me, status)
        End Sub

        Private Sub RaiseCommand(ByVal command As Integer, ByVal enable As Boolean)
            Dim state As New TCommand
            state.command = command
            state.enable = enable
            RaiseEvent CommandStateChange(Me, state)
        End Sub

        ''' <summary>
        ''' cmdexecopt and pvaIn are ignored, so print and save always show their dialog, even with
        ''' OLECMDEXECOPT_DONTPROMPTUSER, where the real control acts without asking; commands not
        ''' listed here do nothing.
        ''' </summary>
        Public Sub ExecWB(ByVal cmdID As SHDocVw.OLECMDID, ByVal cmdexecopt As SHDocVw.OLECMDEXECOPT, Optional ByRef pvaIn As Object = Nothing, Optional ByRef pvaOut As Object = Nothing)
            Select Case cmdID
                Case SHDocVw.OLECMDID.OLECMDID_SAVEAS
                    Dim save As New SaveFileDialog
                    save.Filter = "Web page (*.htm;*.html)|*.htm;*.html|All files (*.*)|*.*"
                    If save.ShowDialog() = DialogResult.OK Then File.WriteAllText(save.FileName, Html)
                Case SHDocVw.OLECMDID.OLECMDID_PRINT
                    Dim print As New PrintDialog
                    print.Document = PrintedPage()
                    If print.ShowDialog() = DialogResult.OK Then print.Document.Print()
                Case SHDocVw.OLECMDID.OLECMDID_PAGESETUP
                    Dim setup As New PageSetupDialog
                    setup.Document = PrintedPage()
                    setup.ShowDialog()
                Case SHDocVw.OLECMDID.OLECMDID_PRINTPREVIEW
                    Dim preview As New PrintPreviewDialog
                    preview.Document = PrintedPage()
                    preview.ShowDialog()
                Case SHDocVw.OLECMDID.OLECMDID_PROPERTIES
                    MessageBox.Show("Title: " & LocationName & vbNewLine & "Address: " & LocationURL & vbNewLine & "Size: " & Html.Length & " bytes", "Properties")
                Case SHDocVw.OLECMDID.OLECMDID_COPY
                    If view.SelectionLength > 0 Then Clipboard.SetText(view.SelectedText)
                Case SHDocVw.OLECMDID.OLECMDID_SELECTALL
                    view.SelectAll()
            End Select
        End Sub

        Private Function PrintedPage() As Drawing.Printing.PrintDocument
            Dim page As New Drawing.Printing.PrintDocument
            AddHandler page.PrintPage, Sub(sender, e) e.Graphics.DrawString(view.Text, Font, Drawing.Brushes.Black, e.MarginBounds)
            Return page
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' The page's command target: find, view source and the engine's options.
        Private Class PageCommands
            Implements TorbeTor.frmMain.IOleCommandTarget
            Private ReadOnly browser As BrowserStandIn(Of TBefore, TComplete, TNewWindow, TProgress, TStatus, TTitle, TCommand)

            Public Sub New(ByVal owner As BrowserStandIn(Of TBefore, TComplete, TNewWindow, TProgress, TStatus, TTitle, TCommand))
                browser = owner
            End Sub

            ''' <summary>
            ''' Leaves prgCmds as it came, whereas a real command target fills in each command's
            ''' state there.
            ''' </summary>
            Public Sub QueryStatus(ByRef pguidCmdGroup As Guid, ByVal cCmds As UInteger, ByVal prgCmds() As TorbeTor.frmMain.OLECMD, ByRef pCmdText As TorbeTor.frmMain.OLECMDTEXT) Implements TorbeTor.frmMain.IOleCommandTarget.QueryStatus
            End Sub

            ''' <summary>
            ''' pguidCmdGroup is not checked, so these IDs act the same whatever command group is
            ''' passed in.
            ''' </summary>
            Public Sub Exec(ByRef pguidCmdGroup As Guid, ByVal nCmdId As UInteger, ByVal nCmdExecOpt As UInteger, ByRef pvaIn As Object, ByRef pvaOut As Object) Implements TorbeTor.frmMain.IOleCommandTarget.Exec
                Select Case nCmdId
                    Case 1
                        Dim word As String = InputBox("Find what:", "Find")
                        If word <> "" Then
                            If browser.PageText.IndexOf(word, StringComparison.OrdinalIgnoreCase) >= 0 Then
                                MessageBox.Show("""" & word & """ is on this page.", "Find")
                            Else
                                MessageBox.Show("""" & word & """ was not found.", "Find")
                            End If
                        End If
                    Case 2
                        Dim source As New Form
                        Dim box As New TextBox
                        box.Multiline = True
                        box.ScrollBars = ScrollBars.Both
                        box.Dock = DockStyle.Fill
                        box.Text = browser.Html
                        source.Text = "Source of " & browser.LocationURL
                        source.Controls.Add(box)
                        source.Show()
                    ' An empty form with only a title stands for the options dialog; it offers no
                    ' settings.
                    Case 3
                        Dim options As New Form
                        options.Text = "Internet Options"
                        options.ShowDialog()
                End Select
            End Sub
        End Class
    End Class

End Namespace
