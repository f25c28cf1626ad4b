/*
 * Holds the pattern for SNAP-RESERVE lines of volumes.
 */
namespace Synergy.AsupParsing.Expressions
{
    using System.Text.RegularExpressions;

    public static class SnapReserve
    {
        /// <summary>
        /// Example: 'Volume vol0: current snapshot reserve is 20% or 1000 k-bytes.' gives vol vol0,
        /// snapreserve 20 and bytes 1000.
        /// </summary>
        public static readonly Regex LookForVolumeDetails = new Regex(
            @"# SNAP-RESERVE
            # Test data: http://asup-archive.example/asupdw/asupEmails/20090808/AE20090808101/SNAP-RESERVE
            Volume\s+
            (?<vol>(\S+))
            :\s+current\s+snapshot\s+reserve\s+is\s+
            (?<snapreserve>(\d+))
            %\s+or\s+
            (?<bytes>(\d+))\s+k-bytes.",
            RegexOptions.IgnorePatternWhitespace);
    }
}
