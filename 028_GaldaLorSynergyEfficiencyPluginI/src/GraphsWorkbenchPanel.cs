/*
 * Hosts a list of chart generators on the left of a splitter and one shared chart on the right;
 * choosing an entry swaps the chart's series generator and redraws it, and the context menu or a
 * key press copies that generator's table to the clipboard. The chart is built in the Load handler
 * and must exist before the list is filled, because filling the list selects the first entry and
 * the selection handler uses the chart.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs.Controls;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
	public partial class GraphsWorkbenchPanel : UserControl, IConsumesEfficiencyEngine
	{
		EfficiencyEngine engine;
		SeriesFactoryChartControl ourGraph;

		public GraphsWorkbenchPanel()
		{
			InitializeComponent();
		}

		/// <summary>
		/// Getter/setter for EfficiencyEngine.  
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public EfficiencyEngine EfficiencyEngine 
		{
			get
			{
				return engine;
			}
			set
			{
				engine = value;
				// Only controls placed directly on this panel are walked; the chart nested inside
				// the splitter is updated separately.
				foreach (Control containedControl in Controls)
				{
					var ourControl = containedControl as UserControlConsumingEfficiencyEngine;
					if (ourControl != null)
					{
						ourControl.EfficiencyEngine = value;
					}
				}
				if (ourGraph != null)
				{
					ourGraph.EfficiencyEngine = value;
				}
			}
		}
		#region Events

		private void GraphsWorkbenchPanel2_Load(object sender, EventArgs e)
		{
			Splitter.Panel1MinSize = 100;
			Splitter.SplitterDistance = 150;
			var temp = new FourYearDiskType();
			ourGraph = new SeriesFactoryChartControl(temp);

			ourGraph.EfficiencyEngine = engine;
			Splitter.Panel2.Controls.Add(ourGraph);
			ourGraph.Dock = DockStyle.Fill;
			LoadFactories();
		}

		private void LoadFactories()
		{
			GraphList.Items.Clear();
			foreach (var factory in SeriesFactoryFinder.FindAutomaticSeriesFactories())
			{
				GraphList.Items.Add(factory);
				// Only the first pass changes the selection, which fires the selection handler and
				// draws the first chart.
				GraphList.SelectedIndex = 0;
			}
		}

		private void GraphList_SelectedIndexChanged(object sender, EventArgs e)
		{
			var desiredSeriesFactory = GraphList.Items[GraphList.SelectedIndex] as ISeriesFactory;
			ourGraph.SeriesFactory = desiredSeriesFactory;
			ourGraph.Title = desiredSeriesFactory.Title;
			ourGraph.ConsumeNewSiteHardware();
		}

		private void CopyMenuItem_Click(object sender, EventArgs e)
		{
			CopyGraphDataTableToClipboardForExcel();
		}

		private void GraphList_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Ctrl+C typed while the list has focus copies the table.
			if (e.KeyChar == (char)3)
			{
				CopyGraphDataTableToClipboardForExcel();
			}
		}

		private void CopyGraphDataTableToClipboardForExcel()
		{
			var clipboardText = SeriesFactoryClipboardSupport.GetClipboardTextForExcel(ourGraph.SeriesFactory, engine);
			Clipboard.SetData(DataFormats.Text, clipboardText);
		}

		#endregion
	}
}
