/*
 * Runs a search for storage systems by name on a BackgroundWorker through a coordinator object,
 * merging partial results streamed during the search and the final result into one dataset that
 * both grids are bound to. Selecting a system filters the report grid to that system's SYS_ID, and
 * events tell the host about progress, whether a report is selected, and which report to import.
 * The search button doubles as the cancel button, and its label decides which action a click
 * takes. The coordinator is created on Load, so no search can start before then.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using System.Diagnostics;
using com.galdalor.pelnevan.synergy.AsupWrangler.Properties;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {
	public partial class AsupSearchControl : UserControl {

		/// <summary>
		/// Backing field for SearchEnabled; false until the host enables searching, and Load and
		/// search completion copy it onto the button and combo.
		/// </summary>
		bool searchEnabled = false;


		public AsupSearchControl() {
			InitializeComponent();
		}


		#region events

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public event EventHandler<AsupChosenEventArgs> AsupChosen;
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public event EventHandler<ProgressReportedEventArgs> ProgressReported;
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public event EventHandler<SelectionAvailableEventArgs> SelectionAvailable;
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public event EventHandler<EventArgs> CancelSucceeded;


		#endregion events


		/// <summary>
		/// Stays true after cancellation is requested, until RunWorkerCompleted has run.
		/// </summary>
		public bool IsBusy { get { return backgroundSearcher.IsBusy; } }

		public bool SearchEnabled {
			get { return searchEnabled; }
			set {
				searchEnabled = value;
				buttonSearch.Enabled = value;
				comboSearch.Enabled = value;
				this.WeeklyOnly.Enabled = value;
				SetOpenButtonStyleBasedOnWhetherSearchIsEnabled();
			}
		}

		public CoordinatesOverallAsupSearchProcess SearchCoordinator { get; set; }

		public void SelectSearchBox() { comboSearch.Select(); }

		/// <summary>
		/// Only asks the worker to stop, which happens when the coordinator polls the delegate
		/// built in DoWork. The label changes from Cancel to Cancelling, so further clicks no
		/// longer match TheSearchButtonIsCalledCancel; completion restores it.
		/// </summary>
		public void CancelTheCurrentSearch() {
			this.backgroundSearcher.CancelAsync();
			buttonSearch.Text = Resources.Cancelling;
			buttonSearch.Enabled = false;
		}

		/// <summary>
		/// Each raiser checks for subscribers first, so raising with none attached does nothing.
		/// </summary>
		protected virtual void OnAsupChoice(AsupChosenEventArgs e) {
			if (AsupChosen != null) {
				AsupChosen(this, e);
			}
		}

		protected virtual void OnProgressReport(ProgressReportedEventArgs e) {
			if (ProgressReported != null) {
				ProgressReported(this, e);
			}
		}

		protected virtual void OnChoiceAvailable(SelectionAvailableEventArgs e) {
			if (SelectionAvailable != null) {
				SelectionAvailable(this, e);
			}
		}

		protected virtual void OnCancelSucceeded(EventArgs e) {
			if (CancelSucceeded != null) {
				CancelSucceeded(this, e);
			}
		}
		#region widget facade

		/// <summary>
		/// UseVisualStyleBackColor must be false for the blue BackColor to show, otherwise the
		/// visual style paints over it.
		/// </summary>
		private void SetOpenButtonStyleBasedOnWhetherSearchIsEnabled() {
			if (searchEnabled) {
				this.OpenButton.BackColor = SystemColors.Control;
				this.OpenButton.ForeColor = SystemColors.ControlText;
				this.OpenButton.UseVisualStyleBackColor = true;
			} else {
				this.OpenButton.BackColor = Color.FromArgb(0, 103, 197);
				this.OpenButton.ForeColor = Color.White;
				this.OpenButton.UseVisualStyleBackColor = false;
			}
		}
		#endregion widget facade
		#region behaviors

		#region initialization

		/// <summary>
		/// Replaces any coordinator the host assigned earlier, then sorts both grids newest first.
		/// </summary>
		private void AsupSearchForm_Load(object sender, EventArgs e) {
			SearchCoordinator = new CoordinatesOverallAsupSearchProcess();
			SearchCoordinator.ProgressReported += Searcher_ProgressReported;
			buttonSearch.Enabled = SearchEnabled;
			comboSearch.Enabled = SearchEnabled;
			gridFoundSystems.Sort(LastSeenColumn, ListSortDirection.Descending);
			gridAsups.Sort(DateColumn, ListSortDirection.Descending);
			// May raise CheckedChanged, which writes back to the coordinator, so the coordinator
			// must already exist here.
			this.WeeklyOnly.Checked = SearchCoordinator.ShowOnlyWeeklyAsups;
			comboSearch.Select();
		}

		#endregion initialization
		#region search button and process

		/// <summary>
		/// Also reached from the Enter key and from choosing a history entry in the combo.
		/// </summary>
		private void ButtonSearch_Click(object sender, EventArgs e) {
			// Make sure we actually have a search coordinator (helps with designer)
			if (SearchCoordinator == null) { return; }

			if (TheSearchButtonIsCalledCancel()) {
				CancelTheCurrentSearch();
				return;
			}

			StartSearch();
		}

		private bool TheSearchButtonIsCalledCancel() {
			return buttonSearch.Text.Equals(Resources.Cancel);
		}

		/// <summary>
		/// Clearing both tables and the filter leaves no rows from the previous search hidden or
		/// mixed in.
		/// </summary>
		private void StartSearch() {
			comboSearch.Enabled = false;
			buttonSearch.Text = Resources.Cancel;
			this.asupSearchControlResults.FoundSystem.Clear();
			this.asupSearchControlResults.FoundAsup.Clear();
			asupBindingSource.Filter = null;

			string searchTerm = comboSearch.Text;

			ReportProgress(string.Format(Resources.StatusLineSearchingFor, searchTerm), 0, 0, 10, null);
			// Adds the term to the SearchQuery table behind the combo, so it appears in the
			// dropdown history.
			this.asupSearchControlResults.SearchQuery.FindOrCreateSearchQueryRow(searchTerm);
			// The combo was disabled above, so the SelectedValueChanged this raises does not start
			// a second search.
			comboSearch.SelectedValue = searchTerm;
			IndicateChoiceAvailability();

			gridAsups.Enabled = false;
			gridFoundSystems.Enabled = false;

			// The term travels as the worker argument, so DoWork never reads the combo from the
			// worker thread.
			backgroundSearcher.RunWorkerAsync(searchTerm);
		}

		/// <summary>
		/// Runs on the worker thread; the returned results become e.Result for RunWorkerCompleted.
		/// </summary>
		private void BackgroundSearcher_DoWork(object sender, DoWorkEventArgs e) {
			string userCriteria = (string)e.Argument;
			CancelWantedDelegate cancelCriteria = delegate { return this.backgroundSearcher.CancellationPending; };
			e.Result = SearchCoordinator.SearchForSystemAndAsups(userCriteria, cancelCriteria);
			// Kept here rather than in e.Cancel, which would hide what a cancelled search gathered
			// from e.Result; the worker clears CancellationPending before RunWorkerCompleted.
			searchWasCancelled = this.backgroundSearcher.CancellationPending;
		}

		private bool searchWasCancelled;

		/// <summary>
		/// Runs on the UI thread. UserState is the args forwarded by Searcher_ProgressReported, and
		/// merging without duplication keeps the final merge from repeating rows already added
		/// here.
		/// </summary>
		private void BackgroundWorker_ProgressChanged(object sender, ProgressChangedEventArgs e) {
			ProgressReportedEventArgs en = e.UserState as ProgressReportedEventArgs;
			ReportProgress(en.Message, en.Minimum, en.Value, en.Maximum, en.PartialResults);
			if (en.PartialResults != null) {
				asupSearchControlResults.ImportOtherResultsWithoutDuplication(en.PartialResults);
			}
		}

		private void BackgroundSearcher_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e) {
			if (e.Error == null && searchWasCancelled) {
				OnCancelSucceeded(new EventArgs());
			}
			if (e.Error == null && e.Result != null) {
				asupSearchControlResults.ImportOtherResultsWithoutDuplication((AsupSearchResults)e.Result);
			}

			// The final report hands over the whole accumulated dataset, not just this search's
			// result.
			ReportProgress(Resources.StatusLineSearchComplete, 0, 0, 10, asupSearchControlResults);

			buttonSearch.Text = Resources.Search;
			// Uses SearchEnabled rather than true, so a host that disabled search mid-run keeps it
			// disabled.
			buttonSearch.Enabled = SearchEnabled;
			comboSearch.Enabled = SearchEnabled;

			gridAsups.Enabled = true;
			gridFoundSystems.Enabled = true;
			gridFoundSystems.Select();

			// Catches up on the availability signal that CurrentChanged skipped while the worker
			// was busy.
			if (gridFoundSystems.Rows.Count > 0) {
				IndicateChoiceAvailability();
			}
		}

		#endregion search button and process
		/// <summary>
		/// Routes the coordinator's reports through the worker, so ProgressChanged handles them;
		/// the percentage 1 is never read.
		/// </summary>
		private void Searcher_ProgressReported(object sender, ProgressReportedEventArgs e) {
			backgroundSearcher.ReportProgress(1, e);
		}

		/// <summary>
		/// The guards stop a search from starting when the value changes programmatically in
		/// StartSearch or while a search runs.
		/// </summary>
		private void ComboBox1_SelectedValueChanged(object sender, EventArgs e) {
			if (Enabled && comboSearch.Enabled && !backgroundSearcher.IsBusy) {
				ButtonSearch_Click(sender, e);
			}
		}

		private void ComboBox1_KeyDown(object sender, KeyEventArgs e) {
			if (e.KeyCode == Keys.Return || e.KeyCode == Keys.Enter) {
				// Marks the key handled so the combo does not process it further.
				e.Handled = true;
				ButtonSearch_Click(sender, e);
			}
		}

		private void FoundSystemBindingSource_CurrentChanged(object sender, EventArgs e) {
			DataRowView selectedSystem = (DataRowView)foundSystemBindingSource.Current;
			if (null == selectedSystem) {
				asupBindingSource.Filter = null;
				IndicateChoiceAvailability();
				return;
			}
			AsupSearchResults.FoundSystemRow foundSystem = (AsupSearchResults.FoundSystemRow)selectedSystem.Row;
			// Quotes are doubled to keep the DataView filter literal valid; a SYS_ID of O'Neil
			// becomes SYS_ID = 'O''Neil'.
			asupBindingSource.Filter = string.Format("SYS_ID = '{0}'", Convert.ToString(foundSystem.SYS_ID).Replace("'", "''"));
			if (!backgroundSearcher.IsBusy) {
				IndicateChoiceAvailability();
			}
		}

		/// <summary>
		/// Moving the current cell to the clicked row makes asupBindingSource.Current the row that
		/// the menu actions act on.
		/// </summary>
		private void GridAsups_RowContextMenuStripNeeded(object sender, DataGridViewRowContextMenuStripNeededEventArgs e) {
			DataGridViewRow row = gridAsups.Rows[e.RowIndex];
			gridAsups.CurrentCell = gridAsups.Rows[e.RowIndex].Cells[0];
			row.ContextMenuStrip = AsupContextMenu;
		}

		private void AsupContextMenu_Import_Click(object sender, EventArgs e) {
			SendAsupChosenEventWithCurrentRowFromAsupList();
		}

		private void AsupContextMenu_Browse_Click(object sender, EventArgs e) {
			DataRowView asupRow = (DataRowView)asupBindingSource.Current;
			AsupSearchResults.FoundAsupRow selectedAsup = (AsupSearchResults.FoundAsupRow)asupRow.Row;
			ProcessStartInfo pinfo = new ProcessStartInfo(selectedAsup.AsupBrowseUrl);
			// Starts the URL with its default handler, normally the browser.
			Process.Start(pinfo);
		}

		private void GridAsups_CellDoubleClick(object sender, DataGridViewCellEventArgs e) {
			// A header double-click has RowIndex -1.
			if (e.RowIndex < 0) { return; }
			DataGridViewRow row = gridAsups.Rows[e.RowIndex];
			gridAsups.CurrentCell = row.Cells[0];
			SendAsupChosenEventWithCurrentRowFromAsupList();
		}

		private void GridFoundSystems_CellDoubleClick(object sender, DataGridViewCellEventArgs e) {
			if (e.RowIndex < 0) { return; }
			DataGridViewRow row = gridFoundSystems.Rows[e.RowIndex];
			// Changing the current system applies the SYS_ID filter at once, so row 0 below is
			// that system's first report, the newest while the Date sort from Load holds.
			gridFoundSystems.CurrentCell = row.Cells[0];
			if (gridAsups.Rows.Count == 0) { return; }
			gridAsups.CurrentCell = gridAsups.Rows[0].Cells[0];
			SendAsupChosenEventWithCurrentRowFromAsupList();
		}

		private void SendAsupChosenEventWithCurrentRowFromAsupList() {
			DataRowView asupRow = (DataRowView)asupBindingSource.Current;
			// A row that is not a FoundAsupRow is sent as null.
			FireAsupChoice(asupRow.Row as AsupSearchResults.FoundAsupRow);
		}

		private void FireAsupChoice(AsupSearchResults.FoundAsupRow asup) {
			this.OnAsupChoice(new AsupChosenEventArgs(asup));
		}



		private void ReportProgress(string message, int minimum, int value, int maximum, AsupSearchResults partialSearchResults) {
			OnProgressReport(new ProgressReportedEventArgs(message, minimum, value, maximum, partialSearchResults));
		}
		/// <summary>
		/// Sends null when no report row is current, such as right after StartSearch clears the
		/// tables.
		/// </summary>
		private void IndicateChoiceAvailability() {
			DataRowView asupRow = (DataRowView)asupBindingSource.Current;
			AsupSearchResults.FoundAsupRow selectedAsup = null;
			if (null != asupRow) { selectedAsup = (AsupSearchResults.FoundAsupRow)asupRow.Row; }
			OnChoiceAvailable(new SelectionAvailableEventArgs(selectedAsup));
		}



		private void WeeklyOnly_CheckedChanged(object sender, EventArgs e) {
			// Only updates the coordinator; rows already shown are not filtered again here.
			SearchCoordinator.ShowOnlyWeeklyAsups = this.WeeklyOnly.Checked;
		}

		/// <summary>
		/// Imported folders are merged into the existing results without clearing them, and partner
		/// information is matched over the whole dataset afterwards. The chosen report is
		/// FoundAsup[0] in table order, not the top row of the grid.
		/// </summary>
		private void OpenButton_Click(object sender, EventArgs e) {
			AsupSelectFoldersDialog folderDialog = new AsupSelectFoldersDialog();
			if (folderDialog.ShowDialog(this) == DialogResult.OK) {
				AsupFileImporter importer = new AsupFileImporter();
				foreach (var filePathWithAsups in folderDialog.Folders) {
					AsupSearchResults importedResults = importer.CreateSearchResultsFromFolder(filePathWithAsups);
					asupSearchControlResults.ImportOtherResultsWithoutDuplication(importedResults);
				}

				AsupFileImporter.AssignMatchingPartnerInformation(asupSearchControlResults);

				gridAsups.Enabled = true;
				gridFoundSystems.Enabled = true;
				gridFoundSystems.Select();

				if (gridFoundSystems.Rows.Count > 0 && asupSearchControlResults.FoundAsup.Count > 0) {
					this.FireAsupChoice(asupSearchControlResults.FoundAsup[0]);
				}

			}
		}

		#endregion behaviors
	}
}
