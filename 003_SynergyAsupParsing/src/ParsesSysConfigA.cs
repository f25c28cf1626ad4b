/*
 * Links each disk listed in this adapter configuration section to a drive row already in the
 * model, matched by serial number, and registers the device id the sending controller uses for
 * that disk. Parsing is a two-state machine. It waits for a host adapter channel line, then reads
 * disk lines under that channel. A line starting with "Shelf" or "slot" ends the channel and is
 * reprocessed as a possible new channel. A disk entry broken across two lines is retried joined to
 * the line before, and a "Switch Port:" line under a channel makes the next matching disk line
 * refuse the report.
 */
using System;
using System.Collections.Generic;
using System.Text.RegularExpressions;
using static com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;
using Group = System.Text.RegularExpressions.Group;

namespace Synergy.AsupParsing
{
  public class ParsesSysConfigA : ParsesAsupSections
  {
    /// <summary>
    /// Holds the last line seen in the disk state, so a wrapped disk entry can be rejoined with the
    /// line that follows it.
    /// </summary>
    string previousLine;
    String currentChannel;
    /// <summary>
    /// This is reset at each channel line, so a switch port only affects disks under the channel
    /// where it appears.
    /// </summary>
    bool sawShelfPortSinceHostAdapterChannelLine;
    Dictionary<string, DiskDriveRow> drivesBySerial;

    public ParsesSysConfigA(AsupParser parser, string sysConfigA)
      : base(parser, sysConfigA)
    {
      NextLineHandler = LookForHostAdapterChannel;
    }

    void LookForHostAdapterChannel(string line)
    {
      if (line == null) return;

      var hostAdapterChannelMatch = Expressions.SysConfigA.HostAdapterChannel.Match(line);
      if (hostAdapterChannelMatch.Success)
      {
        currentChannel = hostAdapterChannelMatch.Groups["channel"].Value;
        NextLineHandler = LookForDiskDetails;
        sawShelfPortSinceHostAdapterChannelLine = false;
      }
    }

    void LookForDiskDetails(string line)
    {
      if (line == null) return;
      if (!LineMatchedAndWasProcessed(line)
          && 
          !TryPrependingPreviousLineToWorkAroundLineWrap(line))
      {
        var lineWithoutLeadingWhitespace = line.Trim();
        // The switch port check runs only for lines that were not disk entries; the refusal itself
        // happens when the next disk line matches.
        if (lineWithoutLeadingWhitespace.StartsWith("Switch Port:"))
        {
          sawShelfPortSinceHostAdapterChannelLine = true;
        }
        var tokens = lineWithoutLeadingWhitespace.Split(new[]{' ','\t'});
        var sawAnotherHostAdapterChannelLine =
          tokens.Length > 0
          &&
          (tokens[0].Equals("Shelf") || tokens[0].Equals("slot"));
        if (sawAnotherHostAdapterChannelLine)
        {
          currentChannel = null;
          NextLineHandler = LookForHostAdapterChannel;
          LookForHostAdapterChannel(line);  // handle this channel line, too
          return;
        }
      }
      // The line is stored even after a match, so the next line can still be tried joined to it.
      previousLine = line;
    }

    bool TryPrependingPreviousLineToWorkAroundLineWrap(string line)
    {
      if (!String.IsNullOrEmpty(previousLine))
      {
        var longerLine = previousLine + " " + line;
        return LineMatchedAndWasProcessed(longerLine);
      }
      return false;
    }

    bool LineMatchedAndWasProcessed(string line)
    {
      Match match = Expressions.SysConfigA.LookForDiskDetails.Match(line);
      if (match.Success)
      {
        FailIfWeSawShelfPortBetweenHostAdapterChannelLineAndThisLine();
        ProcessTheMatch(match);
      }
      return match.Success;
    }

    void FailIfWeSawShelfPortBetweenHostAdapterChannelLineAndThisLine()
    {
      if (sawShelfPortSinceHostAdapterChannelLine)
      {
        throw Messenger.MakeRefusalException("Switch-based media not supported.");
      }
    }

    void ProcessTheMatch(Match match)
    {
      Func<string,string> extract = (group) => match.Groups[group].Value.Trim();
      var serialNumber = extract("serial");
      // Drives reported with "Failed" in place of a serial are skipped without touching the model.
      if (serialNumber.Equals("Failed")) return; // Don't want to process this line.  Look for next one.
      var diskDriveRow = FindDiskDriveRowBySerialAndFailIfNotFound(serialNumber);
      diskDriveRow.ImportedModelIdentifier = extract("model_identifier");
      DeriveAndRegisterDeviceIdForDrive(diskDriveRow, extract("device_number"));
    }

    void DeriveAndRegisterDeviceIdForDrive(DiskDriveRow diskDriveRow, string deviceNumber)
    {
      // For example, channel "0a" with device number "16" gives "0a.16", and the raid layout
      // parser looks drives up by the device ids stored for this controller.
      string logicalDeviceNumber = String.Format("{0}.{1}", currentChannel, deviceNumber);
      diskDriveRow.RegisterDeviceForController(SendingController, logicalDeviceNumber);
    }
    
    DiskDriveRow FindDiskDriveRowBySerialAndFailIfNotFound(string serialNumber)
    {
      if (serialNumber.Length == 0) throw new ArgumentOutOfRangeException("serialNumber");
      var diskDriveRow = FindDiskDriveForSerialNumber(serialNumber);
      if (diskDriveRow == null) throw Messenger.MakeFailureException("SYSCONFIG-A reports drive with serial not found in SYSCONFIG-D ({0})", serialNumber);
      return diskDriveRow;
    }

    DiskDriveRow FindDiskDriveForSerialNumber(string serial)
    {
      PopulateDrivesBySerialMapIfNecessary();
      if (drivesBySerial.ContainsKey(serial)) return drivesBySerial[serial];
      return null;
    }

    void PopulateDrivesBySerialMapIfNecessary()
    {
      // The map is built once, on the first disk line, from the DiskDrive rows present at that
      // moment. Drives must therefore already be recorded from the SYSCONFIG-D section, and if two
      // rows share a serial the later one wins.
      if (drivesBySerial != null) return;  // already populated.  Return early.
      drivesBySerial = new Dictionary<string, DiskDriveRow>();
      foreach (DiskDriveRow driveRow in PortableModel.DiskDrive.Rows)
      {
        drivesBySerial[driveRow.ImportedSerialNumber] = driveRow;
      }
    }
  }
}
