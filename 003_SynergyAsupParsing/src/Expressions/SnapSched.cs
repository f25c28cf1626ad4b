/*
 * Holds one pattern shared by the volume and aggregate snapshot schedule sections, which are told
 * apart by the type group.
 */
namespace Synergy.AsupParsing.Expressions
{
    using System.Text.RegularExpressions;

    /// <summary>
    /// Contains regular expression patterns for the snap-sched section.
    /// </summary>
    public class SnapSched
    {
        /// <summary>
        /// The snapsched group takes every token after the colon, trailing whitespace included, so
        /// captured values may need trimming.
        /// </summary>
        public static readonly Regex LookForVolumeOrAggregateDetails = new Regex(
            @"# SNAP-SCHED/SNAP-SCHED-A
            # Test data: http://asup-archive.example/asupdw/asupEmails/20090808/AE20090808101/SNAP-SCHED
            # Or 
            # Test data: http://asup-archive.example/asupdw/asupEmails/20090808/AE20090808101/SNAP-SCHED-A
            (?<type>(Volume|Aggregate))\s+
            (?<name>(\S+))
            :\s+(?<snapsched>((\S+(\s+)?))*)",
            RegexOptions.IgnorePatternWhitespace);
    }
}
