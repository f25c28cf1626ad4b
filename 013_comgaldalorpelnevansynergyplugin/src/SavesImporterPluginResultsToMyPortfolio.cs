/*
 * Saves an accepted diagnostic report and its parsed model into the user's portfolio as one new
 * tree. The constructor captures the plugin, the report row and the model. SaveToMyPortfolio then
 * builds a root node, adds a child that holds the compressed report data set, attaches the model,
 * and hands the root to the plugin's copyDataToMyPortfolio.
 */
using com.galdalor.pelnevan.synergy.AsupWrangler;
using System;
using System.Data;

namespace com.galdalor.pelnevan.synergy.plugins.importer
{
    public class SavesImporterPluginResultsToMyPortfolio
    {
        #region Public Functions

        public SavesImporterPluginResultsToMyPortfolio(pluginAPI.SynergyPlugin plugin, AsupSearchResults.FoundAsupRow asup, ModelPortability.PortableModel model)
        {
            this.nodeFactory = pluginAPI.MyPortfolioNodeFactory.Instance;

            this.plugin = plugin;
            this.asup = asup;
            this.model = model;
        }

        public void SaveToMyPortfolio()
        {
            // CreateRootNode must run first because the next two steps write into rootNode, and
            // the copy happens only once the tree is complete.
            CreateRootNode();
            AddAsupDataNode();
            AttachPortableModel();

            plugin.copyDataToMyPortfolio(rootNode);
        }
        #endregion

        #region Private Functions

        private void CreateRootNode()
        {
            this.rootNode = nodeFactory.createDataRootNode(this.plugin);
            this.rootNode.Specifications.updateSpecs(this.plugin, "Importer", string.Empty);
            SetRootNodeAppearance();
        }

        private void SetRootNodeAppearance()
        {
            this.rootNode.ImageIndex = GetCogIndex();
            this.rootNode.SelectedImageIndex = rootNode.ImageIndex;
        }

        private void AddAsupDataNode()
        {
            // Count covers every row in the data set's AsupSection table, not only this report's
            // rows; with 12 rows the label reads "12 section(s)". GetAsupDataSet uses an as-cast,
            // so if the row does not belong to an AsupSearchResults data set, this line throws.
            string strLabel = string.Format("{0} section(s)", GetAsupDataSet().AsupSection.Count);
            pluginAPI.MyPortfolioNode node = nodeFactory.createDataNode(this.rootNode.Results, "asupDataSet", GetCogIndex(),
                "AutoSupport Sections", strLabel, this.asup.AsupIdentifier);

            node.ByteData = DataSetCompressor.SerializeAndCompress(GetAsupDataSet());
        }

        private void AttachPortableModel()
        {
            rootNode.Model = model;
        }

        private AsupSearchResults GetAsupDataSet()
        {
            return this.asup.Table.DataSet as AsupSearchResults;
        }

        private int GetCogIndex()
        {
            return Convert.ToInt32(pluginAPI.SynergyImages.MyPortfolioImage.Cog);
        }
        #endregion

        #region Private Fields

        private pluginAPI.SynergyPlugin plugin;
        private ModelPortability.PortableModel model;
        private AsupSearchResults.FoundAsupRow asup;
        pluginAPI.MyPortfolioNodeFactory nodeFactory;
        pluginAPI.MyPortfolioDataRootNode rootNode;
        #endregion
    }
}
