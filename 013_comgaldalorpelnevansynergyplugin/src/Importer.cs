/*
 * Registers two toolbar plugins with the host framework and supplies the form that imports a
 * parsed diagnostic report. The host asks each plugin for its icons, category, identifier, display
 * name and the form type to create. For the importer that form is ImporterForm, whose designer
 * layout docks a search-and-parse control and wires its events. When the user accepts results, the
 * form passes the chosen report row and its model to SavesImporterPluginResultsToMyPortfolio and
 * closes. The viewer plugin returns AsupViewerForm and tells the host to hide it outside
 * development mode.
 */
using com.galdalor.pelnevan.synergy.AsupWrangler;
using com.galdalor.pelnevan.synergy.pluginAPI;
using com.galdalor.pelnevan.synergy.plugins.importer.Properties;
using System;
using System.ComponentModel;

namespace com.galdalor.pelnevan.synergy.plugins.importer
{
    /// <summary>
    /// Both plugins return the same icons, category and website, so only getPluginId, getPluginName
    /// and getFormType tell them apart.
    /// </summary>
    public class ImporterPlugin : SynergyPlugin
    {
        #region Private Fields
        private const string strPluginURL = "http://synergy.galdalor.com/";
        #endregion

        #region Public Functions
        public override System.Drawing.Bitmap getCommandLinkBitmap()
        {
            return Resources.LargeIcon32x32;
        }

        public override SynergyPluginCategory getCommandLinkCategory()
        {
            return SynergyPluginCategory.ToolBar;
        }

        public override Type getFormType()
        {
            return typeof(com.galdalor.pelnevan.synergy.plugins.importer.ImporterForm);
        }

        public override System.Drawing.Bitmap getMenuItemBitmap()
        {
            return Resources.SmallIcon;
        }

        public override string getPluginId()
        {
            return "com.galdalor.pelnevan.synergy.plugins.importer";
        }

        public override string getPluginName()
        {
            return "Importer";
        }

        public override string getPluginWebsite()
        {
            return strPluginURL;
        }
        #endregion
    }

    public partial class ImporterForm : SynergyForm
    {
        #region Private Fields
        private IContainer components;
        private AsupSearchAndParseControl asupSearchAndParseControl1;
        #endregion

        #region Public Functions
        public ImporterForm()
        {
        }

        public ImporterForm(SynergyPlugin plugin, MyPortfolioDataRootNode cloneFrom)
            : base(plugin, cloneFrom)
        {
        }
        #endregion

        #region Non-Public Functions
        /// <summary>
        /// Without this call the control is never created, the Load and ResultsAccepted handlers
        /// are never attached, and asupSearchAndParseControl1 stays null.
        /// </summary>
        protected override void initializeForm()
        {
            this.InitializeComponent();
        }

        /// <summary>
        /// Saving runs to completion before Close, so the portfolio copy is finished before the
        /// form goes away; e.Asup is the accepted report row and e.Model its parsed model.
        /// </summary>
        private void AsupSearchAndParseControl_ResultsAccepted(object sender, AsupSearchAndParseControl.ResultsAcceptedEventArgs e)
        {
            new SavesImporterPluginResultsToMyPortfolio(this.myPlugin, e.Asup, e.Model).SaveToMyPortfolio();
            Close();
        }

        private void ImporterForm_Load(object sender, EventArgs e)
        {
            // The designer creates the control with SearchEnabled false, and this turns search on
            // only when the framework context equals the same value the viewer plugin requires.
            asupSearchAndParseControl1.SearchEnabled = this.myPlugin.getFrameworkContext().Equals(ISynergyPluginOwner.FrameworkContext.SynergyContext);
        }
        #endregion
    }

    public class AsupViewerPlugin : SynergyPlugin
    {
        #region Private Fields
        private const string strPluginURL = "http://synergy.galdalor.com/";
        #endregion

        #region Public Functions
        public override System.Drawing.Bitmap getCommandLinkBitmap()
        {
            return Resources.LargeIcon32x32;
        }

        public override SynergyPluginCategory getCommandLinkCategory()
        {
            return SynergyPluginCategory.ToolBar;
        }

        public override Type getFormType()
        {
            return typeof(com.galdalor.pelnevan.synergy.plugins.importer.AsupViewerForm);
        }

        public override System.Drawing.Bitmap getMenuItemBitmap()
        {
            return Resources.SmallIcon;
        }

        public override string getPluginId()
        {
            return "com.galdalor.pelnevan.synergy.plugins.asupviewer";
        }

        public override string getPluginName()
        {
            return "Asup Viewer";
        }

        public override bool isPluginVisible()
        {
            // Both conditions must hold, so outside development mode, or in any other framework
            // context, the host is told to hide this entry.
            return (base.isFrameworkInDevelopmentMode() && base.getFrameworkContext().Equals(ISynergyPluginOwner.FrameworkContext.SynergyContext));
        }

        public override string getPluginWebsite()
        {
            return strPluginURL;
        }
        #endregion
    }
}
