/*
 * Signature of the per-line callbacks that section parsers install as NextLineHandler.
 */
namespace Synergy.AsupParsing
{
	public delegate void LineHandler(string line);
}
