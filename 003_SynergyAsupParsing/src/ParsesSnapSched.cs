/*
 * Fills in the snapshot schedule for volumes and aggregates from this section. Each matching line
 * gives an object type, a name and a schedule. A type of "volume", compared after trimming and
 * lower-casing, goes to the Volume table, and any other type goes to the Aggregate table. In
 * either case the row owned by the sending controller is found by exact name or created, and the
 * schedule is stored only if the row has none yet.
 */
using System;
using System.Text.RegularExpressions;
using static com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;
using System.Linq;

namespace Synergy.AsupParsing
{
  public class ParsesSnapSched : ParsesAsupSections
  {
    private string _volumeName;
    private string _aggregateName;
    private string _snapSched;

    public ParsesSnapSched(AsupParser parser, string snapSched)
      : base(parser, snapSched)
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
      var match = Expressions.SnapSched.LookForVolumeOrAggregateDetails.Match(line);
      
      if (!match.Success)
        return;
      var type = match.Groups["type"].Value.Trim().ToLower();
      _snapSched = match.Groups["snapsched"].Value.Trim();
      // Any type other than "volume", for example "Aggregate", is handled as an aggregate without
      // further checking.
      if (type.Equals("volume"))
      {
        _volumeName = match.Groups["name"].Value.Trim();
        InsertVolumeRowIfNotExist();
      }
      else
      {
        _aggregateName = match.Groups["name"].Value.Trim();
        InsertAggregateRowIfNotExist();
      }
    }

    VolumeRow FindExistingVolumeOwnedByOurController(string volumeName)
    {
      var volumeRow = PortableModel.Volume
        .Cast<VolumeRow>()
        .Where(vr => !vr.IsControllerIdNull()
                     && vr.ControllerId == SendingController.ControllerId)
        .Where(vr => vr.Name.Equals(volumeName))
        .FirstOrDefault();
      return volumeRow;
    }
    void InsertVolumeRowIfNotExist()
    {
      // A blank volume name leaves the model untouched.
      if (_volumeName.Trim() != String.Empty)
      {
        var volumeRow = FindExistingVolumeOwnedByOurController(_volumeName);
        if (volumeRow == null)
        {
          volumeRow = PortableModel.Volume.NewVolumeRow();
          volumeRow.Name = _volumeName;
          // Setting ControllerRow links the row to the sending controller and fills its
          // ControllerId, so the lookup above finds this row on a later line.
          volumeRow.ControllerRow = SendingController;
          PortableModel.Volume.AddVolumeRow(volumeRow);
        }
        // Only an empty schedule is written, so when a volume appears twice the first schedule
        // seen is kept.
        if (volumeRow.IsSnapSchedNull())
        {
          volumeRow.SnapSched = _snapSched;
        }
      }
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
      // As with volumes, an aggregate keeps the first schedule recorded for it.
      if (aggregateRow.IsSnapSchedNull())
      {
        aggregateRow.SnapSched = _snapSched;
      }
    }
  }
}
