/*
 * Chart series factories for reports. Each class sets the years and labels to plot and builds
 * SeriesDefinition objects from the engine's per-vendor, per-year results. The series cover
 * overheads and benefits per media requirement extractor at year one, yearly cost per cost
 * estimator, and drive counts by role at year one or over four years. All series are LINQ queries,
 * so engine results are fetched only when the points are enumerated, and again on each
 * enumeration.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using com.galdalor.pelnevan.synergy.dbapi20;
using static com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics;
using Dundas.Charting.WinControl;
using com.galdalor.pelnevan.synergy.ModelPortability;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific {
    abstract public class AbstractFourYearSeriesFactory : ISeriesFactory {
        public AbstractFourYearSeriesFactory() : this("not set", "not set") { }
        /// <summary>
        /// Defaults to four points, years 0 to 3, with labels paired by position. Subclasses that
        /// narrow Years must replace Labels so the two stay the same length.
        /// </summary>
        public AbstractFourYearSeriesFactory(string name, string title) {
            this.Name = name;
            this.Title = title;
            this.Years = new int[] { 0, 1, 2, 3 };
            this.Labels = new string[] { "Now", "EOY1", "EOY2", "EOY3" };
        }

        virtual public string Name { get; set; }
        virtual public string Title { get; set; }
        virtual public Int32[] Years { get; set; }
        virtual public string[] Labels { get; set; }
        public override string ToString() {
            return Name;
        }

        abstract public IEnumerable<SeriesDefinition> GetSeries(EfficiencyEngine engine);
    }

    /// <summary>
    /// Demand overheads and benefits at EOY1
    /// </summary>
    [Automatic, AutoTest]
    public class YearOneContributions : AbstractFourYearSeriesFactory {
        public YearOneContributions()
            : base("Overheads & Benefits", "Demand overheads and benefits at EOY1") {
            Years = new int[] { 1 };
            Labels = new string[] { "EOY1" };
            VendorFilter = ((IVendor v) => { return v.Name.Equals("GaldaLor"); });
            // The defaults keep production sites only and every use case.
            SiteFilter = ((Site s) => { return s.Basis == SiteBasis.Production; });
            UseCaseFilter = ((IUseCase u) => { return true; });
        }

        public Func<IVendor, bool> VendorFilter { get; set; }
        public Func<Site, bool> SiteFilter { get; set; }
        public Func<IUseCase, bool> UseCaseFilter { get; set; }

        public override IEnumerable<SeriesDefinition> GetSeries(EfficiencyEngine engine) {
            // Only the first year is used, which is EOY1 unless Years is replaced.
            var year = Years[0];
            var vendors = engine.Vendors.Where(vendor => VendorFilter(vendor));
            var extractors = MediaRequirementExtractor.DefaultExtractors;
            // One stacked bar series per vendor that passes VendorFilter, with one point per media requirement
            // extractor. Results for each vendor are fetched once per enumeration and shared by
            // its points.
            return vendors.Select(vendor => new {
                vendor = vendor,
                results = engine.GetResultsForVendorForYear(vendor, year)
            }).Select(a => new SeriesDefinition() {
                Name = a.vendor.Name,
                Group = a.vendor.Name,
                Labels = extractors.Select(e => e.Name),
                SeriesFactory = new System.Func<Series>(() => {
                    return new Series(a.vendor.Name) {
                        Type = SeriesChartType.StackedBar
                    };
                }),
                Points = extractors.Select(e => {
                    // Each point sums the extractor's method over the size in GiB of every
                    // filtered requirement; the filtering runs again for every extractor.
                    var requirements = GetFilteredRequirementsFromResults(a.results);
                    var deltas = requirements.Select(req => e.Method(req.Size_GiB));
                    return deltas.Sum();
                })
            });
        }

        private IEnumerable<DerivedMediaRequirement> GetFilteredRequirementsFromResults(ResultsForYearForVendor results) {
            // SingleOrDefault returns null when no site passes SiteFilter, giving an empty set and
            // zero points, and it throws when more than one site does.
            var prod_site = results.Sites.SingleOrDefault(SiteFilter);
            if (prod_site == null) return Enumerable.Empty<DerivedMediaRequirement>();
            var pools = prod_site.StoragePools;
            // Requirements from all pools of that site are flattened together, then kept only if
            // their workload's use case passes UseCaseFilter.
            var derived_requirements_folded = pools
                .SelectMany(sp => sp.DerivedMediaRequirements)
                .Where(r => UseCaseFilter(r.AtomicWorkload.UseCase));
            return derived_requirements_folded;
        }
    }
    /// <summary>
    /// Partial breakdown of cost of environment ($USD)
    /// </summary>
    [Automatic, AutoTest]
    public class FourYearCostOfEnvironment : AbstractFourYearSeriesFactory {
        public FourYearCostOfEnvironment()
            : base("Cost of Environment", "Partial breakdown of cost of environment ($USD)") {
        }

        public override IEnumerable<SeriesDefinition> GetSeries(EfficiencyEngine engine) {
            var estimators = new CostEstimator().Estimators;
            // Cross product of vendors and cost estimators: one series for each pair, named by
            // vendor and cost name and grouped by vendor. The intermediate anonymous objects only
            // carry the pair along.
            return engine.Vendors                            
                .Select(v => new { v = v, vendor = v })
                .SelectMany(a => estimators, (a, e) => new { a = a, e = e })
                .Select(a => new { a = a, estimator = a.e })
                .Select(a => GetSeriesDefinitionForVendorAndEstimator(engine, a.a.a.vendor, a.estimator));
        }

        public SeriesDefinition GetSeriesDefinitionForVendorAndEstimator(EfficiencyEngine engine, IVendor vendor, ICostEstimator estimator) {
            return new SeriesDefinition() {
                Name = string.Format("{0} {1}", vendor.Name, estimator.CostName),
                Group = vendor.Name,
                Labels = Labels,
                Points = Years
                    .Select(year => new { year = year, results = engine.GetResultsForVendorForYear(vendor, year) })
                    .Select(a => Math.Round(estimator.GetAnnualCost(a.results).DollarsPerYear, 0))
            };
        }
    }

    /// <summary>
    /// Drives roles at EOY1
    /// </summary>
    [Automatic, AutoTest]
    public class YearOneDiskRole : AbstractFourYearSeriesFactory {
        public YearOneDiskRole() : base("Drive Roles at EOY1", "Drives roles at EOY1") {
            Years = new int[] { 1 };
            Labels = new string[] { "EOY1" };
            VendorFilter = ((IVendor v) => { return v.Name.Equals("GaldaLor"); });
        }

        /// <summary>
        /// Delegate type for VendorFilter; with the filter set in the constructor, only the vendor
        /// named "GaldaLor" gets a series.
        /// </summary>
        public delegate bool VendorFilterMethod(IVendor vendor);
        public YearOneDiskRole.VendorFilterMethod VendorFilter { get; set; }

        public override IEnumerable<SeriesDefinition> GetSeries(EfficiencyEngine engine) {
            var year = Years[0];
            var vendors = engine.Vendors.Where(vendor => VendorFilter(vendor));
            var driveRoleExtractors = DriveCountExtractor.DefaultExtractors;
            // Each vendor that passes the filter gets a stacked area series placed in the chart
            // area named after that vendor, with one point per drive role extractor.
            return vendors.Cast<IVendor>().Select(vendor => new SeriesDefinition() {
                Name = vendor.Name,
                Group = vendor.Name,
                Labels = driveRoleExtractors.Select(e => e.Name),
                SeriesFactory = new System.Func<Series>(() => {
                    return new Series(vendor.Name) {
                        Type = SeriesChartType.StackedArea,
                        ChartArea = vendor.Name
                    };                    
                }),
                Points = driveRoleExtractors.Select(extractor => {
                    // Results are fetched again for every extractor. Each point sums the
                    // extractor's method over the DriveInformation of every pool.
                    var requirements = engine.GetResultsForVendorForYear(vendor, year);
                    var deltas = requirements
                        .SummarizeDriveInformation()
                        .Select(driveInfo => extractor.Method(driveInfo));
                    return deltas.Sum();
                })
            });
        }
    }

    /// <summary>
    /// Drives roles by year
    /// </summary>
    [Automatic, AutoTest]
    public class FourYearDiskRole : AbstractFourYearSeriesFactory {
        public FourYearDiskRole() : base("Drive Roles by Year", "Drives roles by year") { }

        public override IEnumerable<SeriesDefinition> GetSeries(EfficiencyEngine engine) {
            // One series per vendor and drive role extractor, each with a point for every year in
            // Years, four by default.
            return engine.Vendors.Select(vendor => vendor).
                SelectMany(vendor => DriveCountExtractor.DefaultExtractors, (vendor, extractor) => new { vendor = vendor, extractor = extractor }).
                Select(a => new SeriesDefinition() {
                    Name = string.Format("{0} {1}", a.vendor.Name, a.extractor.Name),
                    Group = a.vendor.Name,
                    Labels = Labels,
                    Points = Years.Select(delegate(int year) {
                        // Each point sums the extractor's method over every pool's
                        // DriveInformation in that vendor's results for the year.
                        var requirements = engine.GetResultsForVendorForYear(a.vendor, year);
                        var deltas = requirements
                            .SummarizeDriveInformation()
                            .Select(driveInfo => a.extractor.Method(driveInfo));
                        return deltas.Sum();
                    })
                });
        }
    }
}
