' Stand-in for the web the program talks to: the vendor's server (url database, ad page, stats api), the domain
' it checks and the sites its urls point to, none of which can be had here. It answers as an HTTP proxy on the
' port given on its command line; start the program with http_proxy=http://127.0.0.1:PORT and all its requests
' come here. A host that has a folder under stubs/www/ is served the file at the request's path there, or, where
' there is none, a 200 whose body names the path; a host with no folder gets 502, as a proxy gives for a host it
' cannot reach. Each request is printed as its method and whole url, one line each.
Imports System.IO
Imports System.Net
Imports System.Text

Module WebStandIn

    Sub Main(ByVal args As String())
        Dim www = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "www"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & args(0) & "/")
        listener.Start()
        While True
            Answer(listener.GetContext(), www)
        End While
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal www As String)
        Dim url = context.Request.Url
        Console.WriteLine(context.Request.HttpMethod & " " & context.Request.RawUrl)
        Dim folder = Path.Combine(www, url.Host)
        Dim body As Byte()
        If Not Directory.Exists(folder) Then
            context.Response.StatusCode = 502
            body = Encoding.UTF8.GetBytes(url.Host & " can't be reached")
        ElseIf File.Exists(Path.Combine(folder, url.AbsolutePath.TrimStart("/"c))) Then
            body = File.ReadAllBytes(Path.Combine(folder, url.AbsolutePath.TrimStart("/"c)))
        Else
            body = Encoding.UTF8.GetBytes("This is " & url.AbsolutePath & " on " & url.Host)
        End If
        context.Response.ContentLength64 = body.Length
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub
End Module
