/*
 * Holds the pattern for SNAP-RESERVE-A lines of aggregates.
 */
namespace Synergy.AsupParsing.Expressions
{
    using System.Text.RegularExpressions;

    public static class SnapReserveA
    {
        /// <summary>
        /// Example: 'Aggregate aggr0: current snapshot reserve is 5% or 2048 k-bytes.' gives aggr
        /// aggr0, snapreserve 5 and bytes 2048.
        /// </summary>
        public static readonly Regex LookForAggregateDetails = new Regex(
            @"# SNAP-RESERVE-A
            # Test data: http://asup-archive.example/asupdw/asupEmails/20090808/AE20090808101/SNAP-RESERVE-A
            Aggregate\s+
            (?<aggr>(\S+))
            :\s+current\s+snapshot\s+reserve\s+is\s+
            (?<snapreserve>(\d+))
            %\s+or\s+
            (?<bytes>(\d+))\s+k-bytes.",
            RegexOptions.IgnorePatternWhitespace);
    }
}
