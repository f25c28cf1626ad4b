using System;
using System.IO;
using System.Windows.Forms;
using com.galdalor.pelnevan.synergy.activationCleanupTool.util;


namespace com.galdalor.pelnevan.synergy.activationCleanupTool.ui
{
    public partial class frmMain : Form
    {
        #region Constructors
        /// <summary>
        /// Default Constructor - required for using the designer
        /// </summary>
        public frmMain()
        {
            InitializeComponent();
        }
        #endregion

        #region Private methods
        /// <summary>
        /// Thie method is the click event handler for the 'Exit' button.
        /// Quits the application.
        /// </summary>
        /// <param name="sender">no used</param>
        /// <param name="e">not used</param>
        private void btnExit_Click(object sender, EventArgs e)
        {
            Close();
        }

        /// <summary>
        /// This method is the load event handler for the main form.  It updates the 
        /// location of GaldaLor Synergy in the selection UI, and sets the active tab.
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void frmMain_Load(object sender, EventArgs e)
        {
            txtSynergyFolder.Text = ActivationUtil.Instance.SynergyInstallDir;
            // The warning shows only when no install folder was detected at startup. It is hidden
            // again once a valid folder is browsed to.
            lblFindSyneryWarning.Visible = txtSynergyFolder.Text.Length<=0;

            // set initial tab
            tcMain.SelectedTab = tabWelcome;
            // Selecting the tab that is already selected raises no SelectedIndexChanged, so the
            // button states must be set here explicitly or both buttons would keep their designer
            // state.
            enableNavigationButtons();
        }

        /// <summary>
        /// This method is the click event handler for the 'Back' button.  It
        /// sets the proper tab when the button is clicked based upon the currently
        /// focused tab.
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void btnBack_Click(object sender, EventArgs e)
        {
            // next tab based upon current selection
            if (tcMain.SelectedTab == tabWelcome)
            { // choose action
                // Back is disabled on this tab, so this branch only keeps the selection where it
                // is.
                tcMain.SelectedTab = tabWelcome;
            }
            else if (tcMain.SelectedTab == tabSelectAction)
            {
                tcMain.SelectedTab = tabWelcome;
            }
            else if (tcMain.SelectedTab == tabFindSynergy)
            {
                tcMain.SelectedTab = tabSelectAction;
            }
            else if (tcMain.SelectedTab == tabBackup)
            { // backup
                // Back from any action tab returns to the install-folder tab, mirroring the path
                // Next took.
                tcMain.SelectedTab = tabFindSynergy;
            }
            else if (tcMain.SelectedTab == tabRestore)
            { // restore
                tcMain.SelectedTab = tabFindSynergy;
            }
            else if (tcMain.SelectedTab == tabDelete)
            { // delete
                tcMain.SelectedTab = tabFindSynergy;
            }
            else if (tcMain.SelectedTab == tabFinished)
            { // finished
                // Back is disabled on Finished, so this branch never navigates away.
                tcMain.SelectedTab = tabFinished;
            }
        }

        /// <summary>
        /// This method is the event handler for the onClick events associated with 
        /// the 'next' button.  It advances the form to the next tab based upon the
        /// user's selection.
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void btnNext_Click(object sender, EventArgs e)
        {
            // next tab based upon selection
            if (tcMain.SelectedTab == tabWelcome)
            {  // choose action
                    tcMain.SelectedTab = tabSelectAction;
            }
            else if (tcMain.SelectedTab == tabSelectAction)
            {
                // Every action passes through the install-folder tab, because Backup, Restore and
                // Delete all work on that folder's files.
                tcMain.SelectedTab = tabFindSynergy;
            }
            else if (tcMain.SelectedTab == tabFindSynergy)
            {
                if (radBackup.Checked)
                {
                    tcMain.SelectedTab = tabBackup;
                }
                else if (radRestore.Checked)
                {
                    tcMain.SelectedTab = tabRestore;
                }
                else if (radDelete.Checked)
                {
                    tcMain.SelectedTab = tabDelete;
                }
                else
                {
                    // This is a guard for when no action radio is checked. radBackup starts
                    // checked, so the user normally never lands here.
                    tcMain.SelectedTab = tabSelectAction;
                }
            }
            else if (tcMain.SelectedTab == tabBackup)
            { // backup
                // The action runs before the tab changes, so the Finished labels are filled in
                // before that tab shows. Switching to Finished then disables Back and Next, so an
                // action can run at most once per session.
                doAction();
                tcMain.SelectedTab = tabFinished;
            }
            else if (tcMain.SelectedTab == tabRestore)
            { // restore
                doAction();
                tcMain.SelectedTab = tabFinished;
            }
            else if (tcMain.SelectedTab == tabDelete)
            { // delete
                doAction();
                tcMain.SelectedTab = tabFinished;
            }
            else if (tcMain.SelectedTab == tabFinished)
            { // finished
                tcMain.SelectedTab = tabFinished;
            }
        }

