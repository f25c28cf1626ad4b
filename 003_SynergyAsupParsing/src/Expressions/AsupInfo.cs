/*
 * Holds the regex that splits a key:value line. IgnorePatternWhitespace turns the # lines into
 * comments, so the whole pattern is a single colon.
 */
using System.Text.RegularExpressions;

namespace Synergy.AsupParsing.Expressions
{
    public static class AsupInfo
    {
        public static readonly Regex LineSplitter = new Regex(@"# asup_info
		    # Test data: http://asup.example/asupdw/asupEmails/20090101/AE200901015/asup_info
		    #
		    # system_id:0118059971
		    # sys_model:FAS6080
		    # p0_system_id:0118059813
		    # sys_serialno:30010781
		    # hostname:filer01.example
		    # p0_hostname:filer02.example
		    # sys_version:7.2.4P5
		    :", RegexOptions.IgnorePatternWhitespace);
    }
}
