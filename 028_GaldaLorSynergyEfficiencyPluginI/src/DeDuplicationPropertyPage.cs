/*
 * Deduplication page that adds one on/off checkbox to the inherited edit control and binds it to
 * the use case's deduplication flag. The constructor runs the designer setup, creates the
 * checkbox, then binds it, all inside one suspended layout pass. OptionsEnabled and the checkbox
 * both work on the same flag on the workload options themselves, not on a sub-object.
 */
using System.ComponentModel;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.Wizard;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public partial class DeDuplicationPropertyPage : StorageTechPropertyPage
    {
        private CheckBox checkBox_DeDupEnabled;

        #region constructors

        public DeDuplicationPropertyPage()
            : this(null)
        {
        }

        public DeDuplicationPropertyPage(IUseCase useCase)
            : base(useCase)
        {
            // This call is required by the Windows Form Designer.
            SuspendLayout();
            // Binding has to follow PopulateControls because CreateDataBindings attaches to the
            // checkbox that PopulateControls creates.
            InitializeComponent();
            PopulateControls();
            CreateDataBindings();
            ResumeLayout();
        }

        #endregion constructors

        #region properties

        public override bool OptionsEnabled
        {
            // Reads the flag the checkbox is bound to, so the wizard and the checkbox share one
            // value.
            get { return Options.GaldaLor_UseDeDuplication; }
            set { Options.GaldaLor_UseDeDuplication = value; }
        }

        #endregion properties

        #region virtual methods

        #region ISupportEditControl Members

        public override void CancelCurrentEdit()
        {
            // The base edit runs first, then the edit control handles its own pending item edits.
            base.CancelCurrentEdit();
            editStorageTechProperties.CancelCurrentEdit();
        }

        public override void EndCurrentEdit()
        {
            base.EndCurrentEdit();
            editStorageTechProperties.EndCurrentEdit();
        }

        #endregion ISupportEditControl Members

        #endregion virtual methods

        #region protected methods

        protected override void PopulateControls()
        {
            // Checkbox.
            checkBox_DeDupEnabled = new CheckBox();            
            string labelText = Resources.DeDup_Label_DeDupEnabled;
            // Add to control.
            editStorageTechProperties.AddItem(labelText, checkBox_DeDupEnabled);
            checkBox_DeDupEnabled.Validating += new CancelEventHandler(CheckBox_DeDupEnabled_Validating);

            // The help icon gets the tooltip text but stays hidden.
            toolTip1.SetToolTip(pictureBox1, SplitToolTipText(GetToolTipText()));
            pictureBox1.Visible = false;
        }

        protected override void CreateDataBindings()
        {
            if (Options != null)
            {
                // The options are written as soon as Checked changes; no binding is added when
                // there are no options.
                checkBox_DeDupEnabled.DataBindings.Add("Checked", Options, "GaldaLor_UseDeDuplication", false, DataSourceUpdateMode.OnPropertyChanged);                
            }
        }

        protected override string GetToolTipText()
        {
            return Resources.DeDup_Tooltip;
        }

        protected override string GetDescriptionText()
        {
            return Resources.DeDup_Description;
        }

        #endregion protected methods

        #region private methods

        private void CheckBox_DeDupEnabled_Validating(object sender, CancelEventArgs e)
        {
            // A checkbox value is always accepted when the user leaves it.
            e.Cancel = false;
        }

        #endregion private methods
    }
}
