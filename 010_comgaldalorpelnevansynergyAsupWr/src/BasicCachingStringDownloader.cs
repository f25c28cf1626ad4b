/*
 * Downloads text synchronously through one WebClient for all requests. Its cache policy starts as
 * CacheIfAvailable, which serves a cached copy when one exists and otherwise asks the server. The
 * policy can be replaced through CachePolicy.
 */
using System.Net;
using System.Net.Cache;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    /// <summary>
    /// This implements IDownloadStrings with a simple implementation
    /// that does nothing more clever than to reuse the same WebClient,
    /// and have the same RequestCachePolicy for all requests.
    /// </summary>
    public class BasicCachingStringDownloader : IDownloadStrings
    {
        public BasicCachingStringDownloader()
        {
            this.webClient = new WebClient();
            this.webClient.CachePolicy = new RequestCachePolicy(RequestCacheLevel.CacheIfAvailable);
        }

        private WebClient webClient;

        public RequestCachePolicy CachePolicy
        {
            get
            {
                return this.webClient.CachePolicy;
            }
            set
            {
                this.webClient.CachePolicy = value;
            }
        }

        public string DownloadString(string address)
        {
            // Blocks until the whole response arrives. Because the single WebClient is reused,
            // calls must not overlap.
            return this.webClient.DownloadString(address);
        }
    } // BasicCachingStringDownloader
} // namespace
