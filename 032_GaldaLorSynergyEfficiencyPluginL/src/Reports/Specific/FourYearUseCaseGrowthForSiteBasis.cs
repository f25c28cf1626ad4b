/*
 * Charts how large one use case grows each year at one site basis, with one series per vendor.
 * UseCase and SiteBasis pick what to measure. Each point sums the media requirements for that use
 * case over every pool of every matching site and converts GiB to TiB.
 */
using System.Linq;
using System.Collections.Generic;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
  [AutoTest]
  public class FourYearUseCaseGrowthForSiteBasis : AbstractFourYearSeriesFactory
  {
    public FourYearUseCaseGrowthForSiteBasis(): base("Use Case Growth", "Use case growth by year at this site")
    { }

    /// <summary>
    /// Must be set before Title or GetSeries is read, as both dereference it.
    /// </summary>
    public IUseCase UseCase { get; set; }

    /// <summary>
    /// Sites are matched on Basis equal to this value.
    /// </summary>
    public SiteBasis SiteBasis { get; set; }

    public override string Title
    {
      get
      {
        return string.Format("{0} size (TiB) at {1}",UseCase.Name,SiteBasis);
      }
    }

    [AutoTestInstanceCreator]
    static public AbstractFourYearSeriesFactory CreateTestInstance(EfficiencyEngine engine)
    {
      // Takes the first media requirement of the first pool of the first site in the year 0
      // results; an empty sequence at any level makes First throw.
      var media = engine.GetResultsForYearForGaldaLor(0).Sites.First().StoragePools.First().
        DerivedMediaRequirements.First();
      return new FourYearUseCaseGrowthForSiteBasis
               {SiteBasis = media.SiteBasis, UseCase = media.AtomicWorkload.UseCase};
    }

    public override IEnumerable<SeriesDefinition> GetSeries(EfficiencyEngine engine)
    {
      return engine.Vendors.Select(vendor => vendor).Select(
        vendor => new SeriesDefinition
                    {
                      Name = string.Format("{0}: {1} at {2}",vendor.Name, UseCase.Name, SiteBasis),
                      Group = vendor.Name,
                      Labels = Labels,
                      Points = Years.Select(year => engine.GetResultsForVendorForYear(vendor, year)
                        .Sites.Where(s => s.Basis == SiteBasis)
                        .SelectMany(site => 
                          site.StoragePools, (site,pool)=>new {site,pool})
                          .SelectMany(a=>a.pool.DerivedMediaRequirements, (a,media)=>new {a.site,a.pool,media})
                          .Where(a => a.media.AtomicWorkload.UseCase == UseCase).Select(a=>(decimal)a.media.Size_GiB).Sum()/(new decimal(10240,0,0,false,1))
                                          )});
    }
  }
}
