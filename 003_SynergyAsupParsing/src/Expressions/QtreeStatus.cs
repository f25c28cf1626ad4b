/*
 * Holds the regex for one row of a qtree status listing; the # lines are pattern comments.
 */
using System.Text.RegularExpressions;

namespace Synergy.AsupParsing.Expressions
{
    public static class QtreeStatus
    {
        /// <summary>
        /// Only volume and style are required. For a row with no tree, the optional tree group
        /// first takes the style word, the style then fails on the next word, and backtracking
        /// drops the tree. Oplocks, status and ID may each be absent.
        /// </summary>
        public static readonly Regex LineSplitter = new Regex(@"# qtree status
            # Test data: http://asup.example/asupdw/asupEmails/20090808/AE2009080810007/QTREE-STATUS
            #
            # Volume   Tree     Style Oplocks  Status    ID  
            # -------- -------- ----- -------- --------- ----
            # vol0              unix  enabled  normal    0   
            # scratchy_jdoe_win_vms          unix  enabled  normal    0   
            # scratchy_jdoe_win_vms assetmgt unix  enabled  normal    16  
            # scratchy_jdoe_win_vms bes1     unix  enabled  normal    10  
            # scratchy_jdoe_win_vms bes2     unix  enabled  normal    19  
            # scratchy_jdoe_win_vms team1    unix  enabled  normal    13  
            # oplocks, status, ID and tree might not be present.
            ^(?<vol>\S+)
            (?:\s+(?<tree>\S+))?
            \s+(?<style>unix|ntfs|mixed)
            (?:\s+(?<oplocks>enabled|disabled))?
            (?:\s+(?<status>\S+))?
            (?:\s+(?<ID>\d+))?
            ", RegexOptions.IgnorePatternWhitespace);
    }
}
