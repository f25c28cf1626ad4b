/*
 * Sets up the shelf table's columns and key, makes the table create ShelfRow objects, passes row
 * change and delete notifications on to handlers, and builds the XML schema type for the table.
 * InitClass fixes the column layout that the ShelfRow accessors read. NewShelfRow hands out rows
 * through the overridden factory. GetTypedTableSchema adds the model's schema to a schema set only
 * when no byte-identical copy is already there.
 */
using System;
using System.Data;
using System.Diagnostics;
using System.IO;
using System.Xml.Schema;

namespace com.galdalor.pelnevan.synergy.ModelPortability
{
    public partial class PortableModel
    {
        public partial class ShelfDataTable
        {
            [DebuggerNonUserCode]
            private void InitClass()
            {
                // The columns are added in a fixed order, and each field keeps its column so
                // ShelfRow can index by column object instead of by name.
                this.columnShelfId = new DataColumn("ShelfId", typeof(int), null, MappingType.Element);
                this.Columns.Add(this.columnShelfId);
                this.columnStorageSystemId = new DataColumn("StorageSystemId", typeof(int), null, MappingType.Element);
                this.Columns.Add(this.columnStorageSystemId);
                this.columnDM_ShelfId = new DataColumn("DM_ShelfId", typeof(int), null, MappingType.Element);
                this.Columns.Add(this.columnDM_ShelfId);
                this.columnImportedModelIdentifier = new DataColumn("ImportedModelIdentifier", typeof(string), null, MappingType.Element);
                this.Columns.Add(this.columnImportedModelIdentifier);
                this.columnImportedLocation = new DataColumn("ImportedLocation", typeof(string), null, MappingType.Element);
                this.Columns.Add(this.columnImportedLocation);
                this.columnImportedModuleIdentifier = new DataColumn("ImportedModuleIdentifier", typeof(string), null, MappingType.Element);
                this.Columns.Add(this.columnImportedModuleIdentifier);
                this.columnImportedSerialNumber = new DataColumn("ImportedSerialNumber", typeof(string), null, MappingType.Element);
                this.Columns.Add(this.columnImportedSerialNumber);
                this.columnImportedFirmwareVersion = new DataColumn("ImportedFirmwareVersion", typeof(string), null, MappingType.Element);
                this.Columns.Add(this.columnImportedFirmwareVersion);
                this.columnDriveSlotCount = new DataColumn("DriveSlotCount", typeof(int), null, MappingType.Element);
                this.Columns.Add(this.columnDriveSlotCount);
                // The final true makes ShelfId the table's primary key, which FindByShelfId-style
                // lookups and the Shelf-to-DiskDrive relation rely on.
                this.Constraints.Add(new UniqueConstraint("Constraint1", new DataColumn[] { this.columnShelfId }, true));
                this.columnShelfId.AutoIncrement = true;
                // With seed -1 and step -1, the first new row gets ShelfId -1, the next -2, and so
                // on.
                this.columnShelfId.AutoIncrementSeed = -1;
                this.columnShelfId.AutoIncrementStep = -1;
                this.columnShelfId.AllowDBNull = false;
                this.columnShelfId.Unique = true;
                // DM_ShelfId defaults to 0, and ShelfRow.ShelfModel treats 0 as "no catalogue
                // shelf" and returns null.
                this.columnDM_ShelfId.AllowDBNull = false;
                this.columnDM_ShelfId.DefaultValue = 0;
                // DriveSlotCount must be set before a row is added; FillWithDisks subtracts the
                // existing drive count from it to decide how many drives to create.
                this.columnDriveSlotCount.AllowDBNull = false;
            }

            [DebuggerNonUserCode]
            public ShelfRow NewShelfRow()
            {
                // The cast holds because NewRow builds rows through NewRowFromBuilder below; the
                // row is detached until it is added to the table.
                return (ShelfRow)this.NewRow();
            }

            [DebuggerNonUserCode]
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
            {
                // This override is what makes every row of this table a ShelfRow, including rows
                // created while loading data.
                return new ShelfRow(builder);
            }

            [DebuggerNonUserCode]
            protected override Type GetRowType()
            {
                return typeof(ShelfRow);
            }

            [DebuggerNonUserCode]
            protected override void OnRowChanged(DataRowChangeEventArgs e)
            {
                // The base handler runs first, then the handler field is invoked only when it is
                // not null, wrapping the row in a ShelfRowChangeEvent.
                base.OnRowChanged(e);
                if (this.ShelfRowChanged != null)
                {
                    this.ShelfRowChanged(this, new ShelfRowChangeEvent((ShelfRow)e.Row, e.Action));
                }
            }

