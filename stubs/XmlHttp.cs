// Stand-in for the COM class "Microsoft.XmlHttp" that ModUpdate.Get_Update creates with
// CreateObject: open, setRequestHeader, send and responseText, making the request for real with
// HttpWebRequest (synchronous, as the program asks for).
namespace XmlHttpStub
{
    using System.IO;
    using System.Net;
    using System.Runtime.InteropServices;
    using System.Text;

    [ComVisible(true)]
    [ProgId("Microsoft.XmlHttp")]
    public class XmlHttp
    {
        private HttpWebRequest request;

        public string responseText { get; private set; }

        public void open(string method, string url, bool async)
        {
            request = (HttpWebRequest)WebRequest.Create(url);
            request.Method = method;
        }

        public void setRequestHeader(string name, string value)
        {
            // HttpWebRequest takes these two through properties only.
            if (string.Equals(name, "Content-Type", System.StringComparison.OrdinalIgnoreCase))
                request.ContentType = value;
            else if (string.Equals(name, "User-Agent", System.StringComparison.OrdinalIgnoreCase))
                request.UserAgent = value;
            else
                request.Headers[name] = value;
        }

        public void send(object body)
        {
            if (body != null)
            {
                byte[] data = Encoding.UTF8.GetBytes(body.ToString());
                using (Stream stream = request.GetRequestStream())
                    stream.Write(data, 0, data.Length);
            }
            WebResponse response;
            try
            {
                response = request.GetResponse();
            }
            catch (WebException e) when (e.Response != null)
            {
                // Like the COM class, an HTTP error status still yields its page.
                response = e.Response;
            }
            using (response)
            using (var reader = new StreamReader(response.GetResponseStream()))
                responseText = reader.ReadToEnd();
        }
    }
}
