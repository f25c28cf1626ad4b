/*
 * Reads volume space lines in pairs. A volume line gives the name and size, and the snapshot line
 * after it adds its own size. The two handlers alternate as NextLineHandler and carry the pending
 * name and size in fields between calls. The total, times 1024, is stored on the sending
 * controller's volume row, which is created when missing, and a size already set is never
 * replaced.
 */
using System;
using System.Linq;
using System.Text.RegularExpressions;
using Synergy.AsupParsing.Expressions;
using com.galdalor.pelnevan.synergy.ModelPortability;

namespace Synergy.AsupParsing
{
    /// <summary>
    /// Parse volume space status and save where needed
    /// </summary>
    public class ParsesDF : ParsesAsupSections
    {
        /// <summary>
        /// Name and size carried from a volume line to the snapshot line that follows it.
        /// </summary>
        private string _volName;
        private long _volSize;

        public ParsesDF(AsupParser parser, string lunConfiguration)
            : base(parser, lunConfiguration)
        {
            // Starting here replaces the base first-line handler, so parsing begins by looking for
            // a volume line.
            this.NextLineHandler = LookForVolumeSize;
        }

        /// <summary>
        /// Look for size
        /// </summary>
        private void LookForVolumeSize(string line)
        {
            if (line == null) 
            {
                return;
            }

            ExtractVolumeInfo(line);
        }

        /// <summary>
        /// Look for snapshot's size
        /// </summary>
        private void LookForVolumeSnapshotSize(string line)
        {
            // A null line ends the input, so a volume still waiting for its snapshot line is not
            // saved.
            if (line == null) 
            {
                return;
            }

            ExtractVolumeSnapshotInfo(line);
        }

        /// <summary>
        /// Extract volume name and size and insert to volume
        /// </summary>
        private void ExtractVolumeInfo(string line)
        {
            Match volumeMatch = DF.LookForVolumeDetails.Match(line.Trim());
            if (!volumeMatch.Success) 
            {
                // A line that doesn't match is skipped, and the machine keeps waiting for a volume
                // line.
                return;
            }

            _volName = volumeMatch.Groups["vol"].Value.Trim();

            string size = volumeMatch.Groups["size"].Value.Trim();
            if (!string.IsNullOrEmpty(size))
            {
                _volSize = Convert.ToInt64(size);
            }

            this.NextLineHandler = LookForVolumeSnapshotSize;
        }

        /// <summary>
        /// Extract volume snapshots size
        /// </summary>
        private void ExtractVolumeSnapshotInfo(string line)
        {

            Match volumeSnapshotMatch = DF.LookForVolumeSnapshotDetails.Match(line.Trim());
            // If this line doesn't match, the pair still completes and the volume is saved with
            // its own size only.
            if (volumeSnapshotMatch.Success)
            {
                string size = volumeSnapshotMatch.Groups["size"].Value.Trim();
                if (!string.IsNullOrEmpty(size)) 
                {
                    _volSize += Convert.ToInt64(size);
                }
            }

            // Scaling by 1024 gives the stored byte count; for example, a size of 1000 plus a
            // snapshot size of 200 gives 1228800.
            _volSize *= 1024;

            InsertVolumeRow();
            
            // Returns to waiting for a volume line, so the pairs repeat until the input ends.
            this.NextLineHandler = LookForVolumeSize;
        }

        private PortableModel.VolumeRow FindExistingVolumeOwnedByOurController(string volumeName)
        {
            // Searches only rows tied to the sending controller. The name comparison is exact and
            // case-sensitive, and the first match wins.
            var row = PortableModel.Volume.Cast<PortableModel.VolumeRow>().
                Where(vr => !vr.IsControllerIdNull() && vr.ControllerId == 
                    this.SendingController.ControllerId).FirstOrDefault(
                        vr => vr.Name.Equals(volumeName));
            return row;
        }

        private void InsertVolumeRow()
        {
            if (_volName.Trim() != string.Empty)
            {
                PortableModel.VolumeRow volumeRow = FindExistingVolumeOwnedByOurController(_volName);
                if (volumeRow == null)
                {
                    volumeRow = PortableModel.Volume.NewVolumeRow();

                    volumeRow.Name = _volName;
                    // Tying the new row to the sending controller lets later lookups in this
                    // parser find it.
                    volumeRow.ControllerId = SendingController.ControllerId;

                    PortableModel.Volume.AddVolumeRow(volumeRow);
                }

                // Only an empty size is filled; a size that is already set is kept.
                if (volumeRow.IsProvisionedSize_BytesNull()) 
                {
                    volumeRow.ProvisionedSize_Bytes = _volSize;
                }
            }
        }
    }
}
