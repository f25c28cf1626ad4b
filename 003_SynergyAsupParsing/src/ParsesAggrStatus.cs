/*
 * Reads the aggregate status section through three states: an aggregate header line, continuation
 * lines that extend its status and options up to the volume line, and further volume lines up to a
 * plex line. On the volume line, the aggregate row for the sending controller is found or created.
 * Its id is kept in _aggregateId, and every volume named afterwards is linked to it. Aggregates
 * that are not online, or whose status mentions trad, raise a refusal.
 */
using Synergy.AsupParsing.Expressions;

using PM = com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;

namespace Synergy.AsupParsing
{
    using System.Linq;
    using System.Text.RegularExpressions;
    using AggrExpressions = Synergy.AsupParsing.Expressions.AggrStatus;

    public class ParsesAggrStatus : ParsesAsupSections
    {
        /// <summary>
        /// Id of the aggregate row written last; volumes read after it are linked to this id.
        /// </summary>
        private int _aggregateId;
        private string _aggregateName;
        private string _aggregateState;
        private string _aggregateStatus;
        /// <summary>
        /// Header fields are held until the volume line, so continuation lines can be appended
        /// before the row is written.
        /// </summary>
        private string _aggregateOptions;

        public ParsesAggrStatus(AsupParser parser, string aggrStatus) : base(parser, aggrStatus)
        {
            NextLineHandler = LookForAggregateDetails;
        }

        /// <summary>
        /// Blank lines are skipped, and lines that do not match leave this state in place.
        /// </summary>
        private void LookForAggregateDetails(string line)
        {
            if (string.IsNullOrEmpty(line)) return;
            ExtractAggregateInfo(line.Trim());
        }

        private void ExtractAggregateInfo(string line)
        {
            Match match = AggrExpressions.LookForAggregateDetails.Match(line);
            if (!match.Success) return;

            _aggregateName = match.Groups["aggr"].ToString().Trim();
            _aggregateState = match.Groups["state"].ToString().Trim();
            _aggregateStatus = match.Groups["status"].ToString().Trim();
            _aggregateOptions = match.Groups["options"].ToString().Trim();

            // The state must be online in any letter case; any other state raises a refusal before
            // a row is written for this aggregate.
            if ((_aggregateState.ToLower()) != ("online"))
            {
                throw Messenger.MakeRefusalException("aggregate in restricted, iron_restricted, or offline state ({0} is {1})", _aggregateName, _aggregateState);
            }

            if (_aggregateStatus.Contains("trad"))
            {
                throw Messenger.MakeRefusalException("traditional volumes not supported. aggregate: {0} status: {1})", _aggregateName, _aggregateStatus);
            }

            // Parsing moves on to continuation lines only after both checks pass.
            NextLineHandler = LookForAggregateStatusAndOptions;
        }

        private void LookForAggregateStatusAndOptions(string line)
        {
            if (string.IsNullOrEmpty(line)) return;

            // Check for the volume line.
            // If found, initiate handling and be done.
            Match match = AggrExpressions.LookForAggregateVolumeLine.Match(line);
            // The volume line ends the header. The row is written first so that _aggregateId is
            // set before the volumes on this line are linked.
            if (match.Success)
            {
                InsertAggregateRow();
                ExtractVolumeInfo(match.Groups["vol"].Value.Trim());
                NextLineHandler = LookForVolumeDetails;
                return;
            }

            // Any other line is treated as a continuation that carries more status and options;
            // lines matching neither expression are skipped.
            ExtractAggregateStatusAndOptions(line.Trim());
        }

        private void ExtractAggregateStatusAndOptions(string line)
        {
            Match match = AggrExpressions.LookForAggregateStatusAndOptions.Match(line);
            if (!match.Success) return;
            
            string status = match.Groups["status"].ToString().Trim();
            string options = match.Groups["options"].ToString().Trim();

            if (status != string.Empty) 
                AppendStatusWithCommaIfNecessary(status);
            if (options != string.Empty) 
                AppendOptionsWithCommaIfNecessary(options);
        }

