/*
 * Sends raw service requests, given either a path or a format string with arguments, and returns
 * the response text.
 */
namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    public interface IMakeRawRequestsToTheAsupRestApi {
        string GetRawResponse(string requestPath);
        string GetRawResponse(string fmt, params object[] args);
        IDownloadStrings StringDownloader { get; set; }
    }
}
