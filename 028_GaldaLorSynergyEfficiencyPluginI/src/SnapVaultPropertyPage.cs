/*
 * Builds the SnapVault settings page: an enable checkbox, weekly and monthly retention count boxes
 * and a mirroring checkbox, each added to the inherited editor under a fixed English label. Every
 * control binds two-way to its own GaldaLor_SnapVault property on Options. Unlike the other two
 * pages, CreateDataBindings runs without a null check. The two count boxes are validated through
 * the inherited ValidateDecimal with 0 as the lower bound, while the two checkbox handlers leave
 * Cancel untouched. EndCurrentEdit and CancelCurrentEdit reach both the base page and the editor,
 * and the tooltip and description text come from the plugin's resource file.
 */
using System;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    /// <summary>
    /// Summary description for SnapVaultPropertyPage.
    /// </summary>
    public class SnapVaultPropertyPage : StorageTechPropertyPage
    {
        #region Fields
        /// <summary>
        /// The four control fields are assigned in PopulateControls and stay null until it runs.
        /// </summary>
        private System.Windows.Forms.CheckBox checkBox_SnapVaultEnabled;
        private System.Windows.Forms.TextBox textBox_RetentionCountForWeeklySnapshots;
        private System.Windows.Forms.TextBox textBox_RetentionCountForMonthlySnapshots;
        private System.Windows.Forms.CheckBox checkBox_Mirrored;
        /// <summary>
        /// Created in InitializeComponent and released in Dispose.
        /// </summary>
        private System.ComponentModel.IContainer components;
        #endregion

        #region Properties
        #region Environment
        /// <summary>
        /// Maps the general enabled flag onto GaldaLor_SnapVaultEnabled, the property the first
        /// checkbox binds to; the mirroring flag has its own property and is not part of it.
        /// </summary>
        public override bool OptionsEnabled
        {
            get => Options.GaldaLor_SnapVaultEnabled;
            set => Options.GaldaLor_SnapVaultEnabled = value;
        }
        #endregion
        #endregion

        #region Protected Methods
        /// <summary>
        /// The base page is cancelled first, then the editor that holds the four rows.
        /// </summary>
        public override void CancelCurrentEdit()
        {
            base.CancelCurrentEdit();
            editStorageTechProperties.CancelCurrentEdit();
        }

        /// <summary>
        /// Commits in the same order: base page first, then editor.
        /// </summary>
        public override void EndCurrentEdit()
        {
            base.EndCurrentEdit();
            editStorageTechProperties.EndCurrentEdit();
        }
        #endregion
        #region Constructor
        public SnapVaultPropertyPage()
            : this(null)
        {
        }

        public SnapVaultPropertyPage(IUseCase useCase)
            : base(useCase)
        {
            // This call is required by the Windows.Forms Designer.
            SuspendLayout();
            // CreateDataBindings uses the control fields that PopulateControls assigns, so the two
            // calls must stay in this order.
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
            checkBox_SnapVaultEnabled = new System.Windows.Forms.CheckBox();
            textBox_RetentionCountForWeeklySnapshots = new System.Windows.Forms.TextBox();
            textBox_RetentionCountForMonthlySnapshots = new System.Windows.Forms.TextBox();
            checkBox_Mirrored = new System.Windows.Forms.CheckBox();

            // The labels are literal strings, not resources; rows appear in the order added, with
            // the enable flag first and mirroring last.
            editStorageTechProperties.AddItem("Should SnapVault be enabled?", checkBox_SnapVaultEnabled);
            editStorageTechProperties.AddItem("What is the retention count for weekly snapshots?", textBox_RetentionCountForWeeklySnapshots);
            editStorageTechProperties.AddItem("What is the retention count for monthly snapshots?", textBox_RetentionCountForMonthlySnapshots);
            editStorageTechProperties.AddItem("Should snapshots be mirrored?", checkBox_Mirrored);

            checkBox_SnapVaultEnabled.Validating += new System.ComponentModel.CancelEventHandler(this.CheckBox_SnapVaultEnabled_Validating);
            textBox_RetentionCountForWeeklySnapshots.Validating += new System.ComponentModel.CancelEventHandler(this.TextBox_RetentionCountForWeeklySnapshots_Validating);
            textBox_RetentionCountForMonthlySnapshots.Validating += new System.ComponentModel.CancelEventHandler(this.TextBox_RetentionCountForMonthlySnapshots_Validating);
            checkBox_Mirrored.Validating += new System.ComponentModel.CancelEventHandler(this.CheckBox_Mirrored_Validating);
            // The text from GetToolTipText goes through SplitToolTipText and is attached to the
            // inherited pictureBox1, which stays visible here.
            toolTip1.SetToolTip(pictureBox1, SplitToolTipText(GetToolTipText()));
        }
        #endregion
        #region CreateDataBindings
        protected override void CreateDataBindings()
        {
            // Options is passed directly as the data source of every binding, so each edit of
            // Checked or Text reaches Options as it is made.
            checkBox_SnapVaultEnabled.DataBindings.Add("Checked", Options, "GaldaLor_SnapVaultEnabled", false, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged);
            textBox_RetentionCountForWeeklySnapshots.DataBindings.Add("Text", Options, "GaldaLor_SnapVaultRetentionCountForWeeklySnapshots", false, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged);
            textBox_RetentionCountForMonthlySnapshots.DataBindings.Add("Text", Options, "GaldaLor_SnapVaultRetentionCountForMonthlySnapshots", false, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged);
            // Mirroring is bound to a separate property, so it keeps its own value whether or not
            // SnapVault is enabled.
            checkBox_Mirrored.DataBindings.Add("Checked", Options, "GaldaLor_SnapVaultMirrored", false, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged);
        }
        #endregion

        #region GetToolTipText
        protected override string GetToolTipText()
        {
            return Properties.Resources.SnapMirror_Tooltip;
        }

        protected override string GetDescriptionText()
        {
            return Properties.Resources.SnapShot_Description;
        }
        #endregion

        #region Event Handler
        private void CheckBox_SnapVaultEnabled_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
        }
        private void TextBox_RetentionCountForWeeklySnapshots_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
            // sender is the weekly box; when ValidateDecimal rejects its text for the range 0 to
            // decimal.MaxValue, Cancel keeps focus in it. For example, a text of -3 lies below the
            // lower bound of 0.
            e.Cancel = !ValidateDecimal(sender as System.Windows.Forms.Control, 0, decimal.MaxValue);
        }
        private void TextBox_RetentionCountForMonthlySnapshots_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
            // Applies the same range rule to the monthly box.
            e.Cancel = !ValidateDecimal(sender as System.Windows.Forms.Control, 0, decimal.MaxValue);
        }
        private void CheckBox_Mirrored_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
        }
        #endregion
        #region Dispose
        /// <summary>
        /// components is disposed only when disposing is true; the base call always runs afterward.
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
