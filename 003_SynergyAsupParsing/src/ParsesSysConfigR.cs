/*
 * Records the RAID layout from this section: aggregates, their RAID groups and the role each disk
 * plays. A three-state machine moves from an aggregate line to its plex line and then to raid
 * group and disk lines. In that last state, a line that is neither a raid group nor a disk is
 * refused if it mentions a virtual switch; otherwise it is tried as the start of the next
 * aggregate. The aggregate and raid group ids found along the way are held in fields, so later
 * raid groups and disks are attached to them.
 */
using System;
using System.Collections.Generic;
using System.Text.RegularExpressions;
using static com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;
using System.Linq;
using Group = System.Text.RegularExpressions.Group;
using Match = System.Text.RegularExpressions.Match;

namespace Synergy.AsupParsing
{
  public class ParsesSysConfigR : ParsesAsupSections
  {
    /// <summary>
    /// Maps a device id to its drive row, for the sending controller only.
    /// </summary>
    private Dictionary<string, DiskDriveRow> driveCache;

    private int _aggregateId;
    private int _plexNumber;
    private int _raidGroupId;

    private string _device;
    private string _role;

    public ParsesSysConfigR(AsupParser parser, string sysConfigR)
      : base(parser, sysConfigR)
    {
      NextLineHandler = LookForAggregateDetails;
    }

    void LookForAggregateDetails(string line)
    {
      if (line == null) return;
      ExtractAggregateDetail(line);
    }

    void LookForPlexDetails(string line)
    {
      if (line == null) return;
      ExtractPlexDetail(line);
    }

    void LookForRaidGroupDetails(string line)
    {
      if (line == null) return;
      ExtractRaidGroupAndDiskDetail(line);
    }

    void ExtractAggregateDetail(string line)
    {
      var match = Expressions.SysConfigR.AggregateMatcher.Match(line);
      if (!match.Success) return;

      var aggregateName = match.Groups["aggr_name"].Value.Trim();

      CreateAggregateRowIfNotExist(aggregateName);

      NextLineHandler = LookForPlexDetails;
    }

    void CreateAggregateRowIfNotExist(string aggregateName)
    {
      var aggregateRow = FindAggregateOnOurController(aggregateName);
      if (aggregateRow == null)
      {
        aggregateRow = PortableModel.Aggregate.NewAggregateRow();
        aggregateRow.Name = aggregateName;
        aggregateRow.ControllerId = SendingController.ControllerId;
        PortableModel.Aggregate.AddAggregateRow(aggregateRow);
      }

      // The id is remembered so that each raid group created before the next aggregate line is
      // attached to this aggregate.
      _aggregateId = aggregateRow.AggregateId;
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

    void ExtractPlexDetail(string line)
    {
      var match = Expressions.SysConfigR.PlexMatcher.Match(line);
      if (!match.Success) return;

      // A blank plex number keeps the previous one, which is zero before any plex line.
      if (!string.IsNullOrEmpty(match.Groups["plex_number"].Value.Trim()))
      {
        _plexNumber = Convert.ToInt32(match.Groups["plex_number"].Value.Trim());
      }

      NextLineHandler = LookForRaidGroupDetails;
    }
    

    void ExtractRaidGroupAndDiskDetail(string line)
    {
      var raidGroupMatch = Expressions.SysConfigR.RaidGroupMatcher.Match(line);
      // A raid group match takes priority when both patterns match the same line.
      var diskMatch = Expressions.SysConfigR.DiskMatcher.Match(line);
      if (raidGroupMatch.Success)
      {
        if (!string.IsNullOrEmpty(raidGroupMatch.Groups["rg_number"].Value.Trim()))
        {
          var raidGroupNumber = Convert.ToInt32(raidGroupMatch.Groups["rg_number"].Value.Trim());
          CreateRaidGroupRowIfNotExist(raidGroupNumber);
        }
      }
      else if (diskMatch.Success)
      {
        _device = diskMatch.Groups["deviceName"].Value.Trim();
        _role = diskMatch.Groups["role"].Value.Trim();
        SetColumnsValueOfDiskDriveRow();
      }
      else // Handle the "Virtual Switch" line
      {
        CheckLineForVirtualSwitchAndRefuseParsingIfSo(line);
        // The line is not refused here; it is retried as an aggregate header, which on success
        // returns the machine to waiting for a plex line.
        LookForAggregateDetails(line);
      }
    }

    void CreateRaidGroupRowIfNotExist(int raidGroupNumber)
    {
      // The lookup uses only the current aggregate and the group number.
      var raidGroupRow = FindRaidGroupOnOurController(_aggregateId, raidGroupNumber);
      if (raidGroupRow == null)
      {
        raidGroupRow = PortableModel.RaidGroup.NewRaidGroupRow();
        raidGroupRow.AggregateId = _aggregateId;
        raidGroupRow.PlexNumber = _plexNumber;
        raidGroupRow.RaidGroupNumber = raidGroupNumber;

        PortableModel.RaidGroup.AddRaidGroupRow(raidGroupRow);
      }
      // Disk lines that follow are assigned to this group.
      _raidGroupId = raidGroupRow.RaidGroupId;
    }

    RaidGroupRow FindRaidGroupOnOurController(int aggregateId, int raidGroupNumber)
    {
      var raidGroupRows = PortableModel.RaidGroup.Cast<RaidGroupRow>();
      var raidgroupRow = raidGroupRows.Where(rg => rg.AggregateId.Equals(aggregateId)).Where(rg => rg.RaidGroupNumber.Equals(raidGroupNumber)).FirstOrDefault();
      return raidgroupRow;
    }

    void SetColumnsValueOfDiskDriveRow()
    {
      // Partner and failed disks are skipped entirely, so they are neither looked up nor given an
      // owner.
      if (_role != "partner" && _role != "failed")
      {
        var driveRow = FindDiskDriveForDevice(_device);
        if (driveRow == null) throw Messenger.MakeFailureException("SYSCONFIG-R mentions unknown device {0}", _device);
        // Spares get a role and an owner but no raid group, and a drive that already has a group
        // keeps it.
        if (_role != "spare" && driveRow.IsRaidGroupIdNull())
        {
          driveRow.RaidGroupId = _raidGroupId;
        }

        driveRow.Role = _role;
        driveRow.OwningControllerId = SendingController.ControllerId;
      }
    }


    DiskDriveRow FindDiskDriveForDevice(string device)
    {
      InitializeDriveCacheIfRequired();
      if (driveCache.ContainsKey(device)) return driveCache[device];
      return null;
    }

    /// <summary>
    /// The cache is built once from the device ids registered for the sending controller, so the
    /// adapter configuration section must be parsed first; devices registered later are never seen
    /// here.
    /// </summary>
    void InitializeDriveCacheIfRequired()
    {
      if (driveCache != null) return; // don't need to re-build cache
      driveCache = new Dictionary<string, DiskDriveRow>();
      foreach (DiskDriveRow driveRow in PortableModel.DiskDrive.Rows)
      {
        foreach (var deviceId in driveRow.GetDevicesForController(SendingController))
        {
          driveCache[deviceId] = driveRow;
        }
      }
    }

    /// <summary>
    /// This is a case-sensitive substring test; on a hit it throws the refusal built by Messenger
    /// instead of skipping the line.
    /// </summary>
    void CheckLineForVirtualSwitchAndRefuseParsingIfSo(String line)
    {
      const string virtualSwitchSubstring = "Virtual Switch";
      if (line.Contains(virtualSwitchSubstring))
      {
        throw Messenger.MakeRefusalException("Virtual Switches not supported");
      }
    }
  }
}
