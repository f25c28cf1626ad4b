/*
 * Produces the efficiency presentation from a template by replacing placeholder text and cloning
 * template slides. BuildPresentation first merges fixed titles into the inherited substitutions
 * and loads the template. It then makes one chart slide per automatic series factory, fills the
 * use case list, adds a summary and a detail slide per use case, and fills the hardware slide.
 * Each template slide is found by a placeholder it contains, cloned as often as needed and then
 * removed, so a template lacking a placeholder makes First throw. Charts are drawn off screen and
 * embedded as pictures.
 */
#region Using Directives

using Aspose.Slides;
using Dundas.Charting.WinControl;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Properties;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;

#endregion

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
    public class EngineSlideExporter : SlideExporter
    {
        public EngineSlideExporter(EfficiencyEngine engine, string templateFileName, SlideSubstitutions substitutions)
            : base(templateFileName, substitutions)
        {
            EfficiencyEngine = engine;
        }

        /// <summary>
        /// Supplies the vendors, use cases and yearly results that feed every generated slide.
        /// </summary>
        public EfficiencyEngine EfficiencyEngine { get; private set; }

        public override Presentation BuildPresentation()
        {
            var variables = new SlideSubstitutions
            {
                {"<_ReportTitle>", "Storage Efficiency Report"},
                {"<_GraphsSectionTitle>", "Graphs"},
                {"<_ThankYouTitle>", "Thankyou."},
            };
            // Merged before the template is loaded so these titles are replaced along with the
            // caller's substitutions during loading.
            Substitutions.UpdateWith(variables);

            var ppt = LoadTemplateAndSubstituteVariables();

            // The slide holding <_ChartName> is the chart template; it stays in place while the
            // clones are made and is removed after the loop.
            var chartSlide = ppt.FindSlidesContainingText("<_ChartName>").First();

            foreach (var series in SeriesFactoryFinder.FindAutomaticSeriesFactories())
            {
                var slide = ppt.CloneSlide(chartSlide, chartSlide.SlidePosition);
                var picFrame = slide.GetPictureFrames().First();
                // Sizing the chart to the frame's bitmap size makes the rendered image fill the
                // frame in its own proportions.
                var chart = MakeChart(picFrame.GetBitmapSize(), series.Title);
                // Series are cleared first so only the factory's series are loaded, and the
                // colours are then applied to exactly those.
                chart.Series.Clear();
                EfficiencySpecificChartHelper.LoadViaSeriesFactory(chart, series, EfficiencyEngine);
                ChartHelper.ApplyGaldaLorColors(chart.Series);
                var _ = new Dundas.Charting.Utilities.ChartDataTableHelper(chart);
                var image = chart.RenderBitmap(chart.Size);
                // The bitmap is added to the presentation's picture collection, and the returned
                // index is assigned to this clone's frame, replacing the template image on this
                // slide only.
                var index = ppt.Pictures.Add(new Picture(ppt, image));
                picFrame.PictureId = index;
                image.Dispose();
                chart.Dispose();
                slide.SubstituteVariables(new SlideSubstitutions
                {
                    {"<_ChartName>", series.Name},
                });
            }

            // Removed only after the loop, since every clone is made from this slide and placed at
            // its position.
            ppt.Slides.Remove(chartSlide);

            FillUseCaseListSlide(ppt);

            AddUseCaseSlides(ppt);

            FillGaldaLorHardwareSlide(ppt);

            return ppt;
        }

        /// <summary>
        /// Builds a chart with one area, a bottom legend and a left-aligned title holding the given
        /// text. BeginInit and EndInit bracket the setup so the control applies it as one batch.
        /// </summary>
        public Chart MakeChart(Size size, string title)
        {
            var chartArea = new ChartArea();
            var legend = new Legend();
            var bottomTitle = new Title();

            var chart = new Chart();
            ((ISupportInitialize)chart).BeginInit();
            chart.Size = size;

            // N0 shows X axis values as whole numbers with group separators, e.g. 12345 as 12,345
            // in an English culture.
            chartArea.AxisX.LabelStyle.Format = "N0";
            chartArea.AxisX.MajorGrid.Enabled = false;
            chartArea.Name = "Default";
            chart.ChartAreas.Add(chartArea);
            legend.Docking = LegendDocking.Bottom;
            legend.EquallySpacedItems = true;
            legend.MaxAutoSize = 100;
            legend.Name = "Default";
            chart.Legends.Add(legend);
            chart.Name = "chart1";
            chart.PaletteCustomColors = ChartHelper.YieldGaldaLorColors().ToArray();
            bottomTitle.Alignment = ContentAlignment.MiddleLeft;
            bottomTitle.Color = Color.FromArgb(0, 103, 197);
            bottomTitle.Font = new Font("Arial", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            bottomTitle.Name = "Title1";
            bottomTitle.Text = title;
            chart.Titles.Add(bottomTitle);
            ((ISupportInitialize)chart).EndInit();

            return chart;
        }

        /// <summary>
        /// Turns each two-cell row into "name: value" and drops rows with any other cell count. The
        /// result is lazy, so callers call ToList before passing it on.
        /// </summary>
        public IEnumerable<string> MakeHeaderStyleBullets(SimpleTable table)
        {
            return table.Where(row => row.Count == 2).Select(row => string.Format("{0}: {1}", row[0], row[1]));
        }

        private Slide FillUseCaseListSlide(Presentation ppt)
        {
            var useCaseList = ppt.FindSlidesContainingText("<_UseCaseList>").First();

            var useCaseNames = EfficiencyEngine.UseCases.Select(u => u.Name);
            // One bullet per use case, in engine order, replaces the <_UseCaseName> placeholder;
            // the list heading then replaces <_UseCaseList>.
            useCaseList.SetBullets("<_UseCaseName>", useCaseNames.ToList());
            useCaseList.SubstituteVariables(new SlideSubstitutions("<_UseCaseList>", "Use Cases"));

            return useCaseList;
        }

        private void AddUseCaseSlides(Presentation ppt)
        {
            // Both templates are looked up once and reused for every use case. They are removed
            // after the loop, so the presentation keeps only the per-use-case copies.
            var summaryTemplate = ppt.FindSlidesContainingText("<_UseCaseSummary>").First();
            var detailTemplate = ppt.FindSlidesContainingText("<_UseCaseDetails>").First();

            foreach (var useCase in EfficiencyEngine.UseCases)
            {
                AddUseCaseSummarySlide(ppt, summaryTemplate, useCase);
                AddUseCaseDetailSlide(ppt, detailTemplate, useCase);
            }

            ppt.Slides.Remove(summaryTemplate);
            ppt.Slides.Remove(detailTemplate);
        }

        private Slide AddUseCaseSummarySlide(Presentation ppt, Slide template, IUseCase useCase)
        {
            var slide = ppt.CloneSlide(template, template.SlidePosition);

            // Booleans become the localized yes or no text from the resources.
            Func<bool, string> yesOrNo = b => b ? Resources.Option_Yes : Resources.Option_No;

            // Four two-column rows: the nominal size in TiB, formatted through the resource format
            // string, then the three snapshot and vault flags.
            var table = new SimpleTable
                            {
                                new[] {Resources.UseCaseDetailsSlide_NominalSize, string.Format(Resources.UseCaseDetailsSlide_SizeFormat, useCase.NominalSize_TiB)},
                                new[] {Resources.UseCaseDetailsSlide_SnapShotsEnabled, yesOrNo(useCase.WorkloadProvisioningOptions.GaldaLor_SnapshotsEnabled)},
                                new[] {Resources.UseCaseDetailsSlide_SnapVaultEnabled, yesOrNo(useCase.WorkloadProvisioningOptions.GaldaLor_SnapVaultEnabled)},
                                new[] {Resources.UseCaseDetailsSlide_SnapVaultMirrored, yesOrNo(useCase.WorkloadProvisioningOptions.GaldaLor_SnapVaultMirrored)},
                            };

            slide.SetTableContents("<_UseCaseDetailsTable>", table);

            slide.SubstituteVariables(new SlideSubstitutions
            {
                {"<_UseCaseSummary>", "Summary"},
                {"<_UseCaseName>", useCase.Name},
            });

            return slide;
        }

        private Slide AddUseCaseDetailSlide(Presentation ppt, Slide template, IUseCase useCase)
        {
            var slide = ppt.CloneSlide(template, template.SlidePosition);

            // Both bullet lists come from reflected properties turned into "name: value" lines.
            // BuildFromProperties gets false as its second argument for the use case and true for
            // its provisioning options.
            slide.SetBullets("<_UseCaseOptions>", MakeHeaderStyleBullets(SimpleTable.BuildFromProperties(useCase, false)).ToList());

            slide.SetBullets("<_ProvisioningOptions>", MakeHeaderStyleBullets(SimpleTable.BuildFromProperties(useCase.WorkloadProvisioningOptions, true)).ToList());

            slide.SubstituteVariables(new SlideSubstitutions
            {
                {"<_UseCaseDetails>", "Details"},
                {"<_UseCaseName>", useCase.Name},
            });

            return slide;
        }

        private void FillGaldaLorHardwareSlide(Presentation p)
        {
            // Hardware comes from the year 3 results across all sites, which matches the EOY3
            // title set below.
            var y3 = EfficiencyEngine.GetResultsForYearForGaldaLor(3);
            var bullets = new SiteHardwareDescriber(y3.SiteHardwareForAllSites).Bullets;
            var slideContainingTitle = p.FindSlidesContainingText("<_GaldaLorHardwareTitle>").First();
            slideContainingTitle.SubstituteVariables(new SlideSubstitutions("<_GaldaLorHardwareTitle>",
                                                     "GaldaLor Hardware (EOY3)"));

            slideContainingTitle.SetBullets("<_GaldaLorHardwareBullets>", bullets);
        }
    }
}
