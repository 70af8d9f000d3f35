Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' A small site on 127.0.0.1, also reached as localhost: two pages that link each other, images in
''' .png, .gif and .jpg, one image on the second host name and one broken image link. /slow.html,
''' which no page links, answers after a second with a link to old.html.
''' </summary>
Public NotInheritable Class TestSite
    Implements IDisposable

    Public ReadOnly Port As Integer
    Private ReadOnly _listener As New HttpListener()
    Private ReadOnly _files As New Dictionary(Of String, Byte())

    Public Sub New()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Port = DirectCast(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()

        _files("/index.html") = Encoding.UTF8.GetBytes(
            "<a href=""dir/page2.html"">2</a><img src=""dir/a.png""><img src=""/c.jpg"">" &
            "<img src=""http://localhost:" & Port & "/d.png""><img src=""missing.gif"">")
        _files("/dir/page2.html") = Encoding.UTF8.GetBytes("<a href=""../index.html"">1</a><img src=""b.gif"">")
        _files("/dir/a.png") = MakeImage(40, 30, ImageFormat.Png)
        _files("/dir/b.gif") = MakeImage(200, 150, ImageFormat.Gif)
        _files("/c.jpg") = MakeImage(120, 300, ImageFormat.Jpeg)
        _files("/d.png") = MakeImage(30, 30, ImageFormat.Png)
        _files("/slow.html") = Encoding.UTF8.GetBytes("<a href=""old.html"">old</a>")

        _listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        _listener.Prefixes.Add("http://localhost:" & Port & "/")
        _listener.Start()
        Dim serverThread As New Thread(AddressOf Serve)
        serverThread.IsBackground = True
        serverThread.Start()
    End Sub

    Public ReadOnly Property StartUrl As String
        Get
            Return "http://127.0.0.1:" & Port & "/index.html"
        End Get
    End Property

    Private Shared Function MakeImage(width As Integer, height As Integer, format As ImageFormat) As Byte()
        Using bitmap As New Bitmap(width, height), stream As New MemoryStream()
            bitmap.Save(stream, format)
            Return stream.ToArray()
        End Using
    End Function

    Private Sub Serve()
        Try
            While _listener.IsListening
                Dim context As HttpListenerContext = _listener.GetContext()
                If context.Request.Url.AbsolutePath = "/slow.html" Then Thread.Sleep(1000)
                Dim body As Byte() = Nothing
                If _files.TryGetValue(context.Request.Url.AbsolutePath, body) Then
                    context.Response.OutputStream.Write(body, 0, body.Length)
                Else
                    context.Response.StatusCode = 404
                End If
                context.Response.Close()
            End While
        Catch ex As Exception
            ' The listener was stopped.
        End Try
    End Sub

    ''' <summary>
    ''' Opens the main window as the program does and searches this site through its result
    ''' control, waiting until every image found has loaded or been dropped.
    ''' </summary>
    Public Function Search(hostDepth As Integer, singleDocumentMode As Boolean) As MainForm
        Dim form As New MainForm()
        form.Show()
        form.ImageSearchResultControl.SearchUrl(StartUrl, hostDepth, singleDocumentMode)
        Dim deadline As Date = Date.Now.AddSeconds(20)
        While form.ImageSearchResultControl.ImagesToLoad > 0 AndAlso Date.Now < deadline
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return form
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _listener.Close()
    End Sub
End Class
