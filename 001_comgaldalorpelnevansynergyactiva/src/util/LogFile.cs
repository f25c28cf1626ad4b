using System;
using System.IO;

namespace com.galdalor.pelnevan.synergy.activationCleanupTool.util
{
    /// <summary>
    /// The tool's log: every line is appended, with the time, to one file in the user's temp folder.
    /// </summary>
    public class LogFile
    {
        private static readonly LogFile lfInstance = new LogFile();

        public static LogFile Instance
        {
            get { return lfInstance; }
        }

        public String FileName { get; private set; }

        private LogFile()
        {
            FileName = Path.Combine(Path.GetTempPath(), "SynergyActivationCleanupTool.log");
        }

        public void WriteLine(String text)
        {
            WriteLine(0, text);
        }

        /// <summary>
        /// A level above 0 marks a heading (1 a step, higher a sub-step); 0 is a detail line.
        /// </summary>
        public void WriteLine(Int32 level, String text)
        {
            String strPrefix = (level > 0) ? new String('=', level) + " " : "    ";
            File.AppendAllText(FileName, String.Format("{0:yyyy-MM-dd HH:mm:ss}  {1}{2}{3}", DateTime.Now, strPrefix, text, Environment.NewLine));
        }
    }
}
