/*
 * Runs a search for storage systems matching a query, finds each system's diagnostic reports, and
 * pairs those reports with the ones from its partner controller. Only weekly reports are kept by
 * default. SearchForSystemAndAsups drives the run: it searches for systems, then for each system
 * fetches its reports, reads the partner system ID from the newest report's asup_info section,
 * searches for that partner and fetches its reports too. Found report tables and systems to drop
 * are collected in per-run fields and applied only after the loop. Reports with the same date and
 * subject are paired last, on the merged results. Progress messages go out through the
 * ProgressReported event.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.IO;
using System.Linq;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {

    public class CoordinatesOverallAsupSearchProcess {
        /// <summary>
        /// Per-run state set by SearchForSystemAndAsups and read by its helpers; each call replaces
        /// it.
        /// </summary>
        private string             searchQuery;
        private AsupSearchResults  searchResults;
        private CancelWantedDelegate cancelwanted;
        /// <summary>
        /// progress and progressmax feed the progress event; both grow as partner lookups and
        /// section loads add steps.
        /// </summary>
        private int progress;
        private int progressmax;
        private List<AsupSearchResults.FoundSystemRow> foundSystemsToRemoveFromResults;
        private List<AsupSearchResults.FoundAsupDataTable> foundAsupDataTablesToMerge;
        private List<string[]> matchingControllerSystemIDs;

        public CoordinatesOverallAsupSearchProcess()
        {
            // Default collaborators; the properties let them be replaced before a search runs.
            this.SystemFinder = new FindsSystemsUsingRestApi();
            this.AsupFinder = new FindsAsupsBelongingToSystemUsingRestApi();
            this.SectionLoader = new AsupSectionLoader();
            this.ShowOnlyWeeklyAsups = true;
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public event EventHandler<ProgressReportedEventArgs> ProgressReported;

        public IFindSystems SystemFinder { get; set; }
        public IFindAsupsBelongingToSystems AsupFinder { get; set; }
        public ILoadAsupSections SectionLoader { get; set; }
        [DefaultValue(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public bool ShowOnlyWeeklyAsups { get; set; }

        /// <summary>
        /// Builds a fresh result set for each call, so separate calls start empty; callers merge
        /// the returned table themselves. A null cancelwanted never cancels.
        /// </summary>
        public AsupSearchResults.FoundSystemDataTable SearchForSystems(string query, CancelWantedDelegate cancelwanted)
        {
            AsupSearchResults results = new AsupSearchResults();
            int progress = 0;

            SystemFinder.TellsMeWhetherToCancel = () => cancelwanted != null && cancelwanted();
            // The messenger always reports value 0 of 10 with the partial results, since the local
            // progress is never advanced.
            SystemFinder.Messenger = m => ReportProgress(m, 0, progress, 10, results);

            foreach (Dictionary<string, string> filerDetails in SystemFinder.Search(query)) {
                UpdateAsupSearchResults.GivenFilerDetails(results, query, filerDetails);
            }
            return results.FoundSystem;
        }

        /// <summary>
        /// Returns one result set holding the query row, the matched systems that have reports,
        /// their partner systems and all found reports, with matching reports of a pair linked
        /// through PartnerAsup. Cancelling stops the loop early but still applies the removals,
        /// merges and pairing for what was gathered.
        /// </summary>
        public AsupSearchResults SearchForSystemAndAsups(string query, CancelWantedDelegate cancelwanted)
        {
            this.searchQuery = query;
            this.searchResults = new AsupSearchResults();
            this.cancelwanted = cancelwanted;

            // Must run before InitializeProgressTracking, which sizes the progress range from the
            // systems this search found.
            PerformInitialSystemSearch();
            InitializeProgressTracking();

            this.foundSystemsToRemoveFromResults = new List<AsupSearchResults.FoundSystemRow>();
            this.foundAsupDataTablesToMerge = new List<AsupSearchResults.FoundAsupDataTable>();
            this.matchingControllerSystemIDs = new List<string[]>();

            // Snapshot taken before the loop, so partner systems merged into FoundSystem during it
            // are not themselves searched as controllers.
            List<AsupSearchResults.FoundSystemRow> controllerSystems 
                = searchResults.FoundSystem.Rows.Cast<AsupSearchResults.FoundSystemRow>().ToList();
            foreach (AsupSearchResults.FoundSystemRow foundsystem in controllerSystems) {
                if (cancelwanted != null && cancelwanted()) break;
                this.progress++;
                string message = string.Format("Searching for asups for {0} (sys_ID {1})", foundsystem.HostName, foundsystem.SYS_ID);
                ReportProgress(message, 0, this.progress, this.progressmax, null);
                AsupSearchResults.FoundAsupDataTable foundasups = FindAsups(foundsystem);
                if (foundasups.Count > 0) {
                    foundAsupDataTablesToMerge.Add(foundasups);
                    // Only the newest report is opened to find the partner; the older ones are
                    // just kept.
                    var youngestAsup = foundasups.Rows.Cast<AsupSearchResults.FoundAsupRow>()
                        .OrderByDescending(asup => asup.Date).First();
                    Action<string> messenger = (text) => ReportProgress(text, 0, this.progress, this.progressmax, null);
                    // Loading the section adds a step, so the maximum grows along with the value.
                    // With 2 systems, the first one moves from 3 of 5 to 4 of 5, then this makes
                    // it 5 of 6.
                    this.progressmax++;
                    this.progress++;
                    string asupinfo = GetAsupInfoSection(youngestAsup, messenger);
                    if (asupinfo != null) {
                        string partnerSystemId = FindPartnerSystemIdInAsupInfo(asupinfo);
                        if (!string.IsNullOrEmpty(partnerSystemId)) {
                            FindAsupDetailsForPartnerSystem(foundsystem, messenger, partnerSystemId);
                        }
                    }
                } else {
                    // Systems with no reports, after the weekly filter, are deleted only once the
                    // loop has finished, together with the deferred merges.
                    this.foundSystemsToRemoveFromResults.Add(foundsystem);
                }
            }
            
            this.foundSystemsToRemoveFromResults.ForEach(deadsystem => deadsystem.Delete());
            // Report tables are merged after the system rows, so each report lands in results that
            // already hold its system.
            this.foundAsupDataTablesToMerge.ForEach(searchResults.Merge);

            // Pairing reads the merged reports, so it runs last.
            foreach (string[] twosystems in matchingControllerSystemIDs) {
                MatchAsupPairs(searchResults, twosystems[0], twosystems[1]);
            }

            return searchResults;
        }

        protected virtual void OnProgressReport(ProgressReportedEventArgs e)
        {
            if (ProgressReported != null)
                ProgressReported(this, e);
        }

        /// <summary>
        /// Scans line by line for the key p0_system_id; for "p0_system_id:1234 " it trims the end
        /// and returns "1234". The key must match exactly with nothing before it, only the text up
        /// to the next colon is returned, and null means no such line was found.
        /// </summary>
        private static string FindPartnerSystemIdInAsupInfo(string asupInfo)
        {
            using (StringReader sr = new StringReader(asupInfo)) {
                string line;
                while ((line = sr.ReadLine()) != null) {
                    string[] elements = line.TrimEnd().Split(new char[] { ':' });
                    if ((elements.Length >= 2)
                     && elements[0].Equals("p0_system_id")) {
                        return elements[1];
                    }
                }
            }
            return null;
        }

        private void PerformInitialSystemSearch()
        {
            searchResults.SearchQuery.FindOrCreateSearchQueryRow(searchQuery);
            AsupSearchResults.FoundSystemDataTable foundsystems = SearchForSystems(searchQuery, cancelwanted);
            searchResults.Merge(foundsystems);
            return;
        }

        private void InitializeProgressTracking()
        {
            // The first three steps count the initial search; for example, 4 systems start at 3 of
            // 7, and each system then adds one to the value.
            this.progress = 3;
            this.progressmax = searchResults.FoundSystem.Rows.Count + 3;
        }

        /// <summary>
        /// Searches for the partner by ID and records (partner, system) ID pairs for later
        /// matching. It merges the partner rows at once and fetches reports for the first partner
        /// row only. Nothing happens if the partner search finds nothing.
        /// </summary>
        private void FindAsupDetailsForPartnerSystem(AsupSearchResults.FoundSystemRow foundsystem, Action<string> messenger, string partnerSystemId)
        {
            string partnerSystemQuery = string.Format("system_id:{0}", partnerSystemId);
            AsupSearchResults.FoundSystemDataTable partnerSystems = SearchForSystems(partnerSystemQuery, cancelwanted);
            if (partnerSystems.Count > 0) {
                foreach (AsupSearchResults.FoundSystemRow controller in partnerSystems.Rows) {
                    // Tags the partner with the user's query rather than the system_id query used
                    // to find it.
                    controller.QueryString = searchQuery;
                    matchingControllerSystemIDs.Add(new string[] { controller.SYSTEM_ID, foundsystem.SYSTEM_ID });
                }
                searchResults.Merge(partnerSystems);
                this.progressmax++;
                this.progress++;
                messenger("Finding AutoSupport messages for the partner system...");
                AsupSearchResults.FoundAsupDataTable partneraups = FindAsups(partnerSystems[0]);
                if (partneraups != null) {
                    foundAsupDataTablesToMerge.Add(partneraups);
                }
            }
        }

        /// <summary>
        /// Loads only the asup_info section of the given report and returns its text. It returns
        /// null if no load result arrived or the section is missing.
        /// </summary>
        private string GetAsupInfoSection(AsupSearchResults.FoundAsupRow youngest, Action<string> messenger)
        {
            AsupSearchResults sectionLoaderResults = null;
            // The result is captured only if LoadCompleted fires before LoadAsupSections returns;
            // once the finally block unsubscribes, later results are not seen here.
            EventHandler<LoadCompletedEventArgs> loadCompleted = (sender, args) => sectionLoaderResults = args.LoadResults;
            EventHandler<ProgressReportedEventArgs> progressReported = (sender, args) => messenger(args.Message);

            this.SectionLoader.LoadCompleted += loadCompleted;
            this.SectionLoader.ProgressReported += progressReported;
            try {
                var slo = new SectionLoadOptions() {
                    Asup = youngest,
                    SkipOptions = SectionSkipOptions.LoadOnlySpecifiedSections,
                    SpecifiedSections = new string[] { "asup_info" }
                };
                this.SectionLoader.LoadAsupSections(slo);
            } finally {
                // Unsubscribing in finally stops handlers from earlier calls staying attached to
                // the shared SectionLoader and firing again on the next load.
                this.SectionLoader.LoadCompleted -= loadCompleted;
                this.SectionLoader.ProgressReported -= progressReported;
            }

            if (sectionLoaderResults == null) {
                return null;
            }

            AsupSearchResults.AsupSectionRow sectionRow
                = sectionLoaderResults.AsupSection.Rows.Cast<AsupSearchResults.AsupSectionRow>()
                    .FirstOrDefault(sr => sr.Section.Equals("asup_info"));
            return sectionRow?.Contents;
        }

        /// <summary>
        /// Links reports of the two systems whose date and subject are equal. For each report of
        /// the first system, only the first match is linked, in both directions. Reports without a
        /// match keep whatever PartnerAsup they already had.
        /// </summary>
        private void MatchAsupPairs(AsupSearchResults results, string systemId, string partnerSystemId)
        {
            IEnumerable<AsupSearchResults.FoundAsupRow> litter = results.FoundAsup.Rows.Cast<AsupSearchResults.FoundAsupRow>();
            AsupSearchResults.FoundAsupRow[] system1 
                = litter.Where(a => a.FoundSystemRow.SYSTEM_ID.Equals(systemId)).ToArray();
            AsupSearchResults.FoundAsupRow[] system2 
                = litter.Where(a => a.FoundSystemRow.SYSTEM_ID.Equals(partnerSystemId)).ToArray();
            foreach (AsupSearchResults.FoundAsupRow asup1 in system1) { 
                IEnumerable<AsupSearchResults.FoundAsupRow> asupmatches 
                    = system2.Where(asup2 => asup1.Date.Equals(asup2.Date) && asup1.Subject.Equals(asup2.Subject));
                var partner = asupmatches.FirstOrDefault();
                if (partner != null) {
                    asup1.PartnerAsup = partner;
                    partner.PartnerAsup = asup1;
                }
            }
        }

        private AsupSearchResults.FoundAsupDataTable FindAsups(AsupSearchResults.FoundSystemRow foundsystem)
        {
            AsupSearchResults.FoundAsupDataTable foundasups;
            if (ShowOnlyWeeklyAsups) {
                // IsSubjectNull is checked first, so reports without a subject are left out
                // instead of being read.
                foundasups = AsupFinder.FindAsupsByAsupSystemId(foundsystem.SYS_ID, asupRow => !asupRow.IsSubjectNull() && asupRow.Subject.Contains("WEEKLY_LOG"));
            } else {
                foundasups = AsupFinder.FindAsupsByAsupSystemId(foundsystem.SYS_ID);
            }
            return foundasups;
        }

        private void ReportProgress(string message, int minimum, int value, int maximum, AsupSearchResults partialResults)
        {
            OnProgressReport(new ProgressReportedEventArgs(message, minimum, value, maximum, partialResults));
        }
    };
}
