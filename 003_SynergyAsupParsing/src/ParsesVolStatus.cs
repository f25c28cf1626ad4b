/*
 * Parses a volume status section as a line-driven state machine: each handler placed in
 * NextLineHandler handles one line and picks the handler for the next one. A volume header line
 * fills the name, state, status and options fields. The lines after it add more status or options
 * text until a line naming the containing aggregate arrives. That line adds or updates the volume
 * row under SendingController and returns to header scanning. Snapshot autodelete and autosize
 * blocks are gathered into their own fields and written to the most recently named volume when the
 * block ends.
 */
using System;
using System.Linq;
using System.Text.RegularExpressions;
using static com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;

namespace Synergy.AsupParsing
{
    public class ParsesVolStatus : ParsesAsupSections
    {
        public ParsesVolStatus(AsupParser parser, string volStatus) : base(parser, volStatus)
        {
            // Every section starts in header-scanning mode.
            NextLineHandler = LookForVolumeDetails;
        }

        private void LookForVolumeDetails(string line)
        {
            // In this state no settings block is open, so a null line has nothing to flush and is
            // ignored.
            if (line == null)
            {
                return;
            }

            // Block headers are tested before the volume regex, so a block header line is never
            // taken for a volume line.
            if (line.Contains("Snapshot autodelete settings for"))
            {
                _volumeAutoDeleteSettings = null;
                NextLineHandler = LookForVolumeAutoDeleteSettings;
                return;
            }

            if (line.Contains("Volume autosize settings"))
            {
                _volumeAutoSizeSettings = null;
                NextLineHandler = LookForVolumeAutoSizeSettings;
                return;
            }

            // Any other line is trimmed and tried as a volume header; lines that don't match are
            // skipped.
            var volumeLine = line.Trim();
            ExtractVolumeInfo(volumeLine);
        }
        
        /// <summary>
        /// The four captured fields persist until the next matching header, so the later
        /// continuation, aggregate and settings handlers all act on this volume.
        /// </summary>
        private void ExtractVolumeInfo(string line)
        {
            var match = Expressions.VolStatus.LookForVolumeDetails.Match(line);
            if (!match.Success)
            {
                return;
            }

            _volumeName = match.Groups["vol"].ToString().Trim();
            _volumeState = match.Groups["state"].ToString().Trim();
            _volumeStatus = match.Groups["status"].ToString().Trim();
            _volumeOptions = match.Groups["options"].ToString().Trim();
            _volumeAutoDeleteSettings = null;
            _volumeAutoSizeSettings = null;

            // Any state other than online, compared case-insensitively, only adds a warning;
            // parsing of the volume goes on.
            if (!_volumeState.ToLower().Equals("online"))
            {
                Messenger.AddWarning("volume in restricted, iron_restricted, or offline state ({0} is {1})",
                                     _volumeName, _volumeState);
            }

            // After a header, the following lines are continuations until the aggregate line
            // closes the volume.
            NextLineHandler = LookForStatusAndOptions;
        }

        private void LookForStatusAndOptions(string line)
        {
            if (line == null)
            {
                return;
            }

            // Each line is first tested as the aggregate line; only when that fails is it treated
            // as extra status or options text.
            var match = Expressions.VolStatus.LookForContainingAggregate.Match(line);
            var foundAggregate = match.Success;

            if (foundAggregate)
            {
                // The test runs on the accumulated status, so a flex word from a continuation line
                // also counts. Without one, the whole parse is refused.
                if (!_volumeStatus.Contains("flex"))
                {
                    throw Messenger.MakeRefusalException("traditional volumes not supported ({0} != flex)", _volumeName);
                }

                // An empty aggr group or the literal <N/A> in it is refused.
                if (match.Groups["aggr"].Value.Equals(string.Empty) || match.Groups["aggr"].Value.Equals("<N/A>"))
                {
                    throw Messenger.MakeRefusalException("can't find owning aggregate ({0})", _volumeName);
                }

                InsertVolumeRow(match.Groups["aggr"].Value);
                // Back to header scanning so the next volume can begin.
                NextLineHandler = LookForVolumeDetails;
                return;
            }
            var statusAndOptionsLine = line.Trim();
            ExtractStatusAndOptions(statusAndOptionsLine);
        }

