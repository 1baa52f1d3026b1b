' Stand-in for the bug-report and update servers that TorbeTor posts to and asks: an HttpListener on
' this machine. TorbeTor reaches it through http_proxy, so the server's fixed host names arrive
' here. A POST is a bug report: its email, subject and message are appended to the report file. A
' GET with "program=" is an update check: it answers the latest version number given at start.
Imports System.IO
Imports System.Net
Imports System.Web

Public Class ReportServer
    Private ReadOnly listener As New HttpListener
    Private ReadOnly reportFile As String
    Private ReadOnly latestVersion As Integer

    Public Sub New(ByVal port As Integer, ByVal reportFile As String, ByVal latestVersion As Integer)
        Me.reportFile = reportFile
        Me.latestVersion = latestVersion
        listener.Prefixes.Add("http://*:" & port & "/")
    End Sub

    Public Sub Start()
        listener.Start()
        listener.BeginGetContext(AddressOf Answer, Nothing)
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Answer(ByVal result As IAsyncResult)
        Dim context As HttpListenerContext
        Try
            context = listener.EndGetContext(result)
            listener.BeginGetContext(AddressOf Answer, Nothing)
        Catch ex As Exception
            Exit Sub
        End Try
        Dim reply As String = "OK"
        If context.Request.HttpMethod = "POST" Then
            Dim form As Specialized.NameValueCollection = HttpUtility.ParseQueryString(New StreamReader(context.Request.InputStream).ReadToEnd())
            SyncLock Me
                File.AppendAllText(reportFile, "Email: " & form("email") & vbLf & "Subject: " & form("subject") & vbLf & form("message") & vbLf & "----" & vbLf)
            End SyncLock
        ElseIf context.Request.QueryString("program") IsNot Nothing Then
            reply = latestVersion.ToString()
        End If
        Dim body() As Byte = Text.Encoding.UTF8.GetBytes(reply)
        context.Response.StatusCode = 200
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub
End Class

Module Program
    ''' <summary>StubServer.exe PORT REPORT-FILE LATEST-VERSION</summary>
    Sub Main(ByVal args() As String)
        Dim server As New ReportServer(CInt(args(0)), args(1), CInt(args(2)))
        server.Start()
        Console.WriteLine("Stub server on 127.0.0.1:" & args(0) & ", reports to " & Path.GetFullPath(args(1)) & ", latest version " & args(2))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
