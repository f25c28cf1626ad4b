/*
 * Holds patterns for vol status lines: a volume's first line, continuation lines of status and
 * key=value options, the containing aggregate line and tab-indented settings lines.
 */
namespace Synergy.AsupParsing.Expressions
{
    using System.Text.RegularExpressions;

    public static class VolStatus
    {
        /// <summary>
        /// State must be one of the four listed words. Status runs up to text holding an equals
        /// sign, and options takes the rest of the line.
        /// </summary>
        public static readonly Regex LookForVolumeDetails = new Regex(
            @"# vol status
              # Test data: http://asup-archive.example/asupdw/asupEmails/20090808/AE2009080810036/VOL-STATUS
              ^(?<vol>\S+)
              \s+(?<state>online|restricted|iron_restricted|offline)
              \s+(?<status>(?:[^=]+)\s+)
              \s+(?<options>(\S+\s+)*\S+)",
            RegexOptions.IgnorePatternWhitespace);

        public static readonly Regex LookForVolumeStatusAndOptions = new Regex(
            @"# vol status
              # Test data: http://asup-archive.example/asupdw/asupEmails/20090808/AE2009080810036/VOL-STATUS
              ^(?<options>(?:((\S\s?)+\=+(\S\s?)+)(\s+(\S\s?)+\=+(\S\s?)+\s+)?))|
              ^(?<status>(?:[^=]+))\s+(?<options>(?:(?:((\S\s?)+\=+(\S\s?)+)(\s+(\S\s?)+\=+(\S\s?)+)?)))",
            RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// Either alternative fills aggr: a quoted name after the prefix, or the literal
        /// &lt;N/A&gt;.
        /// </summary>
        public static readonly Regex LookForContainingAggregate = new Regex(
            @"# Containing aggregate: 'aggr0'
              Containing\s+aggregate:\s+('(?<aggr>([^']+))')|(?<aggr>\<N/A\>)",
            RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// Only lines that open with tabs match, which sets settings lines apart from the untabbed
        /// options lines.
        /// </summary>
        public static readonly Regex LookForVolumeAutoDeleteAndSizeSettings = new Regex(
            @"# vol status
              # Test data: http://asup-archive.example/asupdw/asupEmails/20090808/AE2009080810036/VOL-STATUS
              ^(?<settings>(?:\t+((\S\s?)+\=+(\S\s?)+)(\s+(\S\s?)+\=+(\S\s?)+)?))",
            RegexOptions.IgnorePatternWhitespace);
    }
}
