/*
 * The SATA page: whether GaldaLor and the status quo use SATA disks, bound to the use case's disk
 * choice options.
 */
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public class DiskChoicePropertyPage : StorageTechPropertyPage
    {
        public DiskChoicePropertyPage(IUseCase useCase) : base(useCase)
        {
            // Each box is added to the base page's property editor with its caption, then bound to
            // one boolean on Options.DiskChoice.
            var galdaLor = new CheckBox();
            var statusQuo = new CheckBox();
            editStorageTechProperties.AddItem(Resources.SATA_Label_SataForGaldaLor, galdaLor);
            editStorageTechProperties.AddItem(Resources.SATA_Label_SataForStatusQuo, statusQuo);
            // The text comes from the GetToolTipText override and is split by the base class
            // before display.
            toolTip1.SetToolTip(pictureBox1, SplitToolTipText(GetToolTipText()));
            // OnPropertyChanged writes each click into the options at once instead of waiting for
            // validation. Formatting is off, so the bool passes through unchanged.
            galdaLor.DataBindings.Add("Checked", Options.DiskChoice, "GaldaLor_UseSata", false, DataSourceUpdateMode.OnPropertyChanged);
            statusQuo.DataBindings.Add("Checked", Options.DiskChoice, "StatusQuo_UseSata", false, DataSourceUpdateMode.OnPropertyChanged);
        }

        public override void CancelCurrentEdit()
        {
            base.CancelCurrentEdit();
            // The base page and the property editor each hold their own pending edits, so both
            // must be cancelled.
            editStorageTechProperties.CancelCurrentEdit();
        }

        public override void EndCurrentEdit()
        {
            base.EndCurrentEdit();
            // Commits both the base page's edits and the editor's, matching CancelCurrentEdit.
            editStorageTechProperties.EndCurrentEdit();
        }

        protected override string GetToolTipText()
        {
            return Resources.SATA_Tooltip;
        }

        protected override string GetDescriptionText()
        {
            return Resources.SATA_Description;
        }
    }
}
