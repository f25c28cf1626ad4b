/*
 * Replaces a placeholder paragraph in a slide with bullet paragraphs at nested depths. SetBullets
 * wraps texts or bullet trees in a SlideBulleter, which scans shapes in order and acts only on the
 * first paragraph set holding a portion whose whole text equals the placeholder. Each bullet node
 * is flattened with its level and cloned from the placeholder paragraph and portion, so it keeps
 * their formatting. The placeholder paragraph is then removed.
 */
using System;
using System.Linq;
using System.Collections.Generic;

using Aspose.Slides;
using Dundas.Charting.WinControl;

namespace GaldaLor.Synergy.EfficiencyPlugin.Reporting
{
	public static class SlideBulletHelper
	{
		public static bool SetBullets(this Slide slide, string placeholder, IEnumerable<string> bulletTexts)
		{
			// Plain strings become bullets with no children, so all of them sit at depth 0.
			var bullets = bulletTexts.Select(t => new AbstractBullet(t));
			return new SlideBulleter(placeholder, bullets).SubstituteBulletsInSlide(slide);
		}

		public static bool SetBullets(this Slide slide, string placeholder, IEnumerable<AbstractBullet> bullets)
		{
			return new SlideBulleter(placeholder, bullets).SubstituteBulletsInSlide(slide);
		}

		public class SlideBulleter
		{
			public SlideBulleter(string placeholder, IEnumerable<AbstractBullet> bullets)
			{
				Placeholder = placeholder;
				Bullets = bullets;
			}

			public string Placeholder { get; set; }
			public IEnumerable<AbstractBullet> Bullets { get; set; }

			public bool SubstituteBulletsInSlide(Slide slide)
			{
				foreach (Aspose.Slides.Shape shape in slide.Shapes)
				{
					if (SubstituteBulletsInShape(shape)) {
						return true;
					}
				}
				return false;
			}

			public bool SubstituteBulletsInShape(Aspose.Slides.Shape shape)
			{
				// The text frame is tried before a text-holder placeholder. The first shape that
				// succeeds ends the search, so only one occurrence per slide is replaced.
				if (shape.TextFrame != null && SubstituteBulletsInParagraphs(shape.TextFrame.Paragraphs)) {
					return true;
				}
				if (shape.Placeholder != null &&
					shape.Placeholder is TextHolder &&
					SubstituteBulletsInParagraphs(((TextHolder)shape.Placeholder).Paragraphs)) {
					return true;
				}
				return false;
			}

			public Portion FindPlaceholder(Paragraph paragraph)
			{
				// Only a portion whose entire text equals the placeholder matches, so a
				// placeholder sharing a portion with other text is not found.
				return paragraph.GetPortions().Where(p => p.Text.Equals(Placeholder)).FirstOrDefault();
			}

			public bool SubstituteBulletsInParagraphs(Paragraphs paragraphs)
			{
				//first, find the index of the first paragraph in "paragraphs" that contains our placeholder
				Func<Paragraph,bool> hasPlaceholder = (p) => FindPlaceholder(p) != null;
				int index = paragraphs.GetIndexOfFirstParagraphWhere(hasPlaceholder);
				if (index < 0) {
					return false;
				}
				Paragraph targetParagraph = paragraphs[index];
				// New paragraphs are appended after all existing ones, not at the placeholder's
				// position. Removing by index afterwards still hits the placeholder because
				// appending leaves earlier indices unchanged.
				Portion targetPortion = FindPlaceholder(targetParagraph);

				//make a delegate for making concrete bullets
				Func<string, int, Paragraph> maker = (text, level) => MakeBulletParagraphGivenTemplates(targetParagraph, targetPortion, text, level);

				//apply the delegate to our abstract bullets, transforming them into concrete bullets, and add them to our target Paragraphs
				Bullets.SelectMany(b => b.MakeFlatConcrete(maker)).ForEach(p => paragraphs.Add(p));

				//remove the placeholder paragraph from the slide
				paragraphs.RemoveAt(index);

				//surprise!  We're done!
				return true;
			}

			static Paragraph MakeBulletParagraphGivenTemplates(Paragraph paragraph, Portion portion, string text, int level)
			{
				//make a new Portion by copying our template from the slide, then changing its text
				Portion newPortion = new Portion(portion);
				newPortion.Text = text;

				//make a new Paragraph by copying our template from the slide, then changing its depth and portions
				Paragraph newParagraph = new Paragraph(paragraph);
				// Depth follows the nesting level in the tree, so a child bullet sits one step
				// deeper than its parent.
				newParagraph.Depth = (short)level;
				newParagraph.Portions.Clear();
				newParagraph.Portions.Add(newPortion);

				//surprise!  We're done!
				return newParagraph;
			}
		}

		public static int CountLeadingTabs(string text)
		{
			// Counts only tabs at the start, so "\t\tx" gives 2.
			return text.Cast<char>().TakeWhile(c => c.Equals('\t')).Count();
		}

		public static void Dump(this IEnumerable<AbstractBullet> bullets)
		{
			Func<int, string> maketabs = (level) => string.Join(string.Empty,Enumerable.Repeat("\t", level).ToArray());
			Func<string, int, string> entab = (text, level) => maketabs(level) + text;
			Action<string> print = (text) => Console.WriteLine("{0}", text);
			bullets.SelectMany(b => b.MakeFlatConcrete<string>(entab)).ForEach(print);
		}
	}
}
