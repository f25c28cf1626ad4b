namespace com.galdalor.pelnevan.synergy.dbapi20 {
    using System;
    
    
    public partial class DataManagerBasics : global::System.Data.DataSet {
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class ShelfDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            
            private global::System.Data.DataColumn columnShelfId;
            
            private global::System.Data.DataColumn columnVendorId;
            
            private global::System.Data.DataColumn columnPartNumber;
            
            private global::System.Data.DataColumn columnPartDescription;
            
            private global::System.Data.DataColumn columnShelfTypeId;
            
            private global::System.Data.DataColumn columnEOL;
            
            private global::System.Data.DataColumn columnEOA;
            
            private global::System.Data.DataColumn columnEOS;
            
            private global::System.Data.DataColumn columnManufacturerId;
            
            private global::System.Data.DataColumn columnDriveSlotCount;
            
            private global::System.Data.DataColumn columnShelfName;
            
            private global::System.Data.DataColumn columnBackPlaneMinSpeedGbps;
            
            private global::System.Data.DataColumn columnBackPlaneMaxSpeedGbps;

            /// <summary>
            ///Gets the row with the specified shelf name.
            ///</summary>
            public ShelfRow FindByShelfName(string shelfName)
            {
                String filter = String.Format("ShelfName = '{0}'", (shelfName ?? String.Empty).Replace("'", "''"));
                System.Data.DataRow[] rows = Select(filter);
                if (rows.Length == 0)
                {
                    throw new DatabaseException("Shelf not found", new System.Collections.Generic.KeyNotFoundException(shelfName));
                }
                else if (rows.Length > 1)
                {
                    throw new DatabaseException(
                        "Ambiguous shelf name: {0}",
                        shelfName);
                }
                
                return rows[0] as ShelfRow;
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
            public global::System.Data.DataColumn VendorIdColumn {
                get {
                    return this.columnVendorId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PartNumberColumn {
                get {
                    return this.columnPartNumber;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PartDescriptionColumn {
                get {
                    return this.columnPartDescription;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ShelfTypeIdColumn {
                get {
                    return this.columnShelfTypeId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EOLColumn {
                get {
                    return this.columnEOL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EOAColumn {
                get {
                    return this.columnEOA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EOSColumn {
                get {
                    return this.columnEOS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ManufacturerIdColumn {
                get {
                    return this.columnManufacturerId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DriveSlotCountColumn {
                get {
                    return this.columnDriveSlotCount;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ShelfNameColumn {
                get {
                    return this.columnShelfName;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BackPlaneMinSpeedGbpsColumn {
                get {
                    return this.columnBackPlaneMinSpeedGbps;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BackPlaneMaxSpeedGbpsColumn {
                get {
                    return this.columnBackPlaneMaxSpeedGbps;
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
            public ShelfRow AddShelfRow(int ShelfId, VendorRow parentVendorRowByFK_Shelf_Vendor, string PartNumber, string PartDescription, int ShelfTypeId, System.DateTime EOL, System.DateTime EOA, System.DateTime EOS, SwitchModuleRow parentSwitchModuleRowByFK_Shelf_Manufacturer, int DriveSlotCount, string ShelfName, int BackPlaneMinSpeedGbps, int BackPlaneMaxSpeedGbps) {
                ShelfRow rowShelfRow = ((ShelfRow)(this.NewRow()));
                object[] columnValuesArray = new object[] {
                        ShelfId,
                        null,
                        PartNumber,
                        PartDescription,
                        ShelfTypeId,
                        EOL,
                        EOA,
                        EOS,
                        null,
                        DriveSlotCount,
                        ShelfName,
                        BackPlaneMinSpeedGbps,
                        BackPlaneMaxSpeedGbps};
                if ((parentVendorRowByFK_Shelf_Vendor != null)) {
                    columnValuesArray[1] = parentVendorRowByFK_Shelf_Vendor[0];
                }
                if ((parentSwitchModuleRowByFK_Shelf_Manufacturer != null)) {
                    columnValuesArray[8] = parentSwitchModuleRowByFK_Shelf_Manufacturer[5];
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
                this.columnVendorId = base.Columns["VendorId"];
                this.columnPartNumber = base.Columns["PartNumber"];
                this.columnPartDescription = base.Columns["PartDescription"];
                this.columnShelfTypeId = base.Columns["ShelfTypeId"];
                this.columnEOL = base.Columns["EOL"];
                this.columnEOA = base.Columns["EOA"];
                this.columnEOS = base.Columns["EOS"];
                this.columnManufacturerId = base.Columns["ManufacturerId"];
                this.columnDriveSlotCount = base.Columns["DriveSlotCount"];
                this.columnShelfName = base.Columns["ShelfName"];
                this.columnBackPlaneMinSpeedGbps = base.Columns["BackPlaneMinSpeedGbps"];
                this.columnBackPlaneMaxSpeedGbps = base.Columns["BackPlaneMaxSpeedGbps"];
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnShelfId = new global::System.Data.DataColumn("ShelfId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnShelfId);
                this.columnVendorId = new global::System.Data.DataColumn("VendorId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVendorId);
                this.columnPartNumber = new global::System.Data.DataColumn("PartNumber", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPartNumber);
                this.columnPartDescription = new global::System.Data.DataColumn("PartDescription", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPartDescription);
                this.columnShelfTypeId = new global::System.Data.DataColumn("ShelfTypeId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnShelfTypeId);
                this.columnEOL = new global::System.Data.DataColumn("EOL", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEOL);
                this.columnEOA = new global::System.Data.DataColumn("EOA", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEOA);
                this.columnEOS = new global::System.Data.DataColumn("EOS", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEOS);
                this.columnManufacturerId = new global::System.Data.DataColumn("ManufacturerId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnManufacturerId);
                this.columnDriveSlotCount = new global::System.Data.DataColumn("DriveSlotCount", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDriveSlotCount);
                this.columnShelfName = new global::System.Data.DataColumn("ShelfName", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnShelfName);
                this.columnBackPlaneMinSpeedGbps = new global::System.Data.DataColumn("BackPlaneMinSpeedGbps", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBackPlaneMinSpeedGbps);
                this.columnBackPlaneMaxSpeedGbps = new global::System.Data.DataColumn("BackPlaneMaxSpeedGbps", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBackPlaneMaxSpeedGbps);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("Constraint1", new global::System.Data.DataColumn[] {
                                this.columnShelfId}, true));
                this.columnShelfId.AllowDBNull = false;
                this.columnShelfId.Unique = true;
                this.columnVendorId.AllowDBNull = false;
                this.columnPartNumber.MaxLength = 50;
                this.columnPartDescription.MaxLength = 100;
                this.columnShelfTypeId.AllowDBNull = false;
                this.columnDriveSlotCount.AllowDBNull = false;
                this.columnShelfName.AllowDBNull = false;
                this.columnShelfName.MaxLength = 50;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfRow NewShelfRow() {
                return ((ShelfRow)(this.NewRow()));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new ShelfRow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(ShelfRow);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.ShelfRowChanged != null)) {
                    this.ShelfRowChanged(this, new ShelfRowChangeEvent(((ShelfRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.ShelfRowChanging != null)) {
                    this.ShelfRowChanging(this, new ShelfRowChangeEvent(((ShelfRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.ShelfRowDeleted != null)) {
                    this.ShelfRowDeleted(this, new ShelfRowChangeEvent(((ShelfRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.ShelfRowDeleting != null)) {
                    this.ShelfRowDeleting(this, new ShelfRowChangeEvent(((ShelfRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveShelfRow(ShelfRow row) {
                this.Rows.Remove(row);
            }
        }
        
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        public partial class DriveDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnDriveId = base.Columns["DriveId"];
                this.columnVendorId = base.Columns["VendorId"];
                this.columnPartNumber = base.Columns["PartNumber"];
                this.columnPartDescription = base.Columns["PartDescription"];
                this.columnManufacturerId = base.Columns["ManufacturerId"];
                this.columnDataCapacity_MiB = base.Columns["DataCapacity_MiB"];
                this.columnMarketingCapacity_GB = base.Columns["MarketingCapacity_GB"];
                this.columnRightSizedCapacity_KiB = base.Columns["RightSizedCapacity_KiB"];
                this.columnHighPhysCapacity_KiB = base.Columns["HighPhysCapacity_KiB"];
                this.columnDriveSpeed = base.Columns["DriveSpeed"];
                this.columnEOA = base.Columns["EOA"];
                this.columnEOL = base.Columns["EOL"];
                this.columnEOS = base.Columns["EOS"];
                this.columnSDS_DriveName = base.Columns["SDS_DriveName"];
                this.columnSDS_ONTAPSize_GB = base.Columns["SDS_ONTAPSize_GB"];
                this.columnSDS_ActualSize_MiB = base.Columns["SDS_ActualSize_MiB"];
                this.columnSDS_Ordering = base.Columns["SDS_Ordering"];
                this.columnSDS_VisioString = base.Columns["SDS_VisioString"];
                this.columnSDS_IsEnabled = base.Columns["SDS_IsEnabled"];
                this.columnDriveType = base.Columns["DriveType"];
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnDriveId = new global::System.Data.DataColumn("DriveId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDriveId);
                this.columnVendorId = new global::System.Data.DataColumn("VendorId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVendorId);
                this.columnPartNumber = new global::System.Data.DataColumn("PartNumber", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPartNumber);
                this.columnPartDescription = new global::System.Data.DataColumn("PartDescription", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPartDescription);
                this.columnManufacturerId = new global::System.Data.DataColumn("ManufacturerId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnManufacturerId);
                this.columnDataCapacity_MiB = new global::System.Data.DataColumn("DataCapacity_MiB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDataCapacity_MiB);
                this.columnMarketingCapacity_GB = new global::System.Data.DataColumn("MarketingCapacity_GB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMarketingCapacity_GB);
                this.columnRightSizedCapacity_KiB = new global::System.Data.DataColumn("RightSizedCapacity_KiB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRightSizedCapacity_KiB);
                this.columnHighPhysCapacity_KiB = new global::System.Data.DataColumn("HighPhysCapacity_KiB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnHighPhysCapacity_KiB);
                this.columnDriveSpeed = new global::System.Data.DataColumn("DriveSpeed", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDriveSpeed);
                this.columnEOA = new global::System.Data.DataColumn("EOA", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEOA);
                this.columnEOL = new global::System.Data.DataColumn("EOL", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEOL);
                this.columnEOS = new global::System.Data.DataColumn("EOS", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEOS);
                this.columnSDS_DriveName = new global::System.Data.DataColumn("SDS_DriveName", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDS_DriveName);
                this.columnSDS_ONTAPSize_GB = new global::System.Data.DataColumn("SDS_ONTAPSize_GB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDS_ONTAPSize_GB);
                this.columnSDS_ActualSize_MiB = new global::System.Data.DataColumn("SDS_ActualSize_MiB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDS_ActualSize_MiB);
                this.columnSDS_Ordering = new global::System.Data.DataColumn("SDS_Ordering", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDS_Ordering);
                this.columnSDS_VisioString = new global::System.Data.DataColumn("SDS_VisioString", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDS_VisioString);
                this.columnSDS_IsEnabled = new global::System.Data.DataColumn("SDS_IsEnabled", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDS_IsEnabled);
                this.columnDriveType = new global::System.Data.DataColumn("DriveType", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDriveType);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("Constraint1", new global::System.Data.DataColumn[] {
                                this.columnDriveId}, true));
                this.columnDriveId.AllowDBNull = false;
                this.columnDriveId.Unique = true;
                this.columnVendorId.AllowDBNull = false;
                this.columnPartNumber.AllowDBNull = false;
                this.columnPartNumber.MaxLength = 50;
                this.columnPartDescription.MaxLength = 100;
                this.columnDataCapacity_MiB.AllowDBNull = false;
                this.columnMarketingCapacity_GB.AllowDBNull = false;
                this.columnRightSizedCapacity_KiB.AllowDBNull = false;
                this.columnDriveSpeed.AllowDBNull = false;
                this.columnSDS_DriveName.MaxLength = 50;
                this.columnSDS_VisioString.MaxLength = 50;
                this.columnSDS_IsEnabled.MaxLength = 3;
                this.columnDriveType.MaxLength = 20;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DriveRow NewDriveRow() {
                return ((DriveRow)(this.NewRow()));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new DriveRow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(DriveRow);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.driveRowChanged != null)) {
                    this.driveRowChanged(this, new DriveRowChangeEvent(((DriveRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.driveRowChanging != null)) {
                    this.driveRowChanging(this, new DriveRowChangeEvent(((DriveRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.driveRowDeleted != null)) {
                    this.driveRowDeleted(this, new DriveRowChangeEvent(((DriveRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.driveRowDeleting != null)) {
                    this.driveRowDeleting(this, new DriveRowChangeEvent(((DriveRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveDriveRow(DriveRow row) {
                this.Rows.Remove(row);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedTableSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
                global::System.Xml.Schema.XmlSchemaComplexType tableType = new global::System.Xml.Schema.XmlSchemaComplexType();
                global::System.Xml.Schema.XmlSchemaSequence itemSequence = new global::System.Xml.Schema.XmlSchemaSequence();
                DataManagerBasics dataSet = new DataManagerBasics();
                global::System.Xml.Schema.XmlSchemaAny schemaAny = new global::System.Xml.Schema.XmlSchemaAny();
                schemaAny.Namespace = "http://www.w3.org/2001/XMLSchema";
                schemaAny.MinOccurs = new decimal(0);
                schemaAny.MaxOccurs = decimal.MaxValue;
                schemaAny.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                itemSequence.Items.Add(schemaAny);
                global::System.Xml.Schema.XmlSchemaAny diffgramAny = new global::System.Xml.Schema.XmlSchemaAny();
                diffgramAny.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1";
                diffgramAny.MinOccurs = new decimal(1);
                diffgramAny.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                itemSequence.Items.Add(diffgramAny);
                global::System.Xml.Schema.XmlSchemaAttribute namespaceAttribute = new global::System.Xml.Schema.XmlSchemaAttribute();
                namespaceAttribute.Name = "namespace";
                namespaceAttribute.FixedValue = dataSet.Namespace;
                tableType.Attributes.Add(namespaceAttribute);
                global::System.Xml.Schema.XmlSchemaAttribute typeNameAttribute = new global::System.Xml.Schema.XmlSchemaAttribute();
                typeNameAttribute.Name = "tableTypeName";
                typeNameAttribute.FixedValue = "DriveDataTable";
                tableType.Attributes.Add(typeNameAttribute);
                tableType.Particle = itemSequence;
                global::System.Xml.Schema.XmlSchema dataSetSchema = dataSet.GetSchemaSerializable();
                if (xs.Contains(dataSetSchema.TargetNamespace)) {
                    global::System.IO.MemoryStream ownStream = new global::System.IO.MemoryStream();
                    global::System.IO.MemoryStream otherStream = new global::System.IO.MemoryStream();
                    try {
                        global::System.Xml.Schema.XmlSchema knownSchema = null;
                        dataSetSchema.Write(ownStream);
                        global::System.Collections.IEnumerator knownSchemas = xs.Schemas(dataSetSchema.TargetNamespace).GetEnumerator();
                        while (knownSchemas.MoveNext()) {
                            knownSchema = ((global::System.Xml.Schema.XmlSchema)(knownSchemas.Current));
                            otherStream.SetLength(0);
                            knownSchema.Write(otherStream);
                            if ((ownStream.Length == otherStream.Length)) {
                                ownStream.Position = 0;
                                otherStream.Position = 0;
                                while (((ownStream.Position != ownStream.Length) 
                                            && (ownStream.ReadByte() == otherStream.ReadByte()))) {
                                }
                                if ((ownStream.Position == ownStream.Length)) {
                                    return tableType;
                                }
                            }
                        }
                    }
                    finally {
                        if ((ownStream != null)) {
                            ownStream.Close();
                        }
                        if ((otherStream != null)) {
                            otherStream.Close();
                        }
                    }
                }
                xs.Add(dataSetSchema);
                return tableType;
            }
        }
    }
}

#pragma warning restore 1591
