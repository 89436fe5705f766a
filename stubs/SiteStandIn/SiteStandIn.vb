' Stand-in for the websites that the program reads, which these machines can't reach: an HTTP proxy on
' 127.0.0.1 that answers a request for http://<host>/<path> with the file <folder>/<host>/<path>
' (index.html for a path that ends in /), and with 404 where there is none. Point http_proxy at it.
' Usage: SiteStandIn.exe <folder> <port>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module SiteStandIn
    Sub Main(ByVal args As String())
        Start(args(0), CInt(args(1)))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Listens on 127.0.0.1 at the port, answering in the background.</summary>
    Public Sub Start(ByVal folder As String, ByVal port As Integer)
        Dim oListener As New TcpListener(IPAddress.Loopback, port)
        oListener.Start()
        Dim oThread As New Thread(
            Sub()
                Try
                    Do
                        Dim oClient As TcpClient = oListener.AcceptTcpClient()
                        ThreadPool.QueueUserWorkItem(Sub() Answer(oClient, folder))
                    Loop
                Catch ex As ObjectDisposedException
                    ' The listener is closed as the process ends.
                End Try
            End Sub)
        oThread.IsBackground = True
        oThread.Start()
    End Sub

    Private Sub Answer(ByVal oClient As TcpClient, ByVal folder As String)
        Using oClient
            Dim oStream As NetworkStream = oClient.GetStream()
            Dim oReader As New StreamReader(oStream, Encoding.ASCII)
            Dim sRequest As String = oReader.ReadLine()
            ' The headers end at the first blank line.
            Do Until String.IsNullOrEmpty(oReader.ReadLine())
            Loop
            Dim aBody As Byte() = Nothing
            Try
                Dim oUri As New Uri(sRequest.Split(" "c)(1))
                Dim sFile As String = Path.Combine(folder, oUri.Host & Uri.UnescapeDataString(oUri.AbsolutePath))
                If sFile.EndsWith("/") Then sFile = sFile & "index.html"
                If File.Exists(sFile) Then aBody = File.ReadAllBytes(sFile)
            Catch ex As UriFormatException
            End Try
            Dim sStatus As String = If(aBody Is Nothing, "404 Not Found", "200 OK")
            If aBody Is Nothing Then aBody = Encoding.ASCII.GetBytes(sStatus)
            Dim aHead As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 " & sStatus & vbCrLf & "Content-Type: text/html; charset=utf-8" & vbCrLf &
                                                          "Content-Length: " & aBody.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            oStream.Write(aHead, 0, aHead.Length)
            oStream.Write(aBody, 0, aBody.Length)
        End Using
    End Sub
End Module
