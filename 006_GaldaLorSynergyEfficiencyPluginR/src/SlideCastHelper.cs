/*
 * Lets LINQ operators run over Aspose's portion, paragraph, shape and slide collections by
 * yielding each item cast to the requested type.
 */
using System.Collections.Generic;
using Aspose.Slides;

namespace GaldaLor.Synergy.EfficiencyPlugin.Reporting
{
	public static class SlideCastHelper
	{
		public static IEnumerable<TResult> Cast<TResult>(this Portions portions)
		{
			foreach(object portion in portions) {
				// The cast happens lazily, so an item of the wrong type throws only when
				// enumeration reaches it.
				yield return (TResult)portion;
			}
		}

		public static IEnumerable<TResult> Cast<TResult>(this Paragraphs paragraphs)
		{
			foreach(object paragraph in paragraphs) {
				yield return (TResult)paragraph;
			}
		}

		public static IEnumerable<TResult> Cast<TResult>(this Shapes source)
		{
			foreach(object shape in source) {
				yield return (TResult)shape;
			}
		}

		public static IEnumerable<TResult> Cast<TResult>(this Slides slides)
		{
			foreach(object slide in slides) {
				yield return (TResult)slide;
			}
		}
	}
}
