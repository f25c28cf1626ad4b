namespace com.galdalor.pelnevan.synergy.ModelPortability {
    using System;
    
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class PortableModel : global::System.Data.DataSet {
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private void InitClass() {
            this.DataSetName = "PortableModel";
            this.Prefix = "";
            this.Namespace = "http://tempuri.org/PortableConfigurationDataSet.xsd";
            this.EnforceConstraints = true;
            this.SchemaSerializationMode = global::System.Data.SchemaSerializationMode.IncludeSchema;
            this.tableStorageSystem = new StorageSystemDataTable();
            base.Tables.Add(this.tableStorageSystem);
            this.tableShelf = new ShelfDataTable();
            base.Tables.Add(this.tableShelf);
            this.tableController = new ControllerDataTable();
            base.Tables.Add(this.tableController);
            this.tableDiskDrive = new DiskDriveDataTable();
            base.Tables.Add(this.tableDiskDrive);
            this.tableAggregate = new AggregateDataTable();
            base.Tables.Add(this.tableAggregate);
            this.tableRaidGroup = new RaidGroupDataTable();
            base.Tables.Add(this.tableRaidGroup);
            this.tableDataManagerBasicsExtract = new DataManagerBasicsExtractDataTable();
            base.Tables.Add(this.tableDataManagerBasicsExtract);
            this.tableShelfModule = new ShelfModuleDataTable();
            base.Tables.Add(this.tableShelfModule);
            this.tableQtree = new QtreeDataTable();
            base.Tables.Add(this.tableQtree);
            this.tableVolume = new VolumeDataTable();
            base.Tables.Add(this.tableVolume);
            this.tableLun = new LunDataTable();
            base.Tables.Add(this.tableLun);
            global::System.Data.ForeignKeyConstraint fkc;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_StorageSystem_Shelf", new global::System.Data.DataColumn[] {
                        this.tableStorageSystem.StorageSystemIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableShelf.StorageSystemIdColumn});
            this.tableShelf.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_StorageSystem_Controller", new global::System.Data.DataColumn[] {
                        this.tableStorageSystem.StorageSystemIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableController.StorageSystemIdColumn});
            this.tableController.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_Shelf_DiskDrive", new global::System.Data.DataColumn[] {
                        this.tableShelf.ShelfIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableDiskDrive.ShelfIdColumn});
            this.tableDiskDrive.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_RaidGroup_DiskDrive", new global::System.Data.DataColumn[] {
                        this.tableRaidGroup.RaidGroupIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableDiskDrive.RaidGroupIdColumn});
            this.tableDiskDrive.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_Controller_DiskDrive", new global::System.Data.DataColumn[] {
                        this.tableController.ControllerIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableDiskDrive.OwningControllerIdColumn});
            this.tableDiskDrive.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_StorageSystem_DiskDrive", new global::System.Data.DataColumn[] {
                        this.tableStorageSystem.StorageSystemIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableDiskDrive.StorageSystemIdColumn});
            this.tableDiskDrive.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_Controller_Aggregate", new global::System.Data.DataColumn[] {
                        this.tableController.ControllerIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableAggregate.ControllerIdColumn});
            this.tableAggregate.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_Aggregate_RaidGroup", new global::System.Data.DataColumn[] {
                        this.tableAggregate.AggregateIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableRaidGroup.AggregateIdColumn});
            this.tableRaidGroup.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_Shelf_ShelfModule", new global::System.Data.DataColumn[] {
                        this.tableShelf.ShelfIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableShelfModule.ShelfIdColumn});
            this.tableShelfModule.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_Volume_Qtree", new global::System.Data.DataColumn[] {
                        this.tableVolume.VolumeIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableQtree.VolumeIdColumn});
            this.tableQtree.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_Aggregate_Volume", new global::System.Data.DataColumn[] {
                        this.tableAggregate.AggregateIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableVolume.AggregateIdColumn});
            this.tableVolume.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_Controller_Volume", new global::System.Data.DataColumn[] {
                        this.tableController.ControllerIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableVolume.ControllerIdColumn});
            this.tableVolume.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_Qtree_Lun", new global::System.Data.DataColumn[] {
                        this.tableQtree.QtreeIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableLun.QtreeIdColumn});
            this.tableLun.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("FK_Volume_Lun", new global::System.Data.DataColumn[] {
                        this.tableVolume.VolumeIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableLun.VolumeIdColumn});
            this.tableLun.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            this.relationFK_StorageSystem_Shelf = new global::System.Data.DataRelation("FK_StorageSystem_Shelf", new global::System.Data.DataColumn[] {
                        this.tableStorageSystem.StorageSystemIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableShelf.StorageSystemIdColumn}, false);
            this.Relations.Add(this.relationFK_StorageSystem_Shelf);
            this.relationFK_StorageSystem_Controller = new global::System.Data.DataRelation("FK_StorageSystem_Controller", new global::System.Data.DataColumn[] {
                        this.tableStorageSystem.StorageSystemIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableController.StorageSystemIdColumn}, false);
            this.Relations.Add(this.relationFK_StorageSystem_Controller);
            this.relationFK_Shelf_DiskDrive = new global::System.Data.DataRelation("FK_Shelf_DiskDrive", new global::System.Data.DataColumn[] {
                        this.tableShelf.ShelfIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableDiskDrive.ShelfIdColumn}, false);
            this.Relations.Add(this.relationFK_Shelf_DiskDrive);
            this.relationFK_RaidGroup_DiskDrive = new global::System.Data.DataRelation("FK_RaidGroup_DiskDrive", new global::System.Data.DataColumn[] {
                        this.tableRaidGroup.RaidGroupIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableDiskDrive.RaidGroupIdColumn}, false);
            this.Relations.Add(this.relationFK_RaidGroup_DiskDrive);
            this.relationFK_Controller_DiskDrive = new global::System.Data.DataRelation("FK_Controller_DiskDrive", new global::System.Data.DataColumn[] {
                        this.tableController.ControllerIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableDiskDrive.OwningControllerIdColumn}, false);
            this.Relations.Add(this.relationFK_Controller_DiskDrive);
            this.relationFK_StorageSystem_DiskDrive = new global::System.Data.DataRelation("FK_StorageSystem_DiskDrive", new global::System.Data.DataColumn[] {
                        this.tableStorageSystem.StorageSystemIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableDiskDrive.StorageSystemIdColumn}, false);
            this.Relations.Add(this.relationFK_StorageSystem_DiskDrive);
            this.relationFK_Controller_Aggregate = new global::System.Data.DataRelation("FK_Controller_Aggregate", new global::System.Data.DataColumn[] {
                        this.tableController.ControllerIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableAggregate.ControllerIdColumn}, false);
            this.Relations.Add(this.relationFK_Controller_Aggregate);
            this.relationFK_Aggregate_RaidGroup = new global::System.Data.DataRelation("FK_Aggregate_RaidGroup", new global::System.Data.DataColumn[] {
                        this.tableAggregate.AggregateIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableRaidGroup.AggregateIdColumn}, false);
            this.Relations.Add(this.relationFK_Aggregate_RaidGroup);
            this.relationFK_Shelf_ShelfModule = new global::System.Data.DataRelation("FK_Shelf_ShelfModule", new global::System.Data.DataColumn[] {
                        this.tableShelf.ShelfIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableShelfModule.ShelfIdColumn}, false);
            this.Relations.Add(this.relationFK_Shelf_ShelfModule);
            this.relationFK_Volume_Qtree = new global::System.Data.DataRelation("FK_Volume_Qtree", new global::System.Data.DataColumn[] {
                        this.tableVolume.VolumeIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableQtree.VolumeIdColumn}, false);
            this.Relations.Add(this.relationFK_Volume_Qtree);
            this.relationFK_Aggregate_Volume = new global::System.Data.DataRelation("FK_Aggregate_Volume", new global::System.Data.DataColumn[] {
                        this.tableAggregate.AggregateIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableVolume.AggregateIdColumn}, false);
            this.Relations.Add(this.relationFK_Aggregate_Volume);
            this.relationFK_Controller_Volume = new global::System.Data.DataRelation("FK_Controller_Volume", new global::System.Data.DataColumn[] {
                        this.tableController.ControllerIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableVolume.ControllerIdColumn}, false);
            this.Relations.Add(this.relationFK_Controller_Volume);
            this.relationFK_Qtree_Lun = new global::System.Data.DataRelation("FK_Qtree_Lun", new global::System.Data.DataColumn[] {
                        this.tableQtree.QtreeIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableLun.QtreeIdColumn}, false);
            this.Relations.Add(this.relationFK_Qtree_Lun);
            this.relationFK_Volume_Lun = new global::System.Data.DataRelation("FK_Volume_Lun", new global::System.Data.DataColumn[] {
                        this.tableVolume.VolumeIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableLun.VolumeIdColumn}, false);
            this.Relations.Add(this.relationFK_Volume_Lun);
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeStorageSystem() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeShelf() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeController() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeDiskDrive() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeAggregate() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeRaidGroup() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeDataManagerBasicsExtract() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeShelfModule() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeQtree() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeVolume() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeLun() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private void SchemaChanged(object sender, global::System.ComponentModel.CollectionChangeEventArgs e) {
            if ((e.Action == global::System.ComponentModel.CollectionChangeAction.Remove)) {
                this.InitVars();
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedDataSetSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
            PortableModel ds = new PortableModel();
            global::System.Xml.Schema.XmlSchemaComplexType type = new global::System.Xml.Schema.XmlSchemaComplexType();
            global::System.Xml.Schema.XmlSchemaSequence sequence = new global::System.Xml.Schema.XmlSchemaSequence();
            global::System.Xml.Schema.XmlSchemaAny any = new global::System.Xml.Schema.XmlSchemaAny();
            any.Namespace = ds.Namespace;
            sequence.Items.Add(any);
            type.Particle = sequence;
            global::System.Xml.Schema.XmlSchema dsSchema = ds.GetSchemaSerializable();
            if (xs.Contains(dsSchema.TargetNamespace)) {
                global::System.IO.MemoryStream s1 = new global::System.IO.MemoryStream();
                global::System.IO.MemoryStream s2 = new global::System.IO.MemoryStream();
                try {
                    global::System.Xml.Schema.XmlSchema schema = null;
                    dsSchema.Write(s1);
                    for (global::System.Collections.IEnumerator schemas = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator(); schemas.MoveNext(); ) {
                        schema = ((global::System.Xml.Schema.XmlSchema)(schemas.Current));
                        s2.SetLength(0);
                        schema.Write(s2);
                        if ((s1.Length == s2.Length)) {
                            s1.Position = 0;
                            s2.Position = 0;
                            for (; ((s1.Position != s1.Length) 
                                        && (s1.ReadByte() == s2.ReadByte())); ) {
                                ;
                            }
                            if ((s1.Position == s1.Length)) {
                                return type;
                            }
                        }
                    }
                }
                finally {
                    if ((s1 != null)) {
                        s1.Close();
                    }
                    if ((s2 != null)) {
                        s2.Close();
                    }
                }
            }
            xs.Add(dsSchema);
            return type;
        }
        
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        public partial class ShelfDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            
            private global::System.Data.DataColumn columnShelfId;
            
            private global::System.Data.DataColumn columnStorageSystemId;
            
            private global::System.Data.DataColumn columnDM_ShelfId;
            
            private global::System.Data.DataColumn columnImportedModelIdentifier;
            
            private global::System.Data.DataColumn columnImportedLocation;
            
            private global::System.Data.DataColumn columnImportedModuleIdentifier;
            
            private global::System.Data.DataColumn columnImportedSerialNumber;
            
            private global::System.Data.DataColumn columnImportedFirmwareVersion;
            
            private global::System.Data.DataColumn columnDriveSlotCount;
            
            public ShelfRow this[string shelfSerialNumber] {
                get {
                    if ((shelfSerialNumber == null)) {
                        throw new global::System.ArgumentNullException();
                    }
                    string filter = string.Format("ImportedSerialNumber = '{0}'", shelfSerialNumber.Replace("'", "''"));
                    global::System.Data.DataRow[] rows = this.Select(filter);
                    if ((rows.Length == 0)) {
                        throw new global::System.Collections.Generic.KeyNotFoundException(shelfSerialNumber);
                    }
                    if ((rows.Length > 1)) {
                        throw new global::System.ArgumentException(shelfSerialNumber);
                    }
                    return rows[0] as ShelfRow;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfDataTable() {
                this.TableName = "Shelf";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal ShelfDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected ShelfDataTable(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
                    base(info, context) {
                this.InitVars();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ShelfIdColumn {
                get {
                    return this.columnShelfId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn StorageSystemIdColumn {
                get {
                    return this.columnStorageSystemId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DM_ShelfIdColumn {
                get {
                    return this.columnDM_ShelfId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedModelIdentifierColumn {
                get {
                    return this.columnImportedModelIdentifier;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedLocationColumn {
                get {
                    return this.columnImportedLocation;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedModuleIdentifierColumn {
                get {
                    return this.columnImportedModuleIdentifier;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedSerialNumberColumn {
                get {
                    return this.columnImportedSerialNumber;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedFirmwareVersionColumn {
                get {
                    return this.columnImportedFirmwareVersion;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DriveSlotCountColumn {
                get {
                    return this.columnDriveSlotCount;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfRow this[int index] {
                get {
                    return ((ShelfRow)(this.Rows[index]));
                }
            }
            
            public event ShelfRowChangeEventHandler ShelfRowChanging;
            
            public event ShelfRowChangeEventHandler ShelfRowChanged;
            
            public event ShelfRowChangeEventHandler ShelfRowDeleting;
            
            public event ShelfRowChangeEventHandler ShelfRowDeleted;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddShelfRow(ShelfRow row) {
                this.Rows.Add(row);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfRow AddShelfRow(StorageSystemRow parentStorageSystemRowByFK_StorageSystem_Shelf, int DM_ShelfId, string ImportedModelIdentifier, string ImportedLocation, string ImportedModuleIdentifier, string ImportedSerialNumber, string ImportedFirmwareVersion, int DriveSlotCount) {
                ShelfRow rowShelfRow = ((ShelfRow)(this.NewRow()));
                object[] columnValuesArray = new object[] {
                        null,
                        null,
                        DM_ShelfId,
                        ImportedModelIdentifier,
                        ImportedLocation,
                        ImportedModuleIdentifier,
                        ImportedSerialNumber,
                        ImportedFirmwareVersion,
                        DriveSlotCount};
                if ((parentStorageSystemRowByFK_StorageSystem_Shelf != null)) {
                    columnValuesArray[1] = parentStorageSystemRowByFK_StorageSystem_Shelf[0];
                }
                rowShelfRow.ItemArray = columnValuesArray;
                this.Rows.Add(rowShelfRow);
                return rowShelfRow;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfRow FindByShelfId(int ShelfId) {
                return ((ShelfRow)(this.Rows.Find(new object[] {
                            ShelfId})));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                ShelfDataTable cln = ((ShelfDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new ShelfDataTable();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnShelfId = base.Columns["ShelfId"];
                this.columnStorageSystemId = base.Columns["StorageSystemId"];
                this.columnDM_ShelfId = base.Columns["DM_ShelfId"];
                this.columnImportedModelIdentifier = base.Columns["ImportedModelIdentifier"];
                this.columnImportedLocation = base.Columns["ImportedLocation"];
                this.columnImportedModuleIdentifier = base.Columns["ImportedModuleIdentifier"];
                this.columnImportedSerialNumber = base.Columns["ImportedSerialNumber"];
                this.columnImportedFirmwareVersion = base.Columns["ImportedFirmwareVersion"];
                this.columnDriveSlotCount = base.Columns["DriveSlotCount"];
            }
        }
    }
}

#pragma warning restore 1591
