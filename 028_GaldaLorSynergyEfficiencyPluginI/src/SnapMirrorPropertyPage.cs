/*
 * The SnapMirror page: whether an off-site mirror is kept and whether its hardware performs like
 * the primary's, bound to the use case's provisioning options.
 */
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public class SnapMirrorPropertyPage : StorageTechPropertyPage
    {
        public SnapMirrorPropertyPage(IUseCase useCase) : base(useCase)
        {
            var kept = new CheckBox();
            var matching = new CheckBox();
            // Both captions go into the base page's property editor; the boxes are bound to the
            // use case's Options just below.
            editStorageTechProperties.AddItem(Resources.SnapMirror_Label_OffsiteMirrorKept, kept);
            editStorageTechProperties.AddItem(Resources.SnapMirror_Label_MirrorHasMatchingPerformance, matching);
            toolTip1.SetToolTip(pictureBox1, SplitToolTipText(GetToolTipText()));
            // With OnPropertyChanged each tick reaches Options immediately, and formatting is off,
            // so the bool passes through unchanged.
            kept.DataBindings.Add("Checked", Options, "OffsiteMirrorKept", false, DataSourceUpdateMode.OnPropertyChanged);
            matching.DataBindings.Add("Checked", Options, "OffsiteMirrorHasMatchingPerformance", false, DataSourceUpdateMode.OnPropertyChanged);
        }

        /// <summary>
        /// Reads and writes the same OffsiteMirrorKept value the first checkbox is bound to, so
        /// OptionsEnabled and that box share one setting.
        /// </summary>
        public override bool OptionsEnabled
        {
            get => Options.OffsiteMirrorKept;
            set => Options.OffsiteMirrorKept = value;
        }

        public override void CancelCurrentEdit()
        {
            base.CancelCurrentEdit();
            // The base page and the property editor each keep pending changes, so both are
            // cancelled.
            editStorageTechProperties.CancelCurrentEdit();
        }

        public override void EndCurrentEdit()
        {
            base.EndCurrentEdit();
            // Commits the base page's pending changes, then the editor's, matching
            // CancelCurrentEdit.
            editStorageTechProperties.EndCurrentEdit();
        }

        protected override string GetToolTipText()
        {
            // Used by the constructor, which splits this text before setting the tooltip.
            return Resources.SnapMirror_Tooltip;
        }

        protected override string GetDescriptionText()
        {
            return Resources.SnapMirror_Description;
        }
    }
}
