/*
 * Holds the regexes for the RAID layout listing: disk rows, aggregate or traditional volume
 * headers, plex lines, RAID group lines, and a splitter for comma-separated status words. All use
 * IgnorePatternWhitespace, so # lines are comments and spacing has to be written as \s.
 */
using System.Text.RegularExpressions;

namespace Synergy.AsupParsing.Expressions
{
    public static class SysConfigR
    {
        /// <summary>
        /// The role must be one of the listed words, which keeps header and label rows from
        /// matching. Pool is "-", 0 or 1. Used and physical sizes are MB/blocks pairs, split into
        /// four numeric groups.
        /// </summary>
        public static readonly Regex DiskMatcher = new Regex(@"# SYSCONFIG-R: disk matching
            # Test data: http://asup.example/asupdw/asupEmails/20090101/AE200901015/SYSCONFIG-R
            #
            # RAID Disk	Device	HA  SHELF BAY CHAN Pool Type  RPM  Used (MB/blks)    Phys (MB/blks)
            # 0b    1   2   FC:B   -  FCAL 10000 272000/557056000  280104/573653840 
            # optional whitespace at beginning of line
            (?<role>spare|data|dparity|parity|failed|partner) # RAID Disk: parity
            \s+(?<deviceName>(?:[0-9]+[a-z])?(?:\.[0-9]+)?\.[0-9]+) # Device: 0b.16
            \s+(?<ha_channel>[0-9]+[a-z]?) # HA: 0b
            \s+(?<shelf>([0-9]+)|\?|\-) # SHELF: 1
            \s+(?<bay>([0-9]+)|\?) # BAY: 0
            \s+(?<disk_port>(?:FC|SA):([A-B]|[0-9])) # CHAN: FC:B or SA:2
            \s+(?<pool>(?:-)|(?:0|1)) # POOL: -
            \s+(?<type>[A-Z]+) # TYPE: FCAL
            \s+(?<rpm>[0-9]+) # RPM: 10000
            \s+(?<used_mb>[0-9]+)/(?<used_blks>[0-9]+) # Used (MB/blks): 272000/557056000
            \s+(?<phys_mb>[0-9]+)/(?<phys_blks>[0-9]+) # Phys (MB/blks): 280104/573653840
            ", RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// The first word separates an aggregate from a traditional volume. Both parenthesized
        /// groups are captured raw, ready for CommaSeparatedWordSplitter. Names allow only letters,
        /// digits and underscore.
        /// </summary>
        public static readonly Regex AggregateMatcher = new Regex(@"# SYSCONFIG-R: aggregate matching
            # Test data: http://asup.example/asupdw/asupEmails/20090101/AE200901015/SYSCONFIG-R
            #
            # Aggregate aggr0 (online, raid_dp) (block checksums)
            # Volume oldroot (online, raid4) (block checksums)
            \s*(?<aggr_or_tradvol>Aggregate|Volume)
            \s*(?<aggr_name>[A-Za-z0-9_]+)
            \s+\(
            (?<status>[^)]*)
            \)\s+\(
            (?<other_status>[^)]*)
            \)", RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// plex_name keeps the whole path, and the owner and plex number are also captured;
        /// "/aggr0/plex0" gives owner aggr0 and plex number 0.
        /// </summary>
        public static readonly Regex PlexMatcher = new Regex(@"# SYSCONFIG-R: plex matching
            # Test data: http://asup.example/asupdw/asupEmails/20090101/AE200901015/SYSCONFIG-R
            #
            # Plex /oldroot/plex0 (online, normal, active)
            Plex
            \s+
            (?<plex_name> # /aggr0/plex0
            /(?<vol_or_aggr_name>[A-Za-z0-9_]+) # aggr0
            /plex(?<plex_number>[0-9]+) # plex0
            )
            \s+\(
            (?<plex_status>[^)]*) # plex status in brackets - comma separated
            \)", RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// The path adds a group number: "/aggr0/plex0/rg0" gives owner aggr0, plex 0 and group 0.
        /// \s+ allows any whitespace between RAID and group.
        /// </summary>
        public static readonly Regex RaidGroupMatcher = new Regex(@"# SYSCONFIG-R: RAID group matching
            # Test data: http://asup.example/asupdw/asupEmails/20090101/AE200901015/SYSCONFIG-R
            # 
            # RAID group /aggr0/plex0/rg0 (normal)
            RAID\s+group # RAID group, except that it's not always a space between the words
            \s+
            (?<rg_name> # /aggr0/plex0/rg0
            /(?<vol_or_aggr_name>[A-Za-z0-9_]+) # aggr0
            /plex(?<plex_number>[0-9]+) # plex0
            /rg(?<rg_number>[0-9]+) # rg0
            )
            \s+\(
            (?<rg_status>[^)]*) # RAID group status in brackets - comma separated
            \)", RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// Splitting "online, raid_dp" gives "online" and "raid_dp"; text without a comma, such as
        /// "block checksums", comes back as one element.
        /// </summary>
        public static readonly Regex CommaSeparatedWordSplitter = new Regex(@"# SYSCONFIG-R: comma separated words
            #
            # online, raid_dp
            # block checksums
            ,\s*", RegexOptions.IgnorePatternWhitespace);
    }
}
