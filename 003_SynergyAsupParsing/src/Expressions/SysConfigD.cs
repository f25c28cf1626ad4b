/*
 * Holds the regex that reads one disk row of the device listing into named groups: device, adapter
 * channel, shelf, bay, port and serial.
 */
using System.Text.RegularExpressions;

namespace Synergy.AsupParsing.Expressions
{
    public static class SysConfigD
    {
        /// <summary>
        /// Shelf may be "?" or "-" and bay may be "?", so disks with unknown placement still match.
        /// Serial accepts "Not available" or an upper-case alphanumeric token. There is no anchor,
        /// so text may come before the device.
        /// </summary>
        public static readonly Regex DiskMatcher = new Regex(@"# SYSCONFIG-D
            # Test data: http://asup.example/asupdw/asupEmails/20090101/AE200901015/SYSCONFIG-D
            #
            # ===== SYSCONFIG-D =====
            # Device          HA    SHELF BAY CHAN    Disk Vital Product Information
            # ----------      --------------- -----   ------------------------------
            # 5a.16           5a    1   0     FC:A    VAVX1LDA
            # 5a.17           5a    1   1     FC:A    VAVX0MSA
            # 2a.18           2a    1   2     FC:B    VAVWT77A
            # 5a.19           5a    1   3     FC:A    VAVX1JLA
            # 5a.20           5a    1   4     FC:A    VAVX5X7A
            (?<device>(?:[0-9]+[a-z])?(?:\.[0-9]+)?\.[0-9]+) # Device: 5a.16
            \s+(?<ha_channel>[0-9]+[a-z]?) # HA: 5a
            \s+(?<shelf>([0-9]+)|\?|\-) # SHELF: 1
            \s+(?<bay>([0-9]+)|\?) # BAY: 0
            \s+(?<disk_port>(?:FC|SA):([A-B]|[0-9])) # CHAN: FC:B or SA:2
            \s+(?<serial>(Not\s+available\.?)|([A-Z0-9]+))", RegexOptions.IgnorePatternWhitespace);
    }
}