        /// <summary>
        /// Blank captures are skipped, so no empty entries are ever appended.
        /// </summary>
        private void ExtractStatusAndOptions(string line)
        {
            Match match = Expressions.VolStatus.LookForVolumeStatusAndOptions.Match(line);
            if (!match.Success) return;

            string volumeStatus = match.Groups["status"].ToString().Trim();

            string volumeOptions = match.Groups["options"].ToString().Trim();

            if (!volumeStatus.Equals(string.Empty))
            {
                AppendVolumeStatusWithCommaIfNecessary(volumeStatus);
            }

            if (!volumeOptions.Equals(string.Empty))
            {
                AppendVolumeOptionWithCommaIfNecessary(volumeOptions);
            }
        }

        /// <summary>
        /// Adds ", " unless the text already ends in a comma, in which case only a space is added.
        /// Example: "a" plus "b" gives "a, b", and "a," plus "b" also gives "a, b".
        /// </summary>
        private void AppendVolumeStatusWithCommaIfNecessary(string volStatus)
        {
            if (_volumeStatus.EndsWith(","))
            {
                _volumeStatus += " " + volStatus;
            }
            else
            {
                _volumeStatus += ", " + volStatus;
            }
        }

        /// <summary>
        /// Uses the same joining rule as the status text, applied to options.
        /// </summary>
        private void AppendVolumeOptionWithCommaIfNecessary(string volOption)
        {
            if (_volumeOptions.EndsWith(","))
            {
                _volumeOptions += " " + volOption;
            }
            else
            {
                _volumeOptions += ", " + volOption;
            }
        }

        /// <summary>
        /// The aggregate is found or created on the sending controller, so a volume may be seen
        /// before its aggregate. An existing row for the same volume keeps the status and options
        /// it already has; only null columns are filled. The aggregate link is always overwritten.
        /// </summary>
        private void InsertVolumeRow(string aggrName)
        {
            var aggr = FindAggregateOnOurController(aggrName);
            if (aggr == null)
            {
                aggr = CreateAggregateOnOurController(aggrName);
            }
            var vol = FindExistingVolumeOwnedByOurController(_volumeName);
            if (vol == null)
            {
                vol = PortableModel.Volume.NewVolumeRow();
                vol.Name = _volumeName;
                vol.ControllerId = SendingController.ControllerId;
                PortableModel.Volume.AddVolumeRow(vol);
            }

            if (vol.IsCommaDelimitedStatusNull())
            {
                vol.CommaDelimitedStatus = _volumeStatus;
            }
            
            if (vol.IsCommaDelimitedOptionsNull())
            {
                vol.CommaDelimitedOptions = _volumeOptions;
            }
            
            vol.AggregateId = aggr.AggregateId;
        }

        /// <summary>
        /// Matches on controller and exact, case-sensitive name, and returns null when there is no
        /// match.
        /// </summary>
        private AggregateRow FindAggregateOnOurController(string aggrName)
        {
            var aggr = PortableModel.Aggregate
                .Cast<AggregateRow>()
                .Where(a => a.ControllerId == SendingController.ControllerId)
                .Where(a => a.Name.Equals(aggrName))
                .FirstOrDefault();
            return aggr;
        }

        private AggregateRow CreateAggregateOnOurController(string aggrName)
        {
            AggregateRow aggregate = PortableModel.Aggregate.NewAggregateRow();
            aggregate.Name = aggrName;
            aggregate.ControllerId = SendingController.ControllerId;
            PortableModel.Aggregate.AddAggregateRow(aggregate);
            return aggregate;
        }
        
