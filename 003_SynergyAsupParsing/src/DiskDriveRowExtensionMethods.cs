/*
 * Stores the device names each controller uses for a drive inside the drive row's single
 * ImportedDevice text column. The column is read through CommaDelimitedDictionary keyed by the
 * controller's ImportedSystemID, and one controller's devices are joined with '|'. Every write
 * reparses the current column, replaces that one controller's entry and writes the whole column
 * back.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using com.galdalor.pelnevan.synergy.ModelPortability;

namespace Synergy.AsupParsing
{
	/// <summary>
	/// Keeps track of the device names under which each controller sees a disk drive.
	/// </summary>
	public static class DiskDriveRowExtensionMethods
	{
		public static void InitializeImportedDeviceColumnIfNecessary(this PortableModel.DiskDriveRow diskDriveRow)
		{
			if (diskDriveRow.IsImportedDeviceNull()) {
				diskDriveRow.ImportedDevice = string.Empty;
			}
		}
		
		/// <summary>
		/// Does nothing for a device already listed; otherwise it appends it, so an existing
		/// "0a.16" plus "0b.16" is stored as "0a.16|0b.16".
		/// </summary>
		public static void RegisterDeviceForController(this PortableModel.DiskDriveRow diskDriveRow, PortableModel.ControllerRow controller, string device)
		{
			var devices = diskDriveRow.GetDevicesForController(controller);
			if (devices.Contains(device)) {
				return;
			}
			devices.Add(device);
			diskDriveRow.SetDevicesForController(controller, devices);
		}
		
		/// <summary>
		/// Returns a fresh empty list when the column is null or has no entry for this controller.
		/// </summary>
		public static List<string> GetDevicesForController(this PortableModel.DiskDriveRow diskDriveRow, PortableModel.ControllerRow controller)
		{
			if (diskDriveRow.IsImportedDeviceNull()) {
				return new List<string>();
			}
			var devicesByController = new CommaDelimitedDictionary(diskDriveRow.ImportedDevice);
			if (!devicesByController.ContainsKey(controller.ImportedSystemID)) {
				return new List<string>();
			}
			return devicesByController[controller.ImportedSystemID].Split('|').ToList();
		}
		
		public static void SetDevicesForController(this PortableModel.DiskDriveRow diskDriveRow, PortableModel.ControllerRow controller, IEnumerable<string> devices)
		{
			diskDriveRow.InitializeImportedDeviceColumnIfNecessary();
			var devicesByController = new CommaDelimitedDictionary(diskDriveRow.ImportedDevice);
			string joined = string.Join("|", devices.ToArray());
			devicesByController[controller.ImportedSystemID] = joined;
			diskDriveRow.ImportedDevice = devicesByController.ToString();
		}
	}
}
