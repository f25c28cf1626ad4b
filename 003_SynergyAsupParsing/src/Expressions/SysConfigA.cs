/*
 * Holds the patterns for per-disk detail lines and host adapter slot lines in the system
 * configuration sections. Both are built with IgnorePatternWhitespace, so each '#' line inside a
 * pattern is a comment and literal spaces are written as \s. Without Multiline, '^' anchors at the
 * start of the input, so LookForDiskDetails only matches a detail line at the very start of the
 * text it is given.
 */
using System;
using System.Text.RegularExpressions;

namespace Synergy.AsupParsing.Expressions
{
    /// <summary>
    /// For "16  : VEND X123_ABC NA05 272.0GB 520B/sect (SERIAL1)", LookForDiskDetails gives
    /// device_number 16, model_identifier X123_ABC, col6 272.0GB and serial SERIAL1. The serial
    /// must be upper-case letters and digits, or the text "Not available" with an optional period.
    /// </summary>
    public static class SysConfigA
    {
        /// <summary>
        ///	
        /// Match disk Drive model information from SYSCONFIG-A
        /// </summary>
        /// <example>
        /// <![CDATA[
        /// # Disk                Device     HA  SHELF BAY CHAN Pool Type     RPM Used (MB/blks)    Phys (MB/blks)
        /// # ----                ------     --- ----- --- ---- ---- ---- ----- -------------    --------------
        /// # cluster3:root-vol2: 
        /// #   0a.44                0a      2    14   C   0   FC:A  -   LUN     1 498062/1020032 514095/1052862
		///	
		/// # ===== SYSCONFIG-D =====
		/// #
		/// # 16  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7WL)
		/// # 17  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7ML)
		/// # 18  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7WM)
		/// # 19  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7MM)
		/// # 32  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840A7UL)
		/// # 33  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840ANKV)
		/// # 34  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7WR)
		/// # 35  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7LP)
		/// # 48  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7N4)
		/// # 49  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7ND)
		/// # 50  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7N2)
		/// # 51  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840ANTK)
		/// # 64  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7NG)
		/// # 65  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7LN)
		/// # 66  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7NJ)
		/// # 67  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7G8)
		/// # 81  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7NB)
		/// # 82  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7NE)
		/// 
		///	# 0c.44                0c      3    14   H   0   FC:B  -   LUN     1 498062/1020032 514095/1052862
		///	# 0c.18                0c      1     2   H   0   FC:B  -   FC:B  1 FCAL 10000 847555/1735277856 847827/1735834040
		///	# 0b.23                0b      5     7   G   0   FC:A  -   FC:A  1 FCAL 10000 847555/1735278016 847827/1735834604
		/// ]]>
		/// </example>
		public static readonly Regex LookForDiskDetails = new Regex(@"# SYSCONFIG-D
            # Test data: http://asup-archive.example/asupdw/asupEmails/20090101/AE200901015/SYSCONFIG-A
            #
            # 16  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7WL)
            # 17  : GALDALOR   X276_FAL9E288F10 NA05 272.0GB 520B/sect (DH07P840B7ML)
            ^(\s+)?(?<device_number>\d+(\.\d+)?) # 16
            (\s+)?(?<col2>:) # :
            \s+(?<col3>(?!Tape:|Medium\s+Changer:)\S+) # GALDALOR
            \s+(?<model_identifier>\S+) # X276_FAL9E288F10
            \s+(?<col5>\S+) # NA05
            \s+(?<col6>\S+) # 272.0GB
            \s+(?<col7>\S+) # 520B/sect
            \s+\((?<serial>(Not\s+available\.?)|([A-Z0-9]+))\) # (DH07P840B7WL)", RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// For "slot 2: FC Host Adapter 0a " this gives slot 2, adapter_type "FC" and channel "0a";
        /// the greedy adapter_type backs off to the last "Host Adapter", and whitespace must follow
        /// the channel.
        /// </summary>
        public static readonly Regex HostAdapterChannel = new Regex(@"slot\s
            (?<slot>\d+):\s+
            (?<adapter_type>.+)\s+
            Host\sAdapter\s+
            (?<channel>[0-9]+[a-z]?)\s+", RegexOptions.IgnorePatternWhitespace);
    }
}