        /// <summary>
        /// A null or empty line ends the block and stores the gathered text. A line that doesn't
        /// match also ends the block and is passed to the header handler, so it isn't lost; that
        /// call may switch NextLineHandler. A matching line adds its settings.
        /// </summary>
        private void LookForVolumeAutoDeleteSettings(string line)
        {
            if (string.IsNullOrEmpty(line))
            {
                SetVolumeAutoDeleteSettings();
                return;
            }
            
            var match = Expressions.VolStatus.LookForVolumeAutoDeleteAndSizeSettings.Match(line);
            if (!match.Success)
            {
                SetVolumeAutoDeleteSettings();
                LookForVolumeDetails(line);
                return;
            }
            
            var volAutoDeleteSettings = match.Groups["settings"].ToString().Trim();
            
            if (!volAutoDeleteSettings.Equals(string.Empty))
            {
                AppendAutoDeleteSettingsWithCommaIfNecessary(volAutoDeleteSettings);
            }
        }

        /// <summary>
        /// The first entry is taken as it is; later entries are joined with the same comma rule as
        /// status.
        /// </summary>
        private void AppendAutoDeleteSettingsWithCommaIfNecessary(string settings)
        {
            if (string.IsNullOrEmpty(_volumeAutoDeleteSettings))
            {
                _volumeAutoDeleteSettings = settings;
            }
            else if (_volumeAutoDeleteSettings.EndsWith(","))
            {
                _volumeAutoDeleteSettings += " " + settings;
            }
            else
            {
                _volumeAutoDeleteSettings += ", " + settings;
            }
        }
        
        /// <summary>
        /// Mirrors the autodelete handler, using the same regex but the autosize field.
        /// </summary>
        private void LookForVolumeAutoSizeSettings(string line)
        {
            if (string.IsNullOrEmpty(line))
            {
                SetVolumeAutoSizeSettings();
                return;
            }
            
            var match = Expressions.VolStatus.LookForVolumeAutoDeleteAndSizeSettings.Match(line);
            if (!match.Success)
            {
                SetVolumeAutoSizeSettings();
                LookForVolumeDetails(line);
                return;
            }
            
            var volAutoSizeSettings = match.Groups["settings"].ToString().Trim();
            
            if (!volAutoSizeSettings.Equals(string.Empty))
            {
                AppendAutoSizeSettingsWithCommaIfNecessary(volAutoSizeSettings);
            }
        }

        private void AppendAutoSizeSettingsWithCommaIfNecessary(string settings)
        {
            if (string.IsNullOrEmpty(_volumeAutoSizeSettings))
            {
                _volumeAutoSizeSettings = settings;
            }
            else if (_volumeAutoSizeSettings.EndsWith(","))
            {
                _volumeAutoSizeSettings += " " + settings;
            }
            else
            {
                _volumeAutoSizeSettings += ", " + settings;
            }
        }

        /// <summary>
        /// The null check runs first, so ControllerId is only compared on rows that have one.
        /// </summary>
        private VolumeRow FindExistingVolumeOwnedByOurController(string volumeName)
        {
            var vol = PortableModel.Volume
                .Cast<VolumeRow>()
                .Where(vr => (!vr.IsControllerIdNull()) && vr.ControllerId == SendingController.ControllerId)
                .Where(vr => vr.Name.Equals(volumeName))
                .FirstOrDefault();

            return vol;
        }

        /// <summary>
        /// Writes to the volume named by the last header; if that volume has no row yet (its
        /// aggregate line hasn't been seen), nothing is stored.
        /// </summary>
        private void SetVolumeAutoDeleteSettings()
        {
            var vol = FindExistingVolumeOwnedByOurController(_volumeName);
            if (vol != null)
            {
                vol.CommaDelimitedSnapshotAutoDeleteSettings = _volumeAutoDeleteSettings;
            }
        }

        private void SetVolumeAutoSizeSettings()
        {
            var vol = FindExistingVolumeOwnedByOurController(_volumeName);
            if (vol != null)
            {
                vol.CommaDelimitedVolAutoSizeSettings = _volumeAutoSizeSettings;
            }
        }

        /// <summary>
        /// Per-volume state shared across handler calls; each header line overwrites the first four
        /// fields.
        /// </summary>
        private string _volumeName;
        private string _volumeState;
        private string _volumeStatus;
        private string _volumeOptions;
        private string _volumeAutoDeleteSettings;
        private string _volumeAutoSizeSettings;
    }
}
