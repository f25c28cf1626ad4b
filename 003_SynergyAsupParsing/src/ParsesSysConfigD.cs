/*
 * Records the drives listed in a per-device disk table into the shared model, keyed by drive
 * serial number. The first non-null line builds a serial-to-row cache from the drives already in
 * the model, so drives seen in earlier sections are updated instead of duplicated. Lines that
 * don't match the disk pattern are only checked for a virtual switch, which stops parsing by
 * throwing.
 */
using System;
using System.Collections.Generic;
using System.Text.RegularExpressions;

using Synergy.AsupParsing.Expressions;

using com.galdalor.pelnevan.synergy.dbapi20;
using static com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;

using dmb=com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics;

namespace Synergy.AsupParsing
{
	public class ParsesSysConfigD : ParsesAsupSections
	{
		public ParsesSysConfigD(AsupParser parser, string sysConfigD): base(parser, sysConfigD)
		{
			NextLineHandler = new LineHandler(HandleAllLines);
		}

		/// <exception cref="ParsingRefusalException"/>
		internal void HandleAllLines(string line)
		{
			if (line == null)
				return;
			PrecacheSeenDisksIfNecessary();
			Match match = SysConfigD.DiskMatcher.Match(line);
			if (!match.Success) {
				CheckLineForVirtualSwitchAndRefuseParsingIfSo(line);
				return;
			}
			var serial = match.Groups["serial"].Value.Trim();
			// A serial reading "Not available" marks a failed drive: a warning names its device
			// and no row is made or changed.
			if (serial.Contains("Not available")) {
				Messenger.AddWarning("Failed disk drive detected: {0}", match.Groups["device"].Value);
				return;
			}
			DiskDriveRow driveRow;
			bool driveRowIsExisting;
			// A missing key raises KeyNotFoundException, which is how the code chooses a new row
			// that is not yet added.
			try {
				driveRow = seenDisksBySerial[serial];
				driveRowIsExisting = true; // caught KeyNotFoundException? not existing.
			} catch (KeyNotFoundException) {
				driveRow = PortableModel.DiskDrive.NewDiskDriveRow();
				driveRow.StorageSystemRow = SendingController.StorageSystemRow;
				driveRow.ImportedSerialNumber = serial;
				
				driveRowIsExisting = false;
			}
			// Runs for new and existing rows alike, with the device name taken from this line.
			driveRow.RegisterDeviceForController(SendingController, match.Groups["device"].Value);
					
			var shelfLoc = match.Groups["shelf"].Value.Trim();
			// A "?" or "-" leaves the shelf number as it was; any other text is converted with
			// Convert.ToInt32, which throws if it is not an integer.
			if (shelfLoc != "?" && shelfLoc != "-")
				driveRow.ImportedShelfNumber = Convert.ToInt32(match.Groups["shelf"].Value);
			
			var bayLoc = match.Groups["bay"].Value.Trim();
			if (bayLoc != "?" && bayLoc != "-")
				driveRow.ShelfBay = Convert.ToInt32(match.Groups["bay"].Value);
			// A new row enters the table and the cache only after all fields are set, so a later
			// line with the same serial updates this row.
			if (!driveRowIsExisting) {
				PortableModel.DiskDrive.AddDiskDriveRow(driveRow);
				seenDisksBySerial[driveRow.ImportedSerialNumber] = driveRow;
			}
		}

		private void CheckLineForVirtualSwitchAndRefuseParsingIfSo(string line)
		{
			if (line.Contains("Virtual Switch"))
				throw Messenger.MakeRefusalException("Virtual Switches not supported");
		}

		private void PrecacheSeenDisksIfNecessary()
		{
			if (seenDisksBySerial == null) {
				seenDisksBySerial = new Dictionary<string, DiskDriveRow>();
       			foreach (DiskDriveRow driveRow in PortableModel.DiskDrive.Rows) {
       				seenDisksBySerial[driveRow.ImportedSerialNumber] = driveRow;
       			}
			}
		}
		
		private Dictionary<string, DiskDriveRow> seenDisksBySerial;
	}
}
