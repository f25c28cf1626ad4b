/*
 * Extends the DataManagerBasics dataset classes with lookups by name. A vendor is found by exact
 * name, and vendor and OS release rows walk their child rows into name-keyed dictionaries. Each
 * property builds a new dictionary on every call, so the result does not follow later edits to the
 * rows. DatabaseException carries data faults such as ambiguous names. ResourceLoader fills a new
 * dataset from XML embedded in the assembly, keeping only what fits the existing tables.
 */
using System;
using System.Collections.Generic;
using System.Data;

namespace com.galdalor.pelnevan.synergy.dbapi20
{
    public partial class DataManagerBasics
    {
        public partial class VendorDataTable
        {
            /// <summary>
            /// The vendor with the given name; KeyNotFoundException when none.
            /// </summary>
            public VendorRow this[string name]
            {
                get
                {
                    // Select takes a DataColumn filter expression, so each single quote is doubled
                    // to keep the name one string literal: A'B becomes Name = 'A''B'. A null name
                    // is searched as an empty string.
                    DataRow[] rows = this.Select(string.Format("Name = '{0}'", (name ?? string.Empty).Replace("'", "''")));
                    if (rows.Length == 0) throw new KeyNotFoundException(name);
                    // Names are not enforced unique here, so more than one match is an error
                    // rather than a silent pick of the first row.
                    if (rows.Length > 1) throw new DatabaseException("Ambiguous vendor name: {0}", name);
                    return (VendorRow)rows[0];
                }
            }
        }

        public partial class VendorRow
        {
            /// <summary>
            /// The vendor's platform models by name, over its groups and families.
            /// </summary>
            public Dictionary<string, PlatformModelRow> Platforms
            {
                get
                {
                    // Entries are written in group-then-family order, so a model name found in two
                    // families keeps the row seen last.
                    Dictionary<string, PlatformModelRow> platforms = new Dictionary<string, PlatformModelRow>();
                    foreach (PlatformGroupRow group in this.GetPlatformGroupRows())
                        foreach (PlatformFamilyRow family in group.GetPlatformFamilyRows())
                            foreach (KeyValuePair<string, PlatformModelRow> platform in family.Platforms)
                                platforms[platform.Key] = platform.Value;
                    return platforms;
                }
            }

            /// <summary>
            /// The vendor's OS releases by family name and version, e.g. "ONTAP 7.3.1".
            /// </summary>
            public Dictionary<string, OperatingSystemReleaseRow> OperatingSystemReleases
            {
                get
                {
                    Dictionary<string, OperatingSystemReleaseRow> releases = new Dictionary<string, OperatingSystemReleaseRow>();
                    foreach (OperatingSystemFamilyRow family in this.GetOperatingSystemFamilyRows())
                        foreach (OperatingSystemReleaseRow release in family.GetOperatingSystemReleaseRows())
                            releases[family.Name + " " + release.Version] = release;
                    return releases;
                }
            }
        }

        public partial class OperatingSystemReleaseRow
        {
            /// <summary>
            /// The platforms bound to this release, by platform model name.
            /// </summary>
            public Dictionary<string, BoundPlatformOSRow> Platforms
            {
                get
                {
                    Dictionary<string, BoundPlatformOSRow> platforms = new Dictionary<string, BoundPlatformOSRow>();
                    foreach (BoundPlatformOSRow bound in this.GetBoundPlatformOSRows())
                        platforms[bound.PlatformModelRow.Name] = bound;
                    return platforms;
                }
            }
        }
    }

    public class DatabaseException : Exception
    {
        public DatabaseException(string message, Exception innerException) : base(message, innerException) { }
        /// <summary>
        /// The text goes through string.Format, so literal braces in a message must be doubled. A
        /// call with a string and an Exception binds to the other constructor.
        /// </summary>
        public DatabaseException(string format, params object[] args) : base(string.Format(format, args)) { }
    }

    /// <summary>
    /// Loads the catalogue shipped inside this assembly (DataManagerBasics.xml).
    /// </summary>
    public static class ResourceLoader
    {
        public static DataManagerBasics LoadDataManagerBasics()
        {
            DataManagerBasics basics = new DataManagerBasics();
            // The manifest name must match the embedded resource's full name exactly, or no stream
            // is found.
            using (System.IO.Stream stream = typeof(ResourceLoader).Assembly.GetManifestResourceStream("com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.xml"))
            {
                // IgnoreSchema skips any inline schema and reads into the tables this dataset
                // already defines; data that fits none of them is discarded.
                basics.ReadXml(stream, XmlReadMode.IgnoreSchema);
            }
            return basics;
        }
    }
}
