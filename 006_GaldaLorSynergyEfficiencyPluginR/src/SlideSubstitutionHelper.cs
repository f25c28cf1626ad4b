/*
 * Replaces placeholder keys with values throughout a presentation. SlideSubstitutions is a
 * key-to-value dictionary that rewrites a string. The helper applies it to every text portion of
 * the main master and then of each slide, returning the presentation so the call can be chained
 * after loading.
 */
using System;
using System.Linq;
using System.Collections.Generic;
using Aspose.Slides;

namespace GaldaLor.Synergy.EfficiencyPlugin.Reporting
{
	public class SlideSubstitutions : Dictionary<string, string>
	{
		public SlideSubstitutions()
		{
		}

		public SlideSubstitutions(SlideSubstitutions substitutions) : base(substitutions)
		{
		}

		public SlideSubstitutions(Dictionary<string, string> dictionary) : base(dictionary)
		{
		}

		public SlideSubstitutions(string key, string value)
		{
			Add(key, value);
		}

		public string PerformSubstitutions(string text)
		{
			//replace all occurrences of keys in "text" with their values ("Value"s) from our dictionary
			foreach(KeyValuePair<string, string> kvp in this) {
				// Every occurrence is replaced, and the inserted value is not searched again: with {N}
				// mapped to Bob, "{N} and {N}" becomes "Bob and Bob". Keys run in dictionary order,
				// so a later key also sees text inserted by earlier values.
				text = text.Replace(kvp.Key, kvp.Value);
			}
			return text;
		}

		public SlideSubstitutions UpdateWith(SlideSubstitutions substitutions)
		{
			foreach (KeyValuePair<string, string> item in substitutions) {
				this[item.Key] = item.Value;
			}
			return this;
		}
	}

	public static class SlideSubstitutionHelper
	{
		public static Presentation SubstituteVariables(this Presentation presentation, SlideSubstitutions subs)
		{
			SubstituteVariables(presentation.MainMaster, subs);
			if (presentation.Slides != null) {
				foreach (Slide slide in presentation.Slides) {
					if (slide != null) {
						SubstituteVariables(slide, subs);
					}
				}
			}
			return presentation;
		}

		public static Slide SubstituteVariables(this Slide slide, SlideSubstitutions subs)
		{
			foreach(Portion portion in slide.GetPortions()) {
				portion.SubstituteVariables(subs);
			}
			return slide;
		}

		public static Portion SubstituteVariables(this Portion portion, SlideSubstitutions subs)
		{
			if (portion != null && portion.Text != null) {
				portion.Text = subs.PerformSubstitutions(portion.Text);
			}
			return portion;
		}
	}
}