        /// <summary>
        /// This method is responsible for enabling or disabling the next and back buttons
        /// in various tabs and selecting the behavior of the buttons when clicked.
        /// </summary>
        private void enableNavigationButtons()
        {
            // setup navigation state
            bool backEnabled = false;
            bool nextEnabled = false;

            // back enabled?
            if (tcMain.SelectedTab == tabWelcome)
            {
                backEnabled = false;
                // Leaving the welcome tab requires the acknowledgement checkbox. Unchecking it
                // after returning here disables Next again.
                nextEnabled = chkWelcomeAgree.Checked;
            }
            else
            {
                backEnabled = true;
                if (tcMain.SelectedTab == tabSelectAction)
                {
                    nextEnabled=true;
                }
                else if (tcMain.SelectedTab == tabBackup)
                {
                    nextEnabled = (this.txtBackupFolder.Text.Length > 0);
                }
                else if (tcMain.SelectedTab == tabRestore)
                {
                    nextEnabled = (this.txtRestoreFolder.Text.Length > 0);
                }
                else if (tcMain.SelectedTab == tabDelete)
                {
                    // Delete runs only after this confirmation, on top of the welcome
                    // acknowledgement.
                    nextEnabled = chkConfirmDelete.Checked;
                }
                else if (tcMain.SelectedTab == tabFindSynergy)
                {
                    // The folder text boxes are read-only, so they are filled only by the browse
                    // handlers, and those accept a folder only after checking it.
                    nextEnabled = (this.txtSynergyFolder.Text.Length>0);
                }
                else if (tcMain.SelectedTab == tabFinished)
                {
                    // Both buttons are off on Finished, leaving Exit as the only way on and
                    // keeping the action from being repeated.
                    backEnabled = false;
                    nextEnabled = false;
                }
            }

            // assign states to buttons
            this.btnBack.Enabled = backEnabled;
            this.btnNext.Enabled = nextEnabled;
        }

        /// <summary>
        /// This method is the event handler for the onSelectedIndexChanged event
        /// associated with the tab control
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void tcMain_SelectedIndexChanged(object sender, EventArgs e)
        {
            enableNavigationButtons();
        }

        /// <summary>
        /// This method is the event handler for the onCheckedChanged event
        /// associated with the 'accept usage' checkbox on the welcome tab.
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void chkWelcomeAgree_CheckedChanged(object sender, EventArgs e)
        {
            enableNavigationButtons();
        }

        /// <summary>
        /// This method is the event handler for the onClick event associated with
        /// the 'browse' button on the backup window.  It allows the user to select the folder
        /// in which they would like their activation files backed up.  If activation
        /// files are found in the current folder, the user is warned that they will be
        /// overwritten.
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void btnBackupBrowse_Click(object sender, EventArgs e)
        {
            // create browse dialog
            FolderBrowserDialog dlgFolder = new FolderBrowserDialog();
            dlgFolder.Description = "Select the folder in which to copy your activation files.";
            dlgFolder.ShowNewFolderButton = true;

            // set current directory
            if (this.txtBackupFolder.Text.Length > 0)
            {
                // The dialog reopens at the last accepted folder.
                dlgFolder.SelectedPath = txtBackupFolder.Text;
            }

            // show and get results
            if (dlgFolder.ShowDialog() == DialogResult.OK)
            {
                bool useFolder = true;

                // check for existing activation files
                if (checkForActivationFiles(dlgFolder.SelectedPath))
                {
                    // files exist - we over write - give user heads up
                    string msg = "The folder you have selected already contains one or more activation files.  These " +
                        "will be overwritten.  Click 'OK' to use this folder, or 'Cancel' to select a different folder.";
                    // Cancel is the default button, so pressing Enter does not agree to overwrite
                    // existing activation files.
                    DialogResult result = MessageBox.Show(msg, "Activation files exist in selected folder",
                        MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2);

                    if (result != DialogResult.OK)
                    {
                        // Declining leaves the previously chosen backup folder and the Next state
                        // unchanged.
                        useFolder = false;
                    }
                }

                // are selecting specified folder?
                if (useFolder)
                {
                    txtBackupFolder.Text = dlgFolder.SelectedPath;
                    enableNavigationButtons();
                }
            }
        }

        /// <summary>
        /// This method is the event handler for the onClick event associated with
        /// the 'browse' button on the restore window.  It allows the user to select the 
        /// folder from which they want to restore their activation files
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void btnBrowseRestore_Click(object sender, EventArgs e)
        {
            // create browse dialog
            FolderBrowserDialog dlgFolder = new FolderBrowserDialog();
            dlgFolder.Description = "Select the folder from which to restore your activation files.";
            // No new-folder button is offered here because a restore source must already hold
            // backed-up files. The backup dialog does offer one.
            dlgFolder.ShowNewFolderButton = false;

            // set current directory
            if (this.txtRestoreFolder.Text.Length > 0)
            {
                dlgFolder.SelectedPath = txtRestoreFolder.Text;
            }

            // show and get results
            if (dlgFolder.ShowDialog() == DialogResult.OK)
            {
                // A restore folder is accepted if it holds at least one of the activation files.
                // It does not need to hold all of them.
                if (checkForActivationFiles(dlgFolder.SelectedPath))
                {
                    txtRestoreFolder.Text = dlgFolder.SelectedPath;
                    enableNavigationButtons();
                }
                else
                {
                    string msg = "The folder you selected does not contain any activation files.  Please select the " +
                        "folder you used to previously back up your activation files.";
                    MessageBox.Show(msg, "No activation files found",
                        MessageBoxButtons.OK, MessageBoxIcon.Warning);
                }
            }
        }

