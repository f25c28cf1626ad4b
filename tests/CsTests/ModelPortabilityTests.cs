/*
 * Builds portable models of storage systems from the shared catalogue and checks how they behave.
 * It covers round trips through XML with their relations, the checks on platform name and
 * controller count, repeat imports of the same system, filling shelves around drives already
 * present, and the sanity check catching orphaned rows. Every test starts from
 * PortableModelFactory with the same static catalogue, so platform, shelf and drive names resolve
 * against the same data.
 */
using System.Collections.Generic;
using System.IO;
using System.Linq;
using com.galdalor.pelnevan.synergy.dbapi20;
using com.galdalor.pelnevan.synergy.ModelPortability;
using Xunit;

namespace CsTests
{
    public class ModelPortabilityTests
    {
        /// <summary>
        /// Loaded once for the class; models made from it only look it up and never change it.
        /// </summary>
        static readonly DataManagerBasics Catalogue = ResourceLoader.LoadDataManagerBasics();

        [Fact]
        public void ModelBuiltFromCatalogueRoundTripsThroughXmlWithItsRelations()
        {
            var model = PortableModelFactory.MakePortableModel(Catalogue);
            var system = model.AddNewSystem("FAS3070C", "filer-a", "filer-b");
            system.AddShelfByModelIdentifier("DS14-Mk4-FC").FillWithDisks("X291A");
            system.AddShelfByModelIdentifier("DS14-Mk2-AT").FillWithDisks("X269A");
            model.SanityCheck();

            var xml = new StringWriter();
            // The schema is written with the data, but the read below ignores it: the target model
            // already has its own tables and relations.
            model.WriteXml(xml, System.Data.XmlWriteMode.WriteSchema);
            // The new model gets the same catalogue, so the platform, shelf and drive model
            // lookups on the rows read back resolve against it.
            var back = new PortableModel { DataManagerBasics = Catalogue };
            back.ReadXml(new StringReader(xml.ToString()), System.Data.XmlReadMode.IgnoreSchema);

            var read = back.StorageSystem.Cast<PortableModel.StorageSystemRow>().Single();
            Assert.Equal("FAS3070C", read.PlatformModel.Name);
            // Controller order is not part of the check, so the names are sorted; shelf order,
            // checked next, must follow insertion order.
            Assert.Equal(new[] { "filer-a", "filer-b" }, read.GetControllerRows().Select(c => c.Name).OrderBy(n => n));
            var shelves = read.GetShelfRows();
            Assert.Equal(new[] { "DS14-Mk4-FC", "DS14-Mk2-AT" }, shelves.Select(s => s.ShelfModel.ShelfName));
            Assert.All(shelves, s => Assert.Equal(14, s.GetDiskDriveRows().Length));
            // Bay index 13 is the last of the second shelf's 14 bays, filled with that shelf's
            // drive part.
            Assert.Equal("X269A", shelves[1].GetDiskDriveRows()[13].DriveModel.PartNumber);
            // Two full 14-bay shelves give 28 drives counted at the system level.
            Assert.Equal(28, read.GetDiskDriveRows().Length);
        }

        [Fact]
        public void AddNewSystemChecksModelAndControllerCount()
        {
            var model = PortableModelFactory.MakePortableModel(Catalogue);
            // An unknown platform is refused, and so is a non-clustered platform given two
            // controller names. An HA platform given no names still gets its two controllers.
            Assert.Throws<PortableModelException>(() => model.AddNewSystem("FAS9999"));
            Assert.Throws<PortableModelException>(() => model.AddNewSystem("FAS3070", "a", "b"));
            Assert.Equal(2, model.AddNewSystem("FAS3140HA").GetControllerRows().Length);
        }

        [Fact]
        public void ImportedSystemGainsItsPartnerOnceAndFindsControllersById()
        {
            var model = PortableModelFactory.MakePortableModel(Catalogue);
            var first = model.AssertNewSystemFromImport("FAS3070", "101");
            Assert.Equal("FAS3070", first.StorageSystemRow.PlatformModel.Name);
            // Importing the same system id again, now with a partner, returns the existing wrapper
            // and adds the partner. The reversed call below must not create a second system.
            var again = model.AssertNewSystemFromImport("FAS3070", "101", "102");
            Assert.Same(first, again);
            model.AssertNewSystemFromImport("FAS3070", "102", "101");
            var system = first.StorageSystemRow;
            Assert.Equal(2, system.GetControllerRows().Length);
            Assert.Equal("102", system.GetControllerBySystemId("102").ImportedSystemID);
            Assert.Throws<KeyNotFoundException>(() => system.GetControllerBySystemId("999"));
            Assert.Single(model.StorageSystem.Rows.Cast<object>());
        }

        [Fact]
        public void FillWithDisksOnlyFillsTheEmptyBays()
        {
            var model = PortableModelFactory.MakePortableModel(Catalogue);
            var shelf = model.AddNewSystem("FAS2050").AddShelfByModelIdentifier("DS14-Mk2-FC");
            // Bays 0 to 2 are filled by hand with an imported identifier, in the way an import
            // would fill them, before the shelf is filled.
            for (int i = 0; i < 3; i++) {
                var d = model.DiskDrive.NewDiskDriveRow();
                d.ShelfRow = shelf; d.StorageSystemId = shelf.StorageSystemId; d.ShelfBay = i;
                d.ImportedModelIdentifier = "X274_HPYTA146F";
                model.DiskDrive.AddDiskDriveRow(d);
            }
            shelf.FillWithDisks("X278A");
            var drives = shelf.GetDiskDriveRows();
            Assert.Equal(14, drives.Length);
            Assert.Equal(Enumerable.Range(0, 14), drives.Select(d => d.ShelfBay).OrderBy(b => b));
            // The imported identifier resolves to the catalogue part X274B, and FillWithDisks
            // leaves those three drives as they are.
            Assert.Equal("X274B", drives[0].DriveModel.PartNumber);
            // 14 bays less the 3 already filled leave 11 drives of the fill part, with bays 0 to
            // 13 each used once.
            Assert.Equal(11, drives.Count(d => d.DriveModel.PartNumber == "X278A"));
        }
        [Fact]
        public void SanityCheckReportsRowsWhoseParentIsMissing()
        {
            var model = PortableModelFactory.MakePortableModel(Catalogue);
            var controller = model.AddNewSystem("FAS2020").GetControllerRows()[0];
            // Turning constraints off lets a volume point at aggregate 42, which does not exist;
            // SanityCheck must then fail and name the Volume table.
            model.EnforceConstraints = false;
            var volume = model.Volume.NewVolumeRow();
            volume.Name = "vol0"; volume.ControllerId = controller.ControllerId; volume.AggregateId = 42;
            model.Volume.AddVolumeRow(volume);
            var failure = Assert.Throws<PortableModelSanityCheckFailure>(() => model.SanityCheck());
            Assert.Contains("Volume", failure.Message);
        }
    }
}
