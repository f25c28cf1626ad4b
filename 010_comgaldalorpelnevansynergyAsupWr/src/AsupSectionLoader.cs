/*
 * Loads the text of an ASUP's sections from the ASUP's fetch URL, synchronously on the caller's
 * thread. GET {AsupFetchUrl} lists the ASUP's sections, one name a line; GET {AsupFetchUrl}{name}
 * gives a section's text. With LoadSpecifiedSections / LoadOnlySpecifiedSections only the named
 * sections are fetched and no list is read. Listed sections the options skip get a row without
 * contents; a section the server doesn't have (404) is reported and left out. Sections the ASUP's
 * own data set already holds are not fetched again unless ForceReIndex is set. Each loaded section
 * is reported through ProgressReported (as partial results); LoadCompleted carries all of them.
 * The ASUP's partner, if it has one, is loaded the same way after it.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Net;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    public class AsupSectionLoader : WantsToKnowWhetherToCancel, ILoadAsupSections, IComponent
    {
        /// <summary>Sections known for long load times (see SectionSkipOptions.SkipUsualSuspects).</summary>
        static readonly string[] UsualSuspects = { "ASUP_UM", "ASUP_VLD", "ASUP_TOPO" };

        public AsupSectionLoader()
        {
            StringDownloader = new BasicCachingStringDownloader();
        }

        public AsupSectionLoader(IContainer container)
            : this()
        {
            container.Add(this);
        }

        public event EventHandler<ProgressReportedEventArgs> ProgressReported;
        public event EventHandler<LoadCompletedEventArgs> LoadCompleted;

        public IDownloadStrings StringDownloader { get; set; }

        bool cancelRequested;

        public bool CancellationPending
        {
            get { return cancelRequested || WeShouldCancel(); }
        }

        public void Cancel()
        {
            cancelRequested = true;
        }

        public void LoadAsupSections(SectionLoadOptions sectionLoadOptions)
        {
            cancelRequested = false;
            var results = new AsupSearchResults();
            var skip = sectionLoadOptions.SkipOptions;
            bool onlySpecified = skip == SectionSkipOptions.LoadSpecifiedSections || skip == SectionSkipOptions.LoadOnlySpecifiedSections;
            // The partner's sections come too: a saved ASUP is parsed with its partner.
            foreach (var asup in new[] { sectionLoadOptions.Asup, sectionLoadOptions.Asup.PartnerAsup }.Where(a => a != null))
            {
                List<string> names = onlySpecified
                    ? (sectionLoadOptions.SpecifiedSections ?? new string[0]).ToList()
                    : ListSections(asup.AsupFetchUrl);

                var loaded = new HashSet<string>(asup.GetAsupSectionRows().Where(s => !s.IsContentsNull()).Select(s => s.Section));
                var toLoad = new List<string>();
                foreach (string name in names)
                {
                    if (IsSkipped(name, skip)) AddSection(results, asup.AsupIdentifier, name, null);
                    else if (sectionLoadOptions.ForceReIndex || !loaded.Contains(name)) toLoad.Add(name);
                }

                int done = 0;
                foreach (string name in toLoad)
                {
                    if (CancellationPending) break;
                    var partial = new AsupSearchResults();
                    string message;
                    try
                    {
                        string text = StringDownloader.DownloadString(asup.AsupFetchUrl + name);
                        AddSection(results, asup.AsupIdentifier, name, text);
                        AddSection(partial, asup.AsupIdentifier, name, text);
                        message = string.Format("Loaded {0} of {1}", name, asup.AsupIdentifier);
                    }
                    catch (WebException e)
                    {
                        var response = e.Response as HttpWebResponse;
                        if (response == null || response.StatusCode != HttpStatusCode.NotFound) throw;
                        message = string.Format("{0} has no section {1}", asup.AsupIdentifier, name);
                    }
                    done++;
                    OnProgressReport(new ProgressReportedEventArgs(message, 0, done, toLoad.Count, partial));
                }
            }

            OnCompletionReport(new LoadCompletedEventArgs(CancellationPending ? "Load cancelled." : "Load complete.", results));
        }

        static bool IsSkipped(string name, SectionSkipOptions skip)
        {
            bool compressed = name.EndsWith(".gz");
            switch (skip)
            {
                case SectionSkipOptions.SkipCompressedOnly:
                case SectionSkipOptions.LoadSpecifiedSections:
                    return compressed;
                case SectionSkipOptions.SkipUsualSuspects:
                    return UsualSuspects.Any(s => name.StartsWith(s));
                default:
                    return false;
            }
        }

        List<string> ListSections(string fetchUrl)
        {
            var names = new List<string>();
            using (var reader = new StringReader(StringDownloader.DownloadString(fetchUrl)))
            {
                string line;
                while ((line = reader.ReadLine()) != null)
                {
                    if (line.Trim().Length > 0) names.Add(line.Trim());
                }
            }
            return names;
        }

        static void AddSection(AsupSearchResults results, string asupIdentifier, string name, string text)
        {
            var row = results.AsupSection.NewAsupSectionRow();
            row.AsupIdentifier = asupIdentifier;
            row.Section = name;
            row.Contents = text;
            results.AsupSection.AddAsupSectionRow(row);
        }

        protected virtual void OnProgressReport(ProgressReportedEventArgs e)
        {
            if (ProgressReported != null) ProgressReported(this, e);
        }

        protected virtual void OnCompletionReport(LoadCompletedEventArgs e)
        {
            if (LoadCompleted != null) LoadCompleted(this, e);
        }

        #region IComponent

        [Browsable(false)]
        public ISite Site { get; set; }

        public event EventHandler Disposed;

        public void Dispose()
        {
            if (Site != null && Site.Container != null) Site.Container.Remove(this);
            if (Disposed != null) Disposed(this, EventArgs.Empty);
        }

        #endregion
    }
}
