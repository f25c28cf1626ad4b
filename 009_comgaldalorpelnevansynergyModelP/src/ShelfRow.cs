using System;
using System.Data;
using System.Diagnostics;
using System.CodeDom.Compiler;

namespace com.galdalor.pelnevan.synergy.ModelPortability
{
    public partial class PortableModel
    {
        [GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class ShelfRow : DataRow
        {
            private ShelfDataTable tableShelf;

            public dbapi20.DataManagerBasics.ShelfRow ShelfModel
            {
                get
                {
                    if (DM_ShelfId == 0) return null;
                    return ((PortableModel)this.Table.DataSet).DataManagerBasics.Shelf.FindByShelfId(DM_ShelfId);
                }
            }
            /// <summary>
            /// Add missing disks to a shelf, generating constructed identifiers if needed.
            /// </summary>
            public void FillWithDisks(dbapi20.DataManagerBasics.DriveRow driveModel)
            {
                PortableModel importedModel = ((PortableModel)this.Table.DataSet);

                int existingDriveCount = GetDiskDriveRows().Length;
                for (int remainingDriveSlots = DriveSlotCount - existingDriveCount;
                        remainingDriveSlots > 0; remainingDriveSlots--)
                {
                    DiskDriveRow drive = importedModel.DiskDrive.NewDiskDriveRow();
                    drive.DM_DriveId = driveModel.DriveId;
                    drive.ShelfId = ShelfId;
                    drive.StorageSystemId = StorageSystemId;
                    drive.ShelfBay = existingDriveCount++;
                    importedModel.DiskDrive.AddDiskDriveRow(drive);
                }
            }

            public void FillWithDisks(string drivePartNumber)
            {
                PortableModel importedModel = ((PortableModel)this.Table.DataSet);
                dbapi20.DataManagerBasics.DriveRow driveModel = importedModel.DataManagerBasics.Drive.FindByPartNumber(drivePartNumber);
                if (driveModel == null)
                    throw new ArgumentException("Unknown drive part number: " + drivePartNumber, "drivePartNumber");

                FillWithDisks(driveModel);
            }

            [DebuggerNonUserCode]
            internal ShelfRow(DataRowBuilder rb) : base(rb)
            {
                this.tableShelf = (ShelfDataTable)this.Table;
            }

            [DebuggerNonUserCode]
            public int ShelfId
            {
                get { return (int)this[this.tableShelf.ShelfIdColumn]; }
                set { this[this.tableShelf.ShelfIdColumn] = value; }
            }

            [DebuggerNonUserCode]
            public int StorageSystemId
            {
                get
                {
                    try
                    {
                        return (int)this[this.tableShelf.StorageSystemIdColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'StorageSystemId' in table 'Shelf' is DBNull.", e);
                    }
                }
                set { this[this.tableShelf.StorageSystemIdColumn] = value; }
            }

            [DebuggerNonUserCode]
            public int DM_ShelfId
            {
                get { return (int)this[this.tableShelf.DM_ShelfIdColumn]; }
                set { this[this.tableShelf.DM_ShelfIdColumn] = value; }
            }

            [DebuggerNonUserCode]
            public string ImportedModelIdentifier
            {
                get
                {
                    try
                    {
                        return (string)this[this.tableShelf.ImportedModelIdentifierColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'ImportedModelIdentifier' in table 'Shelf' is DBNull.", e);
                    }
                }
                set { this[this.tableShelf.ImportedModelIdentifierColumn] = value; }
            }

            [DebuggerNonUserCode]
            public string ImportedLocation
            {
                get
                {
                    try
                    {
                        return (string)this[this.tableShelf.ImportedLocationColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'ImportedLocation' in table 'Shelf' is DBNull.", e);
                    }
                }
                set { this[this.tableShelf.ImportedLocationColumn] = value; }
            }

            [DebuggerNonUserCode]
            public string ImportedModuleIdentifier
            {
                get
                {
                    try
                    {
                        return (string)this[this.tableShelf.ImportedModuleIdentifierColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'ImportedModuleIdentifier' in table 'Shelf' is DBNull.", e);
                    }
                }
                set { this[this.tableShelf.ImportedModuleIdentifierColumn] = value; }
            }

            [DebuggerNonUserCode]
            public string ImportedSerialNumber
            {
                get
                {
                    try
                    {
                        return (string)this[this.tableShelf.ImportedSerialNumberColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'ImportedSerialNumber' in table 'Shelf' is DBNull.", e);
                    }
                }
                set { this[this.tableShelf.ImportedSerialNumberColumn] = value; }
            }

            [DebuggerNonUserCode]
            public string ImportedFirmwareVersion
            {
                get
                {
                    try
                    {
                        return (string)this[this.tableShelf.ImportedFirmwareVersionColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'ImportedFirmwareVersion' in table 'Shelf' is DBNull.", e);
                    }
                }
                set { this[this.tableShelf.ImportedFirmwareVersionColumn] = value; }
            }

            [DebuggerNonUserCode]
            public int DriveSlotCount
            {
                get { return (int)this[this.tableShelf.DriveSlotCountColumn]; }
                set { this[this.tableShelf.DriveSlotCountColumn] = value; }
            }

            [DebuggerNonUserCode]
            public PortableModel.StorageSystemRow StorageSystemRow
            {
                get { return (PortableModel.StorageSystemRow)this.GetParentRow(this.Table.ParentRelations["FK_StorageSystem_Shelf"]); }
                set { this.SetParentRow(value, this.Table.ParentRelations["FK_StorageSystem_Shelf"]); }
            }

            [DebuggerNonUserCode]
            public bool IsStorageSystemIdNull()
            {
                return this.IsNull(this.tableShelf.StorageSystemIdColumn);
            }

            [DebuggerNonUserCode]
            public void SetStorageSystemIdNull()
            {
                this[this.tableShelf.StorageSystemIdColumn] = Convert.DBNull;
            }

            [DebuggerNonUserCode]
            public bool IsImportedModelIdentifierNull()
            {
                return this.IsNull(this.tableShelf.ImportedModelIdentifierColumn);
            }

            [DebuggerNonUserCode]
            public void SetImportedModelIdentifierNull()
            {
                this[this.tableShelf.ImportedModelIdentifierColumn] = Convert.DBNull;
            }

            [DebuggerNonUserCode]
            public bool IsImportedLocationNull()
            {
                return this.IsNull(this.tableShelf.ImportedLocationColumn);
            }

            [DebuggerNonUserCode]
            public void SetImportedLocationNull()
            {
                this[this.tableShelf.ImportedLocationColumn] = Convert.DBNull;
            }
        }
    }
}