            [DebuggerNonUserCode]
            protected override void OnRowChanging(DataRowChangeEventArgs e)
            {
                base.OnRowChanging(e);
                if (this.ShelfRowChanging != null)
                {
                    this.ShelfRowChanging(this, new ShelfRowChangeEvent((ShelfRow)e.Row, e.Action));
                }
            }

            [DebuggerNonUserCode]
            protected override void OnRowDeleted(DataRowChangeEventArgs e)
            {
                base.OnRowDeleted(e);
                if (this.ShelfRowDeleted != null)
                {
                    this.ShelfRowDeleted(this, new ShelfRowChangeEvent((ShelfRow)e.Row, e.Action));
                }
            }

            [DebuggerNonUserCode]
            protected override void OnRowDeleting(DataRowChangeEventArgs e)
            {
                base.OnRowDeleting(e);
                if (this.ShelfRowDeleting != null)
                {
                    this.ShelfRowDeleting(this, new ShelfRowChangeEvent((ShelfRow)e.Row, e.Action));
                }
            }

            [DebuggerNonUserCode]
            public void RemoveShelfRow(ShelfRow row)
            {
                // Rows.Remove takes the row out of the collection rather than only marking it
                // deleted.
                this.Rows.Remove(row);
            }

            [DebuggerNonUserCode]
            public static XmlSchemaComplexType GetTypedTableSchema(XmlSchemaSet xs)
            {
                XmlSchemaComplexType tableType = new XmlSchemaComplexType();
                XmlSchemaSequence sequence = new XmlSchemaSequence();
                PortableModel model = new PortableModel();

                // The sequence accepts any number of elements from the XML Schema namespace, then
                // at least one element from the diffgram namespace, both with lax validation.
                XmlSchemaAny anySchemaElement = new XmlSchemaAny();
                anySchemaElement.Namespace = "http://www.w3.org/2001/XMLSchema";
                anySchemaElement.MinOccurs = 0m;
                anySchemaElement.MaxOccurs = decimal.MaxValue;
                anySchemaElement.ProcessContents = XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(anySchemaElement);

                XmlSchemaAny anyDiffgramElement = new XmlSchemaAny();
                anyDiffgramElement.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1";
                anyDiffgramElement.MinOccurs = 1m;
                anyDiffgramElement.ProcessContents = XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(anyDiffgramElement);

                XmlSchemaAttribute namespaceAttribute = new XmlSchemaAttribute();
                namespaceAttribute.Name = "namespace";
                // A throwaway PortableModel supplies the fixed namespace value and, below, the
                // serializable model schema.
                namespaceAttribute.FixedValue = model.Namespace;
                tableType.Attributes.Add(namespaceAttribute);

                XmlSchemaAttribute tableTypeNameAttribute = new XmlSchemaAttribute();
                tableTypeNameAttribute.Name = "tableTypeName";
                tableTypeNameAttribute.FixedValue = "ShelfDataTable";
                tableType.Attributes.Add(tableTypeNameAttribute);

                tableType.Particle = sequence;

                // If the set already has schemas for the model's target namespace, each one is
                // serialized and compared with the model schema byte by byte.
                XmlSchema modelSchema = model.GetSchemaSerializable();
                if (xs.Contains(modelSchema.TargetNamespace))
                {
                    using (MemoryStream modelSchemaStream = new MemoryStream())
                    using (MemoryStream knownSchemaStream = new MemoryStream())
                    {
                        modelSchema.Write(modelSchemaStream);
                        foreach (XmlSchema knownSchema in xs.Schemas(modelSchema.TargetNamespace))
                        {
                            // The known-schema buffer is reused, so it is emptied before each
                            // candidate is written into it.
                            knownSchemaStream.SetLength(0);
                            knownSchema.Write(knownSchemaStream);
                            // Schemas of different serialized length cannot match, so the byte
                            // scan is skipped for them.
                            if (modelSchemaStream.Length != knownSchemaStream.Length) continue;

                            modelSchemaStream.Position = 0;
                            knownSchemaStream.Position = 0;
                            // Both streams advance together; the loop stops at the end of the
                            // model schema or at the first differing byte.
                            while (modelSchemaStream.Position != modelSchemaStream.Length
                                && modelSchemaStream.ReadByte() == knownSchemaStream.ReadByte())
                            {
                            }
                            // Reaching the end means every byte matched, so the schema is already
                            // in the set and the type is returned without adding it again.
                            if (modelSchemaStream.Position == modelSchemaStream.Length)
                            {
                                return tableType;
                            }
                        }
                    }
                }
                // Reached when no identical schema was found, including when the namespace was
                // absent from the set.
                xs.Add(modelSchema);
                return tableType;
            }
        }
    }
}
