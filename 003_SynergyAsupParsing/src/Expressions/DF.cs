/*
 * Holds patterns for the lines of the df report, one for a volume's own line and one for its
 * snapshot line. Each captures the volume name, the kbytes, used and avail figures, the capacity
 * percentage and the mount point.
 */
using System.Text.RegularExpressions;

namespace Synergy.AsupParsing.Expressions
{
    public static class DF
    {
        /// <summary>
        /// For "/vol/vol0/  25165824  1557904  23607920  6%  /vol/vol0/" this gives vol "vol0",
        /// size 25165824, used 1557904, avail 23607920 and capacity 6. A snapshot line does not
        /// match, because here a '/' must come right before the whitespace.
        /// </summary>
        public static readonly Regex LookForVolumeDetails = new Regex(@"# DF
              # Test data: http://asup-archive.example/asupdw/asupEmails/20090808/AE2009080810007/DF
              # ===== DF =====
              # Filesystem              kbytes       used      avail capacity  Mounted on
              # /vol/vol0/            25165824    1557904   23607920       6%  /vol/vol0/

              ^(/vol/)(?<vol>(\S+))/
                \s+(?<size>\d+)
                \s+(?<used>\d+)
                \s+(?<avail>\d+)
                \s+(?<capacity>\d+)%
                \s+(?<mountedon>\S+)", RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// Here mountedon holds only the name between "/vol/" and the snapshot suffix, so the
        /// example line gives "vol0", not the full path.
        /// </summary>
        public static readonly Regex LookForVolumeSnapshotDetails = new Regex(@"# DF
              # Test data: http://asup-archive.example/asupdw/asupEmails/20090808/AE2009080810007/DF
              # ===== DF =====
              # Filesystem              kbytes       used      avail capacity  Mounted on
              # /vol/vol0/.snapshot    6291456    3662580    2628876      58%  /vol/vol0/.snapshot            

              ^(/vol/)(?<vol>(\S+))/.snapshot
                \s+(?<size>\d+)
                \s+(?<used>\d+)
                \s+(?<avail>\d+)
                \s+(?<capacity>\d+)%
                \s+(/vol/)(?<mountedon>(\S+))/.snapshot", RegexOptions.IgnorePatternWhitespace);
    }
}
