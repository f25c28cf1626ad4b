/*
 * Records each aggregate's snapshot reserve from this section into the model's Aggregate table.
 * For every matching line it takes the aggregate name and reserve. It then reuses the row already
 * recorded for the sending controller under that exact name, or adds one, and overwrites its
 * SnapReserve. Non-matching and null lines change nothing.
 */
using System;
using System.Text.RegularExpressions;
using static com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;
using System.Linq;

namespace Synergy.AsupParsing
{
  public class ParsesSnapReserveA: ParsesAsupSections
  {
    private string _aggregateName;
    private int _aggregateSnapReserve;

    public ParsesSnapReserveA(AsupParser parser, string snapReserveA)
      : base(parser, snapReserveA) 
    {
      NextLineHandler = HandleAllLines;
    }

    private void HandleAllLines(string line)
    {
      if (line == null) return;
      ExtractInfo(line);
    }

    private void ExtractInfo(string line)
    { 
      var match = Expressions.SnapReserveA.LookForAggregateDetails.Match(line);

      if (!match.Success) return;
      _aggregateName = match.Groups["aggr"].Value;
      var snapreserve = match.Groups["snapreserve"].Value;
      // If the reserve group is empty, the value from the previously matched aggregate is reused,
      // which is zero before any match.
      if (!string.IsNullOrEmpty(snapreserve))
      {
        _aggregateSnapReserve = Convert.ToInt32(snapreserve);
      }

      InsertAggregateRowIfNotExist();
    }

    AggregateRow FindAggregateOnOurController(string aggrName)
    {
      var aggregateRows = PortableModel.Aggregate.Cast<AggregateRow>();
      var aggregateRow = aggregateRows
        .Where(a => a.ControllerId == SendingController.ControllerId)
        .Where(a => a.Name.Equals(aggrName))
        .FirstOrDefault();
      return aggregateRow;
    }

    void InsertAggregateRowIfNotExist()
    {
      var aggregateRow = FindAggregateOnOurController(_aggregateName);
      if (aggregateRow == null)
      {
        aggregateRow = PortableModel.Aggregate.NewAggregateRow();
        aggregateRow.Name = _aggregateName;
        aggregateRow.ControllerId = SendingController.ControllerId;
        PortableModel.Aggregate.AddAggregateRow(aggregateRow);
      }

      // This is assigned on every match, so a later line for the same aggregate overwrites an
      // earlier value.
      aggregateRow.SnapReserve = _aggregateSnapReserve;
    }
  }
}
