/*
 * Checks one shelf row: serial number set, owning storage system set, and at least one disk drive
 * unless an exception rule applies. Every failure message carries the shelf's serial, model and
 * module identifiers.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text.RegularExpressions;
using Synergy.AsupParsing.Expressions;
using pm=com.galdalor.pelnevan.synergy.ModelPortability;

using Shelf = com.galdalor.pelnevan.synergy.ModelPortability.PortableModel.ShelfRow;

namespace Synergy.AsupParsing.SanityChecks
{
	/// <summary>Implements sanity checking for shelves.</summary>
	public class SanityChecksShelves : SanityChecksOneAspect<Shelf>
	{
		string ShelfInfo { get {
				var r = new List<string>();
				r.Add(RowPuller.PullRow("serial", SUT, "ImportedSerialNumber"));
				r.Add(RowPuller.PullRow("model", SUT, "ImportedModelIdentifier"));
				r.Add(RowPuller.PullRow("modules", SUT, "ImportedModuleIdentifier"));
				return String.Join(", ", r.ToArray());
			}}
		
		/// <summary>Check fundamental shelf attributes.</summary>
		public override void Check()
		{
			if (SUT.IsImportedSerialNumberNull())
			{
				Fail("shelf serial number is null {0}", ShelfInfo);
			}
			if (SUT.IsStorageSystemIdNull())
			{
				Fail("shelf ownership not set for shelf ID {0}", ShelfInfo);
			}
			// Reached only when serial and storage system are both non-null, since Fail throws;
			// the exception rules depend on this when they read those values.
			if (SUT.GetDiskDriveRows().Length < 1 &&
			    !CanIgnoreLackOfDiskDrivesInShelf(SUT))
			{
				Fail("no disks in shelf ID {0}", ShelfInfo);
			}
		}
		
		static bool CanIgnoreLackOfDiskDrivesInShelf(pm.PortableModel.ShelfRow shelf)
		{
			if (!NoDangerousNulls(shelf))
			{
				return false;
			}
			return CanIgnoreLackOfDiskDrivesBecauseFAS270(shelf) || CanIgnoreLackOfDiskDrivesBecauseFAS2000(shelf);
		}

		static bool NoDangerousNulls(pm.PortableModel.ShelfRow shelf)
		{
			return !shelf.IsImportedSerialNumberNull()
				&& !shelf.IsImportedModelIdentifierNull()
				&& !shelf.IsStorageSystemIdNull()
				&& !shelf.StorageSystemRow.IsImportedModelNull();
		}
		
		/// <summary>
		/// Allows an empty shelf whose serial is the empty string, when the system model matches
		/// ModelLooksLikeFAS270 and the system has more than one shelf.
		/// </summary>
		static bool CanIgnoreLackOfDiskDrivesBecauseFAS270(pm.PortableModel.ShelfRow shelf)
		{
			return
				(shelf.ImportedSerialNumber.Length == 0)
				&& ModelLooksLikeFAS270(shelf.StorageSystemRow.ImportedModel)
				&& (shelf.StorageSystemRow.GetShelfRows().Length > 1);
		}
		
		/// <summary>
		/// Allows an empty shelf whose model is "DS", exactly two digits and "-ESAS", when the
		/// system model matches ModelLooksLikeFAS2000 and the system has more than one shelf.
		/// </summary>
		static bool CanIgnoreLackOfDiskDrivesBecauseFAS2000(pm.PortableModel.ShelfRow shelf)
		{
			return
				ShelfModelLooksLikeDS12ESAS(shelf.ImportedModelIdentifier)
				&& ModelLooksLikeFAS2000(shelf.StorageSystemRow.ImportedModel)
				&& (shelf.StorageSystemRow.GetShelfRows().Length > 1);
		}
		
		static bool ModelLooksLikeFAS270(string model)
		{
			return Regex.Match(model, @"^(FAS270|N3700)$").Success;
		}
		
		static bool ModelLooksLikeFAS2000(string model)
		{
			return Regex.Match(model, @"^FAS2[0-9]{3,3}|N3300|N3600$").Success;
		}
		
		static bool ShelfModelLooksLikeDS12ESAS(string model)
		{
			return Regex.Match(model, @"^DS[0-9]{2,2}\-ESAS$").Success;
		}
	}
}
