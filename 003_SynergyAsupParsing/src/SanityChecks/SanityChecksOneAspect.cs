/*
 * Base for a checker of one row: the caller sets Parent and SUT, then calls Check, and each Fail
 * overload forwards to Parent. Parent.Fail throws, so the first failed condition ends the check of
 * that row and of the whole model.
 */
namespace Synergy.AsupParsing.SanityChecks
{
	/// <summary>Sanity checking happens along several dimensions, such as on disk
	/// drives separately from shelves, etc.  Anything deriving from this class
	/// performs checks on one dimension for the model an ASUP describes.</summary>
	public abstract class SanityChecksOneAspect<TRow>
	{
		/// <summary>
		/// Causes the checks in this instance to be performed. On
		/// return this instance will have called Parent.Fail() for
		/// any items in <see cref="SUT"/> that failed checks.
		/// </summary>
		public abstract void Check();
		
		/// <summary>Check whatever this is, which should be a row for one of the asup_parsing objects.</summary>
		public TRow SUT { get; set; }
		
		/// <summary>Parent checker object where failures should be reported.</summary>
		public SanityChecksAsupParsingResults Parent { get; set; }
		
		protected void Fail(string message)
		{
			Parent.Fail(message);
		}
		protected void Fail(string fmt, params object[] args)
		{
			Parent.Fail(fmt, args);
		}
	}
}
