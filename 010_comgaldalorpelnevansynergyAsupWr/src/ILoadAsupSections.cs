/*
 * Section-loader contract: the caller supplies a string downloader, subscribes to the progress and
 * completion events, starts LoadAsupSections with options, and may call Cancel, which is reflected
 * in CancellationPending.
 */
namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    /// <summary>
    /// A pattern for adding additional pieces of data to an <seealso cref="AsupsOfASystem"/> instance.
    /// </summary>
    public interface ILoadAsupSections {
        event System.EventHandler<ProgressReportedEventArgs> ProgressReported;
        event System.EventHandler<LoadCompletedEventArgs> LoadCompleted;
        void LoadAsupSections(SectionLoadOptions sectionLoadOptions);
        bool CancellationPending { get; }
        IDownloadStrings StringDownloader { get; set; }
        void Cancel();
    }
}
