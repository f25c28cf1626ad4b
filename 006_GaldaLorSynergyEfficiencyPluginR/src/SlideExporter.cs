/*
 * Builds a report presentation from a slide template once, on first use, by loading it and
 * replacing placeholder text with the substitution values. It then writes that same instance as a
 * slide deck or PDF. Subclasses can override BuildPresentation to add steps after substitution.
 */
using System;
using System.IO;
using System.Reflection;
using Aspose.Slides;

namespace GaldaLor.Synergy.EfficiencyPlugin.Reporting
{
	public class SlideExporter
	{
		//methods
		public SlideExporter(string templateFileName, SlideSubstitutions substitutions)
		{
			TemplateFileName = templateFileName;
			// Copies the caller's substitutions, and a null argument becomes an empty set, so
			// later edits to the caller's dictionary do not reach the slides.
			Substitutions = new SlideSubstitutions(substitutions ?? new SlideSubstitutions());
		}

		//properties
		public SlideSubstitutions Substitutions
		{
			get;
			private set;
		}

		public string TemplateFileName
		{
			get;
			private set;
		}

		private Presentation presentation;
		public Presentation Presentation
		{
			get
			{
				// Built only once, so substitutions changed after the first access are not
				// applied.
				if (this.presentation == null) {
					this.presentation = BuildPresentation();
				}
				return this.presentation;
			}
		}

		public virtual Presentation BuildPresentation()
		{
			return LoadTemplateAndSubstituteVariables();
		}

		public virtual Presentation LoadTemplateAndSubstituteVariables()
		{
			return new Presentation(GetFullTemplatePath())
				.SubstituteVariables(Substitutions);
		}

		public string GetFullTemplatePath()
		{
			string templateFile = TemplateFileName;
			var uri = new Uri(this.GetType().Assembly.EscapedCodeBase);
			string execDir = Path.GetDirectoryName(uri.LocalPath);
			string templateDir = Path.Combine(execDir, "DocumentTemplates");
			string fullTemplatePath = Path.Combine(templateDir, templateFile);
			return fullTemplatePath;
		}

		public void ExportToPowerPoint(string destPath)
		{
			this.Presentation.Write(destPath);
		}

		public void ExportToPDF(string destPath)
		{
			this.Presentation.SaveToPdf(destPath);
		}
	}
}
