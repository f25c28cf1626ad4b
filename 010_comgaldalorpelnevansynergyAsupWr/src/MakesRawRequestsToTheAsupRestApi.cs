/*
 * Builds ASUP REST service URLs by joining a base URL and a request path with a slash, then
 * downloads the response as a string. The default downloader revalidates cached responses, so a
 * cached copy is used only once the server confirms it is current.
 */
using System.Net.Cache;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    public class MakesRawRequestsToTheAsupRestApi : IMakeRawRequestsToTheAsupRestApi
    {
        public const string DefaultAsupRestApiBaseUrl = "http://asup-rest.example:4242";

        public MakesRawRequestsToTheAsupRestApi()
        {
            StringDownloader = new BasicCachingStringDownloader();
            StringDownloader.CachePolicy = new RequestCachePolicy(RequestCacheLevel.Revalidate);
            AsupRestApiBaseUrl = DefaultAsupRestApiBaseUrl;
        }

        public string AsupRestApiBaseUrl
        {
            get;
            set;
        }

        public IDownloadStrings StringDownloader { get; set; }

        public string GetRawResponse(string requestPath)
        {
            // The base URL must lack a trailing slash and the path a leading one, or the URL gets
            // a double slash.
            string url = string.Format("{0}/{1}", AsupRestApiBaseUrl, requestPath);
            string restData = StringDownloader.DownloadString(url);
            return restData;
        }

        public string GetRawResponse(string fmt, params object[] args)
        {
            // The path is formatted first, so a path that contains literal braces must go through
            // the single-argument overload.
            return GetRawResponse(string.Format(fmt, args));
        }
    }
}
