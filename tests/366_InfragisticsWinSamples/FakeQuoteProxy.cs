using System;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace Infragistics.Win.Samples.Tests
{
    /// <summary>
    /// An HTTP proxy on this machine that answers every request with a SOAP GetQuote reply holding
    /// Quote, and counts the requests. WebRequest.DefaultWebProxy points at it while it runs, so the
    /// sample's web service requests come here.
    /// </summary>
    public sealed class FakeQuoteProxy : IDisposable
    {
        /// <summary>
        /// Port 0 lets the operating system choose a free port, which the constructor then reads
        /// back from LocalEndpoint.
        /// </summary>
        private readonly TcpListener listener = new TcpListener(IPAddress.Loopback, 0);
        /// <summary>
        /// Field initializers run before the constructor body, so this captures the proxy that was
        /// set before this instance replaced it.
        /// </summary>
        private readonly IWebProxy previousProxy = WebRequest.DefaultWebProxy;
        private int requests;

        public string Quote { get; set; } = QuoteXml("MSFT", "Microsoft Corporation", "25.20", "25.20", "24.90", "1234567");

        public int RequestCount
        {
            get { return this.requests; }
        }

        public FakeQuoteProxy()
        {
            this.listener.Start();
            int port = ((IPEndPoint)this.listener.LocalEndpoint).Port;
            WebRequest.DefaultWebProxy = new WebProxy("http://127.0.0.1:" + port);
            new Thread(this.Serve) { IsBackground = true }.Start();
        }

        public static string QuoteXml(string symbol, string name, string last, string high, string low, string volume)
        {
            return "<StockQuotes><Stock><Symbol>" + symbol + "</Symbol><Last>" + last + "</Last><Date>1/2/2026</Date><Time>4:00pm</Time>" +
                "<Open>25.00</Open><High>" + high + "</High><Low>" + low + "</Low><Volume>" + volume + "</Volume><Name>" + name + "</Name></Stock></StockQuotes>";
        }

        private void Serve()
        {
            try
            {
                while (true)
                {
                    using (TcpClient client = this.listener.AcceptTcpClient())
                    using (NetworkStream stream = client.GetStream())
                    {
                        StringBuilder head = new StringBuilder();
                        // Reads the request line and headers one byte at a time up to the blank
                        // line, so no byte of the body is taken by mistake.
                        while (!head.ToString().EndsWith("\r\n\r\n"))
                        {
                            int b = stream.ReadByte();
                            if (b < 0)
                                break;
                            head.Append((char)b);
                        }
                        int length = 0;
                        foreach (string line in head.ToString().Split(new[] { "\r\n" }, StringSplitOptions.None))
                        {
                            // "Content-Length:" has 15 characters, so Substring(15) leaves the
                            // number, for example " 312" becomes 312 after Trim.
                            if (line.StartsWith("Content-Length:", StringComparison.OrdinalIgnoreCase))
                                length = int.Parse(line.Substring(15).Trim());
                        }
                        byte[] body = new byte[length];
                        int read = 0;
                        // The whole request body is read before replying, so the client's write
                        // completes before the answer arrives.
                        while (read < length)
                            read += stream.Read(body, read, length - read);
                        // Interlocked is used because the test thread reads RequestCount while
                        // this thread updates it.
                        Interlocked.Increment(ref this.requests);
                        // Quote is XML text carried inside GetQuoteResult, so it is escaped and
                        // the client must unescape it before parsing it again.
                        byte[] reply = Encoding.UTF8.GetBytes("<?xml version=\"1.0\" encoding=\"utf-8\"?><soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\"><soap:Body>" +
                            "<GetQuoteResponse xmlns=\"http://www.webserviceX.NET/\"><GetQuoteResult>" + System.Security.SecurityElement.Escape(this.Quote) + "</GetQuoteResult></GetQuoteResponse></soap:Body></soap:Envelope>");
                        // The Content-Length and Connection: close headers let the client know
                        // where the reply ends and stop it from reusing the connection.
                        byte[] header = Encoding.ASCII.GetBytes("HTTP/1.1 200 OK\r\nContent-Type: text/xml; charset=utf-8\r\nContent-Length: " + reply.Length + "\r\nConnection: close\r\n\r\n");
                        stream.Write(header, 0, header.Length);
                        stream.Write(reply, 0, reply.Length);
                    }
                }
            }
            catch (Exception)
            {
                // The listener was stopped.
            }
        }

        public void Dispose()
        {
            this.listener.Stop();
            WebRequest.DefaultWebProxy = this.previousProxy;
        }
    }
}
