/*
 * Builds one chart series per vendor, grouped under that vendor's name, whose points give, for
 * each year in Years, the total number of storage systems in that vendor's results for that year.
 */
using System.Linq;
using System.Collections.Generic;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
  [Automatic, AutoTest]
  public class FourYearStorageSystemCount: AbstractFourYearSeriesFactory
  {
    public FourYearStorageSystemCount(): base("Storage Systems by Year", "Storage systems in use in each year")
    {}

    public override IEnumerable<SeriesDefinition> GetSeries(EfficiencyEngine engine)
    {
      return engine.Vendors.Select(vendor => vendor).Select(
        vendor => new SeriesDefinition
                    {
                      Name = vendor.Name,
                      Group = vendor.Name,
                      Labels = Labels,
                      Points = Years.Select(year => engine.GetResultsForVendorForYear(vendor, year).SummarizeStorageSystemInformation().Select(sysInfo => (decimal)sysInfo.TotalCount).Sum())
                                          });
    }
  }
}
