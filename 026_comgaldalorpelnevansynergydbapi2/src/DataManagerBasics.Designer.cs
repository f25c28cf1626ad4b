namespace com.galdalor.pelnevan.synergy.dbapi20 {
    using System;
    
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    [global::System.Serializable()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.ComponentModel.ToolboxItem(true)]
    [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema")]
    [global::System.Xml.Serialization.XmlRootAttribute("DataManagerBasics")]
    [global::System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
    public partial class DataManagerBasics : global::System.Data.DataSet {
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class DriveDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            
            private global::System.Data.DataColumn columnDriveId;
            
            private global::System.Data.DataColumn columnVendorId;
            
            private global::System.Data.DataColumn columnPartNumber;
            
            private global::System.Data.DataColumn columnPartDescription;
            
            private global::System.Data.DataColumn columnManufacturerId;
            
            private global::System.Data.DataColumn columnDataCapacity_MiB;
            
            private global::System.Data.DataColumn columnMarketingCapacity_GB;
            
            private global::System.Data.DataColumn columnRightSizedCapacity_KiB;
            
            private global::System.Data.DataColumn columnHighPhysCapacity_KiB;
            
            private global::System.Data.DataColumn columnDriveSpeed;
            
            private global::System.Data.DataColumn columnEOA;
            
            private global::System.Data.DataColumn columnEOL;
            
            private global::System.Data.DataColumn columnEOS;
            
            private global::System.Data.DataColumn columnSDS_DriveName;
            
            private global::System.Data.DataColumn columnSDS_ONTAPSize_GB;
            
            private global::System.Data.DataColumn columnSDS_ActualSize_MiB;
            
            private global::System.Data.DataColumn columnSDS_Ordering;
            
            private global::System.Data.DataColumn columnSDS_VisioString;
            
            private global::System.Data.DataColumn columnSDS_IsEnabled;

            private global::System.Data.DataColumn columnDriveType;

            private DriveRowChangeEventHandler driveRowChanging;

            private DriveRowChangeEventHandler driveRowChanged;

            private DriveRowChangeEventHandler driveRowDeleting;

            private DriveRowChangeEventHandler driveRowDeleted;

            /// <summary>
            ///Perform a lookup by drive model.
            ///</summary>
            public DriveRow FindByPartNumber(string partNumber)
            {
                string filterExpr = string.Format("PartNumber = '{0}'", (partNumber ?? string.Empty).Replace("'", "''"));
                global::System.Data.DataRow[] rows = this.Select(filterExpr);
                if (rows.Length == 0)
                    throw new DatabaseException("Drive not found", new global::System.Collections.Generic.KeyNotFoundException(partNumber));
                if (rows.Length > 1)
                    throw new DatabaseException("Ambiguous drive model: {0}", partNumber);
                return rows[0] as DriveRow;
            }


            [global::System.Diagnostics.DebuggerNonUserCode()]
            public DriveDataTable() {
                this.TableName = "Drive";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            internal DriveDataTable(global::System.Data.DataTable table) {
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
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            protected DriveDataTable(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
                    base(info, context) {
                this.InitVars();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn DriveIdColumn {
                get {
                    return this.columnDriveId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn VendorIdColumn {
                get {
                    return this.columnVendorId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn PartNumberColumn {
                get {
                    return this.columnPartNumber;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn PartDescriptionColumn {
                get {
                    return this.columnPartDescription;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn ManufacturerIdColumn {
                get {
                    return this.columnManufacturerId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn DataCapacity_MiBColumn {
                get {
                    return this.columnDataCapacity_MiB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn MarketingCapacity_GBColumn {
                get {
                    return this.columnMarketingCapacity_GB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn RightSizedCapacity_KiBColumn {
                get {
                    return this.columnRightSizedCapacity_KiB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn HighPhysCapacity_KiBColumn {
                get {
                    return this.columnHighPhysCapacity_KiB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn DriveSpeedColumn {
                get {
                    return this.columnDriveSpeed;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn EOAColumn {
                get {
                    return this.columnEOA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn EOLColumn {
                get {
                    return this.columnEOL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn EOSColumn {
                get {
                    return this.columnEOS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn SDS_DriveNameColumn {
                get {
                    return this.columnSDS_DriveName;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn SDS_ONTAPSize_GBColumn {
                get {
                    return this.columnSDS_ONTAPSize_GB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn SDS_ActualSize_MiBColumn {
                get {
                    return this.columnSDS_ActualSize_MiB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn SDS_OrderingColumn {
                get {
                    return this.columnSDS_Ordering;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn SDS_VisioStringColumn {
                get {
                    return this.columnSDS_VisioString;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn SDS_IsEnabledColumn {
                get {
                    return this.columnSDS_IsEnabled;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.Data.DataColumn DriveTypeColumn {
                get {
                    return this.columnDriveType;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public DriveRow this[int index] {
                get {
                    return ((DriveRow)(this.Rows[index]));
                }
            }
            
            public event DriveRowChangeEventHandler DriveRowChanging {
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                add {
                    this.driveRowChanging = (DriveRowChangeEventHandler)global::System.Delegate.Combine(this.driveRowChanging, value);
                }
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                remove {
                    this.driveRowChanging = (DriveRowChangeEventHandler)global::System.Delegate.Remove(this.driveRowChanging, value);
                }
            }
            
            public event DriveRowChangeEventHandler DriveRowChanged {
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                add {
                    this.driveRowChanged = (DriveRowChangeEventHandler)global::System.Delegate.Combine(this.driveRowChanged, value);
                }
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                remove {
                    this.driveRowChanged = (DriveRowChangeEventHandler)global::System.Delegate.Remove(this.driveRowChanged, value);
                }
            }
            
            public event DriveRowChangeEventHandler DriveRowDeleting {
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                add {
                    this.driveRowDeleting = (DriveRowChangeEventHandler)global::System.Delegate.Combine(this.driveRowDeleting, value);
                }
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                remove {
                    this.driveRowDeleting = (DriveRowChangeEventHandler)global::System.Delegate.Remove(this.driveRowDeleting, value);
                }
            }
            
            public event DriveRowChangeEventHandler DriveRowDeleted {
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                add {
                    this.driveRowDeleted = (DriveRowChangeEventHandler)global::System.Delegate.Combine(this.driveRowDeleted, value);
                }
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                remove {
                    this.driveRowDeleted = (DriveRowChangeEventHandler)global::System.Delegate.Remove(this.driveRowDeleted, value);
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void AddDriveRow(DriveRow row) {
                this.Rows.Add(row);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public DriveRow AddDriveRow(int DriveId, VendorRow parentVendorRowByFK_drive_Vendor, string PartNumber, string PartDescription, int ManufacturerId, decimal DataCapacity_MiB, decimal MarketingCapacity_GB, decimal RightSizedCapacity_KiB, decimal HighPhysCapacity_KiB, decimal DriveSpeed, System.DateTime EOA, System.DateTime EOL, System.DateTime EOS, string SDS_DriveName, decimal SDS_ONTAPSize_GB, decimal SDS_ActualSize_MiB, int SDS_Ordering, string SDS_VisioString, string SDS_IsEnabled, string DriveType) {
                DriveRow rowDriveRow = ((DriveRow)(this.NewRow()));
                object[] columnValuesArray = new object[] {
                        DriveId,
                        null,
                        PartNumber,
                        PartDescription,
                        ManufacturerId,
                        DataCapacity_MiB,
                        MarketingCapacity_GB,
                        RightSizedCapacity_KiB,
                        HighPhysCapacity_KiB,
                        DriveSpeed,
                        EOA,
                        EOL,
                        EOS,
                        SDS_DriveName,
                        SDS_ONTAPSize_GB,
                        SDS_ActualSize_MiB,
                        SDS_Ordering,
                        SDS_VisioString,
                        SDS_IsEnabled,
                        DriveType};
                if ((parentVendorRowByFK_drive_Vendor != null)) {
                    columnValuesArray[1] = parentVendorRowByFK_drive_Vendor[0];
                }
                rowDriveRow.ItemArray = columnValuesArray;
                this.Rows.Add(rowDriveRow);
                return rowDriveRow;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public DriveRow FindByDriveId(int DriveId) {
                return ((DriveRow)(this.Rows.Find(new object[] {
                            DriveId})));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public override global::System.Data.DataTable Clone() {
                DriveDataTable cln = ((DriveDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new DriveDataTable();
            }
        }


        [global::System.Diagnostics.DebuggerNonUserCode()]
        private void InitClass() {
            this.DataSetName = "DataManagerBasics";
            this.Prefix = "";
            this.Namespace = "http://tempuri.org/DataManagerBasics.xsd";
            this.EnforceConstraints = true;
            this.SchemaSerializationMode = global::System.Data.SchemaSerializationMode.IncludeSchema;
            this.tableVendor = new VendorDataTable();
            base.Tables.Add(this.tableVendor);
            this.tableOperatingSystemRelease = new OperatingSystemReleaseDataTable();
            base.Tables.Add(this.tableOperatingSystemRelease);
            this.tableOperatingSystemFamily = new OperatingSystemFamilyDataTable();
            base.Tables.Add(this.tableOperatingSystemFamily);
            this.tablePlatformGroup = new PlatformGroupDataTable();
            base.Tables.Add(this.tablePlatformGroup);
            this.tablePlatformFamily = new PlatformFamilyDataTable();
            base.Tables.Add(this.tablePlatformFamily);
            this.tablePlatformModel = new PlatformModelDataTable();
            base.Tables.Add(this.tablePlatformModel);
            this.tableBoundPlatformOS = new BoundPlatformOSDataTable();
            base.Tables.Add(this.tableBoundPlatformOS);
            this.tableBoundPlatformOSShelf = new BoundPlatformOSShelfDataTable();
            base.Tables.Add(this.tableBoundPlatformOSShelf);
            this.tableBoundPlatformOSDrive = new BoundPlatformOSDriveDataTable();
            base.Tables.Add(this.tableBoundPlatformOSDrive);
            this.tableDrive = new DriveDataTable();
            base.Tables.Add(this.tableDrive);
            this.tableShelf = new ShelfDataTable();
            base.Tables.Add(this.tableShelf);
            this.tableEmbeddedPlatformShelfDetail = new EmbeddedPlatformShelfDetailDataTable();
            base.Tables.Add(this.tableEmbeddedPlatformShelfDetail);
            this.tableBoundShelfDrive = new BoundShelfDriveDataTable();
            base.Tables.Add(this.tableBoundShelfDrive);
            this.tableSwitch = new SwitchDataTable();
            base.Tables.Add(this.tableSwitch);
            this.tableSDSCardModel = new SDSCardModelDataTable();
            base.Tables.Add(this.tableSDSCardModel);
            this.tableSwitchModule = new SwitchModuleDataTable();
            base.Tables.Add(this.tableSwitchModule);
            this.relationVendor_OperatingSystemFamily = new global::System.Data.DataRelation("Vendor_OperatingSystemFamily", new global::System.Data.DataColumn[] {
                        this.tableVendor.VendorIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableOperatingSystemFamily.VendorIdColumn}, false);
            this.Relations.Add(this.relationVendor_OperatingSystemFamily);
            this.relationOperatingSystemFamily_OperatingSystemRelease = new global::System.Data.DataRelation("OperatingSystemFamily_OperatingSystemRelease", new global::System.Data.DataColumn[] {
                        this.tableOperatingSystemFamily.FamilyIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableOperatingSystemRelease.FamilyIdColumn}, false);
            this.Relations.Add(this.relationOperatingSystemFamily_OperatingSystemRelease);
            this.relationVendor_PlatformGroup = new global::System.Data.DataRelation("Vendor_PlatformGroup", new global::System.Data.DataColumn[] {
                        this.tableVendor.VendorIdColumn}, new global::System.Data.DataColumn[] {
                        this.tablePlatformGroup.VendorIdColumn}, false);
            this.Relations.Add(this.relationVendor_PlatformGroup);
            this.relationPlatformGroup_PlatformFamily = new global::System.Data.DataRelation("PlatformGroup_PlatformFamily", new global::System.Data.DataColumn[] {
                        this.tablePlatformGroup.PlatformGroupIdColumn}, new global::System.Data.DataColumn[] {
                        this.tablePlatformFamily.PlatformGroupIdColumn}, false);
            this.Relations.Add(this.relationPlatformGroup_PlatformFamily);
            this.relationPlatformFamily_Platform = new global::System.Data.DataRelation("PlatformFamily_Platform", new global::System.Data.DataColumn[] {
                        this.tablePlatformFamily.PlatformFamilyIdColumn}, new global::System.Data.DataColumn[] {
                        this.tablePlatformModel.PlatformFamilyIdColumn}, false);
            this.Relations.Add(this.relationPlatformFamily_Platform);
            this.relationFK_BoundPlatformOS_OS = new global::System.Data.DataRelation("FK_BoundPlatformOS_OS", new global::System.Data.DataColumn[] {
                        this.tableOperatingSystemRelease.OSIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableBoundPlatformOS.OSIdColumn}, false);
            this.Relations.Add(this.relationFK_BoundPlatformOS_OS);
            this.relationPlatformModel_BoundPlatformOS = new global::System.Data.DataRelation("PlatformModel_BoundPlatformOS", new global::System.Data.DataColumn[] {
                        this.tablePlatformModel.PlatformModelIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableBoundPlatformOS.PlatformModelIdColumn}, false);
            this.Relations.Add(this.relationPlatformModel_BoundPlatformOS);
            this.relationFK_BoundPlatformShelfLimit_BoundPlatform = new global::System.Data.DataRelation("FK_BoundPlatformShelfLimit_BoundPlatform", new global::System.Data.DataColumn[] {
                        this.tableBoundPlatformOS.BoundPlatformOSIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableBoundPlatformOSShelf.BoundPlatformOSIdColumn}, false);
            this.Relations.Add(this.relationFK_BoundPlatformShelfLimit_BoundPlatform);
            this.relationFK_BoundPlatformDriveLimit_BoundPlatform = new global::System.Data.DataRelation("FK_BoundPlatformDriveLimit_BoundPlatform", new global::System.Data.DataColumn[] {
                        this.tableBoundPlatformOS.BoundPlatformOSIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableBoundPlatformOSDrive.BoundPlatformOSIdColumn}, false);
            this.Relations.Add(this.relationFK_BoundPlatformDriveLimit_BoundPlatform);
            this.relationFK_BoundPlatformDriveLimit_Drive = new global::System.Data.DataRelation("FK_BoundPlatformDriveLimit_Drive", new global::System.Data.DataColumn[] {
                        this.tableDrive.DriveIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableBoundPlatformOSDrive.DriveIdColumn}, false);
            this.Relations.Add(this.relationFK_BoundPlatformDriveLimit_Drive);
            this.relationFK_drive_Vendor = new global::System.Data.DataRelation("FK_drive_Vendor", new global::System.Data.DataColumn[] {
                        this.tableVendor.VendorIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableDrive.VendorIdColumn}, false);
            this.Relations.Add(this.relationFK_drive_Vendor);
            this.relationFK_BoundPlatformShelfLimit_Shelf = new global::System.Data.DataRelation("FK_BoundPlatformShelfLimit_Shelf", new global::System.Data.DataColumn[] {
                        this.tableShelf.ShelfIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableBoundPlatformOSShelf.ShelfIdColumn}, false);
            this.Relations.Add(this.relationFK_BoundPlatformShelfLimit_Shelf);
            this.relationFK_Shelf_Vendor = new global::System.Data.DataRelation("FK_Shelf_Vendor", new global::System.Data.DataColumn[] {
                        this.tableVendor.VendorIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableShelf.VendorIdColumn}, false);
            this.Relations.Add(this.relationFK_Shelf_Vendor);
            this.relationFK_BoundEmbeddedPlatform_Shelfs = new global::System.Data.DataRelation("FK_BoundEmbeddedPlatform_Shelfs", new global::System.Data.DataColumn[] {
                        this.tableShelf.ShelfIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableEmbeddedPlatformShelfDetail.ShelfIdColumn}, false);
            this.Relations.Add(this.relationFK_BoundEmbeddedPlatform_Shelfs);
            this.relationPlatformModel_EmbeddedPlatformShelfDetail = new global::System.Data.DataRelation("PlatformModel_EmbeddedPlatformShelfDetail", new global::System.Data.DataColumn[] {
                        this.tablePlatformModel.PlatformModelIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableEmbeddedPlatformShelfDetail.PlatformModelIdColumn}, false);
            this.Relations.Add(this.relationPlatformModel_EmbeddedPlatformShelfDetail);
            this.relationFK_BoundShelf_Shelf = new global::System.Data.DataRelation("FK_BoundShelf_Shelf", new global::System.Data.DataColumn[] {
                        this.tableShelf.ShelfIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableBoundShelfDrive.ShelfIdColumn}, false);
            this.Relations.Add(this.relationFK_BoundShelf_Shelf);
            this.relationFK_Switch_Vendor = new global::System.Data.DataRelation("FK_Switch_Vendor", new global::System.Data.DataColumn[] {
                        this.tableVendor.VendorIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableSwitch.VendorIdColumn}, false);
            this.Relations.Add(this.relationFK_Switch_Vendor);
            this.relationFK_Shelf_Manufacturer = new global::System.Data.DataRelation("FK_Shelf_Manufacturer", new global::System.Data.DataColumn[] {
                        this.tableSwitchModule.ManufacturerIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableShelf.ManufacturerIdColumn}, false);
            this.Relations.Add(this.relationFK_Shelf_Manufacturer);
            this.relationFK_Shelf_Manufacturer1 = new global::System.Data.DataRelation("FK_Shelf_Manufacturer1", new global::System.Data.DataColumn[] {
                        this.tableSwitch.ManufacturerIdColumn}, new global::System.Data.DataColumn[] {
                        this.tableShelf.ManufacturerIdColumn}, false);
            this.Relations.Add(this.relationFK_Shelf_Manufacturer1);
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeVendor() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeOperatingSystemRelease() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeOperatingSystemFamily() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializePlatformGroup() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializePlatformFamily() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializePlatformModel() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeBoundPlatformOS() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeBoundPlatformOSShelf() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeBoundPlatformOSDrive() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeDrive() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeShelf() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeEmbeddedPlatformShelfDetail() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeBoundShelfDrive() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeSwitch() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeSDSCardModel() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private bool ShouldSerializeSwitchModule() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private void SchemaChanged(object sender, global::System.ComponentModel.CollectionChangeEventArgs e) {
            if ((e.Action == global::System.ComponentModel.CollectionChangeAction.Remove)) {
                this.InitVars();
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCode()]
        public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedDataSetSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
            DataManagerBasics ds = new DataManagerBasics();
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
    }
}

#pragma warning restore 1591
