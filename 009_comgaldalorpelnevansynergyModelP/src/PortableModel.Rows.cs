/*
 * Adds hand-written helpers to the typed PortableModel dataset. A storage system can find its
 * controller by imported system id or gain a shelf from a DataManagerBasics catalogue entry, and a
 * controller can gain a partner in its own system. The factory can attach the catalogue that these
 * helpers read through the row's owning dataset. The file also holds an XML-with-schema snapshot,
 * the model's exception types and a per-key result cache.
 */
using System;
using System.Collections.Generic;
using System.Data;

namespace com.galdalor.pelnevan.synergy.ModelPortability
{
    public partial class PortableModel
    {
        public partial class StorageSystemRow
        {
            public dbapi20.DataManagerBasics.PlatformModelRow PlatformModel
            {
                // Looks up this row's platform model id in the catalogue attached to the owning
                // dataset, so the row must belong to a PortableModel whose DataManagerBasics is
                // set.
                get { return ((PortableModel)this.Table.DataSet).DataManagerBasics.PlatformModel.FindByPlatformModelId(DM_PlatformModelId); }
            }

            /// <summary>
            /// The controller of this system with the given imported system id; KeyNotFoundException when none.
            /// </summary>
            public ControllerRow GetControllerBySystemId(string systemId)
            {
                foreach (ControllerRow controller in GetControllerRows())
                {
                    // Controllers with a null imported id are skipped rather than compared, and
                    // the first match in row order wins.
                    if (!controller.IsImportedSystemIDNull() && controller.ImportedSystemID == systemId) return controller;
                }
                throw new KeyNotFoundException(systemId);
            }

            /// <summary>
            /// Adds an empty shelf of the named catalogue model (slot count and model id from DataManagerBasics).
            /// </summary>
            public ShelfRow AddShelfByModelIdentifier(string modelIdentifier)
            {
                PortableModel model = (PortableModel)this.Table.DataSet;
                // The catalogue entry, found by name, supplies the model id and slot count copied
                // onto the new row below.
                dbapi20.DataManagerBasics.ShelfRow shelfModel = model.DataManagerBasics.Shelf.FindByShelfName(modelIdentifier);
                // The new row stays detached until AddShelfRow, and by then its StorageSystemId
                // already points at this system, as the storage-system foreign key requires.
                ShelfRow shelf = model.Shelf.NewShelfRow();
                shelf.StorageSystemId = StorageSystemId;
                shelf.ImportedModelIdentifier = modelIdentifier;
                shelf.DM_ShelfId = shelfModel.ShelfId;
                shelf.DriveSlotCount = shelfModel.DriveSlotCount;
                model.Shelf.AddShelfRow(shelf);
                return shelf;
            }
        }

        public partial class ControllerRow
        {
            /// <summary>
            /// Adds a second controller with the given imported system id to this controller's storage system.
            /// </summary>
            public ControllerRow AddPartnerController(string partnerSystemId)
            {
                ControllerDataTable controllers = (ControllerDataTable)this.Table;
                ControllerRow partner = controllers.NewControllerRow();
                // A fresh GUID string gives each partner a distinct name.
                partner.Name = Guid.NewGuid().ToString();
                partner.ImportedSystemID = partnerSystemId;
                partner.StorageSystemId = StorageSystemId;
                controllers.AddControllerRow(partner);
                return partner;
            }
        }

        public partial class ControllerDataTable
        {
            public ControllerRow this[string importedSystemId]
            {
                get
                {
                    if (importedSystemId == null) throw new ArgumentNullException();
                    // Single quotes are doubled for the filter syntax, so a'b is searched as
                    // 'a''b'.
                    DataRow[] rows = this.Select(string.Format("ImportedSystemID = '{0}'", importedSystemId.Replace("'", "''")));
                    // Exactly one match is accepted: none throws KeyNotFoundException, and several
                    // throw ArgumentException.
                    if (rows.Length == 0) throw new KeyNotFoundException(importedSystemId);
                    if (rows.Length > 1) throw new ArgumentException(importedSystemId);
                    return rows[0] as ControllerRow;
                }
            }
        }
    }

    public static class PortableModelFactory
    {
        public static PortableModel MakePortableModel()
        {
            return new PortableModel();
        }

        public static PortableModel MakePortableModel(dbapi20.DataManagerBasics dataManagerBasics)
        {
            // Attaches the catalogue that PlatformModel and AddShelfByModelIdentifier read.
            return new PortableModel { DataManagerBasics = dataManagerBasics };
        }
    }

    /// <summary>
    /// A model saved as its XML with schema.
    /// </summary>
    public class SavedPortableModel
    {
        public SavedPortableModel(PortableModel model)
        {
            using (var writer = new System.IO.StringWriter())
            {
                // WriteSchema embeds the schema, so the text can be read back without a separate
                // XSD.
                model.WriteXml(writer, XmlWriteMode.WriteSchema);
                Xml = writer.ToString();
            }
        }

        public string Xml { get; private set; }
    }

    public class PortableModelException : Exception
    {
        public PortableModelException(string message) : base(message) { }
        public PortableModelException(string message, Exception innerException) : base(message, innerException) { }
        /// <summary>
        /// Formats the message with string.Format, but a call with only a string and an Exception
        /// binds to the two-argument overload instead.
        /// </summary>
        public PortableModelException(string format, params object[] args) : base(string.Format(format, args)) { }
    }

    public class PortableModelSanityCheckFailure : PortableModelException
    {
        public PortableModelSanityCheckFailure(string message, Exception innerException) : base(message, innerException) { }
    }

    public class ResultCache<TKey, TValue>
    {
        private readonly Dictionary<TKey, TValue> results = new Dictionary<TKey, TValue>();

        public TValue GetResult(TKey key, Func<TKey, TValue> compute)
        {
            TValue result;
            // compute runs only on a miss, and its result is stored even when null or default and
            // returned for later calls with the same key.
            if (!results.TryGetValue(key, out result)) results[key] = result = compute(key);
            return result;
        }
    }
}
