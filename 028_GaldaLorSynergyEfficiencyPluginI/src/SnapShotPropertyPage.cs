/*
 * Builds the snapshot settings page: an on/off checkbox and two text boxes for daily and weekly
 * retention counts, each added to the inherited editStorageTechProperties editor under a resource
 * label. The constructor creates the controls and then binds each one two-way to its own property
 * on Options, so the page reads and writes that object directly. Validating handlers on the two
 * count boxes call the inherited ValidateDecimal with a lower bound of 0 and keep focus in a box
 * whose text fails. The host commits or drops pending edits through EndCurrentEdit and
 * CancelCurrentEdit, which reach both the base page and the editor.
 */
using System;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    /// <summary>
    /// Summary description for SnapShotPropertyPage.
    /// </summary>
    public class SnapShotPropertyPage : StorageTechPropertyPage
    {
        #region Fields
        /// <summary>
        /// These control fields are assigned in PopulateControls, not in InitializeComponent, and
        /// stay null until it runs.
        /// </summary>
        private System.Windows.Forms.CheckBox checkBox_SnapShotEnabled;
        private System.Windows.Forms.TextBox textBox_SnapshotRetentionCountForDailySnapshots;
        private System.Windows.Forms.TextBox textBox_SnapshotRetentionCountForWeeklySnapshots;
        /// <summary>
        /// Created in InitializeComponent and released in Dispose.
        /// </summary>
        private System.ComponentModel.IContainer components;
        #endregion

        #region Properties
        #region Environment
        /// <summary>
        /// Ties the page's general enabled flag to GaldaLor_SnapshotsEnabled, the same option the
        /// checkbox binds to in CreateDataBindings.
        /// </summary>
        public override bool OptionsEnabled
        {
            get => Options.GaldaLor_SnapshotsEnabled;
            set => Options.GaldaLor_SnapshotsEnabled = value;
        }
        #endregion
        #endregion

        #region Protected Methods
        /// <summary>
        /// The base page is cancelled first, then the editor that holds this page's rows.
        /// </summary>
        public override void CancelCurrentEdit()
        {
            base.CancelCurrentEdit();
            editStorageTechProperties.CancelCurrentEdit();
        }

        /// <summary>
        /// Same order as CancelCurrentEdit: the base page commits first, then the editor.
        /// </summary>
        public override void EndCurrentEdit()
        {
            base.EndCurrentEdit();
            editStorageTechProperties.EndCurrentEdit();
        }
        #endregion
        #region Constructor
        public SnapShotPropertyPage()
            : this(null)
        {
        }

        public SnapShotPropertyPage(IUseCase useCase)
            : base(useCase)
        {
            // This call is required by the Windows.Forms Designer.
            SuspendLayout();
            // The order matters: CreateDataBindings reads the control fields that PopulateControls
            // assigns, so binding before populating would dereference null fields.
            InitializeComponent();
            PopulateControls();
            CreateDataBindings();
            ResumeLayout();
        }
        #endregion
        #region PopulateControls
        protected override void PopulateControls()
        {
            // Control initialization
            checkBox_SnapShotEnabled = new System.Windows.Forms.CheckBox();
            textBox_SnapshotRetentionCountForDailySnapshots = new System.Windows.Forms.TextBox();
            textBox_SnapshotRetentionCountForWeeklySnapshots = new System.Windows.Forms.TextBox();

            string labelText = Resources.SnapShot_SnapShotEnabled;
            // Rows appear in the order they are added: the enable flag, then the daily count, then
            // the weekly count.
            editStorageTechProperties.AddItem(labelText, checkBox_SnapShotEnabled);

            labelText = Resources.Snapshot_RetentionCountForDailySnapshots;
            editStorageTechProperties.AddItem(labelText, textBox_SnapshotRetentionCountForDailySnapshots);

            labelText = Resources.Snapshot_RetentionCountForWeeklySnapshots;
            editStorageTechProperties.AddItem(labelText, textBox_SnapshotRetentionCountForWeeklySnapshots);

            checkBox_SnapShotEnabled.Validating += new System.ComponentModel.CancelEventHandler(this.CheckBox_SnapShotEnabled_Validating);
            textBox_SnapshotRetentionCountForDailySnapshots.Validating += new System.ComponentModel.CancelEventHandler(this.TextBox_SnapshotRetentionCountForDailySnapshots_Validating);
            textBox_SnapshotRetentionCountForWeeklySnapshots.Validating += new System.ComponentModel.CancelEventHandler(this.TextBox_SnapshotRetentionCountForWeeklySnapshots_Validating);
            // The text from GetToolTipText goes through SplitToolTipText before it is attached to
            // the inherited pictureBox1.
            toolTip1.SetToolTip(pictureBox1, SplitToolTipText(GetToolTipText()));
        }
        #endregion
        #region CreateDataBindings
        protected override void CreateDataBindings()
        {
            // When Options is null the controls are still shown but bound to nothing, so edits on
            // this page are not stored anywhere.
            if (Options != null)
            {
                // OnPropertyChanged writes each change of Checked or Text to Options as it
                // happens, with formatting turned off for every binding.
                checkBox_SnapShotEnabled.DataBindings.Add("Checked", Options, "GaldaLor_SnapshotsEnabled", false, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged);
                textBox_SnapshotRetentionCountForDailySnapshots.DataBindings.Add("Text", Options, "GaldaLor_SnapshotRetentionCountForDailySnapshots", false, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged);
                textBox_SnapshotRetentionCountForWeeklySnapshots.DataBindings.Add("Text", Options, "GaldaLor_SnapshotRetentionCountForWeeklySnapshots", false, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged);
            }
        }
        #endregion

        #region GetToolTipText
        protected override string GetToolTipText()
        {
            return Resources.SnapShot_Tooltip;
        }

        protected override string GetDescriptionText()
        {
            return Resources.SnapShot_Description;
        }
        #endregion
        #region Event Handler
        private void CheckBox_SnapShotEnabled_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
        }
        private void TextBox_SnapshotRetentionCountForDailySnapshots_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
            // ValidateDecimal is given the range 0 to decimal.MaxValue; when it returns false,
            // Cancel keeps focus in the daily box. For example, a text of -1 lies below the lower
            // bound of 0.
            e.Cancel = !ValidateDecimal(textBox_SnapshotRetentionCountForDailySnapshots, 0, decimal.MaxValue);
        }
        private void TextBox_SnapshotRetentionCountForWeeklySnapshots_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
            e.Cancel = !ValidateDecimal(textBox_SnapshotRetentionCountForWeeklySnapshots, 0, decimal.MaxValue);
        }
        #endregion
        #region Dispose
        /// <summary>
        /// components is disposed only when disposing is true; the base call always runs afterward
        /// so inherited resources are released as well.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }
        #endregion
        #region CODE GENERATED BY COMPONENT DESIGNER
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        }
        #endregion
    }
}
