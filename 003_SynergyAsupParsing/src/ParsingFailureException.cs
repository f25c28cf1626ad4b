/*
 * Exception for parse failures, derived from ParsingException and marked serializable; the
 * protected constructor lets the runtime rebuild it during deserialization.
 */
using System;
using System.Runtime.Serialization;

namespace Synergy.AsupParsing
{
    [Serializable]
    public class ParsingFailureException : ParsingException
    {
        public ParsingFailureException(string message) : base(message)
        {
        }

        public ParsingFailureException(string message, Exception inner) : base(message, inner)
        {
        }

        protected ParsingFailureException(SerializationInfo info, StreamingContext context) : base(info, context)
        {
        }
    }
}
