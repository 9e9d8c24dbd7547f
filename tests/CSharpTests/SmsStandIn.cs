using System.Linq;
using System.Net;
using System.Text;
using System.Xml.Linq;

namespace CSharpTests
{
    /// <summary>Starts the SMS web-service stand-in (stubs/SmsService) in this process, once, on the
    /// port of App.config's endpoint; if another process already serves that port, uses that one.</summary>
    public static class SmsStandIn
    {
        static SmsStandIn()
        {
            try { SmsService.Program.Start(8731); } catch (HttpListenerException) { } catch (System.Net.Sockets.SocketException) { }
        }

        /// <summary>Sends a request of the stand-in's own (AddAccount, AddReceivedMessage); returns its result.</summary>
        public static string Post(string body)
        {
            var wc = new WebClient { Encoding = Encoding.UTF8 };
            wc.Headers[HttpRequestHeader.ContentType] = "text/xml; charset=utf-8";
            string answer = wc.UploadString("http://127.0.0.1:8731/", "<s:Envelope xmlns:s=\"http://schemas.xmlsoap.org/soap/envelope/\"><s:Body>" + body + "</s:Body></s:Envelope>");
            return XDocument.Parse(answer).Root.Elements().Elements().Elements().First().Value;
        }
    }
}
