/*
 * Defines the exceptions the messenger builds: an abstract base carrying ShortMessage, and a
 * subclass for refusing unsupported systems.
 */
using System;
using System.Runtime.Serialization;

namespace Synergy.AsupParsing
{
	[Serializable()]
	public abstract class ParsingException : Exception
	{
		/// <summary>
		/// The messenger sets this to the reason alone, such as "asup_info section missing", while
		/// Message adds the "Parsing failed for ..." prefix.
		/// </summary>
		public string ShortMessage { get; set; }

	    public ParsingException() : base() {}

	    public ParsingException(string message) : base(message) {}

	    public ParsingException(string message, System.Exception inner) : base(message, inner) {}

	    // A constructor is needed for serialization when an
	    // exception propagates from a remoting server to the client. 
	    protected ParsingException(System.Runtime.Serialization.SerializationInfo info, 
	        System.Runtime.Serialization.StreamingContext context) : base(info, context) {}
	}
	
	/// <summary>
	/// ParsingRefusalException is thrown when parsing of an unsupported ASUP is refused.
	/// </summary>
	public class ParsingRefusalException : ParsingException
	{
	    public ParsingRefusalException() : base() {}

	    public ParsingRefusalException(string message) : base(message) {}

	    public ParsingRefusalException(string message, System.Exception inner) : base(message, inner) {}


	    // A constructor is needed for serialization when an
	    // exception propagates from a remoting server to the client. 
	    protected ParsingRefusalException(System.Runtime.Serialization.SerializationInfo info, 
	        System.Runtime.Serialization.StreamingContext context) : base(info, context) {}
	}	
}
