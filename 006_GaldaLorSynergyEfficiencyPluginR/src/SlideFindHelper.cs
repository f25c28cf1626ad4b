/*
 * Gathers the text portions of slides and paragraphs, and finds paragraphs, slides and picture
 * frames in a presentation. The slide-level portion walk feeds both text search and placeholder
 * substitution.
 */
using Aspose.Slides;

using System;
using System.Linq;
using System.Collections.Generic;

namespace GaldaLor.Synergy.EfficiencyPlugin.Reporting
{
	public static class SlideFindHelper
	{
		public static IEnumerable<Portion> GetPortions(this Slide slide)
		{
			var results = new List<Portion>();
			if (slide != null) {
				foreach(Shape shape in slide.Shapes) {
					// A text-holder placeholder is read in preference to the shape's text frame,
					// so each shape contributes text from only one of the two.
					if (shape.Placeholder != null && shape.IsTextHolder)
					{
						results.AddRange(GetPortions(((TextHolder)shape.Placeholder).Paragraphs));
					}
					else if (shape.TextFrame != null)
					{
						results.AddRange(GetPortions(shape.TextFrame.Paragraphs));
					}
				}
			}
			return results;
		}

		public static IEnumerable<Portion> GetPortions(this Paragraphs paragraphs)
		{
			if (paragraphs == null) {
				return new List<Portion>();
			}
			return paragraphs.Cast<Paragraph>().SelectMany<Paragraph, Portion>(GetPortions);
		}

		public static IEnumerable<Portion> GetPortions(this Paragraph paragraph)
		{
			if (paragraph == null || paragraph.Portions == null) {
				return new List<Portion>();
			}
			return paragraph.Portions.Cast<Portion>();
		}

		public static int GetIndexOfFirstParagraphWhere(this Paragraphs paragraphs, Func<Paragraph,bool> predicate)
		{
			for (int index = 0; index < paragraphs.Count; index++) {
				if (predicate(paragraphs[index])){
					return index;
				}
			}
			// -1 means no paragraph matched.
			return -1;
		}

		public static IEnumerable<Slide> FindSlidesContainingText(this Presentation presentation, string text)
		{
			foreach(Slide slide in presentation.Slides) {
				foreach(var portion in slide.GetPortions()) {
					// A slide is yielded once for each matching portion, so it can appear more
					// than once. The match is a case-sensitive substring test.
					if (portion.Text.IndexOf(text) >= 0) {
						yield return slide;
					}
				}
			}
		}

		public static IEnumerable<PictureFrame> GetPictureFrames(this Slide slide)
		{
			return slide.Shapes.Cast<Shape>().OfType<PictureFrame>();
		}

	}
}
