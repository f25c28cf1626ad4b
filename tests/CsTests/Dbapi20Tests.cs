/*
 * Checks the catalogue loaded from resources. Lookups by vendor, platform, release and part return
 * typed rows, and lookups by name throw on a miss. The Drive table raises its typed events when a
 * row is added. One static copy is shared by all the tests; the event test builds a fresh empty
 * DataManagerBasics so its handlers only see the row it adds.
 */
using System.Collections.Generic;
using System.Linq;
using com.galdalor.pelnevan.synergy.dbapi20;
using Xunit;

namespace CsTests
{
    public class Dbapi20Tests
    {
        /// <summary>
        /// Loaded once when the class is first used. Tests only read it; the event test copies
        /// values out of it.
        /// </summary>
        static readonly DataManagerBasics Catalogue = ResourceLoader.LoadDataManagerBasics();

        [Fact]
        public void CatalogueLoadsAndAnswersVendorPlatformAndReleaseQueries()
        {
            var galdalor = Catalogue.Vendor["GaldaLor"];
            var ha = galdalor.Platforms["FAS3170HA"];
            Assert.Equal("yes", ha.IsClustered);
            Assert.Equal("7.3.1", ha.VersionedSelves["7.3.1"].OperatingSystemReleaseRow.Version);
            var bound = galdalor.OperatingSystemReleases["ONTAP 7.3.1"].Platforms.Values;
            // Walks from a release to the platforms bound to it and checks that one of them is an
            // embedded FAS2050 with a positive drive limit.
            Assert.Contains(bound, b => b.PlatformModelRow.Name == "FAS2050" && b.PlatformModelRow.IsEmbedded() && b.MaxDriveCount > 0);
            // DataTable.Select with a filter expression; exactly one switch row must have this
            // model name.
            Assert.Single(Catalogue.Switch.Select("SDS_ModelName = '5100'"));
        }

        [Fact]
        public void LookUpsByNameThrowOnNoMatch()
        {
            Assert.Throws<KeyNotFoundException>(() => Catalogue.Vendor["Nobody"]);
            // These Find methods throw DatabaseException on no match rather than returning null,
            // unlike the dictionary-style Vendor lookup above.
            Assert.Throws<DatabaseException>(() => Catalogue.Drive.FindByPartNumber("X999A"));
            Assert.Throws<DatabaseException>(() => Catalogue.Shelf.FindByShelfName("DS99-FC"));
            Assert.Equal(14, Catalogue.Shelf.FindByShelfName("DS14-Mk4-FC").DriveSlotCount);
        }

        [Fact]
        public void DriveTableRaisesItsTypedRowEvents()
        {
            var basics = new DataManagerBasics();
            var seen = new List<string>();
            basics.Drive.DriveRowChanging += (s, e) => seen.Add("changing");
            basics.Drive.DriveRowChanged += (s, e) => seen.Add("changed " + e.Row.PartNumber);
            var row = basics.Drive.NewDriveRow();
            // Copying the whole ItemArray of a catalogue drive fills every column. The id and part
            // number are then overwritten so the new row is distinct.
            row.ItemArray = Catalogue.Drive[0].ItemArray;
            row.DriveId = 99; row.PartNumber = "X1A";
            basics.Drive.AddDriveRow(row);
            // Exactly one changing event, then one changed event that already sees the new part
            // number.
            Assert.Equal(new[] { "changing", "changed X1A" }, seen);
        }
    }
}
