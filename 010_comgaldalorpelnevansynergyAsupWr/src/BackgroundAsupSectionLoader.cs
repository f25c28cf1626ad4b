/*
 * Runs an AsupSectionLoader on a BackgroundWorker thread and relays its events back through the
 * worker. LoadAsupSections passes the options to RunWorkerAsync, and DoWork calls the inner loader
 * synchronously, catching its results into the worker's Result through a temporary LoadCompleted
 * handler. Loader progress is forwarded through ReportProgress and re-raised as ProgressReported.
 * RunWorkerCompleted then raises this component's LoadCompleted with the results. Cancel only sets
 * the worker's flag, which reaches the loader through the function wired in DoWork.
 */
using System;
using System.ComponentModel;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    public class BackgroundAsupSectionLoader : System.ComponentModel.Component, ILoadAsupSections
    {
        public BackgroundAsupSectionLoader()
        {
            InitializeComponent();
        }

        public BackgroundAsupSectionLoader(System.ComponentModel.IContainer container)
            : this()
        {
            // Adding itself to the container lets the container dispose this component along with
            // its owner.
            container.Add(this);
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public event EventHandler<ProgressReportedEventArgs> ProgressReported;
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public event EventHandler<LoadCompletedEventArgs> LoadCompleted;

        private AsupSectionLoader loader;
        private BackgroundWorker sectionLoadingBackgroundWorker;

        public bool CancellationPending
        {
            get
            {
                return this.sectionLoadingBackgroundWorker.CancellationPending;
            }
        }

        public IDownloadStrings StringDownloader
        {
            get
            {
                return this.loader.StringDownloader;
            }
            set
            {
                this.loader.StringDownloader = value;
            }
        }

        public void LoadAsupSections(SectionLoadOptions sectionLoadOptions)
        {
            // RunWorkerAsync throws InvalidOperationException while the worker is still busy, so
            // each instance runs one load at a time.
            this.sectionLoadingBackgroundWorker.RunWorkerAsync(sectionLoadOptions);

            return;
        }

        private void SectionLoadingBackgroundWorker_DoWork(object sender, DoWorkEventArgs e)
        {
            // Runs on the worker thread during the inner load and stores the results in e.Result,
            // which the worker hands on to RunWorkerCompleted.
            EventHandler<LoadCompletedEventArgs> loadCompleted =
                (loader, args) =>
                {
                    e.Result = args.LoadResults;
                    return;
                };

            this.loader.LoadCompleted += loadCompleted;

            // Wrap the function because of scope
            WantsToKnowWhetherToCancel w2kwtc = this.loader as WantsToKnowWhetherToCancel;
            if (w2kwtc != null)
            {
                // The lambda is polled from the worker thread. If the loader does not derive from
                // WantsToKnowWhetherToCancel, this hookup is skipped and Cancel never reaches it.
                w2kwtc.TellsMeWhetherToCancel = () => { return sectionLoadingBackgroundWorker.CancellationPending; };
            }

            try
            {
                // SectionLoader returns upon completion.  However, we are listening for another
                // op - the Loadcompleted.
                this.loader.LoadAsupSections(e.Argument as SectionLoadOptions);
            }
            finally
            {
                // Unsubscribed even when the load throws, so a later run does not also write into
                // this finished run's DoWorkEventArgs.
                this.loader.LoadCompleted -= loadCompleted;
            }
        }

        private void SectionLoadingBackgroundWorker_ProgressChanged(object sender, ProgressChangedEventArgs e)
        {
            this.OnProgressReport(e.UserState as ProgressReportedEventArgs);
        }

        private void SectionLoadingBackgroundWorker_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            // Null if the loader never raised LoadCompleted or the load threw; the completion event
            // is still raised, carrying the null.
            AsupSearchResults asr = e.Error == null ? e.Result as AsupSearchResults : null;
            this.OnCompletionReport(new LoadCompletedEventArgs("Load complete.", asr));
        }

        protected virtual void OnProgressReport(ProgressReportedEventArgs e)
        {
            if (this.ProgressReported != null)
            {
                this.ProgressReported(this, e);
            }

            return;
        } // OnProgressReport

        protected virtual void OnCompletionReport(LoadCompletedEventArgs e)
        {
            if (this.LoadCompleted != null)
            {
                this.LoadCompleted(this, e);
            }

            return;
        } // OnCompletionReport

        // Designer support stuff

        private System.ComponentModel.IContainer components;

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null) { components.Dispose(); }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Progress is reported with a fixed percentage of 1, and the real details travel as the
        /// user state that ProgressChanged unpacks.
        /// </summary>
        private void InitializeComponent()
        {
            this.loader = new AsupSectionLoader();
            EventHandler<ProgressReportedEventArgs> progressReportHandler =
                delegate(object loader,
                ProgressReportedEventArgs args)
                {
                    this.sectionLoadingBackgroundWorker.ReportProgress(1, args);
                    return;
                };
            this.loader.ProgressReported += progressReportHandler;
            this.sectionLoadingBackgroundWorker = new System.ComponentModel.BackgroundWorker();

            this.sectionLoadingBackgroundWorker.WorkerReportsProgress = true;
            this.sectionLoadingBackgroundWorker.WorkerSupportsCancellation = true;

            this.sectionLoadingBackgroundWorker.DoWork += new DoWorkEventHandler(this.SectionLoadingBackgroundWorker_DoWork);
            this.sectionLoadingBackgroundWorker.RunWorkerCompleted += new RunWorkerCompletedEventHandler(this.SectionLoadingBackgroundWorker_RunWorkerCompleted);
            this.sectionLoadingBackgroundWorker.ProgressChanged += new ProgressChangedEventHandler(this.SectionLoadingBackgroundWorker_ProgressChanged);
        }

        public void Cancel()
        {
            sectionLoadingBackgroundWorker.CancelAsync();
        }
    } // public class BackgroundAsupSectionLoader : System.ComponentModel.Component
} // namespace
