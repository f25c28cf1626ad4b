/*
 * Reads the LUN configuration section. Each LUN line becomes a new LUN row linked to the sending
 * controller's volume and, when one is named, its qtree, and the detail lines that follow are
 * applied to that LUN. A single handler serves every line: it tries the LUN expression first and
 * the detail expression otherwise, so details always update the most recently added LUN. Volume
 * and qtree lookups use indexes built on first use from the controller's volumes.
 */
using Synergy.AsupParsing.Expressions;

using PM = com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;

namespace Synergy.AsupParsing
{
    using System;
    using System.Collections.Generic;
    using System.Text.RegularExpressions;
    using LunExpressions = Synergy.AsupParsing.Expressions.LunConfiguration;

    public class ParsesLunConfiguration : ParsesAsupSections
    {
        /// <summary>
        /// The LUN that later detail lines update; replaced by each new LUN line.
        /// </summary>
        private PM.LunRow currentLun;
        /// <summary>
        /// Keyed as volume/qtree, for example vol1/q1, so qtrees with the same name in different
        /// volumes stay apart.
        /// </summary>
        private Dictionary<string, PM.QtreeRow> qtreeCache;
        private Dictionary<string, PM.VolumeRow> volumeCache;

        public ParsesLunConfiguration(AsupParser parser, string lunConfiguration) : base(parser, lunConfiguration)
        {
            NextLineHandler = HandleAllLines;
        }

        /// <summary>
        /// A null line marks end of input and is ignored; lines matching neither expression are
        /// skipped.
        /// </summary>
        private void HandleAllLines(string line)
        {
            if (line == null) return;
            if (!FoundAndHandledInitialLunConfigurationLine(line))
            {
                FindAndHandleExtraInformation(line);
            }
        }

        private bool FoundAndHandledInitialLunConfigurationLine(string line)
        {
            Match match = LunExpressions.LookForLunConfiguration.Match(line);

            if (match.Success) 
                ExtractLunConfiguration(match);
            
            return match.Success;
        }

        private void ExtractLunConfiguration(Match match)
        {
            Func<string, string> getMatched = group => match.Groups[group].Value.Trim();

            var lunInformation = PortableModel.Lun.NewLunRow();
            lunInformation.FullPath = getMatched("path");
            var volName = getMatched("vol");
            var qtreeName = getMatched("qtree");

            // The qtree is linked only when the qtree group is non-empty. A volume or qtree not
            // owned by the sending controller leaves that link null.
            if (qtreeName.Length > 0)
                lunInformation.QtreeRow = FindQtreeOwnedByOurController(volName, qtreeName);
            lunInformation.VolumeRow = FindVolumeOwnedByOurController(volName);

            // Convert.ToInt64 throws on a size group that is empty or not an integer, so the LUN
            // row is not added in that case.
            lunInformation.Size_Bytes = Convert.ToInt64(getMatched("size"));

            PortableModel.Lun.AddLunRow(lunInformation);
            currentLun = lunInformation;
        }

        private void FindAndHandleExtraInformation(string line)
        {
            Match match = LunExpressions.LookForLunConfigurationDetails.Match(line);

            if (!match.Success)
                return;

            // Groups absent from a detail line yield empty strings, which both setters skip, so
            // one line may set either field or both.
            Func<string, string> getMatched = group => match.Groups[group].Value.Trim();

            SetLunSpaceReservationIfFound(getMatched("spaceRes"));
            SetLunMultiprotocolTypeIfFound(getMatched("multiprotocolType"));
        }

        private void SetLunSpaceReservationIfFound(string value)
        {
            if (string.IsNullOrEmpty(value)) return;

            // Only these exact lowercase words are accepted; any other non-empty value fails
            // parsing.
            switch (value)
            {
                case "enabled":
                    currentLun.SpaceReservationIsEnabled = true;
                    break;
                case "disabled":
                    currentLun.SpaceReservationIsEnabled = false;
                    break;
                default:
                    throw Messenger.MakeFailureException("Invalid LUN reservation state (\"{0}\")", value);
            }
        }

        private void SetLunMultiprotocolTypeIfFound(string value)
        {
            if (string.IsNullOrEmpty(value)) return;
            currentLun.MultiProtocolType = value;
        }

        private void InitializeQtreeCacheIfRequired()
        {
            if (qtreeCache != null) return;

            qtreeCache = new Dictionary<string, PM.QtreeRow>();
            // Walks every qtree of every volume of the sending controller once; a repeated key
            // keeps the later qtree.
            foreach (var vol in SendingController.GetVolumeRows())
            {
                foreach (var qtree in vol.GetQtreeRows())
                {
                    string qtreeKey = string.Format("{0}/{1}", vol.Name, qtree.Name);
                    qtreeCache[qtreeKey] = qtree;
                }
            }
        }

        private void InitializeVolumeCacheIfRequired()
        {
            if (volumeCache != null) return;

            volumeCache = new Dictionary<string, PM.VolumeRow>();
            // Indexes the sending controller's volumes by name; duplicate names keep the later
            // row.
            foreach (var vol in SendingController.GetVolumeRows())
            {
                volumeCache[vol.Name] = vol;
            }
        }

        private PM.QtreeRow FindQtreeOwnedByOurController(string volName, string qtreeName)
        {
            InitializeQtreeCacheIfRequired();

            var qtreeKey = string.Format("{0}/{1}", volName, qtreeName);
            if (qtreeCache.ContainsKey(qtreeKey))
            {
                return qtreeCache[qtreeKey];
            }

            return null;
        }

        private PM.VolumeRow FindVolumeOwnedByOurController(string name)
        {
            InitializeVolumeCacheIfRequired();

            if (volumeCache.ContainsKey(name))
            {
                return volumeCache[name];
            }

            return null;
        }
    }
}
