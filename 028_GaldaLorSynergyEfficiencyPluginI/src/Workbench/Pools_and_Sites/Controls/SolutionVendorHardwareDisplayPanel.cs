/*
 * Fills a tree with the hardware that one vendor's results propose at each site, taking the
 * results for year 3 and labelling the surrounding group box with that vendor's name.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Pools_and_Sites.Controls
{
	public partial class SolutionVendorHardwareDisplayPanel : UserControlConsumingEfficiencyEngine
	{
		public SolutionVendorHardwareDisplayPanel()
		{
			InitializeComponent();
		}

		/// <summary>
		/// Each bullet from the describer builds its own subtree through the two delegates, one
		/// making a node from text and one attaching a child to a parent, so the TreeView types
		/// stay in this method.
		/// </summary>
		public static List<TreeNode> MakeTreeNodesForResultSiteHardware(ResultsForYearForVendor results)
		{
			List<TreeNode> TreeNodes = new List<TreeNode>();
			Func<string, TreeNode> factory = text => new TreeNode(text);
			Action<TreeNode, TreeNode> addChildAction = (node, child) => node.Nodes.Add(child); 		
			foreach (var bullet in new SiteHardwareDescriber(results.SiteHardwareForAllSites).Bullets)
			{
				TreeNodes.Add(bullet.MakeConcrete(factory, addChildAction));
			}

			return TreeNodes;
		}

		public override void ConsumeNewSiteHardware()
		{
			// The base class runs this for a null engine too, and a failed calculation leaves null results.
			var resultsForYear = EfficiencyEngine == null ? null : EfficiencyEngine.GetResultsForYearForGaldaLor(3);
			if (resultsForYear == null)
				return;
			UpdateTreeNodes(resultsForYear);
			UpdateGroupBoxText(resultsForYear);
		}

		private void UpdateGroupBoxText(ResultsForYearForVendor results)
		{
			VendorSolutionDetailsGroupBox.Text = string.Format(Resources.SolutionVendorHardware_GroupBoxText, results.Vendor.Name);
		}

		private void UpdateTreeNodes(ResultsForYearForVendor results)
		{
			var treeNodes = MakeTreeNodesForResultSiteHardware(results);
			// Clearing first keeps each refresh from appending a second copy of the tree;
			// expanding afterwards shows every level at once.
			HardwareAtEndOfYear3.Nodes.Clear();
			HardwareAtEndOfYear3.Nodes.AddRange(treeNodes.ToArray());
			HardwareAtEndOfYear3.ExpandAll();
		}
	}
}
