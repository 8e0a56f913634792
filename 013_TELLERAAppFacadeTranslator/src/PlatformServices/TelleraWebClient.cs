/*
 * WebClient subclass that configures each request it creates. Every request gets gzip and deflate
 * decompression, keep-alive, a cookie container, a fixed user agent and an optional connection
 * group. It also gets the system proxy with default network credentials, and default credentials
 * for the request itself. The timeout is copied into each request when that request is created, so
 * changes apply only to later requests.
 */
using System;
using System.Net;

namespace TELLERA.AppFacadeTranslator.PlatformServices
{
	public class TelleraWebClient : WebClient
    {
        private CookieContainer _cookieContainer;
	    private string _connectionGroup;
	    private string _userAgent = "TELLERA For Outlook";
	    /// <summary>
	    /// Default request timeout in milliseconds; 120000 is two minutes.
	    /// </summary>
	    private int _timeOut = 120000;
	    static TelleraWebClient()
	    {
	        // Runs once per process and turns off Expect: 100-continue for ServicePoints created
	        // afterwards, not just for this client's requests.
	        ServicePointManager.Expect100Continue = false;
	    }

	    
        private static IWebProxy _proxy;

	    public int Timeout
	    {
	        get { return _timeOut; }
            set { _timeOut = value; }
	    }

		/// <summary>
		/// With this constructor the connection group stays null, so requests use the default
		/// group.
		/// </summary>
		public TelleraWebClient()
        {
            this._cookieContainer = new CookieContainer();
        }

        public TelleraWebClient(CookieContainer container, string connectionGroup)
        {
            // A container passed in may be shared by several clients, which then send and receive
            // the same cookies.
            _cookieContainer = container;
            _connectionGroup = connectionGroup;
        }

		public TelleraWebClient(int timeout, CookieContainer container, string connectionGroup) : this(container, connectionGroup)
        {
	        Timeout = timeout;
        }

        protected override WebRequest GetWebRequest(Uri address)
        {
            var request = (HttpWebRequest)base.GetWebRequest(address);
            if (request != null)
            {
                request.Headers[HttpRequestHeader.AcceptEncoding] = "deflate, gzip";
                request.AutomaticDecompression = DecompressionMethods.GZip | DecompressionMethods.Deflate;
                request.Timeout = Timeout;
                request.KeepAlive = true;
                request.CookieContainer = _cookieContainer;
                request.UserAgent = _userAgent;
                if (!string.IsNullOrEmpty(_connectionGroup))
                    request.ConnectionGroupName = _connectionGroup;
                request.Proxy = GetWebProxy();
                request.UseDefaultCredentials = true;
            }

            return request;
        }

        private IWebProxy GetWebProxy()
        {
            // Fetches the system proxy on every request and stores it in a static field shared by
            // all instances.
            _proxy = WebRequest.GetSystemWebProxy();
            _proxy.Credentials = CredentialCache.DefaultNetworkCredentials;
            return _proxy;
        }

        public static void CloseConnectionGroup(string url, string connectionGroup)
	    {
	        // Does nothing when either argument is null or empty; otherwise it drops the pooled
	        // connections of that group for the address's ServicePoint.
	        if (!string.IsNullOrEmpty(connectionGroup) && !string.IsNullOrEmpty(url))
	        {
	            var servicePoint = ServicePointManager.FindServicePoint(new Uri(url, UriKind.RelativeOrAbsolute));
	            servicePoint.CloseConnectionGroup(connectionGroup);
	        }
	    }
    }
}
