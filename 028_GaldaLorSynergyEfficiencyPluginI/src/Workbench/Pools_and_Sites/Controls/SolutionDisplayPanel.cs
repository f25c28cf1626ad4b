/*
 * Shows a vendor hardware summary above a chart of shelf counts, and pushes the engine it is given
 * down to every engine-consuming control inside it, however deeply nested.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs.Controls;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Pools_and_Sites.Controls
{
	public partial class SolutionDisplayPanel : UserControl, IConsumesEfficiencyEngine
	{
		public SolutionDisplayPanel()
		{
			InitializeComponent();
		}

		private EfficiencyEngine engine;

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public EfficiencyEngine EfficiencyEngine { 
			get { return engine; }
			set
			{
				engine = value;
				PropagateEngine(value, this);
			}
		}

		/// <summary>
		/// Walks depth first, so children receive the engine before their parent; the panel itself
		/// is skipped and gets the engine only through its own setter.
		/// </summary>
		public void PropagateEngine(EfficiencyEngine engine, Control control)
		{
			foreach (Control subcontrol in control.Controls)
			{
				PropagateEngine(engine, subcontrol);
			}

			if (control != this)
			{
				var consumer = control as UserControlConsumingEfficiencyEngine;
				if (consumer != null)
				{
					consumer.EfficiencyEngine = engine;
				}
			}
		}

		private void SolutionDisplayPanel_Load(object sender, EventArgs ignoredE)
		{
			// The designer leaves the chart with no series generator, so one is assigned on load.
			MainGraph.SeriesFactory = new FourYearShelfCount();
		}
	}
}
