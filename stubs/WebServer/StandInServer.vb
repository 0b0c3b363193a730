' Stand-in for Google's translate page (/translate_t) and search page (/cse), which can't be had
' here. It listens on 127.0.0.1 on the port given as its first argument; http_proxy points the
' add-in's fixed www.google.com URLs at it. The "translation" is the received text, HTML-encoded and
' marked with the target language code from langpair: a plain stand-in, no word lists. With no text
' there is nothing to translate, and the page has no short_text element.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class StandInServer
    Private ReadOnly listener As TcpListener

    Public Sub New(ByVal port As Integer)
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim accepting As New Thread(AddressOf Accept) With {.IsBackground = True}
        accepting.Start()
    End Sub

    Private Sub Accept()
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Answer(client.GetStream())
            End Using
        Loop
    End Sub

    Private Shared Sub Answer(ByVal stream As NetworkStream)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        ' A request through a proxy names the whole URL: GET http://www.google.com/cse?q=... HTTP/1.1
        Dim requestLine As String() = reader.ReadLine().Split(" "c)
        Do While reader.ReadLine() <> ""
        Loop
        Dim url As New Uri(New Uri("http://www.google.com"), requestLine(1))
        Dim query As Dictionary(Of String, String) = url.Query.TrimStart("?"c).Split("&"c).Where(Function(p) p.Contains("=")).
            Select(Function(p) p.Split({"="c}, 2)).
            ToDictionary(Function(p) p(0), Function(p) Uri.UnescapeDataString(p(1).Replace("+", " ")))
        Dim status As String = "200 OK"
        Dim body As String
        If url.AbsolutePath = "/translate_t" Then
            Dim text As String = If(query.ContainsKey("text"), query("text"), "")
            Dim language As String = If(query.ContainsKey("langpair"), query("langpair").Split("|"c).Last(), "")
            body = "<div id=""result"">" & If(text = "", "", "<span class=""short_text"">[" & WebUtility.HtmlEncode(language) & "] " & WebUtility.HtmlEncode(text) & "</span>") & "</div>"
        ElseIf url.AbsolutePath = "/cse" AndAlso query.ContainsKey("q") Then
            body = "<h1>Search</h1><p>Results for: <b>" & WebUtility.HtmlEncode(query("q")) & "</b></p>"
        Else
            status = "404 Not Found"
            body = "<h1>Not found</h1>"
        End If
        Dim content As Byte() = Encoding.UTF8.GetBytes("<html><body>" & body & "</body></html>")
        Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: text/html; charset=utf-8" & vbCrLf & "Content-Length: " & content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(content, 0, content.Length)
    End Sub

    Public Shared Sub Main(ByVal args As String())
        Dim server As New StandInServer(Integer.Parse(args(0)))
        Console.WriteLine("Stand-in web server on 127.0.0.1:" & args(0))
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Class
