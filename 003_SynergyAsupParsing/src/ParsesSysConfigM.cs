/*
 * Reads a system configuration section in stages, each stage installed as NextLineHandler. Header
 * lines starting with "!" supply the controller's serial, model and system id, and the system id
 * line registers the controller and moves on to scanning disk and shelf lines. A shelf line opens
 * a shelf context in which module lines attach modules to that shelf until some line closes it. A
 * "No medium changers" line seen before the system id switches to ignoring all further lines.
 */
using System;
using System.Collections.Generic;
using System.Text.RegularExpressions;

using Synergy.AsupParsing.Expressions;

using static com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;
using dmb=com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics;
using com.galdalor.pelnevan.synergy.dbapi20;

namespace Synergy.AsupParsing
{
	/// <summary>
	/// First row: filer info
	/// System Serial Number
	/// Model Name
	/// System ID
	/// </summary>
	public class ParsesSysConfigM : ParsesAsupSections
	{
		public ParsesSysConfigM(AsupParser parser, string sysConfigM): base(parser, sysConfigM)
		{
			NextLineHandler = new LineHandler(FirstLineHandler);
		}
		
		/// <summary>
		/// Stays installed until LookForSystemDefinitions switches handlers, so it may run for many
		/// lines; each cache initializer returns at once after its first run.
		/// </summary>
		private void FirstLineHandler(string line)
		{
			InitializeDriveCache();
			InitializeShelfCache();
			InitializeShelfModuleCache();
			
			LookForSystemDefinitions(line);
		}
		
		/// <summary>
		/// Discards every line once "No medium changers" has been seen.
		/// </summary>
		private void SkipRemainder(string line)
		{
		}
		
		private void LookForSystemDefinitions(string line)
		{
			if (line == null)
				return;
			if (line.StartsWith("No medium changers")) {
				NextLineHandler = new LineHandler(SkipRemainder);
				return;
			}
			if (!(line.Length > 0 && line[0] == '!'))
				return;
			// After splitting, the key sits in column 1 and the value in column 2.
			var columns = SysConfigM.LineSplitter.Split(line);
			// system serial
			var keyIdentifier = columns[1];
			var keyValue = columns[2];
			switch (keyIdentifier) {
				case "System Serial Number":
					// Each key may appear once; a repeat throws a failure exception.
					if (_controllerSerial != null)
						throw Messenger.MakeFailureException(">1 System Serial Number entry in SYSCONFIG-M");
					_controllerSerial = keyValue;
					break;
				case "Model Name":
					if (_controllerModel != null)
						throw Messenger.MakeFailureException(">1 Model Name entry in SYSCONFIG-M");
					_controllerModel = keyValue;
					break;
				case "System ID":
					if (_controller != null)
						throw Messenger.MakeFailureException(">1 System ID entry in SYSCONFIG-M");
					// The model read so far is passed when the system is created, so Model Name
					// must come before System ID or null is passed; the serial is set afterwards
					// the same way.
					_controller = PortableModel.AssertNewSystemFromImport(_controllerModel, new string[] {keyValue});
					_controller.ImportedSerialNumber = _controllerSerial;
					if (_controller.Name == null)
						_controller.Name = string.Empty;
					_system = _controller.StorageSystemRow;
					// From here on, header lines are no longer read as system definitions.
					NextLineHandler = new LineHandler(LookForShelfAndDiskDefinitions);
					break;
			}
		}

		private void LookForShelfAndDiskDefinitions(string line)
		{
			if (line == null)
				return;
			if (!(line.Length > 0 && line[0] == '!'))
				return;
			var columns = SysConfigM.LineSplitter.Split(line);
			// A drive serial already in the cache is ignored; a new one becomes a row only when
			// both its serial and model columns are non-empty.
			if (columns[1].Equals("Disk Serial Number") && !drivesBySerial.ContainsKey(columns[2])) {
					CreateDiskDriveRow(columns);
				return;
			}
			// Any other "!" line counts only if its key matches the shelf pattern; columns 2, 3
			// and 4 are passed as serial, model and firmware.
			var shelfIdentifierMatch = SysConfigM.ShelfIdentifierMatcher.Match(columns[1]);
			if (!shelfIdentifierMatch.Success)
				return;
			StartShelfDefinitions(shelfIdentifierMatch, columns[2], columns[3], columns[4]);
		}

		private void CreateDiskDriveRow(string[] columns)
		{
			if (string.IsNullOrEmpty(columns[2]) || string.IsNullOrEmpty(columns[3]))
				return;
			var driveRow = PortableModel.DiskDrive.NewDiskDriveRow();
			driveRow.StorageSystemRow = _system;

			driveRow.ImportedSerialNumber = columns[2];
			driveRow.ImportedModelIdentifier = columns[3];
					
			driveRow.StorageSystemRow = _system;
					
			PortableModel.DiskDrive.AddDiskDriveRow(driveRow);
			drivesBySerial[columns[2]] = driveRow;
		}

