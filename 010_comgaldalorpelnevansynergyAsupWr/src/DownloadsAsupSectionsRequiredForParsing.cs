/*
 * Fetches only a fixed list of report sections for one chosen ASUP and, when the row is linked to
 * a partner, the same sections for that partner. Everything fetched is merged back into the
 * search-results data set that owns the row. One AsupSectionLoader is built per request and wired
 * to the shared string downloader and the cancellation callback. Its progress messages go to an
 * optional Messenger. Both loads run synchronously and in order on the caller's thread.
 */
using System;
using System.Collections.Generic;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    /// <summary>
    /// Downloads just the ASUP sections needed for synergy parsing.  If an
    /// additional ASUP can be identified as being a match for failover
    /// (partner ASUP), download its contents too.
    /// </summary>
    public class DownloadsAsupSectionsRequiredForParsing : WantsToKnowWhetherToCancel, IHaveASettableMessenger
    {
        /// <summary>
        /// Initializes the downloader.  If you do not set the downloader
        /// object, it will use a new instance of BasicCachingStringDownloader
        /// instead, which is not very sophisticated.
        /// </summary>
        public DownloadsAsupSectionsRequiredForParsing()
        {
            // The loader is built from this property each time a download starts, so a different
            // downloader can be set at any point before the download.
            StringDownloader = new BasicCachingStringDownloader();
            // Every later load fetches exactly this list, so setting it narrows or widens what is
            // downloaded.
            RequiredSections = DefaultRequiredSections;
        }

        public IDownloadStrings StringDownloader { get; set; }
        public Action<string> Messenger { get; set; }
        public IEnumerable<string> RequiredSections { get; set; }
        /// <summary>
        /// A new array is built on every read, so editing an element of the returned array never
        /// changes later defaults.
        /// </summary>
        public string[] DefaultRequiredSections
        {
            get
            {
                return
                    new string[] {
                        "asup_info",
                        "AGGR-STATUS",
                        "DF",
                        "ENVIRONMENT",
                        "LUN-CONFIGURATION",
                        "SNAP-RESERVE",
                        "SNAP-RESERVE-A",
                        "SNAP-SCHED",
                        "SYSCONFIG-A",
                        "SYSCONFIG-D",
                        "SYSCONFIG-M",
                        "SYSCONFIG-R",
                        "QTREE-STATUS",
                        "VOL-STATUS"
                    };
            }
        }

        /// <summary>
        /// Downloads the required ASUP sections for an ASUP, and the same
        /// sections for any matching ASUP (i.e., failover partner).
        /// </summary>
        public void DownloadRequiredSectionsForAsupAndItsMatch(AsupSearchResults.FoundAsupRow asup)
        {
            // One loader serves both the ASUP and its partner, so both loads share the same
            // downloader and cancellation check.
            var sectionLoader = MakeSectionLoader();
            DownloadSectionsForOneAsup(sectionLoader, asup);
            // When no partner row is linked, only the main ASUP is loaded.
            if (asup.PartnerAsup != null)
            {
                DownloadSectionsForOneAsup(sectionLoader, asup.PartnerAsup);
            }
        }

        private void DownloadSectionsForOneAsup(
            AsupSectionLoader sectionLoader,
            AsupSearchResults.FoundAsupRow asup)
        {
            var dataSet = asup.Table.DataSet as AsupSearchResults;
            var options = MakeLoadOptionsForAsup(asup);
            // The lambda captures this dataSet, so the loaded results land in the data set of the
            // row being loaded.
            EventHandler<LoadCompletedEventArgs> importLoadResults = (sender, args) => dataSet.ImportOtherResultsWithoutDuplication(args.LoadResults);
            sectionLoader.LoadCompleted += importLoadResults;
            try
            {
                sectionLoader.LoadAsupSections(options);
            }
            finally
            {
                // The handler is detached in finally, even when loading throws. Otherwise handlers
                // would pile up on the shared loader, and the partner load would also fire the
                // handler captured for the first ASUP.
                sectionLoader.LoadCompleted -= importLoadResults;
            }
        }

        /// <summary>
        /// LoadOnlySpecifiedSections limits the loader to RequiredSections instead of every section
        /// the ASUP has.
        /// </summary>
        private SectionLoadOptions MakeLoadOptionsForAsup(AsupSearchResults.FoundAsupRow asup)
        {
            return new SectionLoadOptions()
            {
                Asup = asup,
                SkipOptions = SectionSkipOptions.LoadOnlySpecifiedSections,
                SpecifiedSections = RequiredSections
            };
        }

        private AsupSectionLoader MakeSectionLoader()
        {
            var loader = new AsupSectionLoader()
            {
                StringDownloader = StringDownloader,
                TellsMeWhetherToCancel = TellsMeWhetherToCancel
            };
            // Loader progress goes through SendMessage, which drops the message when no Messenger
            // is set.
            loader.ProgressReported += (sender, args) => SendMessage(args.Message);
            return loader;
        }

        private void SendMessage(string message)
        {
            if (Messenger != null)
            {
                Messenger(message);
            }
        }
    }
}