        /// <summary>
        /// Joins pieces with one comma and a space: "raid_dp" plus "redirect" and "raid_dp," plus
        /// "redirect" both give "raid_dp, redirect".
        /// </summary>
        private void AppendStatusWithCommaIfNecessary(string status)
        {
            if (_aggregateStatus.EndsWith(","))
            {
                _aggregateStatus = _aggregateStatus + " " + status;
                return;
            }
            _aggregateStatus = _aggregateStatus + ", " + status;
        }

        private void AppendOptionsWithCommaIfNecessary(string options)
        {
            if (_aggregateOptions.EndsWith(","))
            {
                _aggregateOptions = _aggregateOptions + " " + options;
                return;
            }
            _aggregateOptions = _aggregateOptions + ", " + options;
        }

        private PM.AggregateRow FindAggregateOnOurController(string aggrName)
        {
            // Cast turns the typed table into a generic sequence for the LINQ operators. Only rows
            // of the sending controller count, and names are compared case-sensitively.
            var allAggrs = PortableModel.Aggregate.Cast<PM.AggregateRow>();
            var aggrOnUs = allAggrs.Where(a => a.ControllerId == SendingController.ControllerId);

            var aggr = aggrOnUs.FirstOrDefault(a => a.Name.Equals(aggrName));
            return aggr;
        }

        private void InsertAggregateRow()
        {
            var aggregateRow = FindAggregateOnOurController(_aggregateName);

            if (aggregateRow == null)
            {
                aggregateRow = PortableModel.Aggregate.NewAggregateRow();
                aggregateRow.Name = _aggregateName;
                aggregateRow.ControllerId = SendingController.ControllerId;
                PortableModel.Aggregate.AddAggregateRow(aggregateRow);
            }

            // An existing row keeps any status and options it already has; only null values are
            // filled from this section.
            if (aggregateRow.IsCommaDelimitedStatusNull()) aggregateRow.CommaDelimitedStatus = _aggregateStatus;
            if (aggregateRow.IsCommaDelimitedOptionsNull()) aggregateRow.CommaDelimitedOptions = _aggregateOptions;
            _aggregateId = aggregateRow.AggregateId;
        }

        private void LookForVolumeDetails(string line)
        {
            // Blank lines are skipped; every line other than a plex line is treated as a list of
            // volume names.
            if (string.IsNullOrEmpty(line)) return;

            // Check for a Plex detail line
            // If found, take the next LineHandler hand off to look for Aggregate Details
            // and then stop processing the current line
            Match match = AggrExpressions.LookForPlexInfoLine.Match(line);
            if (match.Success)
            {
                NextLineHandler = LookForAggregateDetails;
                return;
            }

            // Otherwise....
            ExtractVolumeInfo(line);
        }

        private void ExtractVolumeInfo(string line)
        {
            // Pieces that are empty after trimming, such as those from leading or repeated
            // separators, are skipped.
            string[] lineArray = AggrExpressions.AggregateVolumeLineSplitter.Split(line);

            for (int i = 0; i < lineArray.Length; i++)
            {
                if (lineArray[i].Trim() != string.Empty)
                {
                    CreateNewVolumeWithThisAggregateAsItsParent(lineArray[i].Trim());
                }
            }
        }

        private PM.VolumeRow FindExistingVolumeOwnedByOurController(string volumeName)
        {
            // Rows without a controller id are filtered out before ControllerId is read, since
            // reading a null column of a typed row throws.
            var volume = PortableModel.Volume.Cast<PM.VolumeRow>()
                .Where(vr => !vr.IsControllerIdNull() && vr.ControllerId == SendingController.ControllerId)
                .FirstOrDefault(vr => vr.Name.Equals(volumeName));
            return volume;
        }

        private void CreateNewVolumeWithThisAggregateAsItsParent(string volName)
        {
            var volume = FindExistingVolumeOwnedByOurController(volName);
            if (volume == null)
            {
                volume = PortableModel.Volume.NewVolumeRow();
                volume.Name = volName;
                volume.ControllerId = SendingController.ControllerId;
                PortableModel.Volume.AddVolumeRow(volume);
            }

            // The aggregate is assigned even for an existing volume, so the last aggregate to list
            // a volume wins.
            volume.AggregateId = _aggregateId;
        }
    }
}
