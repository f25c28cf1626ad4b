/*
 * Feeds a text block line by line to the current NextLineHandler, and handlers drive the machine
 * by assigning the next handler or calling StopParsing. Once the input runs out, the handler is
 * called one last time with null and then the loop ends. Each instance can parse only once.
 */
using System;
using System.Diagnostics;
using System.IO;

namespace Synergy.AsupParsing
{
    public class GenericLineParsingStateMachine
    {
        private readonly string content;
        private bool parseTriedAlready;
        private bool pleaseStopParsing;

        public GenericLineParsingStateMachine(string content)
        {
            this.parseTriedAlready = false;
            this.content = content;
            // Without a given handler, HandleFirstLine runs, and it stops after the first line
            // unless a subclass overrides it.
            this.NextLineHandler = HandleFirstLine;
        }

        public GenericLineParsingStateMachine(string content, LineHandler firstLineHandler)
        {
            this.parseTriedAlready = false;
            this.content = content;
            this.NextLineHandler = firstLineHandler;
        }

        public LineHandler NextLineHandler { get; set; }

        public string Line { get; private set; }

        public void Parse()
        {
            // A second call throws even if the first call stopped early.
            if (this.parseTriedAlready) {
                throw new ParsingFailureException("Re-parsing prohibited.");
            }

            this.parseTriedAlready = true;

            this.pleaseStopParsing = false;
            using (StringReader reader = new StringReader(this.content)) {
                while (!this.pleaseStopParsing) {
                    Line = reader.ReadLine();
                    // The handler runs before the null test so that it sees the end-of-input null
                    // and can finish pending work. A StopParsing call inside the handler ends the
                    // loop before another line is read.
                    this.NextLineHandler(Line);
                    if (Line == null) {
                        break;
                    }
                }
            }
        }

        public virtual void HandleFirstLine(string line)
        {
            StopParsing();
        }

        public void StopParsing()
        {
            this.pleaseStopParsing = true;
        }

        [Conditional("DEBUG")]
        private void WriteLineToConsole(string line)
        {
            if (line == null) {
                Console.WriteLine("{0}: EOF", this.NextLineHandler.Method.Name);
                return;
            }
            Console.WriteLine("{0}: {1}", this.NextLineHandler.Method.Name, line);
        }
    }
}