        /// <summary>
        /// This method is the event handler for the onCheckedChanged events
        /// associated with the 'confirm delete' checkbox on the delete tab.
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void chkConfirmDelete_CheckedChanged(object sender, EventArgs e)
        {
            enableNavigationButtons();
        }

        /// <summary>
        /// This method is the event handler for the onClick events associated with the
        /// 'browse' button on the find Synergy tab.  It gives the user the capability to
        /// locate Synergy.
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void btnBrowseSynergyFolder_Click(object sender, EventArgs e)
        {
            ActivationUtil util = ActivationUtil.Instance;

            // create browse dialog
            FolderBrowserDialog dlgFolder = new FolderBrowserDialog();
            dlgFolder.Description = "Select the folder that contains your GaldaLor Synergy program files.";
            dlgFolder.ShowNewFolderButton = false;

            // set current directory
            if (this.txtSynergyFolder.Text.Length > 0)
            {
                // The folder shown in the text box takes precedence, and the detected install
                // folder is used only when the box is empty.
                dlgFolder.SelectedPath = txtSynergyFolder.Text;
            }
            else if (util.SynergyInstallDir.Length>0)
            {
                dlgFolder.SelectedPath = util.SynergyInstallDir;
            }

            if (dlgFolder.ShowDialog() == DialogResult.OK)
            { // is the exec we're looking for here?
                // For example, "D:\Apps\Synergy" becomes "D:\Apps\Synergy\GaldaLor Synergy.exe". A
                // folder is accepted only if that executable is present in it.
                string fn = String.Format("{0}\\GaldaLor Synergy.exe", dlgFolder.SelectedPath);
                bool exists = File.Exists(fn);
                if (exists)
                {
                    lblFindSyneryWarning.Visible = false;
                    txtSynergyFolder.Text = dlgFolder.SelectedPath;
                    // doAction passes no install folder, so this assignment is how the confirmed
                    // folder is kept with ActivationUtil for the later action.
                    util.SynergyInstallDir = dlgFolder.SelectedPath;
                }
                else
                {
                    string msg = String.Format("The file \"GaldaLor Synergy.exe\" was not found in the specified folder." +
                        "\n\nPlease select the folder that contains your GaldaLor Synergy program files.");
                    MessageBox.Show(msg, "GaldaLor Synergy not found",
                        MessageBoxButtons.OK, MessageBoxIcon.Warning);
                }
                // This runs on both outcomes. When the check fails the text box keeps its previous
                // value, so Next stays as it was.
                enableNavigationButtons();
            }
        }

        /// <summary>
        /// This method is responsible for performing the actual activation work
        /// that the user has selected.  
        /// </summary>
        private void doAction()
        {
            // The radio buttons pick the action rather than the current tab. Next reaches each
            // action tab only from the matching radio, so the two agree.
            if (radBackup.Checked)
            {
                ActivationUtil.Instance.Backup(txtBackupFolder.Text);
                lblFinishedMessage.Text = String.Format("Your activation files were backed up to the " + 
                    "following location:\n{0}", txtBackupFolder.Text);
            }
            else if (radRestore.Checked)
            {
                ActivationUtil.Instance.Restore(txtRestoreFolder.Text);
                lblFinishedMessage.Text = String.Format("Your activation files were restored from the " + 
                    "following location:\n{0}", txtRestoreFolder.Text);
            }
            else if (radDelete.Checked)
            {
                ActivationUtil.Instance.Delete();
                lblFinishedMessage.Text = "Your activation files were deleted from your computer.  You " + 
                    "must now re-activate GaldaLor Synergy in order to use it.";
            }

            // This runs for every action, so the Finished tab always shows where the log was
            // written.
            lblFinishedLogFile.Text = String.Format("Details of the changes made by this tool were written to " +
                "a log file:  \n{0}", lfLogFile.FileName);
        }

        /// <summary>
        /// This method is used to check a folder for the existence of activation files.
        /// </summary>
        /// <param name="strFolder">The folder to be checked for activation files</param>
        /// <returns>true if files are found, false otherwise</returns>
        private bool checkForActivationFiles(String strFolder)
        {
            // setup return
            bool filesExist = false;
            string fnChk;

            // check for files
            foreach (string fn in ActivationUtil.Instance.ActivationFiles)
            {
                // For example, folder "E:\Keys" and file name "x" give "E:\Keys\x". The loop stops
                // at the first file found.
                fnChk = String.Format("{0}\\{1}", strFolder, fn);
                filesExist = File.Exists(fnChk);
                if (filesExist)
                {
                    break;
                }
            }
            // This is true if any single listed file exists. It is false when none exist or when
            // ActivationFiles is empty.
            return filesExist;
        }
        #endregion

    }
}
