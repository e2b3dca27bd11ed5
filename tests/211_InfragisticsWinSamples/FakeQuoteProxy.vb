' Answers for the stock quote web service during tests by acting as the process-wide HTTP proxy.
' The constructor starts a loopback listener on a free port, points WebRequest.DefaultWebProxy at
' it and starts a background thread running Serve. Serve handles one connection at a time and
' writes a SOAP reply built from Quote. Dispose stops the listener, which makes the blocked accept
' throw and so ends Serve, and then restores the proxy captured at construction. Instances that
' overlap must therefore be disposed in reverse order of creation.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' An HTTP proxy on this machine that answers every request with a SOAP GetQuote reply holding the
''' quote set in Quote, and counts the requests. WebRequest.DefaultWebProxy points at it while it
''' runs, so the sample's web service requests come here.
''' </summary>
Public NotInheritable Class FakeQuoteProxy
    Implements IDisposable

    ''' <summary>
    ''' Port 0 lets the system pick a free port, which the constructor reads back from LocalEndpoint
    ''' after Start.
    ''' </summary>
    Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 0)
    ''' <summary>
    ''' Field initializers run before the constructor body, so this holds the proxy in force before
    ''' this instance replaced it.
    ''' </summary>
    Private ReadOnly previousProxy As IWebProxy = WebRequest.DefaultWebProxy
    ''' <summary>
    ''' Only the server thread writes this, through Interlocked; tests read it through RequestCount.
    ''' </summary>
    Private requests As Integer

    Public Property Quote As String = QuoteXml("MSFT", "Microsoft Corporation", "25.20", "25.20", "24.90", "1234567")

    Public ReadOnly Property RequestCount As Integer
        Get
            Return requests
        End Get
    End Property

    Public Sub New()
        listener.Start()
        Dim port = DirectCast(listener.LocalEndpoint, IPEndPoint).Port
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
        Dim worker As New Thread(AddressOf Serve) With {.IsBackground = True}
        worker.Start()
    End Sub

    ''' <summary>
    ''' Builds the service's inner quote XML by plain concatenation, so the arguments go in
    ''' unescaped. The open, date and time values are the same in every quote.
    ''' </summary>
    Public Shared Function QuoteXml(symbol As String, name As String, last As String, high As String, low As String, volume As String) As String
        Return "<StockQuotes><Stock><Symbol>" & symbol & "</Symbol><Last>" & last & "</Last><Date>1/2/2026</Date><Time>4:00pm</Time>" &
            "<Open>25.00</Open><High>" & high & "</High><Low>" & low & "</Low><Volume>" & volume & "</Volume><Name>" & name & "</Name></Stock></StockQuotes>"
    End Function

    Private Sub Serve()
        Try
            While True
                Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                    Dim head As New StringBuilder()
                    ' Reads the request head one byte at a time up to the blank line that ends it,
                    ' each byte becoming one character. End of stream stops the loop early.
                    While Not head.ToString().EndsWith(vbCrLf & vbCrLf)
                        Dim b = stream.ReadByte()
                        If b < 0 Then Exit While
                        head.Append(ChrW(b))
                    End While
                    Dim length = 0
                    For Each line In head.ToString().Split({vbCrLf}, StringSplitOptions.None)
                        ' Substring(15) skips the 15 characters of "Content-Length:". Without that
                        ' header, length stays 0 and body becomes an empty array.
                        If line.StartsWith("Content-Length:", StringComparison.OrdinalIgnoreCase) Then length = Integer.Parse(line.Substring(15).Trim())
                    Next
                    Dim body(length - 1) As Byte
                    Dim read = 0
                    ' The body is read to its declared length so the request is consumed before
                    ' the reply; its content is never used.
                    While read < length
                        read += stream.Read(body, read, length - read)
                    End While
                    Interlocked.Increment(requests)
                    ' Quote is XML-escaped because the result element carries the quote XML as
                    ' text. The reply is UTF-8 and its byte count sets Content-Length.
                    Dim reply = Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
                        "<GetQuoteResponse xmlns=""http://www.webserviceX.NET/""><GetQuoteResult>" & Global.System.Security.SecurityElement.Escape(Quote) & "</GetQuoteResult></GetQuoteResponse></soap:Body></soap:Envelope>")
                    ' Connection: close, together with the Using block disposing the client, ends
                    ' each exchange after a single reply.
                    Dim header = Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Type: text/xml; charset=utf-8" & vbCrLf & "Content-Length: " & reply.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                    stream.Write(header, 0, header.Length)
                    stream.Write(reply, 0, reply.Length)
                End Using
            End While
        Catch ex As Exception
            ' The listener was stopped.
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Stop()
        WebRequest.DefaultWebProxy = previousProxy
    End Sub

End Class
