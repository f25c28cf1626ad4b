/*
 * Builds, and later reads back, the portfolio tree for a diagnostic report.
 * BuildMyPortfolioDataRootNode makes a versioned root with a cog icon and records the search
 * query, selected system and report under User Selections. It stores the whole search data set,
 * compressed, under a "results" node, then parses the report and attaches the resulting model.
 * ParseMyPortfolioDataRootNode reverses the storage step: it finds that "results" node and
 * decompresses it into a fresh AsupSearchResults. MyPortfolioLoadResults carries what the loader
 * returns.
 */
using com.galdalor.pelnevan.synergy.AsupWrangler;
using com.galdalor.pelnevan.synergy.ModelPortability;
using com.galdalor.pelnevan.synergy.pluginAPI;
using Synergy.AsupParsing;
using System;
using System.Data;
using System.IO;
using System.IO.Compression;
using System.Windows.Forms;

namespace com.galdalor.pelnevan.synergy.plugins.importer
{
    public class SavingAndLoading
    {
        public static MyPortfolioDataRootNode
            BuildMyPortfolioDataRootNode(pluginAPI.SynergyPlugin pluginDetails, AsupSearchResults.FoundAsupRow asupRow, SectionLoadOptions sectionSaveOptions)
        {
            // Create the data root node supplies your plugin name and version info to the node, and pre-populates commonly used containers.
            pluginAPI.MyPortfolioNodeFactory myPortfolioNodeFactory
                = pluginAPI.MyPortfolioNodeFactory.Instance;
            pluginAPI.MyPortfolioDataRootNode dataRootNode
                = myPortfolioNodeFactory.createDataRootNode(pluginDetails);

            // Sets version information specifications in the node.
            dataRootNode.Specifications.updateSpecs(pluginDetails, "AutoSupport", string.Empty);

            // Apply a cog node icon
            dataRootNode.ImageIndex = Convert.ToInt32(SynergyImages.MyPortfolioImage.Cog);
            dataRootNode.SelectedImageIndex = dataRootNode.ImageIndex;

            // Create some starter nodes in the "User Selections" container.
            AsupSearchResults.FoundSystemRow foundSystemRow = asupRow.FoundSystemRow;
            AsupSearchResults.SearchQueryRow searchQueryRow = foundSystemRow.QueryRow;

            // The label shows the host name and then the system ID, for example "filer01 (12345)",
            // while the system ID alone goes in the node's last argument.
            string strSystemData = string.Format("{0} ({1})", foundSystemRow.HostName, foundSystemRow.SYSTEM_ID);
            MyPortfolioDataContainer myPortfolioDataContainer = dataRootNode.UserSelections;
            // All three selection nodes use the search-query image; their last argument is, in
            // turn, the query string, the system ID and the report identifier.
            myPortfolioNodeFactory.createDataNode(myPortfolioDataContainer, "query", Convert.ToInt32(pluginAPI.SynergyImages.MyPortfolioImage.SearchQueryString), "Query", searchQueryRow.QueryString, searchQueryRow.QueryString);
            myPortfolioNodeFactory.createDataNode(myPortfolioDataContainer, "system", Convert.ToInt32(pluginAPI.SynergyImages.MyPortfolioImage.SearchQueryString), "Selected System", strSystemData, foundSystemRow.SYSTEM_ID);
            myPortfolioNodeFactory.createDataNode(myPortfolioDataContainer, "asup", Convert.ToInt32(pluginAPI.SynergyImages.MyPortfolioImage.SearchQueryString), "Selected Asup", asupRow.AsupIdentifier, asupRow.AsupIdentifier);

            AddAsupDetailToRootNode(asupRow, dataRootNode, myPortfolioNodeFactory);

            // One parser takes the report and then, if there is one, the partner report, so the
            // model covers both before the sanity checks run. Model is assigned only when parsing
            // and checks all succeed. On any exception a message box names the kind of failure,
            // and the root is still returned, with its selections and results but no model.
            AsupParser parser = new AsupParser();
            try
            {
                parser.Parse(asupRow.Contents);
                if (asupRow.PartnerAsup != null)
                {
                    parser.Parse(asupRow.PartnerAsup.Contents);
                }
                new Synergy.AsupParsing.SanityChecks.SanityChecksAsupParsingResults(parser).Check();
                dataRootNode.Model = parser.PortableModel;
            }
            catch (ParsingFailureException ex)
            {
                MessageBox.Show(ex.Message, "Parsing failed");
            }
            catch (ParsingRefusalException ex)
            {
                MessageBox.Show(ex.Message, "Parsing refused");
            }
            catch (System.Exception ex)
            {
                MessageBox.Show(ex.Message, "Parsing crashed");
            }

            return dataRootNode;
        }

        public static MyPortfolioLoadResults
            ParseMyPortfolioDataRootNode(pluginAPI.MyPortfolioDataRootNode dataRootNode)
        {
            MyPortfolioLoadResults retval = new MyPortfolioLoadResults();

            retval.SearchResults = new AsupSearchResults();
            // Only the "results" node written by AddAsupDetailToRootNode is read; its ByteData
            // must be GZip-compressed XML of the data set, and LoadOptions is left at its default.
            pluginAPI.MyPortfolioNode appConfigNode = dataRootNode.Results.FindChildNodeByType("results", false);

            using (MemoryStream ms = new MemoryStream(appConfigNode.ByteData))
            using (GZipStream gzs = new GZipStream(ms, CompressionMode.Decompress))
            {
                retval.SearchResults.ReadXml(gzs);
            }

            return retval;
        }

        #region Private Functions
        private static void
            AddAsupDetailToRootNode(AsupSearchResults.FoundAsupRow asupRow,
                pluginAPI.MyPortfolioDataRootNode dataRootNode, pluginAPI.MyPortfolioNodeFactory myPortfolioNodeFactory)
        {
            // The label counts only this report's sections (7 rows give "7 section(s)"), but the
            // stored bytes hold the row's entire data set, other rows included.
            pluginAPI.MyPortfolioNode node = myPortfolioNodeFactory.createDataNode(dataRootNode.Results, "results", Convert.ToInt32(pluginAPI.SynergyImages.MyPortfolioImage.SearchQueryString), "Results",
                string.Format("{0} section(s)", asupRow.GetAsupSectionRows().Length), string.Empty);

            // Compression!
            node.ByteData = DataSetCompressor.SerializeAndCompress(asupRow.Table.DataSet);
        }
        #endregion
    }

    public struct MyPortfolioLoadResults
    {
        public AsupSearchResults SearchResults;
        public SectionLoadOptions LoadOptions;
    }
}
