/*
 * Records each volume's snapshot reserve percentage from this section into the shared model's
 * Volume table. Every non-null line is matched against the volume-details pattern, and lines that
 * don't match are ignored. A match sets the current name and percentage. It then finds the volume
 * already recorded for the sending controller, or adds a new row, and writes the percentage onto
 * that row.
 */
using System;
using System.Text.RegularExpressions;
using static com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;
using System.Linq;

namespace Synergy.AsupParsing
{
  public class ParsesSnapReserve : ParsesAsupSections
  {
    
    private string _volName;
    private int _volSnapReserve_Pct;
    
    public ParsesSnapReserve(AsupParser parser, string snapReserve):base(parser, snapReserve)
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
      var match = Expressions.SnapReserve.LookForVolumeDetails.Match(line);
            
      if (!match.Success) return;
      _volName = match.Groups["vol"].Value;
      var snapreserve = match.Groups["snapreserve"].Value;
      // An empty percentage group leaves the value from the last matched line in place, which is
      // zero before any match. Convert.ToInt32 throws on non-numeric text.
      if (!string.IsNullOrEmpty(snapreserve))
      {
        _volSnapReserve_Pct = Convert.ToInt32(snapreserve);
      }
      
      InsertVolumeRowIfNotExist();
    }

    VolumeRow FindExistingVolumeOwnedByOurController(string volumeName)
    {
      // The null check must come first, because reading ControllerId on a typed DataSet row where
      // it is null throws. Names are then compared exactly, case included.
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
      if (_volName.Trim() != String.Empty)
      {
        var volumeRow = FindExistingVolumeOwnedByOurController(_volName);
        if (volumeRow == null)
        {
          volumeRow = PortableModel.Volume.NewVolumeRow();
          volumeRow.Name = _volName;
          volumeRow.ControllerId = SendingController.ControllerId;
          PortableModel.Volume.AddVolumeRow(volumeRow);
        }
       
        volumeRow.SnapReserve_Pct = _volSnapReserve_Pct;
      }
    }
  }
}
