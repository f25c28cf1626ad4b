/*
 * Builds the report from a Word template. It renders nine charts from series factories over the
 * engine's results, stores savings read from those charts as document properties, and merges one
 * row per use case into the UseCaseList region. Finally it merges the charts into their named
 * fields, where handleMergeImageField turns each one into a bitmap. BuildDocument repeats this
 * whole sequence on every call, and ExportToWord and ExportToPDF each call it once before saving.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.IO;

using com.galdalor.pelnevan.synergy.plugin.util.aspose;

using Aspose.Words;
using Aspose.Words.Reporting;
using Aspose.Words.Drawing;
using Aspose.Words.Tables;

using com.galdalor.pelnevan.synergy.plugin.util.dundas;

using Dundas.Charting.WinControl;

using GaldaLor.Synergy.EfficiencyPlugin.Reporting;

using System.Drawing; 

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
    public class EngineWordExporter
    {

        /// <summary>
        /// The template path is resolved once here, so a missing template only surfaces when
        /// BuildDocument opens it.
        /// </summary>
        public EngineWordExporter(EfficiencyEngine engine, string templateFileName)
        {
            this.EfficiencyEngine = engine;
            this.TemplateFileName = this.GetFullTemplatePath(templateFileName);
        }
        
        /// <summary>
        /// templates are stored beside the plugin assembly, which is up a directory...
        /// </summary>
        /// <param name="filename"></param>
        /// <returns></returns>
        private string GetFullTemplatePath(string filename)
        {
            // EscapedCodeBase is a URI, so it is parsed and its LocalPath taken to get a plain
            // file path, with escaped characters such as spaces restored.
            Uri uri = new Uri(this.GetType().Assembly.EscapedCodeBase);
            string dllDir = Path.GetDirectoryName(uri.LocalPath);
            // Templates are looked up in a DocumentTemplates folder inside the assembly's own
            // directory.
            string upADir = Path.Combine(dllDir, "DocumentTemplates");
            return Path.Combine(upADir, filename);
        }

        public EfficiencyEngine EfficiencyEngine { get; private set; }
        public string TemplateFileName { get; private set; }

        private readonly List<Bitmap> renderedBitmaps = new List<Bitmap>();

        public Document BuildDocument()
        {
            // Every chart gets this size, and handleMergeImageField renders at the chart's own
            // width and height, so this sets the image size in the document.
            Size size = new Size(600, 450);
            var util = AsposeWordsUtil.Instance;

            // Open the document template.
            Document doc = new Document(this.TemplateFileName);


            // Build those JUICY CHARTS...
            var chartOfCool = MakeChart(size, new FourYearCoolingRequirement());
            // All charts are built before any property is set, because each saving figure is read
            // back from a chart's series.
            var chartOfDiskRoles = MakeChart(size, new FourYearDiskRole());
            var chartOfYear1DiskRoles = MakeChart(size, new YearOneDiskRole());
            var chartOfDrives = MakeChart(size, new FourYearDiskType());
            var chartOfCost = MakeChart(size, new FourYearCostOfEnvironment());
            var chartOfOpEx = MakeChart(size, new FourYearOpEx());
            var chartOfRackSpace = MakeChart(size, new FourYearRackSpaceRequirement());
            var chartOfShelves = MakeChart(size, new FourYearShelfCount());
            var chartOfSystems = MakeChart(size, new FourYearStorageSystemCount());

            // Set a few fields...
            util.setDocumentProperty(doc, "3Year.OpEx.Saving", Get3YearSavingsValue(chartOfOpEx));
            util.setDocumentProperty(doc, "3Year.Drive.Saving", Get3YearSavingsValue(chartOfDrives));
            util.setDocumentProperty(doc, "3Year.Shelf.Saving", Get3YearSavingsValue(chartOfShelves));
            util.setDocumentProperty(doc, "3Year.Storage.Saving", Get3YearSavingsValue(chartOfSystems));
            util.setDocumentProperty(doc, "3Year.Rack.Saving", Get3YearSavingsValue(chartOfRackSpace));
            util.setDocumentProperty(doc, "3Year.Cooling.Saving", Get3YearSavingsValue(chartOfCool));
            // UpdateFields follows the property writes so that template fields showing these
            // properties pick up the new values.
            doc.UpdateFields();

            // Set up some list arrangements
            if (this.EfficiencyEngine.UseCases.Count > 0)
            {
                // Reached only when there is at least one use case; otherwise the UseCaseList
                // region is never merged. Bullets run A, B, C and so on in list order, because the
                // char is incremented after each row.
                char bullet = 'A';
                // For ExecuteWithRegions to repeat the region once per row, the table name must
                // match the region name in the template and each column name must match a merge
                // field inside that region.
                var tablez = new System.Data.DataTable();
                tablez.TableName = "UseCaseList";
                tablez.Columns.Add("UseCase.Bullet");
                tablez.Columns.Add("UseCase.Name");
                tablez.Columns.Add("UseCase.Details");
                tablez.Columns.Add("UseCase.Details.Provisioning");
                foreach (var useCase in this.EfficiencyEngine.UseCases)
                {
                    var useCaseDetails = this.BuildUseCasePropertiesList(useCase, false);
                    // Provisioning options are read with the recurse flag set, while the use case
                    // itself is read without it.
                    var provisioningDetails = this.BuildUseCasePropertiesList(useCase.WorkloadProvisioningOptions, true);
                    tablez.Rows.Add(new object[] { bullet, useCase.Name, useCaseDetails, provisioningDetails });
                    bullet++;
                }
                
                doc.MailMerge.ExecuteWithRegions(tablez);
            }

            // Set up the charts
            String[] tags = new String[]
			{
                "Chart.OpEx",
                "Chart.OpEx.Breakdown",
				"Chart.Cooling", 
				"Chart.StorageSystems", 
				"Chart.Shelves", 
				"Chart.RackUnits", 
				"Chart.Drives",
                "Chart.Drive.Roles",
                "Chart.Drive.Roles.Year1"
			};
            // tags and charts are parallel arrays: entry i of one names the merge field for entry
            // i of the other, so both must be reordered together; Chart.OpEx.Breakdown receives
            // the cost-of-environment chart. The image handler is attached before Execute because
            // that merge calls it for each chart value.
            Chart[] charts = new Chart[]
			{
                chartOfOpEx,
                chartOfCost,
				chartOfCool, 
				chartOfSystems, 
				chartOfShelves, 
				chartOfRackSpace, 
				chartOfDrives,
                chartOfDiskRoles,
                chartOfYear1DiskRoles
			};

            // To make things easier, we add an event handler which will convert the chart into an image
            // because Aspose.Doc does not support using charts directly with mail merge (yet).
            doc.MailMerge.MergeImageField += new MergeImageFieldEventHandler(handleMergeImageField);

            // Fire off the mail merge.  Uses parallel arrays to map charts to the "tags".
            try
            {
                doc.MailMerge.Execute(tags, charts);
            }
            finally
            {
                foreach (var chart in charts) chart.Dispose();
                foreach (var bitmap in this.renderedBitmaps) bitmap.Dispose();
                this.renderedBitmaps.Clear();
            }

            return doc;
        }

        /// <summary>
        /// Turns the object's two-cell property rows into "name: value" lines joined by newlines.
        /// An object yielding no such rows gives an empty string.
        /// </summary>
        private string BuildUseCasePropertiesList(object obj, bool bRecurse)
        {
            var table = SimpleTable.BuildFromProperties(obj, bRecurse);

            StringBuilder sb = new StringBuilder();
            int lines = 0;
            foreach (string bullet in this.MakeHeaderStyleBullets(table))
            {
                // The separator goes before every line but the first, so the text never ends with
                // a newline.
                if (lines > 0)
                {
                    sb.AppendLine();
                }
                sb.Append(bullet);
                lines++;
            }

            return sb.ToString();
        }

        /// <summary>
        /// Rebuilds the document from the template on every call. It returns true whenever saving
        /// does not throw, so failures reach the caller as exceptions.
        /// </summary>
        public bool ExportToWord(string strFilename)
        {
            var doc = this.BuildDocument();
            doc.Save(strFilename);
            return true;
        }

        /// <summary>
        /// Builds its own fresh document, so exporting both Word and PDF runs the chart and merge
        /// work twice.
        /// </summary>
        public bool ExportToPDF (string strFilename)
        {
            var doc = this.BuildDocument ();
            doc.SaveToPdf (strFilename);
            return true;
        }

        private string Get3YearSavingsValue(Chart chart)
        {
            double val = this.Get3YearSavings(chart);
            // N0 gives group separators and no decimals in the current culture; for example,
            // 1234567.8 becomes 1,234,568 in en-US.
            return string.Format("{0:N0}", val);
        }

        /// <summary>
        /// Reads the value at point index 3 (the fourth point) of every series. Series whose name
        /// contains "un-opt" are summed as the baseline, all others as the optimized total, and the
        /// result is baseline minus optimized. Example: "X" at 100 and "X un-opt" at 150 give 50.
        /// With fewer than two series it returns 0; otherwise every series needs at least four
        /// points.
        /// </summary>
        private double Get3YearSavings(Chart chart)
        {
            double result = 0;
            if (chart.Series.Count >= 2)
            {
                double foundSeries1Val = 0;
                double foundSeries2Val = 0;
                for (int i = 0; i < chart.Series.Count; i++)
                {
                    double curVal = chart.Series[i].Points[3].YValues[0];
                    // This match is case-sensitive, so a series named with "Un-opt" counts toward
                    // the optimized total.
                    if (chart.Series[i].Name.IndexOf ("un-opt") >= 0)
                    {
                        foundSeries2Val += curVal;
                    }
                    else
                    {
                        foundSeries1Val += curVal;
                    }
                }
                result = foundSeries2Val - foundSeries1Val;
            }

            return result;
        }

        /// <summary>
        /// Utility method to consistently generate a Chart that can be used with this.
        /// </summary>
        /// <param name="size"></param>
        /// <returns></returns>
        private Chart MakeChart (Size size, ISeriesFactory factory)
        {
            // Starts from the styled empty chart and clears any series. The factory's series are
            // then loaded and the shared palette colors are applied to them.
            var result = this.MakeChart(size, factory.Title);
            result.Series.Clear ();
            EfficiencySpecificChartHelper.LoadViaSeriesFactory(result, factory, this.EfficiencyEngine);
            ChartHelper.ApplyGaldaLorColors(result.Series);
            var tableHelper = new Dundas.Charting.Utilities.ChartDataTableHelper(result);
            return result;
        }

        /// <summary>
        /// Image handling function invoked for each mail merge value, implements the new
        /// image handling function as provided in Aspose.Words.
        /// </summary>
        private void handleMergeImageField(object sender, MergeImageFieldEventArgs e)
        {
            // Aspose.Words will pass us a field value in the Document.Execute method as an object
            // so we need to check whether it is a chart before rendering it as an image.
            if (e.FieldValue is Chart)
            {
                // Only chart values reach here; for any other field value e.Image is left unset.
                Chart chart = (Chart)e.FieldValue;
                Bitmap bitmap = DundasChartUtil.Instance.renderChartBitmap(chart, chart.Width, chart.Height);
                this.renderedBitmaps.Add(bitmap);
                e.Image = bitmap;
            }
        }

        /// <summary>
        /// Helper method for creating a Dundas Chart instance.  We'll reuse this nice format.
        /// </summary>
        /// <param name="size">The size of the chart</param>
        /// <param name="title">The title to put on the top of the chart.</param>
        /// <returns></returns>
        public Chart MakeChart (Size size, string title)
        {
            // Setting the properties between BeginInit and EndInit follows the ISupportInitialize
            // pattern, so the chart applies them as one batch.
            ChartArea chartArea1 = new ChartArea();
            Legend legend1 = new Legend();
            Dundas.Charting.WinControl.Title title1 = new Title();
            Chart chart1 = new Chart();
            ((System.ComponentModel.ISupportInitialize)(chart1)).BeginInit();
            chart1.Size = size;
            chartArea1.AxisX.LabelStyle.Format = "N0";
            chartArea1.AxisX.MajorGrid.Enabled = false;
            chartArea1.Name = "Default";
            chart1.ChartAreas.Add(chartArea1);
            legend1.Docking = Dundas.Charting.WinControl.LegendDocking.Bottom;
            legend1.EquallySpacedItems = true;
            legend1.MaxAutoSize = 100F;
            legend1.Name = "Default";
            chart1.Legends.Add(legend1);
            chart1.Name = "chart1";
            chart1.PaletteCustomColors = ChartHelper.YieldGaldaLorColors().ToArray();
            title1.Alignment = System.Drawing.ContentAlignment.MiddleLeft;
            title1.Color = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            title1.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            title1.Name = "Title1";
            title1.Text = title;
            chart1.Titles.Add(title1);
            ((System.ComponentModel.ISupportInitialize)(chart1)).EndInit();
            return chart1;
        }

        /// <summary>
        /// As alluded to in this.BuildUseCasePropertiesList, this method takes a SimpleTable
        /// and reads its "header rows" - rows with two columns - and prints out a kind
        /// of record for each which can be injected in a mail merge.
        /// </summary>
        /// <param name="table">The SimpleTable to query for the headers with.</param>
        /// <returns>A list of "header: value" strings that can be used as text</returns>
        public IEnumerable<String> MakeHeaderStyleBullets(SimpleTable table)
        {
            // Rows with any other cell count are dropped. The query is lazy, so the table is read
            // only when the result is enumerated.
            return table.Where(row => row.Count == 2).Select(row => string.Format("{0}: {1}", row[0], row[1]));
        }
    }

}
