/*
 * Registers the storage efficiency form with the host, which reads from it the form type to create
 * along with the id, display name, icons, category and visibility of the entry that opens the
 * form.
 */
using System;
using System.Drawing;
using com.galdalor.pelnevan.synergy.pluginAPI;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public class EfficiencyPlugin : SynergyPlugin
    {
        #region Constructor

        public EfficiencyPlugin()
        {
        }

        #endregion

        #region Synergy Plugin interface (aka SPI) Overrides

        public override System.Drawing.Bitmap getCommandLinkBitmap()
        {
            return Properties.Resources.column_chart_32;
        }

        public override SynergyPluginCategory getCommandLinkCategory()
        {
            return SynergyPluginCategory.sfdcRoi;
        }

        public override Type getFormType()
        {
            return typeof(EfficiencyMainForm);
        }

        public override Bitmap getMenuItemBitmap()
        {
            return Properties.Resources.column_chart_16;
        }

        public override string getPluginId()
        {
            return "GaldaLor.Synergy.EfficiencyPlugin";
        }

        /// <summary>
        /// When this plugin owns the form, this is also the text that DefineSubstitutionsForExport
        /// puts in place of &lt;_PluginName&gt; in exported slides.
        /// </summary>
        public override string getPluginName()
        {
            return "Storage Efficiency";
        }

        /// <summary>
        /// Always true, so the entry is never hidden.
        /// </summary>
        public override bool isPluginVisible()
        {
            return true;
        }
        #endregion
    }
}
