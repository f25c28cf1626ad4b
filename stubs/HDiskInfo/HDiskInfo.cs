// Stand-in for the disk information library HDiskInfo (the members part 025 calls): the model and
// serial number of the n-th disk, read from /sys/block where the system lists its disks.
using System;
using System.IO;
using System.Linq;

public class HDiskInfo
{
    private static string DiskFolder(int drive)
    {
        string[] disks = Directory.Exists("/sys/block")
            ? Directory.GetDirectories("/sys/block")
                .Where(d => !Path.GetFileName(d).StartsWith("loop") && !Path.GetFileName(d).Contains("ram"))
                .OrderBy(d => d, StringComparer.Ordinal).ToArray()
            : new string[0];
        if (drive < 0 || drive >= disks.Length) throw new ArgumentOutOfRangeException(nameof(drive), "No disk " + drive + ".");
        return disks[drive];
    }

    private static string Read(string file) => File.Exists(file) ? File.ReadAllText(file).Trim() : string.Empty;

    /// <summary>The disk's model, or its name where the system gives no model.</summary>
    public static string GetModelNumber(int drive, string licenseKey)
    {
        string folder = DiskFolder(drive);
        string model = Read(Path.Combine(folder, "device", "model"));
        return model.Length > 0 ? model : Path.GetFileName(folder);
    }

    /// <summary>The disk's serial number, or empty where the system gives none.</summary>
    public static string GetSerialNumber(int drive, string licenseKey) => Read(Path.Combine(DiskFolder(drive), "device", "serial"));
}
