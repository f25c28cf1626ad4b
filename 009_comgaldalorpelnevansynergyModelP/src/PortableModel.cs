using System;
using System.Linq;
using System.Data;
using System.Diagnostics;
using System.CodeDom.Compiler;
using System.Text.RegularExpressions;

namespace com.galdalor.pelnevan.synergy.ModelPortability
{
    public partial class PortableModel
    {
        [GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public class DiskDriveRow : DataRow
        {
            public dbapi20.DataManagerBasics.DriveRow DriveModel
            {
                get
                {
                    InferDriveModelAndUpdateRow();
                    if (DM_DriveId == 0) return null;
                    return previousModelRowMatches.GetResult(DM_DriveId,
                        driveId => ((PortableModel)this.Table.DataSet).DataManagerBasics.Drive.FindByDriveId(driveId));
                }
            }
            /// <summary>
            /// Try to guess what model we should be using for this disk drive, if no DM_DriveId is assigned
            /// </summary>
            public void InferDriveModelAndUpdateRow()
            {
                if (this.DM_DriveId != 0) return; // drive model is specified

                if (IsImportedModelIdentifierNull()) return;

                DM_DriveId = previousModelIdMatches.GetResult(ImportedModelIdentifier,
                    modelIdentifier => InferDriveModelFromModelIdentifier(modelIdentifier));
            }

            private int InferDriveModelFromModelIdentifier(string modelIdentifier)
            {
                Match match = importedDriveModelMatcher.Match(modelIdentifier);
                if (!match.Success) return 0;

                return previousModelIdMatches.GetResult(match.Groups[1].Value, modelName => LookUpDriveModelByModelName(modelName));
            }

            private int LookUpDriveModelByModelName(string modelName)
            {
                dbapi20.DataManagerBasics.DriveRow matchingRow =
                    ((PortableModel)this.Table.DataSet).DataManagerBasics.Drive.Rows.Cast<dbapi20.DataManagerBasics.DriveRow>()
                    .OrderBy(dr => dr.IsSDS_DriveNameNull() )
                    .FirstOrDefault(dr => dr.PartNumber.StartsWith(modelName));
                if (matchingRow != null) return matchingRow.DriveId;
                else return 0;
            }

            private static Regex importedDriveModelMatcher = new Regex(@"(X[0-9]+)(?:_[0-9]+)?");

            private ResultCache<string, int> previousModelIdMatches = new ResultCache<string, int>();
            private ResultCache<int, dbapi20.DataManagerBasics.DriveRow> previousModelRowMatches = new ResultCache<int, dbapi20.DataManagerBasics.DriveRow>();

            private DiskDriveDataTable tableDiskDrive;

            [DebuggerNonUserCode]
            internal DiskDriveRow(DataRowBuilder rb) : base(rb)
            {
                this.tableDiskDrive = (DiskDriveDataTable)this.Table;
            }

            [DebuggerNonUserCode]
            public int DiskDriveId
            {
                get { return (int)this[this.tableDiskDrive.DiskDriveIdColumn]; }
                set { this[this.tableDiskDrive.DiskDriveIdColumn] = value; }
            }

            [DebuggerNonUserCode]
            public int OwningControllerId
            {
                get
                {
                    try
                    {
                        return (int)this[this.tableDiskDrive.OwningControllerIdColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'OwningControllerId' in table 'DiskDrive' is DBNull.", e);
                    }
                }
                set { this[this.tableDiskDrive.OwningControllerIdColumn] = value; }
            }

            [DebuggerNonUserCode]
            public int RaidGroupId
            {
                get
                {
                    try
                    {
                        return (int)this[this.tableDiskDrive.RaidGroupIdColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'RaidGroupId' in table 'DiskDrive' is DBNull.", e);
                    }
                }
                set { this[this.tableDiskDrive.RaidGroupIdColumn] = value; }
            }

            [DebuggerNonUserCode]
            public int ShelfId
            {
                get
                {
                    try
                    {
                        return (int)this[this.tableDiskDrive.ShelfIdColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'ShelfId' in table 'DiskDrive' is DBNull.", e);
                    }
                }
                set { this[this.tableDiskDrive.ShelfIdColumn] = value; }
            }

            [DebuggerNonUserCode]
            public int DM_DriveId
            {
                get { return (int)this[this.tableDiskDrive.DM_DriveIdColumn]; }
                set { this[this.tableDiskDrive.DM_DriveIdColumn] = value; }
            }

            [DebuggerNonUserCode]
            public string ImportedSerialNumber
            {
                get
                {
                    try
                    {
                        return (string)this[this.tableDiskDrive.ImportedSerialNumberColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'ImportedSerialNumber' in table 'DiskDrive' is DBNull.", e);
                    }
                }
                set { this[this.tableDiskDrive.ImportedSerialNumberColumn] = value; }
            }

            [DebuggerNonUserCode]
            public string ImportedModelIdentifier
            {
                get
                {
                    try
                    {
                        return (string)this[this.tableDiskDrive.ImportedModelIdentifierColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'ImportedModelIdentifier' in table 'DiskDrive' is DBNull.", e);
                    }
                }
                set { this[this.tableDiskDrive.ImportedModelIdentifierColumn] = value; }
            }

            [DebuggerNonUserCode]
            public string Role
            {
                get
                {
                    try
                    {
                        return (string)this[this.tableDiskDrive.RoleColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'Role' in table 'DiskDrive' is DBNull.", e);
                    }
                }
                set { this[this.tableDiskDrive.RoleColumn] = value; }
            }

            [DebuggerNonUserCode]
            public string ImportedDevice
            {
                get
                {
                    try
                    {
                        return (string)this[this.tableDiskDrive.ImportedDeviceColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'ImportedDevice' in table 'DiskDrive' is DBNull.", e);
                    }
                }
                set { this[this.tableDiskDrive.ImportedDeviceColumn] = value; }
            }

            [DebuggerNonUserCode]
            public int ShelfBay
            {
                get
                {
                    try
                    {
                        return (int)this[this.tableDiskDrive.ShelfBayColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'ShelfBay' in table 'DiskDrive' is DBNull.", e);
                    }
                }
                set { this[this.tableDiskDrive.ShelfBayColumn] = value; }
            }

            [DebuggerNonUserCode]
            public int ImportedShelfNumber
            {
                get
                {
                    try
                    {
                        return (int)this[this.tableDiskDrive.ImportedShelfNumberColumn];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("The value for column 'ImportedShelfNumber' in table 'DiskDrive' is DBNull.", e);
                    }
                }
                set { this[this.tableDiskDrive.ImportedShelfNumberColumn] = value; }
            }

            [DebuggerNonUserCode]
            public int StorageSystemId
            {
                get { return (int)this[this.tableDiskDrive.StorageSystemIdColumn]; }
                set { this[this.tableDiskDrive.StorageSystemIdColumn] = value; }
            }

            [DebuggerNonUserCode]
            public PortableModel.ShelfRow ShelfRow
            {
                get { return (PortableModel.ShelfRow)this.GetParentRow(this.Table.ParentRelations["FK_Shelf_DiskDrive"]); }
                set { this.SetParentRow(value, this.Table.ParentRelations["FK_Shelf_DiskDrive"]); }
            }

            [DebuggerNonUserCode]
            public PortableModel.RaidGroupRow RaidGroupRow
            {
                get { return (PortableModel.RaidGroupRow)this.GetParentRow(this.Table.ParentRelations["FK_RaidGroup_DiskDrive"]); }
                set { this.SetParentRow(value, this.Table.ParentRelations["FK_RaidGroup_DiskDrive"]); }
            }

            [DebuggerNonUserCode]
            public PortableModel.ControllerRow ControllerRow
            {
                get { return (PortableModel.ControllerRow)this.GetParentRow(this.Table.ParentRelations["FK_Controller_DiskDrive"]); }
                set { this.SetParentRow(value, this.Table.ParentRelations["FK_Controller_DiskDrive"]); }
            }

            [DebuggerNonUserCode]
            public PortableModel.StorageSystemRow StorageSystemRow
            {
                get { return (PortableModel.StorageSystemRow)this.GetParentRow(this.Table.ParentRelations["FK_StorageSystem_DiskDrive"]); }
                set { this.SetParentRow(value, this.Table.ParentRelations["FK_StorageSystem_DiskDrive"]); }
            }

            [DebuggerNonUserCode]
            public bool IsOwningControllerIdNull()
            {
                return this.IsNull(this.tableDiskDrive.OwningControllerIdColumn);
            }

            [DebuggerNonUserCode]
            public void SetOwningControllerIdNull()
            {
                this[this.tableDiskDrive.OwningControllerIdColumn] = Convert.DBNull;
            }

            [DebuggerNonUserCode]
            public bool IsRaidGroupIdNull()
            {
                return this.IsNull(this.tableDiskDrive.RaidGroupIdColumn);
            }

            [DebuggerNonUserCode]
            public void SetRaidGroupIdNull()
            {
                this[this.tableDiskDrive.RaidGroupIdColumn] = Convert.DBNull;
            }

            [DebuggerNonUserCode]
            public bool IsShelfIdNull()
            {
                return this.IsNull(this.tableDiskDrive.ShelfIdColumn);
            }

            [DebuggerNonUserCode]
            public void SetShelfIdNull()
            {
                this[this.tableDiskDrive.ShelfIdColumn] = Convert.DBNull;
            }

            [DebuggerNonUserCode]
            public bool IsImportedSerialNumberNull()
            {
                return this.IsNull(this.tableDiskDrive.ImportedSerialNumberColumn);
            }

            [DebuggerNonUserCode]
            public void SetImportedSerialNumberNull()
            {
                this[this.tableDiskDrive.ImportedSerialNumberColumn] = Convert.DBNull;
            }

            [DebuggerNonUserCode]
            public bool IsImportedModelIdentifierNull()
            {
                return this.IsNull(this.tableDiskDrive.ImportedModelIdentifierColumn);
            }

            [DebuggerNonUserCode]
            public void SetImportedModelIdentifierNull()
            {
                this[this.tableDiskDrive.ImportedModelIdentifierColumn] = Convert.DBNull;
            }

            [DebuggerNonUserCode]
            public bool IsRoleNull()
            {
                return this.IsNull(this.tableDiskDrive.RoleColumn);
            }

            [DebuggerNonUserCode]
            public void SetRoleNull()
            {
                this[this.tableDiskDrive.RoleColumn] = Convert.DBNull;
            }

            [DebuggerNonUserCode]
            public bool IsImportedDeviceNull()
            {
                return this.IsNull(this.tableDiskDrive.ImportedDeviceColumn);
            }

            [DebuggerNonUserCode]
            public void SetImportedDeviceNull()
            {
                this[this.tableDiskDrive.ImportedDeviceColumn] = Convert.DBNull;
            }

            [DebuggerNonUserCode]
            public bool IsShelfBayNull()
            {
                return this.IsNull(this.tableDiskDrive.ShelfBayColumn);
            }

            [DebuggerNonUserCode]
            public void SetShelfBayNull()
            {
                this[this.tableDiskDrive.ShelfBayColumn] = Convert.DBNull;
            }

            [DebuggerNonUserCode]
            public bool IsImportedShelfNumberNull()
            {
                return this.IsNull(this.tableDiskDrive.ImportedShelfNumberColumn);
            }

            [DebuggerNonUserCode]
            public void SetImportedShelfNumberNull()
            {
                this[this.tableDiskDrive.ImportedShelfNumberColumn] = Convert.DBNull;
            }
        }
    }
}
