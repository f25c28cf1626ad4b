/*
 * Chart control that redraws whenever its series factory or engine is set and again when it loads.
 * Each redraw takes the data tables off, clears the series, and fills the chart from the factory
 * and engine when both are set, or from fixed sample data otherwise. It then recalculates the
 * first chart area, applies colours and puts the data tables back. The table helper is created on
 * the first redraw and reused after that.
 */
using System;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific;
using Dundas.Charting.WinControl;
using Dundas.Charting.Utilities;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs.Controls
{
    public partial class SeriesFactoryChartControl : UserControlConsumingEfficiencyEngine
    {
        private ISeriesFactory factory;
        private ChartDataTableHelper helper;

        #region constructors

        public SeriesFactoryChartControl()
            : this(null)
        {
        }

        public SeriesFactoryChartControl(ISeriesFactory factory)
        {
            InitializeComponent();
            // The setter redraws right away, and the engine is still null at this point, so a new
            // control starts out showing sample data.
            SeriesFactory = factory;
        }

        #endregion constructors

        #region properies

        public ISeriesFactory SeriesFactory
        {
            get { return factory; }
            set
            {
                factory = value;
                ConsumeNewSiteHardware();
            }
        }

        public string Title
        {
            // Relies on the designer-created title at index 0.
            get { return chart1.Titles[0].Text; }
            set { chart1.Titles[0].Text = value; }
        }

        #endregion properties

        #region overriden methods

        public override void ConsumeNewSiteHardware()
        {
            // The helper has to exist before tables can be removed; tables come off before the
            // series are cleared and go back on only after the new series are in place.
            CreateTableHelper();
            RemoveDataTables();
            chart1.Series.Clear();
            if (EfficiencyEngine != null && SeriesFactory != null)
            {
                LoadGraphWithData();
            }
            else
            {
                LoadGraphWithExampleData();
            }
            if (chart1.ChartAreas.Count > 0)
            {
                chart1.ChartAreas[0].ReCalc();
            }
            // Colours are applied after either path, so real and sample data get the same palette.
            Reporting.ChartHelper.ApplyGaldaLorColors(chart1.Series);
            AddDataTables();
        }

        #endregion overriden methods

        #region custom methods

        public void LoadGraphWithData()
        {
            Title = SeriesFactory.Title;
            try
            {
                // If loading throws NullReferenceException, the partly filled series are removed,
                // leaving the factory's title over an empty chart rather than sample data.
                EfficiencySpecificChartHelper.LoadViaSeriesFactory(chart1, SeriesFactory, EfficiencyEngine);
            }
            catch (NullReferenceException)
            {
                chart1.Series.Clear();
            }
        }

        public void LoadGraphWithExampleData()
        {
            Title = "(Example Chart)";

            // Two groups of two series each. In group Them the first bar stacks 12 + 48 = 60,
            // split 20% and 80%; in group Us it stacks 6 + 12 = 18, split about 33% and 67%. The
            // second bars double each value, so they give the same percentages.
            Series s1 = ChartHelper.MakeStackedColumnSeries(Properties.Resources.SeriesFactoryChart_ThemFC, Properties.Resources.SeriesFactoryChart_Them);
            s1.Points.AddY(12);
            s1.Points.AddY(24);
            Series s2 = ChartHelper.MakeStackedColumnSeries(Properties.Resources.SeriesFactoryChart_ThemSATA, Properties.Resources.SeriesFactoryChart_Them);
            s2.Points.AddY(48);
            s2.Points.AddY(96);
            Series s3 = ChartHelper.MakeStackedColumnSeries(Properties.Resources.SeriesFactoryChart_UsFC, Properties.Resources.SeriesFactoryChart_Us);
            s3.Points.AddY(6);
            s3.Points.AddY(12);
            Series s4 = ChartHelper.MakeStackedColumnSeries(Properties.Resources.SeriesFactoryChart_UsSATA, Properties.Resources.SeriesFactoryChart_Us);
            s4.Points.AddY(12);
            s4.Points.AddY(24);

            chart1.Series.Clear();
            chart1.Series.Add(s1);
            chart1.Series.Add(s2);
            chart1.Series.Add(s3);
            chart1.Series.Add(s4);
            // Only the two points of the first series get axis labels.
            s1.Points[0].AxisLabel = Properties.Resources.SeriesFactoryChart_Now;
            s1.Points[1].AxisLabel = Properties.Resources.SeriesFactoryChart_EOY1;
        }

        #endregion custom methods

        #region event method handlers

        private void Control_Load(object sender, EventArgs e)
        {
            // Redraws on Load so that the chart reflects any engine or factory set before the
            // control was shown.
            ConsumeNewSiteHardware();
        }

        #endregion event method handlers

        #region Helper Methods

        private void CreateTableHelper()
        {
            // Created on first use because it needs the chart that InitializeComponent builds, and
            // it is kept so that later redraws can remove the tables it added.
            if (helper == null)
            {
                helper = new ChartDataTableHelper(chart1);
            }
        }

        private void RemoveDataTables()
        {
            foreach (ChartArea area in chart1.ChartAreas)
            {
                helper.RemoveDataTable(area.Name);
            }
        }

        private void AddDataTables()
        {
            foreach (ChartArea area in chart1.ChartAreas)
            {
                helper.AddDataTable(area.Name);
            }
        }

        #endregion Helper Methods
    }
}
