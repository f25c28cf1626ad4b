/*
 * Builds the clones settings page, which has one enable checkbox and one box for the clone count
 * of a full workload, both bound to properties on Options. The constructor runs the same create,
 * populate and bind sequence as the snapshot page. The host commits or drops pending edits through
 * EndCurrentEdit and CancelCurrentEdit. The count box is checked by the inherited ValidateDecimal
 * with a floor of 0, and the checkbox handler always lets focus move on. The help icon gets its
 * tooltip text and is then hidden.
 */
using System;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    /// <summary>
    /// Summary description for ClonesPropertyPage.
    /// </summary>
    public class ClonesPropertyPage : StorageTechPropertyPage
    {
        #region Fields
        /// <summary>
        /// Assigned in PopulateControls; null until it runs.
        /// </summary>
        private System.Windows.Forms.CheckBox checkBox_ClonesEnabled;
        private System.Windows.Forms.TextBox textBox_CloneCountForFullWorkoad;
        private System.ComponentModel.IContainer components;
        #endregion

        #region Properties
        #region Environment
        /// <summary>
        /// Maps the general enabled flag onto GaldaLor_ClonesEnabled, the property the checkbox
        /// binds to.
        /// </summary>
        public override bool OptionsEnabled
        {
            get => Options.GaldaLor_ClonesEnabled;
            set => Options.GaldaLor_ClonesEnabled = value;
        }
        #endregion
        #endregion

        #region Protected Methods
        /// <summary>
        /// The base page is cancelled first, then the editor that holds the two rows.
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
        public ClonesPropertyPage()
            : this(null)
        {
        }

        public ClonesPropertyPage(IUseCase useCase)
            : base(useCase)
		{
			// This call is required by the Windows.Forms Designer.
			SuspendLayout();
            // PopulateControls must run before CreateDataBindings because the bindings read the
            // control fields it assigns.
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
            checkBox_ClonesEnabled = new System.Windows.Forms.CheckBox();
            textBox_CloneCountForFullWorkoad = new System.Windows.Forms.TextBox();

            string labelText = Resources.Clone_Label_ClonesEnabled;
            editStorageTechProperties.AddItem(labelText, checkBox_ClonesEnabled);

            labelText = Resources.Clone_Label_CloneCountForFullWorkoad;
            // The enable flag is added first, so it sits above the count row.
            editStorageTechProperties.AddItem(labelText, textBox_CloneCountForFullWorkoad);


            checkBox_ClonesEnabled.Validating += new System.ComponentModel.CancelEventHandler(this.CheckBox_ClonesEnabled_Validating);
            textBox_CloneCountForFullWorkoad.Validating += new System.ComponentModel.CancelEventHandler(this.TextBox_CloneCountForFullWorkoad_Validating);
            toolTip1.SetToolTip(pictureBox1, SplitToolTipText(GetToolTipText()));
            // The tooltip stays assigned to pictureBox1, but the icon is hidden, so this page
            // shows no hover hint.
            pictureBox1.Visible = false;
        }
		#endregion
        #region CreateDataBindings
        protected override void CreateDataBindings()
        {
            // When Options is null both controls stay unbound and edits are not stored.
            if (Options != null)
            {
            // OnPropertyChanged pushes every change of Checked or Text into Options as it is made.
            checkBox_ClonesEnabled.DataBindings.Add("Checked", Options, "GaldaLor_ClonesEnabled", false, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged);
            textBox_CloneCountForFullWorkoad.DataBindings.Add("Text", Options, "GaldaLor_CloneCountForFullWorkoad", false, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged);
            }
        }
        #endregion


        #region GetToolTipText
        protected override string GetToolTipText()
        {
            return Resources.Clone_Tooltip;
        }

        protected override string GetDescriptionText()
        {
            return Resources.Clone_Description;
        }
        #endregion
        #region Event Handler
        private void CheckBox_ClonesEnabled_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
            // Always false, so the checkbox never holds focus.
            e.Cancel = false;
        }
        private void TextBox_CloneCountForFullWorkoad_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
            // sender is the count box, the only control wired to this handler; when
            // ValidateDecimal rejects its text for the range 0 to decimal.MaxValue, Cancel keeps
            // focus there.
            e.Cancel = !ValidateDecimal(sender as System.Windows.Forms.Control, 0, decimal.MaxValue);
        }
        #endregion
        #region Dispose
        /// <summary>
        /// components is released only when disposing is true; the base page is always disposed
        /// after it.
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
