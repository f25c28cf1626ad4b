/*
 * Holds patterns for the aggregate status section: the first line of an aggregate, continuation
 * lines with status and options, the volume list, and plex lines. Each pattern uses
 * IgnorePatternWhitespace, so its first '#' line is a comment and not part of the match.
 */
using System.Text.RegularExpressions;

namespace Synergy.AsupParsing.Expressions
{
    public static class AggrStatus
    {
        /// <summary>
        /// Expects the aggregate name, one of four states, status text with no '=' followed by at
        /// least two whitespace characters, and then the options.
        /// </summary>
        public static readonly Regex LookForAggregateDetails = new Regex(@"# AGGR-STATUS
              # Test data: http://asup-archive.example/asupdw/asupEmails/20090808/AE2009080810036/AGGR-STATUS
              ^(?<aggr>\S+)
              \s+(?<state>online|restricted|iron_restricted|offline)
              \s+(?<status>(?:[^=]+)\s+)
              \s+(?<options>(\S+\s+)*\S+)", RegexOptions.IgnorePatternWhitespace);

        public static readonly Regex LookForAggregateStatusAndOptions = new Regex(@"# AGGR-STATUS
              # Test data: http://asup-archive.example/asupdw/asupEmails/20090808/AE2009080810036/AGGR-STATUS
              ^(?<options>(?:((\S\s?)+\=+(\S\s?)+)(\s+(\S\s?)+\=+(\S\s?)+\s+)?))|
              ^(?<status>(?:[^=]+))\s+(?<options>(?:(?:((\S\s?)+\=+(\S\s?)+)(\s+(\S\s?)+\=+(\S\s?)+)?)))", RegexOptions.IgnorePatternWhitespace);
		
		/// <summary>
		/// On "Volumes: system, vol1, vol2", vol captures the whole list. Splitting it with
		/// AggregateVolumeLineSplitter keeps the leading space on each later name, as in " vol1".
		/// </summary>
		public static readonly Regex LookForAggregateVolumeLine = new Regex(@"# Volumes: system, va01NU_001, va01NW_002
            Volumes:\s+(?<vol>(\S+\,?\s?)*)", RegexOptions.IgnorePatternWhitespace);
		
		public static readonly Regex AggregateVolumeLineSplitter = new Regex(@"# system, va01NU_001, va01NW_002
            ,", RegexOptions.IgnorePatternWhitespace);
		
		/// <summary>
		/// Matches any text with "Plex /" after a word boundary, such as "Plex /aggr0/plex0:
		/// online, normal, active".
		/// </summary>
		public static readonly Regex LookForPlexInfoLine = new Regex(@"# Plex /aggr0/plex0: online, normal, active
              \bPlex\s+/", RegexOptions.IgnorePatternWhitespace);
    }
}
