' Stand-in for the journals' feed sites, which cannot be reached from here: a small HTTP proxy on
' this machine. DocTray reaches it as its http_proxy; it answers http://HOST/PATH with the file
' FOLDER/HOST/PATH as that file is at the moment of the request, or 404 when there is none.
' Usage: mono FeedServer.exe FOLDER PORT
Imports System.IO
Imports System.Net

Public Module FeedServer

    Public Sub Main(ByVal args() As String)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://*:" & args(1) & "/")
        listener.Start()
        Console.WriteLine("FeedServer: " & args(0) & " on port " & args(1))
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            ' A proxy request names the whole address.
            Dim address As New Uri(context.Request.Url, context.Request.RawUrl)
            Dim feed As String = Path.Combine(args(0), address.Host, address.AbsolutePath.TrimStart("/"c))
            If File.Exists(feed) Then
                Dim body As Byte() = File.ReadAllBytes(feed)
                context.Response.ContentType = "text/xml"
                context.Response.OutputStream.Write(body, 0, body.Length)
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub

End Module
