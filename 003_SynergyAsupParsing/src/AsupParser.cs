/*
 * Drives the parsing of one bundle into a shared model. Parse records the bundle, copies its
 * non-empty sections, reads asup_info first, then passes each known section's text to a matching
 * section parser in a fixed order. Every section parser is built with this parser, so all of them
 * write into the same Model and report through the same Messenger. asup_info must run first
 * because it sets SendingController and may refuse the system before any other section is read.
 * The Model and Messenger are created once per instance, so repeated Parse calls add to the same
 * model and message list.
 */
using System;
using System.Collections.Generic;
using Synergy.AsupParsing.SanityChecks;

using com.galdalor.pelnevan.synergy.dbapi20;
using com.galdalor.pelnevan.synergy.ModelPortability;

namespace Synergy.AsupParsing
{	
	/// <summary>Parses SYSCONFIG data that is in the form of ASUP contents.</summary>
	public class AsupParser
	{
		public AsupParser() : this(ResourceLoader.LoadDataManagerBasics()) {}
		
		/// <summary>
		/// Hands the data manager to the model before any section parser runs, so rows created
		/// during parsing can use it.
		/// </summary>
		public AsupParser(DataManagerBasics dataManager)
		{
			DataManager = dataManager;
			Model = new com.galdalor.pelnevan.synergy.ModelPortability.PortableModel();
			Model.DataManagerBasics = DataManager;
			
			Messenger = new AsupParsingMessenger(this);
		}
		
		/// <summary>Machinery for generating database rows.</summary>
		public DataManagerBasics DataManager { get; private set; }
		
		/// <summary>Model being built while parsing.</summary>
		public com.galdalor.pelnevan.synergy.ModelPortability.PortableModel Model { get; private set; }
		
		/// <summary>An alternate name for Model, better fitting what this thing actually offers.</summary>
		public com.galdalor.pelnevan.synergy.ModelPortability.PortableModel PortableModel { get { return Model; } }
		
		public com.galdalor.pelnevan.synergy.ModelPortability.PortableModel.ControllerRow SendingController { get; private set; }
		
		public AsupContents CurrentAsup { get; private set; }

		public AsupParsingMessenger Messenger { get; private set; }

		/// <summary>
		/// Rebuilt on each Parse call from the current bundle, holding only sections whose text is
		/// non-empty.
		/// </summary>
		private Dictionary<string, string> sectionContentForThisAsup;
		
		public void Parse(AsupContents asup)
		{
			CurrentAsup = asup;
			SendingController = null;
			ScrapeAsupToSectionContent(asup);
			ParseAsupInfo();

			ParseSection("SYSCONFIG-M", typeof(ParsesSysConfigM));
			ParseSection("SYSCONFIG-D", typeof(ParsesSysConfigD));
			ParseSection("SYSCONFIG-A", typeof(ParsesSysConfigA));
			ParseSection("SYSCONFIG-R", typeof(ParsesSysConfigR));
			ParseSection("VOL-STATUS", typeof(ParsesVolStatus));
			ParseSection("QTREE-STATUS", typeof(ParseQtreeStatus));
			ParseSection("AGGR-STATUS", typeof(ParsesAggrStatus));
			ParseSection("SNAP-RESERVE", typeof(ParsesSnapReserve));
			ParseSection("SNAP-RESERVE-A", typeof(ParsesSnapReserveA));
			ParseSection("LUN-CONFIGURATION", typeof(ParsesLunConfiguration));
			ParseSection("DF", typeof(ParsesDF));
			ParseSection("SNAP-SCHED", typeof(ParsesSnapSched));
			// Both schedule sections go through the same parser class.
			ParseSection("SNAP-SCHED-A", typeof(ParsesSnapSched));
			ParseSection("ENVIRONMENT", typeof(ParsesEnvironment));
		}

		/// <summary>
		/// A missing or empty section is skipped without a message. The parser type must derive
		/// from ParsesAsupSections and have a constructor taking (AsupParser, string).
		/// </summary>
		void ParseSection(string section, Type parserType)
		{
			if (sectionContentForThisAsup.ContainsKey(section))
			{
				string contents = sectionContentForThisAsup[section];
				ParsesAsupSections p = Activator.CreateInstance(parserType, this, contents) as ParsesAsupSections;
				p.Parse();
			}
		}
		
		/// <summary>
		/// Parse asup_info for model generation.
		/// </summary>
		void ParseAsupInfo()
		{
			if (!sectionContentForThisAsup.ContainsKey("asup_info"))
			{
				throw Messenger.MakeFailureException("asup_info section missing");
			}
			var ai = new ParsesAsupInfo(this, sectionContentForThisAsup["asup_info"]);
			ai.SendingControllerFoundCallback = delegate(com.galdalor.pelnevan.synergy.ModelPortability.PortableModel.ControllerRow controller)
			{
				SendingController = controller;
			};
			ai.Parse();
		}
		
		void ScrapeAsupToSectionContent(AsupContents asup)
		{
			sectionContentForThisAsup = new Dictionary<string, string>();
			foreach (KeyValuePair<string, string>kvp in asup.SectionContents)
			{
				if (!String.IsNullOrEmpty(kvp.Value))
				{
					sectionContentForThisAsup[kvp.Key] = kvp.Value;
				}
			}
		}
	}
}
