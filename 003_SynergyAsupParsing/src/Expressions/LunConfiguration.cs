/*
 * Holds the patterns for LUN-CONFIGURATION lines. One reads a LUN summary line and the other reads
 * one detail line of a LUN.
 */
namespace Synergy.AsupParsing.Expressions
{
    using System.Text.RegularExpressions;

    public static class LunConfiguration
    {
        /// <summary>
        /// Lines starting with # are pattern comments under IgnorePatternWhitespace. The qtree part
        /// is optional, so /vol/v1/lun0 gives vol v1, no qtree and lun lun0.
        /// </summary>
        public static readonly Regex LookForLunConfiguration = new Regex(
            @"# LUN-CONFIGURATION
            # Test data: http://asup-archive.example/asupdw/asupEmails/20091003/AE2009100313032/LUN-CONFIGURATION                
            (?<path>(/vol/)
            (?<vol>([^/]+))/
            ((?<qtree>([^/]+))/)?
            (?<lun>\S+))
            \s+(?<unitsize>\d+(.\d+)?)(?<unit>g|m|t|k)?
            \s+\((?<size>\d+)\)
            \s+\((?<status>[^)]+)\)",
            RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// The pattern has two alternatives, so a match fills only spaceRes or only
        /// multiprotocolType, and each detail line needs its own match.
        /// </summary>
        public static readonly Regex LookForLunConfigurationDetails = new Regex(
            @"# LUN-CONFIGURATION
            # Test data: http://asup-archive.example/asupdw/asupEmails/20090808/AE2009080810007/LUN-CONFIGURATION
            # 
            # Comment: Backoffice_C_Drive
            # Serial#: HnXOBJR8yj/E
            # Share: none
            # Space Reservation: enabled
            # Multiprotocol Type: vmware
            # Maps: esx5=2
            (Space\s+Reservation:\s+(?<spaceRes>\S+))
            |(Multiprotocol\s+Type:\s+(?<multiprotocolType>\S+))",
            RegexOptions.IgnorePatternWhitespace);
    }
}
