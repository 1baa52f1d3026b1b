Imports System.IO
Imports System.Net

''' <summary>
''' A web server on this machine for the tests: it answers each path with the bytes given for it,
''' honours Range requests, and serves as the proxy for every other host while it runs.
''' </summary>
Public Class PageServer
    Implements IDisposable
    Public ReadOnly Pages As New Dictionary(Of String, Byte())
    Public ReadOnly Requests As New List(Of String)
    Public ReadOnly Port As Integer
    ''' <summary>Milliseconds before each 4 KB of a body; 0 sends it without waiting.</summary>
    Public Delay As Integer
    ''' <summary>Sends bodies without their length, as a server that streams them does.</summary>
    Public NoLength As Boolean
    Private ReadOnly listener As New HttpListener
    Private ReadOnly oldProxy As IWebProxy = WebRequest.DefaultWebProxy

    Public Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        listener.Prefixes.Add("http://*:" & Port & "/")
        listener.Start()
        listener.BeginGetContext(AddressOf Answer, Nothing)
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & Port)
    End Sub

    Public ReadOnly Property Url(ByVal path As String) As String
        Get
            Return "http://127.0.0.1:" & Port & path
        End Get
    End Property

    Public Sub Add(ByVal path As String, ByVal text As String)
        Pages(path) = System.Text.Encoding.UTF8.GetBytes(text)
    End Sub

    Private Sub Answer(ByVal result As IAsyncResult)
        Dim context As HttpListenerContext
        Try
            context = listener.EndGetContext(result)
            listener.BeginGetContext(AddressOf Answer, Nothing)
        Catch ex As Exception
            Exit Sub
        End Try
        Dim range As String = context.Request.Headers("Range")
        SyncLock Requests
            Requests.Add(context.Request.Url.PathAndQuery & If(range Is Nothing, "", " " & range))
        End SyncLock
        Dim body() As Byte = Nothing
        If Not Pages.TryGetValue(context.Request.Url.AbsolutePath, body) Then
            context.Response.StatusCode = 404
            context.Response.Close()
            Exit Sub
        End If
        If range IsNot Nothing Then
            Dim first As Integer = CInt(range.Split("="c)(1).Split("-"c)(0))
            body = body.Skip(first).ToArray()
            context.Response.StatusCode = 206
        End If
        If NoLength Then context.Response.SendChunked = True Else context.Response.ContentLength64 = body.Length
        Try
            For start As Integer = 0 To body.Length - 1 Step 4096
                Threading.Thread.Sleep(Delay)
                context.Response.OutputStream.Write(body, start, Math.Min(4096, body.Length - start))
            Next
            context.Response.Close()
        Catch ex As Exception
            ' The client closed the connection: a paused download.
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WebRequest.DefaultWebProxy = oldProxy
        listener.Close()
    End Sub
End Class
