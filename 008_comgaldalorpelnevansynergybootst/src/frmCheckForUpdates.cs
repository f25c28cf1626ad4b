/*
 * Shows a waiting progress bar while UpdateUtil checks for updates on a BackgroundWorker, and
 * closes with Yes when that check returns true and No otherwise. The worker reports progress with
 * either a string, shown as the current status line, or a dlgUpdateFound, which is built and shown
 * modally here on the UI thread. When such a dialog carries a Thread in its Tag, that thread is
 * resumed only after the dialog closes, so the update work waits for the user's answer. drResult
 * is written by the worker and read in the completion handler, which runs after DoWork ends.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Threading;
using Syncfusion.Windows.Forms.Tools;

namespace com.galdalor.pelnevan.synergy.bootstrap
{
	public class frmCheckForUpdates : System.Windows.Forms.Form
	{
		#region PRIVATE INSTANCE VARIABLES
		private bool			bCheckInstallPrograms;
		private bool			bDeveloperMode;
		/// <summary>
		/// Stays No unless the update check returns true.
		/// </summary>
		private DialogResult	drResult			= DialogResult.No;
		#endregion

		#region CONSTRUCTOR/DESTRUCTOR
		public frmCheckForUpdates( bool bCheckInstallers, bool bDevMode )
		{
			InitializeComponent();
			bCheckInstallPrograms		= bCheckInstallers;
			bDeveloperMode				= bDevMode;
		}
		#endregion

		#region EVENT HANDLERS
		private void frmCheckForUpdates_Load(object sender, System.EventArgs e)
		{
			// Starting the worker from Load means the form is already visible while the check
			// runs.
			bgwWorker.RunWorkerAsync();
		}

		private void bgwWorker_DoWork(object sender, System.ComponentModel.DoWorkEventArgs e)
		{
			// Runs on a pool thread; the worker is passed in so the check can report status
			// strings and dialogs back to this form.
			if ( UpdateUtil.Instance.checkForSoftwareUpdates( bgwWorker, bCheckInstallPrograms, bDeveloperMode ) )
				drResult	= DialogResult.Yes;
		}

		private void bgwWorker_ProgressChanged(object sender, System.ComponentModel.ProgressChangedEventArgs e)
		{
			// ProgressChanged runs on the UI thread, which is why the dialog's controls are
			// created and shown here rather than in DoWork.
			if ( e.UserState is dlgUpdateFound )
			{
				dlgUpdateFound dlgUpdate		= (dlgUpdateFound)e.UserState;				

				// NOTE: Control must have been created by the thread that
				//	is running the main Windows Message loop (e.g.
				//	this thread).
				dlgUpdate.initComponent();

				// Display my update possiblility dialog...
				dlgUpdate.ShowDialog( this );

				// Done because when we call update from here, we want it to complete
				//	before we continue, otherwise our output executable will be locked...
				if ( dlgUpdate.Tag is Thread )
				{
					Thread	updateThread		= (Thread)dlgUpdate.Tag;
					// Called only after ShowDialog returns, so the thread stays suspended for as
					// long as the dialog is open.
					updateThread.Resume();
				}
			}
			else if ( e.UserState is String )
			{
				// Any other UserState type is ignored.
				lblChecking.Text				= (string)e.UserState;
			}
		}

		private void bgwWorker_RunWorkerCompleted(object sender, System.ComponentModel.RunWorkerCompletedEventArgs e)
		{
			// Setting DialogResult ends the caller's ShowDialog with Yes or No; an exception in
			// DoWork lands in e.Error, which is not read, so the form then closes with No.
			DialogResult	= drResult;
			Close();
		}
		#endregion

		#region Dispose( bool disposing )
		protected override void Dispose( bool disposing )
		{
			if ( disposing )
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}
		#endregion

		#region Windows Form Designer generated code

		private System.ComponentModel.IContainer components;
		private ProgressBarAdv                    pbaProgress;
		private System.Windows.Forms.Label        lblTitle;
		private System.Windows.Forms.Label        lblChecking;
		private System.Windows.Forms.Label        lblUpdatesFound;
		private System.ComponentModel.BackgroundWorker bgwWorker;

		private void InitializeComponent()
		{
			this.pbaProgress = new Syncfusion.Windows.Forms.Tools.ProgressBarAdv();
			this.lblTitle = new System.Windows.Forms.Label();
			this.lblChecking = new System.Windows.Forms.Label();
			this.lblUpdatesFound = new System.Windows.Forms.Label();
			this.bgwWorker = new System.ComponentModel.BackgroundWorker();
			((System.ComponentModel.ISupportInitialize)(this.pbaProgress)).BeginInit();
			this.SuspendLayout();
			// 
			// pbaProgress
			// 
			this.pbaProgress.BackGradientEndColor = System.Drawing.Color.White;
			this.pbaProgress.BackGradientStartColor = System.Drawing.Color.LightGray;
			this.pbaProgress.BackMultipleColors = new System.Drawing.Color[0];
			this.pbaProgress.BackSegments = false;
			this.pbaProgress.BackTubeEndColor = System.Drawing.Color.White;
			this.pbaProgress.BackTubeStartColor = System.Drawing.Color.LightGray;
			this.pbaProgress.BorderColor = System.Drawing.Color.Black;
			this.pbaProgress.CustomWaitingRender = false;
			this.pbaProgress.FontColor = System.Drawing.Color.White;
			this.pbaProgress.ForegroundImage = null;
			this.pbaProgress.GradientEndColor = System.Drawing.Color.DarkBlue;
			this.pbaProgress.GradientStartColor = System.Drawing.Color.Transparent;
			this.pbaProgress.Location = new System.Drawing.Point(12, 172);
			this.pbaProgress.MultipleColors = new System.Drawing.Color[0];
			this.pbaProgress.Name = "pbaProgress";
			this.pbaProgress.ProgressStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.WaitingGradient;
			this.pbaProgress.SegmentWidth = 12;
			this.pbaProgress.Size = new System.Drawing.Size(518, 23);
			this.pbaProgress.TabIndex = 0;
			this.pbaProgress.TextVisible = false;
			this.pbaProgress.ThemesEnabled = false;
			this.pbaProgress.TubeEndColor = System.Drawing.Color.Black;
			this.pbaProgress.TubeStartColor = System.Drawing.Color.Red;
			this.pbaProgress.WaitingGradientEnabled = true;
			this.pbaProgress.WaitingGradientInterval = 30;
			this.pbaProgress.WaitingGradientWidth = 700;
			// 
			// lblTitle
			// 
			this.lblTitle.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblTitle.Location = new System.Drawing.Point(13, 13);
			this.lblTitle.Name = "lblTitle";
			this.lblTitle.Size = new System.Drawing.Size(517, 27);
			this.lblTitle.TabIndex = 1;
			this.lblTitle.Text = "GaldaLor Synergy is checking for online updates...";
			this.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// lblChecking
			// 
			this.lblChecking.Location = new System.Drawing.Point(13, 66);
			this.lblChecking.Name = "lblChecking";
			this.lblChecking.Size = new System.Drawing.Size(517, 27);
			this.lblChecking.TabIndex = 2;
			this.lblChecking.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// lblUpdatesFound
			// 
			this.lblUpdatesFound.Location = new System.Drawing.Point(13, 119);
			this.lblUpdatesFound.Name = "lblUpdatesFound";
			this.lblUpdatesFound.Size = new System.Drawing.Size(517, 27);
			this.lblUpdatesFound.TabIndex = 3;
			this.lblUpdatesFound.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// bgwWorker
			// 
			this.bgwWorker.WorkerReportsProgress = true;
			this.bgwWorker.DoWork += new System.ComponentModel.DoWorkEventHandler(this.bgwWorker_DoWork);
			this.bgwWorker.RunWorkerCompleted += new System.ComponentModel.RunWorkerCompletedEventHandler(this.bgwWorker_RunWorkerCompleted);
			this.bgwWorker.ProgressChanged += new System.ComponentModel.ProgressChangedEventHandler(this.bgwWorker_ProgressChanged);
			// 
			// frmCheckForUpdates
			// 
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
			this.ClientSize = new System.Drawing.Size(542, 207);
			this.ControlBox = false;
			this.Controls.Add(this.lblUpdatesFound);
			this.Controls.Add(this.lblChecking);
			this.Controls.Add(this.lblTitle);
			this.Controls.Add(this.pbaProgress);
			this.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "frmCheckForUpdates";
			this.Text = "Checking for Updates";
			this.Load += new System.EventHandler(this.frmCheckForUpdates_Load);
			((System.ComponentModel.ISupportInitialize)(this.pbaProgress)).EndInit();
			this.ResumeLayout(false);
		}
		#endregion
	}
}
