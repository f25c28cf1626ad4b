/*
 * Runs the final checks on the finished model. Tables are checked in the order controllers,
 * aggregates, volumes, shelves, disk drives, LUNs, and each row gets a fresh checker with this
 * object as its parent. Every table except the LUN table must have at least one row. The first
 * failed condition throws a failure exception from the parser's messenger, so the text reads
 * "Parsing failed for bundle1: Results failed final sanity check: no items in" followed by the
 * table name.
 */
using System;
using Synergy.AsupParsing;
using System.Linq;
using System.Data;
using pm=com.galdalor.pelnevan.synergy.ModelPortability;

namespace Synergy.AsupParsing.SanityChecks
{
	public class SanityChecksAsupParsingResults
	{
		AsupParser parser;
		public SanityChecksAsupParsingResults (AsupParser parser)
		{
			this.parser = parser;
		}
		
		public com.galdalor.pelnevan.synergy.ModelPortability.PortableModel Model { get { return parser.Model; } }
		
		/// <summary>Throw an exception if there is something that doesn't look well-formed
		/// about the model.</summary>
		public void Check()
		{
			CheckControllers();
			CheckAggregates();
			CheckVolumes();
			CheckShelves();
			CheckDiskDrives();
			CheckLuns();
		}
		
		/// <summary>
		/// The plain-string overload leaves the text unformatted, so any braces in a message stay
		/// as written.
		/// </summary>
		internal void Fail(string message) {
			string longMessage = GetLongMessage(message);
			throw parser.Messenger.MakeFailureException(longMessage);
		}

		internal void Fail(string fmt, params object[] args) {
			string longMessage = GetLongMessage(String.Format(fmt, args));
			throw parser.Messenger.MakeFailureException(longMessage);
		}
		
		static string GetLongMessage(string message) {
			return string.Format("Results failed final sanity check: {0}", message);
		}		
		
		void CheckControllers()
		{
			AutoCheck<pm.PortableModel.ControllerRow, SanityChecksControllers>(Model.Controller);
		}
		
		void CheckAggregates()
		{
			AutoCheck<pm.PortableModel.AggregateRow, SanityChecksAggregates>(Model.Aggregate);
		}
		
		void CheckVolumes()
		{
			AutoCheck<pm.PortableModel.VolumeRow, SanityChecksVolumes>(Model.Volume);
		}
		
		void CheckShelves()
		{
			AutoCheck<pm.PortableModel.ShelfRow, SanityChecksShelves>(Model.Shelf);
		}
		
		void CheckDiskDrives()
		{
			AutoCheck<pm.PortableModel.DiskDriveRow, SanityChecksDiskDrives>(Model.DiskDrive);
		}
		
		void CheckLuns()
		{
			AutoCheckEachRowInTable<pm.PortableModel.LunRow, SanityChecksLuns>(Model.Lun);
		}
		
		/// <summary>
		/// An empty table fails here before any row is checked.
		/// </summary>
		void AutoCheck<TRow, TSanityChecker>(DataTable table) where TSanityChecker : SanityChecksOneAspect<TRow>, new()
		{
			if (table.Rows.Count < 1) {
				Fail("no items in {0}", table.TableName);
			}
			AutoCheckEachRowInTable<TRow, TSanityChecker>(table);
		}
		
		void AutoCheckEachRowInTable<TRow, TSanityChecker>(DataTable table) where TSanityChecker : SanityChecksOneAspect<TRow>, new()
		{
			// Cast<TRow> requires every row in the table to be a TRow.
			foreach (TRow row in table.Rows.Cast<TRow>()) {
				var checker = new TSanityChecker { Parent = this, SUT = row };
				SanityChecksOneAspect<TRow> SC = checker;
				SC.Check();
			}
		}
	}
}
