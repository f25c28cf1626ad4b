/*
 * Thin provisioning page that adds an on/off checkbox and two percentage boxes to the inherited
 * edit control, binds them to the use case's thin provisioning options, and checks entered values
 * when the user leaves a box. The constructor runs the designer setup, then builds the inputs,
 * then binds them, all inside one suspended layout pass. Binding has to come after population
 * because it attaches to the controls that population creates. OptionsEnabled and the checkbox
 * both work on the same underlying flag.
 */
using System.ComponentModel;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.Wizard;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public partial class ThinProvisioningPropertyPage : StorageTechPropertyPage
    {
        private CheckBox checkBox_ThinProvisioningEnabled;
        private TextBox textBox_ExpectedFreeSpace;
        private TextBox textBox_FreeSpaceProportionToThinProvision;

        #region constructors

        public ThinProvisioningPropertyPage()
            : this(null)
        {
        }

        public ThinProvisioningPropertyPage(IUseCase useCase)
            : base(useCase)
        {
            // This call is required by the Windows Form Designer.
            SuspendLayout();
            // Order matters: PopulateControls needs the designer-created edit control, and
            // CreateDataBindings needs the controls PopulateControls creates.
            InitializeComponent();
            PopulateControls();
            CreateDataBindings();
            ResumeLayout();
        }

        #endregion constructors

        #region properties

        public override bool OptionsEnabled
        {
            // This is the same property the checkbox is bound to, so the wizard and the checkbox
            // share one flag.
            get { return Options.ThinProvisioning.GaldaLor_UseThinProvisioning; }
            set { Options.ThinProvisioning.GaldaLor_UseThinProvisioning = value; }
        }

        #endregion properties

        #region virtual methods

        #region ISupportEditControl Members

        public override void CancelCurrentEdit()
        {
            // The base edit runs first, then the edit control's own pending item edits are handled
            // the same way.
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
            checkBox_ThinProvisioningEnabled = new CheckBox();
            string labelText = Resources.ThinProv_Label_ThinProvisioningEnabled;
            // Add to control.
            editStorageTechProperties.AddItem(labelText, checkBox_ThinProvisioningEnabled);
            // Each input is added with its resource label as one row of the edit control, then
            // gets its Validating handler.
            checkBox_ThinProvisioningEnabled.Validating += new CancelEventHandler(CheckBox_ThinProvisioningEnabled_Validating);

            // Textbox for expected free space.
            textBox_ExpectedFreeSpace = new TextBox();
            labelText = Resources.ThinProv_Label_ExpectedFreeSpace;
            // Add to control.
            editStorageTechProperties.AddItem(labelText, textBox_ExpectedFreeSpace);
            textBox_ExpectedFreeSpace.Validating += new CancelEventHandler(TextBox_ExpectedFreeSpace_Validating);

            // Textbox for proportion of disk space used.
            textBox_FreeSpaceProportionToThinProvision = new TextBox();
            labelText = Resources.ThinProv_Label_FreeSpaceProportionToThinProvision;
            // Add to control.
            editStorageTechProperties.AddItem(labelText, textBox_FreeSpaceProportionToThinProvision);
            textBox_FreeSpaceProportionToThinProvision.Validating += new CancelEventHandler(TextBox_FreeSpaceProportionToThinProvision_Validating);

            // The help icon gets the tooltip text but is hidden, so the tooltip shows only if the
            // icon is made visible.
            toolTip1.SetToolTip(pictureBox1, SplitToolTipText(GetToolTipText()));
            pictureBox1.Visible = false;
        }

        protected override void CreateDataBindings()
        {
            if (Options != null)
            {
                // OnPropertyChanged writes to the options as soon as the control's property
                // changes, rather than waiting for validation; no binding is added when there are
                // no options.
                checkBox_ThinProvisioningEnabled.DataBindings.Add("Checked", Options.ThinProvisioning, "GaldaLor_UseThinProvisioning", false, DataSourceUpdateMode.OnPropertyChanged);
                // ExpectedFreeSpaceInPercent
                textBox_ExpectedFreeSpace.DataBindings.Add("Text", Options.ThinProvisioning, "ExpectedFreeSpace_Pct", false, DataSourceUpdateMode.OnPropertyChanged);
                textBox_FreeSpaceProportionToThinProvision.DataBindings.Add("Text", Options.ThinProvisioning, "GaldaLor_FreeSpaceProportionToThinProvision", false, DataSourceUpdateMode.OnPropertyChanged);
            }
        }

        protected override string GetToolTipText()
        {
            return Resources.ThinProv_Tooltip;
        }

        protected override string GetDescriptionText()
        {
            return Resources.ThinProv_Description;
        }

        #endregion protected methods

        #region private methods

        private void CheckBox_ThinProvisioningEnabled_Validating(object sender, CancelEventArgs e)
        {
            // The checkbox has no invalid state, so leaving it is always allowed.
            e.Cancel = false;
        }

        private void TextBox_ExpectedFreeSpace_Validating(object sender, CancelEventArgs e)
        {
            // A cancelled Validating event keeps focus in the box, so the user stays there until
            // ValidateDecimal accepts the text for the range 0 to 90.
            e.Cancel = !ValidateDecimal(sender as Control, 0, 90);
        }

        private void TextBox_FreeSpaceProportionToThinProvision_Validating(object sender, CancelEventArgs e)
        {
            // Same check as the expected free space box, but with an upper bound of 100.
            e.Cancel = !ValidateDecimal(sender as Control, 0, 100);
        }

        #endregion private methods
    }
}