		private void StartShelfDefinitions(Match shelfIdentifierMatch, string serial, string model, string firmware)
		{
			ShelfRow shelfRow;
			// The serial is trimmed at the end before lookup, so rows are stored and found by the
			// trimmed value.
			var trimmedSerial = serial.TrimEnd();
			if (!shelvesBySerial.ContainsKey(trimmedSerial)) {
				shelfRow = PortableModel.Shelf.NewShelfRow();
				shelfRow.StorageSystemId = _system.StorageSystemId;
				shelfRow.ImportedSerialNumber = trimmedSerial;
				shelfRow.ImportedModelIdentifier = shelfIdentifierMatch.Groups["shelf_model"].Value;
				dmb.ShelfRow sdbShelf;
				try {
					// Drive slot count and DM shelf id come from DataManagerBasics by model name;
					// if the lookup throws DatabaseException, both are set to 0.
					sdbShelf = PortableModel.DataManagerBasics.Shelf.FindByShelfName(shelfRow.ImportedModelIdentifier);
					shelfRow.DM_ShelfId = sdbShelf.ShelfId;
					shelfRow.DriveSlotCount = sdbShelf.DriveSlotCount;
				} catch (DatabaseException) {
					shelfRow.DM_ShelfId = 0;
					shelfRow.DriveSlotCount = 0;
				}
				PortableModel.Shelf.AddShelfRow(shelfRow);
				shelvesBySerial[trimmedSerial] = shelfRow;
				_currentShelf = shelfRow;
			} else {
				shelfRow = shelvesBySerial[trimmedSerial];
				_currentShelf = shelfRow;
			}
			// Whether created or reused, the shelf becomes _currentShelf and the following lines
			// are read as its parts.
			NextLineHandler = new LineHandler(ContinueShelfDefinitions);
		}
		
		private void ContinueShelfDefinitions(string line)
		{
			// A null or one-character line, or one without "!", closes the shelf and resumes disk
			// and shelf scanning.
			if (line == null || line.Length < 2 || !line.Contains("!")) {
				WrapShelfDefinition(true);
				return;
			}
			var columns = SysConfigM.LineSplitter.Split(line);
			var shelfIdentifierMatch = SysConfigM.ShelfIdentifierMatcher.Match(columns[1]);
			
			if (shelfIdentifierMatch.Success) {
				var shelfPart = shelfIdentifierMatch.Groups["shelf_part"].Value;
				// An empty shelf part means a new shelf header: the current shelf is closed
				// without switching handlers, since StartShelfDefinitions installs this handler
				// again.
				if (shelfPart.Length == 0) { // restart definitions
					WrapShelfDefinition(false);
					StartShelfDefinitions(shelfIdentifierMatch, columns[2], columns[3], columns[4]);
					return;
				}
				if (shelfPart.Equals("LRC")) { // LRC start
					// A module whose serial is already cached is skipped; otherwise a module row
					// is created under the current shelf.
					if (!modulesBySerial.ContainsKey(columns[2])) {
						CreateShelfModule(columns[2]);
					}
					return;
				}
				// Power supply lines are passed over, and lines with any other part name also
				// leave the shelf context open.
				if (shelfPart.Equals("Pwr-Supply")) { // Power Supply start
					return;
				}
			} else {
				// A "!" line whose key is not a shelf identifier closes the shelf context.
				WrapShelfDefinition(true);
				LookForShelfAndDiskDefinitions(line);
			}
		}
		
		private void CreateShelfModule(string serial)
		{
			var moduleRow = PortableModel.ShelfModule.NewShelfModuleRow();
			moduleRow.ShelfRow = _currentShelf;
			moduleRow.ImportedSerialNumber = serial;
			PortableModel.ShelfModule.AddShelfModuleRow(moduleRow);
			modulesBySerial[serial] = moduleRow;
		}

		private void WrapShelfDefinition(bool startLookingAgain)
		{
			// The shelf context is always cleared; only when the flag is true does scanning return
			// to LookForShelfAndDiskDefinitions.
			_currentShelf = null;
			if (startLookingAgain)
				NextLineHandler = new LineHandler(LookForShelfAndDiskDefinitions);
		}

		private void InitializeDriveCache()
		{
			// Each cache is built once from rows already in the model; with duplicate serials, the
			// last row wins.
			if (drivesBySerial != null)
				return;
			drivesBySerial = new Dictionary<string, DiskDriveRow>();
			foreach (DiskDriveRow driveRow in PortableModel.DiskDrive) {
				drivesBySerial[driveRow.ImportedSerialNumber] = driveRow;
			}
		}
		
		private void InitializeShelfCache()
		{
			if (shelvesBySerial != null)
				return;
			shelvesBySerial = new Dictionary<string,ShelfRow>();
			foreach (ShelfRow shelfRow in PortableModel.Shelf) {
				shelvesBySerial[shelfRow.ImportedSerialNumber] = shelfRow;
			}
		}

		private void InitializeShelfModuleCache()
		{
			if (modulesBySerial != null)
				return;
			modulesBySerial = new Dictionary<string,ShelfModuleRow>();
			foreach (ShelfModuleRow moduleRow in PortableModel.ShelfModule) {
				modulesBySerial[moduleRow.ImportedSerialNumber] = moduleRow;
			}
		}

		/// <summary>
		/// Serial-keyed lookups used to skip drives and modules already present and to reuse
		/// shelves.
		/// </summary>
		private Dictionary<string, DiskDriveRow> drivesBySerial;
		private Dictionary<string, ShelfRow> shelvesBySerial;
		private Dictionary<string, ShelfModuleRow> modulesBySerial;
		
		/// <summary>
		/// Filled from header lines in order; a non-null _controller marks the system id as read.
		/// </summary>
		private string _controllerSerial, _controllerModel;
		private StorageSystemRow _system;
		private ControllerRow _controller;
		private ShelfRow _currentShelf;
	}
}
