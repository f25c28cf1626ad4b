/*
 * Hosts a three-step wizard in one panel: search for an ASUP, download its required sections in
 * the background, then parse and review the result. Only one child control is shown at a time.
 * Each Switch method swaps the panel content, resets the status line and rebinds Back, Next and
 * Cancel by storing the action each click will run. The selected row travels through selectedAsup:
 * the search events set it, and the download worker and the parser read it. A download that does
 * not fail leads to review, and accepting the review hands the row and the parsed model
 * to ResultsAccepted subscribers.
 */
using com.galdalor.pelnevan.synergy.ModelPortability;
using Synergy.AsupParsing;
using Synergy.AsupParsing.SanityChecks;
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    public partial class AsupSearchAndParseControl : UserControl
    {
        public AsupSearchAndParseControl()
        {
            // The three child controls are created once, and the same instances are reused on
            // every step switch.
            InitializeComponent();
            searchControl = new AsupSearchControl();
            searchControl.SelectionAvailable += SearchControl_SelectionAvailable;
            searchControl.AsupChosen += SearchControl_AsupChosen;
            searchControl.ProgressReported += SearchControl_ProgressReported;
            progressControl = new SimpleProgressDisplayControl();
            reviewControl = new AsupParsingResultReviewControl();
            // This runs before anyone can subscribe to CancelRequested, so Cancel starts hidden
            // until the next step switch.
            SwitchToSearchControl();
        }

        private AsupSearchControl searchControl;
        private SimpleProgressDisplayControl progressControl;
        private AsupParsingResultReviewControl reviewControl;
        /// <summary>
        /// Each of these holds what the matching button does in the current step; when one is null,
        /// a click does nothing.
        /// </summary>
        private Action whenCancelButtonClicked;
        private Action whenNextButtonClicked;
        private Action whenBackButtonClicked;
        /// <summary>
        /// Cleared each time the wizard returns to search.
        /// </summary>
        private AsupSearchResults.FoundAsupRow selectedAsup;
        /// <summary>
        /// Reset to null at the start of each review, then taken from parser.Model afterwards, even
        /// when parsing failed.
        /// </summary>
        private PortableModel parsedModel;
        private bool searchEnabled;

        /// <summary>
        /// Whether users are allowed to initiate a search.
        /// </summary>
        public bool SearchEnabled
        {
            get
            {
                return searchEnabled;
            }
            set
            {
                // The value is kept here as well as forwarded, so the getter reads it without
                // going through the child control.
                searchEnabled = value;
                searchControl.SearchEnabled = value;
            }
        }

        private EventHandler<EventArgs> cancelRequested;

        /// <summary>
        /// This event will occur when the user clicks the cancel button.
        /// The cancel button is only available when this event is hooked up,
        /// to indicate that subscribers to this event are prepared to
        /// handle cancel requests.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public event EventHandler<EventArgs> CancelRequested
        {
            add { cancelRequested += value; }
            remove { cancelRequested -= value; }
        }

        public class ResultsAcceptedEventArgs : EventArgs
        {
            public ResultsAcceptedEventArgs(AsupSearchResults.FoundAsupRow asup, PortableModel model)
            {
                Model = model;
                Asup = asup;
            }

            public PortableModel Model { get; private set; }
            public AsupSearchResults.FoundAsupRow Asup { get; private set; }
        }
        private EventHandler<ResultsAcceptedEventArgs> resultsAccepted;

        /// <summary>
        /// Fires when the user accepts the current review results.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public event EventHandler<ResultsAcceptedEventArgs> ResultsAccepted
        {
            add { resultsAccepted += value; }
            remove { resultsAccepted -= value; }
        }

        protected virtual void OnCancelRequested(EventArgs args)
        {
            if (cancelRequested != null)
            {
                cancelRequested(this, args);
            }
        }

        protected virtual void OnResultsAccepted(ResultsAcceptedEventArgs args)
        {
            if (resultsAccepted != null)
            {
                resultsAccepted(this, args);
            }
        }

        /// <summary>
        /// Cancel is shown only when CancelRequested has subscribers. Otherwise it is hidden and
        /// disabled and its action is cleared, whatever the arguments say. The check runs at each
        /// step switch, so a later subscription takes effect only on the next switch.
        /// </summary>
        private void AdjustCancelButtonOnlyIfCancelRequestedEventIsHookedUp(bool visible, bool enabled, Action whenClicked)
        {
            if (cancelRequested != null) {
                CancelButton.Visible = visible;
                CancelButton.Enabled = enabled;
                whenCancelButtonClicked = whenClicked;
            } else {
                CancelButton.Visible = false;
                CancelButton.Enabled = false;
                whenCancelButtonClicked = null;
            }
        }

        private void SwitchToSearchControl()
        {
            ChangeDisplayedControl(searchControl);
            EmptyStatusLine();
            BackButton.Visible = false;
            BackButton.Enabled = false;
            whenBackButtonClicked = null;
            NextButton.Visible = true;
            NextButton.Enabled = false;
            // Next stays disabled until the search control reports an available selection.
            whenNextButtonClicked = SwitchToDownloadProgressOrReviewControlIfSectionsAlreadyPresent;
            AdjustCancelButtonOnlyIfCancelRequestedEventIsHookedUp(true, true, CancelSearch);
            selectedAsup = null;
        }

        private void SwitchToDownloadProgressOrReviewControlIfSectionsAlreadyPresent()
        {
            if (AsupSectionsAlreadySeemToBeLoaded())
            {
                SwitchToReviewControl();
            }
            else
            {
                SwitchToDownloadProgressControl();
            }
        }

        private bool AsupSectionsAlreadySeemToBeLoaded()
        {
            // The ASUP counts as already downloaded when it has more than three section rows. For
            // example, four rows go straight to review, while three trigger a full download.
            return selectedAsup.GetAsupSectionRows().Length > 3;
        }

        private void SearchControl_SelectionAvailable(object sender, SelectionAvailableEventArgs args)
        {
            NextButton.Enabled = args.Available;
            // The selection is stored even when Available is false.
            selectedAsup = args.SelectedAsup;
        }

        private void SearchControl_AsupChosen(object sender, AsupChosenEventArgs e)
        {
            selectedAsup = e.ChosenAsup;
            // Choosing an ASUP acts like pressing Next, and it runs whatever Next is currently
            // bound to.
            whenNextButtonClicked();
        }

        private void SearchControl_ProgressReported(object sender, ProgressReportedEventArgs e)
        {
            UpdateStatusBarFromProgressReport(e);
        }

        private void CancelSearch()
        {
            // Only a search in progress needs stopping; the cancel event fires either way.
            if (searchControl.IsBusy)
            {
                searchControl.CancelTheCurrentSearch();
            }
            DisableButtonsAndFireCancelRequestedEvent();
        }

        private void DisableButtonsAndFireCancelRequestedEvent()
        {
            // Clearing the panel leaves nothing interactive; the buttons are disabled but stay
            // visible.
            ChangeDisplayedControl(null);
            BackButton.Enabled = false;
            NextButton.Enabled = false;
            CancelButton.Enabled = false;
            OnCancelRequested(new EventArgs());
        }

        private void SwitchToDownloadProgressControl()
        {
            ChangeDisplayedControl(progressControl);
            EmptyStatusLine();
            progressControl.ClearDisplay();
            progressControl.AddLine("Starting download...");
            BackButton.Visible = true;
            BackButton.Enabled = false;
            whenBackButtonClicked = SwitchToSearchControl;
            NextButton.Visible = true;
            NextButton.Enabled = false;
            whenNextButtonClicked = SwitchToReviewControl;
            // DoWork reads selectedAsup on the worker thread, so it must be set before this call.
            backgroundWorker.RunWorkerAsync();
            CancelButton.Visible = true;
            CancelButton.Enabled = true;
            // Cancel here only requests a stop. The worker's completion still switches to review
            // with whatever was loaded. Unlike the other
            // steps, this step shows Cancel even when CancelRequested has no subscribers.
            whenCancelButtonClicked = () => { backgroundWorker.CancelAsync(); CancelButton.Enabled = false; };
        }

        private void SwitchToReviewControl()
        {
            // Empty section rows are removed from the selected ASUP before it is parsed.
            ThinsOutAsupSearchResults.RemoveEmptyAsupSections(selectedAsup);
            ChangeDisplayedControl(reviewControl);
            EmptyStatusLine();
            reviewControl.Clear();
            BackButton.Visible = true;
            BackButton.Enabled = true;
            whenBackButtonClicked = SwitchToSearchControl;
            NextButton.Visible = true;
            NextButton.Enabled = false;
            whenNextButtonClicked = AcceptReview;
            AdjustCancelButtonOnlyIfCancelRequestedEventIsHookedUp(true, true, DisableButtonsAndFireCancelRequestedEvent);
            parsedModel = null;
            // Each review gets a new parser, so messages and models from an earlier visit are not
            // carried over.
            var parser = new AsupParser();
            RunParserAndUpdateInterface(parser);
            // Messages and the model are taken from the parser whatever the outcome, so a failed
            // parse still shows its messages.
            reviewControl.Messages = parser.Messenger.Messages;
            parsedModel = parser.Model;
        }

        private void RunParserAndUpdateInterface(AsupParser parser)
        {
            try
            {
                // The main ASUP is parsed first, then the partner, and both go into the same
                // parser.
                ParseAndSetVisibleDetails(parser, selectedAsup, (details) => reviewControl.Asup1Details = details);
                if (selectedAsup.PartnerAsup != null)
                {
                    ParseAndSetVisibleDetails(parser, selectedAsup.PartnerAsup, (details) => reviewControl.Asup2Details = details);
                }
                // The sanity checks run after both parses. An exception they throw reaches the
                // catch blocks below, which leaves Next disabled.
                new SanityChecksAsupParsingResults(parser).Check();
                // Next is enabled only on this success path, so a failed, refused or crashed parse
                // cannot be accepted.
                NextButton.Enabled = true;
                parser.Messenger.AddMessage(
                    AsupParsingMessage.WarningLevel.Info,
                    "Parsing complete."
                );
                statusLabel.Text = "Parsing complete.";
            }
            catch (ParsingFailureException e)
            {
                parser.Messenger.AddMessage(AsupParsingMessage.WarningLevel.Error, "Parsing failed: {0}", e.ShortMessage);
                statusLabel.Text = "Parsing failed.";
            }
            catch (ParsingRefusalException e)
            {
                parser.Messenger.AddMessage(AsupParsingMessage.WarningLevel.Refusal, "Parsing refused: {0}", e.ShortMessage);
                statusLabel.Text = "Parsing was refused.";
            }
            catch (Exception e)
            {
                parser.Messenger.AddMessage(AsupParsingMessage.WarningLevel.Crash, "Parser crashed: {0}", e.Message);
                parser.Messenger.AddMessage(AsupParsingMessage.WarningLevel.Crash, "Stack trace: {0}", e.StackTrace);
                statusLabel.Text = "Parsing crashed.";
            }
        }

        private void ParseAndSetVisibleDetails(AsupParser parser, AsupSearchResults.FoundAsupRow asup, Action<AsupDetails> setAsupDetails)
        {
            // The short details are shown first, so the user sees which ASUP is being parsed
            // before its host name and serial are known.
            setAsupDetails(MakeShortAsupDetails(asup));
            statusLabel.Text = string.Format("Parsing {0}...", asup.AsupIdentifier);
            // Forces a repaint, because Parse runs on the UI thread and would otherwise hold back
            // the new status text.
            this.Update();
            parser.Parse(asup.Contents);
            // The long details read the sending controller from the parser, so they can only be
            // built after Parse returns.
            setAsupDetails(MakeLongAsupDetails(parser, asup));
        }

        private AsupDetails MakeLongAsupDetails(AsupParser parser, AsupSearchResults.FoundAsupRow asup)
        {
            return new AsupDetails()
            {
                AsupID = asup.AsupIdentifier,
                Subject = asup.Subject,
                Date = asup.Date,
                HostName = parser.SendingController.Name,
                HostSerial = parser.SendingController.ImportedSerialNumber,
            };
        }

        private AsupDetails MakeShortAsupDetails(AsupSearchResults.FoundAsupRow asup)
        {
            return new AsupDetails()
            {
                AsupID = asup.AsupIdentifier,
                Subject = asup.Subject,
                Date = asup.Date,
                HostName = string.Empty,
                HostSerial = string.Empty,
            };
        }

        private void AcceptReview()
        {
            // All buttons are disabled before the event fires, so the results cannot be accepted
            // twice.
            NextButton.Enabled = false;
            CancelButton.Enabled = false;
            BackButton.Enabled = false;
            OnResultsAccepted(new ResultsAcceptedEventArgs(selectedAsup, parsedModel));
        }

        private void ChangeDisplayedControl(Control newControl)
        {
            // Layout is suspended so that removing the old child and docking the new one cause a
            // single layout pass.
            this.SuspendLayout();
            MainPanel.SuspendLayout();
            // Controls.Clear removes the old child without disposing it, which is what lets the
            // reused children survive step switches.
            MainPanel.Controls.Clear();
            if (newControl != null)
            {
                MainPanel.Controls.Add(newControl);
                newControl.Dock = DockStyle.Fill;
                newControl.PerformLayout();
            }
            MainPanel.ResumeLayout();
            this.ResumeLayout();
        }

        private void CancelButton_Click(object sender, EventArgs e)
        {
            if (whenCancelButtonClicked != null)
            {
                whenCancelButtonClicked();
            }
        }

        private void BackButton_Click(object sender, EventArgs e)
        {
            if (whenBackButtonClicked != null)
            {
                whenBackButtonClicked();
            }
        }

        private void NextButton_Click(object sender, EventArgs e)
        {
            if (whenNextButtonClicked != null)
            {
                whenNextButtonClicked();
            }
        }

        private void BackgroundWorker_DoWork(object sender, DoWorkEventArgs e)
        {
            // Runs on the worker thread. Messages go out through ReportProgress, and cancellation
            // is polled from CancellationPending.
            var loader = new DownloadsAsupSectionsRequiredForParsing()
            {
                Messenger = (string message) => backgroundWorker.ReportProgress(1, new ProgressReportedEventArgs(message, 0, 1, 10, null)),
                TellsMeWhetherToCancel = () => backgroundWorker.CancellationPending
            };
            loader.DownloadRequiredSectionsForAsupAndItsMatch(selectedAsup);
            // RunWorkerCompleted does not read this Result; it uses selectedAsup directly.
            e.Result = selectedAsup;
        }

        private void BackgroundWorker_ProgressChanged(object sender, ProgressChangedEventArgs e)
        {
            // Runs on the UI thread, and UserState is the ProgressReportedEventArgs built in
            // DoWork.
            var args = e.UserState as ProgressReportedEventArgs;
            UpdateStatusBarFromProgressReport(args);
            if (args.Message != null)
            {
                progressControl.AddLine(args.Message);
            }
        }

        private void UpdateStatusBarFromProgressReport(ProgressReportedEventArgs progress)
        {
            try
            {
                progressBar.Minimum = progress.Minimum;
                progressBar.Maximum = progress.Maximum;
                // Minimum and Maximum are set before Value, so the value is checked against the
                // new range.
                progressBar.Value = progress.Value;
                statusLabel.Text = progress.Message;
            }
            catch (NullReferenceException)
            {
                // I don't have access to execute code on the GUI thread, which is
                // where the NullReference originates.  It usually indicates that the calling
                // program just closed out the form.  I'll assume I've been disposed
                // but I haven't been told.
            }
        }

        private void BackgroundWorker_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            // A finished or cancelled download leads to review; a failed one stays on this step.
            if (e.Error != null)
            {
                progressControl.AddLine(string.Format("Download failed: {0}", e.Error.Message));
                statusLabel.Text = "Download failed.";
                BackButton.Enabled = true;
                CancelButton.Enabled = false;
                return;
            }
            SwitchToReviewControl();
        }

        private void EmptyStatusLine()
        {
            statusLabel.Text = string.Empty;
            // Resets the bar to an empty range from 0 to 10.
            progressBar.Minimum = 0;
            progressBar.Value = 0;
            progressBar.Maximum = 10;
        }
    }
}
