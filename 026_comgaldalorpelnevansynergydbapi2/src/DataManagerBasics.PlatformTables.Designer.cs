namespace com.galdalor.pelnevan.synergy.dbapi20 {
    
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class DataManagerBasics : global::System.Data.DataSet {
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        public partial class PlatformModelDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnPlatformModelId = new global::System.Data.DataColumn("PlatformModelId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPlatformModelId);
                this.columnPlatformFamilyId = new global::System.Data.DataColumn("PlatformFamilyId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPlatformFamilyId);
                this.columnIsClustered = new global::System.Data.DataColumn("IsClustered", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnIsClustered);
                this.columnName = new global::System.Data.DataColumn("Name", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnName);
                this.columnMinRootVolume_GiB = new global::System.Data.DataColumn("MinRootVolume_GiB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMinRootVolume_GiB);
                this.columnEthernetPortCount = new global::System.Data.DataColumn("EthernetPortCount", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEthernetPortCount);
                this.columnFCPortCount = new global::System.Data.DataColumn("FCPortCount", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFCPortCount);
                this.columnPCISlotCount = new global::System.Data.DataColumn("PCISlotCount", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPCISlotCount);
                this.columnSDS_IsEnabled = new global::System.Data.DataColumn("SDS_IsEnabled", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDS_IsEnabled);
                this.columnSDS_SingleEnclosureCluster = new global::System.Data.DataColumn("SDS_SingleEnclosureCluster", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDS_SingleEnclosureCluster);
                this.columnSDS_CanDrawVisio = new global::System.Data.DataColumn("SDS_CanDrawVisio", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDS_CanDrawVisio);
                this.columnRackUnits = new global::System.Data.DataColumn("RackUnits", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRackUnits);
                this.columnEOA = new global::System.Data.DataColumn("EOA", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEOA);
                this.columnEOL = new global::System.Data.DataColumn("EOL", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEOL);
                this.columnEOS = new global::System.Data.DataColumn("EOS", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEOS);
                this.columnWeightLoaded_g = new global::System.Data.DataColumn("WeightLoaded_g", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnWeightLoaded_g);
                this.columnSASPortCount = new global::System.Data.DataColumn("SASPortCount", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSASPortCount);
                this.columnMaxEmbeddedDriveCount = new global::System.Data.DataColumn("MaxEmbeddedDriveCount", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMaxEmbeddedDriveCount);
                this.columnMinEmbeddedDriveCount = new global::System.Data.DataColumn("MinEmbeddedDriveCount", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMinEmbeddedDriveCount);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("Constraint1", new global::System.Data.DataColumn[] {
                                this.columnPlatformModelId}, true));
                this.columnPlatformModelId.AllowDBNull = false;
                this.columnPlatformModelId.Unique = true;
                this.columnPlatformFamilyId.AllowDBNull = false;
                this.columnIsClustered.AllowDBNull = false;
                this.columnIsClustered.MaxLength = 3;
                this.columnName.AllowDBNull = false;
                this.columnName.MaxLength = 50;
                this.columnSDS_IsEnabled.MaxLength = 3;
                this.columnSDS_CanDrawVisio.MaxLength = 3;
            }

            /// <summary>
            ///Creates a new row from an existing row.
            ///</summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformModelRow NewPlatformModelRow() {
                return ((PlatformModelRow)(this.NewRow()));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new PlatformModelRow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(PlatformModelRow);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.PlatformModelRowChanged != null)) {
                    this.PlatformModelRowChanged(this, new PlatformModelRowChangeEvent(((PlatformModelRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.PlatformModelRowChanging != null)) {
                    this.PlatformModelRowChanging(this, new PlatformModelRowChangeEvent(((PlatformModelRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.PlatformModelRowDeleted != null)) {
                    this.PlatformModelRowDeleted(this, new PlatformModelRowChangeEvent(((PlatformModelRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.PlatformModelRowDeleting != null)) {
                    this.PlatformModelRowDeleting(this, new PlatformModelRowChangeEvent(((PlatformModelRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemovePlatformModelRow(PlatformModelRow row) {
                this.Rows.Remove(row);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedTableSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
                global::System.Xml.Schema.XmlSchemaComplexType type = new global::System.Xml.Schema.XmlSchemaComplexType();
                global::System.Xml.Schema.XmlSchemaSequence sequence = new global::System.Xml.Schema.XmlSchemaSequence();
                DataManagerBasics ds = new DataManagerBasics();
                global::System.Xml.Schema.XmlSchemaAny any1 = new global::System.Xml.Schema.XmlSchemaAny();
                any1.Namespace = "http://www.w3.org/2001/XMLSchema";
                any1.MinOccurs = new decimal(0);
                any1.MaxOccurs = decimal.MaxValue;
                any1.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(any1);
                global::System.Xml.Schema.XmlSchemaAny any2 = new global::System.Xml.Schema.XmlSchemaAny();
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1";
                any2.MinOccurs = new decimal(1);
                any2.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(any2);
                global::System.Xml.Schema.XmlSchemaAttribute attribute1 = new global::System.Xml.Schema.XmlSchemaAttribute();
                attribute1.Name = "namespace";
                attribute1.FixedValue = ds.Namespace;
                type.Attributes.Add(attribute1);
                global::System.Xml.Schema.XmlSchemaAttribute attribute2 = new global::System.Xml.Schema.XmlSchemaAttribute();
                attribute2.Name = "tableTypeName";
                attribute2.FixedValue = "PlatformModelDataTable";
                type.Attributes.Add(attribute2);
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
        
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class BoundPlatformOSDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            
            private global::System.Data.DataColumn columnBoundPlatformOSId;
            
            private global::System.Data.DataColumn columnOSId;
            
            private global::System.Data.DataColumn columnPlatformModelId;
            
            private global::System.Data.DataColumn columnMaxRawCapacity_GB;
            
            private global::System.Data.DataColumn columnMaxExtDiskShelves;
            
            private global::System.Data.DataColumn columnMaxBackEndFCLoops;
            
            private global::System.Data.DataColumn columnMaxLuns;
            
            private global::System.Data.DataColumn columnVTL_MaxUseCap_TB;
            
            private global::System.Data.DataColumn columnVTL_MaxUseCapCompressed_TB;
            
            private global::System.Data.DataColumn columnVTL_MaxWriteCap_MByps;
            
            private global::System.Data.DataColumn columnVTL_MaxWriteCapCompressed_MByps;
            
            private global::System.Data.DataColumn columnVTL_MaxReadCap_MByps;
            
            private global::System.Data.DataColumn columnVTL_MaxReadCapCompressed_MByps;
            
            private global::System.Data.DataColumn columnVTL_MaxVirtualTapes;
            
            private global::System.Data.DataColumn columnVTL_MaxVirtualDrives;
            
            private global::System.Data.DataColumn columnVTL_MaxVirtualLibraries;
            
            private global::System.Data.DataColumn columnSDS_MaxAggVolSize_TB;
            
            private global::System.Data.DataColumn columnMaxDriveCount;
            
            private global::System.Data.DataColumn columnVersion;
            
            private global::System.Data.DataColumn columnPlatformModel;
            
            private global::com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.BoundPlatformOSRowChangeEventHandler BoundPlatformOSRowChangingEvent;
            
            private global::com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.BoundPlatformOSRowChangeEventHandler BoundPlatformOSRowChangedEvent;
            
            private global::com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.BoundPlatformOSRowChangeEventHandler BoundPlatformOSRowDeletingEvent;

            private global::com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.BoundPlatformOSRowChangeEventHandler BoundPlatformOSRowDeletedEvent;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSDataTable() {
                this.TableName = "BoundPlatformOS";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal BoundPlatformOSDataTable(global::System.Data.DataTable table) {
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
            protected BoundPlatformOSDataTable(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
                    base(info, context) {
                this.InitVars();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BoundPlatformOSIdColumn {
                get {
                    return this.columnBoundPlatformOSId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn OSIdColumn {
                get {
                    return this.columnOSId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PlatformModelIdColumn {
                get {
                    return this.columnPlatformModelId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MaxRawCapacity_GBColumn {
                get {
                    return this.columnMaxRawCapacity_GB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MaxExtDiskShelvesColumn {
                get {
                    return this.columnMaxExtDiskShelves;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MaxBackEndFCLoopsColumn {
                get {
                    return this.columnMaxBackEndFCLoops;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MaxLunsColumn {
                get {
                    return this.columnMaxLuns;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VTL_MaxUseCap_TBColumn {
                get {
                    return this.columnVTL_MaxUseCap_TB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VTL_MaxUseCapCompressed_TBColumn {
                get {
                    return this.columnVTL_MaxUseCapCompressed_TB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VTL_MaxWriteCap_MBypsColumn {
                get {
                    return this.columnVTL_MaxWriteCap_MByps;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VTL_MaxWriteCapCompressed_MBypsColumn {
                get {
                    return this.columnVTL_MaxWriteCapCompressed_MByps;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VTL_MaxReadCap_MBypsColumn {
                get {
                    return this.columnVTL_MaxReadCap_MByps;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VTL_MaxReadCapCompressed_MBypsColumn {
                get {
                    return this.columnVTL_MaxReadCapCompressed_MByps;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VTL_MaxVirtualTapesColumn {
                get {
                    return this.columnVTL_MaxVirtualTapes;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VTL_MaxVirtualDrivesColumn {
                get {
                    return this.columnVTL_MaxVirtualDrives;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VTL_MaxVirtualLibrariesColumn {
                get {
                    return this.columnVTL_MaxVirtualLibraries;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SDS_MaxAggVolSize_TBColumn {
                get {
                    return this.columnSDS_MaxAggVolSize_TB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MaxDriveCountColumn {
                get {
                    return this.columnMaxDriveCount;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VersionColumn {
                get {
                    return this.columnVersion;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PlatformModelColumn {
                get {
                    return this.columnPlatformModel;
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
            public BoundPlatformOSRow this[int index] {
                get {
                    return ((BoundPlatformOSRow)(this.Rows[index]));
                }
            }
            
            public event BoundPlatformOSRowChangeEventHandler BoundPlatformOSRowChanging {
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                add {
                    this.BoundPlatformOSRowChangingEvent += value;
                }
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                remove {
                    this.BoundPlatformOSRowChangingEvent -= value;
                }
            }
            
            public event BoundPlatformOSRowChangeEventHandler BoundPlatformOSRowChanged {
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                add {
                    this.BoundPlatformOSRowChangedEvent += value;
                }
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                remove {
                    this.BoundPlatformOSRowChangedEvent -= value;
                }
            }
            
            public event BoundPlatformOSRowChangeEventHandler BoundPlatformOSRowDeleting {
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                add {
                    this.BoundPlatformOSRowDeletingEvent += value;
                }
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                remove {
                    this.BoundPlatformOSRowDeletingEvent -= value;
                }
            }
            
            public event BoundPlatformOSRowChangeEventHandler BoundPlatformOSRowDeleted {
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                add {
                    this.BoundPlatformOSRowDeletedEvent += value;
                }
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                remove {
                    this.BoundPlatformOSRowDeletedEvent -= value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddBoundPlatformOSRow(BoundPlatformOSRow row) {
                this.Rows.Add(row);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSRow AddBoundPlatformOSRow(int BoundPlatformOSId, OperatingSystemReleaseRow parentOperatingSystemReleaseRowByFK_BoundPlatformOS_OS, PlatformModelRow parentPlatformModelRowByPlatformModel_BoundPlatformOS, decimal MaxRawCapacity_GB, int MaxExtDiskShelves, int MaxBackEndFCLoops, int MaxLuns, decimal VTL_MaxUseCap_TB, decimal VTL_MaxUseCapCompressed_TB, decimal VTL_MaxWriteCap_MByps, decimal VTL_MaxWriteCapCompressed_MByps, decimal VTL_MaxReadCap_MByps, decimal VTL_MaxReadCapCompressed_MByps, int VTL_MaxVirtualTapes, int VTL_MaxVirtualDrives, int VTL_MaxVirtualLibraries, decimal SDS_MaxAggVolSize_TB, int MaxDriveCount, string Version, string PlatformModel) {
                BoundPlatformOSRow rowBoundPlatformOSRow = ((BoundPlatformOSRow)(this.NewRow()));
                object[] columnValuesArray = new object[] {
                        BoundPlatformOSId,
                        null,
                        null,
                        MaxRawCapacity_GB,
                        MaxExtDiskShelves,
                        MaxBackEndFCLoops,
                        MaxLuns,
                        VTL_MaxUseCap_TB,
                        VTL_MaxUseCapCompressed_TB,
                        VTL_MaxWriteCap_MByps,
                        VTL_MaxWriteCapCompressed_MByps,
                        VTL_MaxReadCap_MByps,
                        VTL_MaxReadCapCompressed_MByps,
                        VTL_MaxVirtualTapes,
                        VTL_MaxVirtualDrives,
                        VTL_MaxVirtualLibraries,
                        SDS_MaxAggVolSize_TB,
                        MaxDriveCount,
                        Version,
                        PlatformModel};
                if ((parentOperatingSystemReleaseRowByFK_BoundPlatformOS_OS != null)) {
                    columnValuesArray[1] = parentOperatingSystemReleaseRowByFK_BoundPlatformOS_OS[2];
                }
                if ((parentPlatformModelRowByPlatformModel_BoundPlatformOS != null)) {
                    columnValuesArray[2] = parentPlatformModelRowByPlatformModel_BoundPlatformOS[0];
                }
                rowBoundPlatformOSRow.ItemArray = columnValuesArray;
                this.Rows.Add(rowBoundPlatformOSRow);
                return rowBoundPlatformOSRow;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSRow FindByBoundPlatformOSId(int BoundPlatformOSId) {
                return ((BoundPlatformOSRow)(this.Rows.Find(new object[] {
                            BoundPlatformOSId})));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                BoundPlatformOSDataTable cln = ((BoundPlatformOSDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new BoundPlatformOSDataTable();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnBoundPlatformOSId = base.Columns["BoundPlatformOSId"];
                this.columnOSId = base.Columns["OSId"];
                this.columnPlatformModelId = base.Columns["PlatformModelId"];
                this.columnMaxRawCapacity_GB = base.Columns["MaxRawCapacity_GB"];
                this.columnMaxExtDiskShelves = base.Columns["MaxExtDiskShelves"];
                this.columnMaxBackEndFCLoops = base.Columns["MaxBackEndFCLoops"];
                this.columnMaxLuns = base.Columns["MaxLuns"];
                this.columnVTL_MaxUseCap_TB = base.Columns["VTL_MaxUseCap_TB"];
                this.columnVTL_MaxUseCapCompressed_TB = base.Columns["VTL_MaxUseCapCompressed_TB"];
                this.columnVTL_MaxWriteCap_MByps = base.Columns["VTL_MaxWriteCap_MByps"];
                this.columnVTL_MaxWriteCapCompressed_MByps = base.Columns["VTL_MaxWriteCapCompressed_MByps"];
                this.columnVTL_MaxReadCap_MByps = base.Columns["VTL_MaxReadCap_MByps"];
                this.columnVTL_MaxReadCapCompressed_MByps = base.Columns["VTL_MaxReadCapCompressed_MByps"];
                this.columnVTL_MaxVirtualTapes = base.Columns["VTL_MaxVirtualTapes"];
                this.columnVTL_MaxVirtualDrives = base.Columns["VTL_MaxVirtualDrives"];
                this.columnVTL_MaxVirtualLibraries = base.Columns["VTL_MaxVirtualLibraries"];
                this.columnSDS_MaxAggVolSize_TB = base.Columns["SDS_MaxAggVolSize_TB"];
                this.columnMaxDriveCount = base.Columns["MaxDriveCount"];
                this.columnVersion = base.Columns["Version"];
                this.columnPlatformModel = base.Columns["PlatformModel"];
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnBoundPlatformOSId = new global::System.Data.DataColumn("BoundPlatformOSId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBoundPlatformOSId);
                this.columnOSId = new global::System.Data.DataColumn("OSId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOSId);
                this.columnPlatformModelId = new global::System.Data.DataColumn("PlatformModelId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPlatformModelId);
                this.columnMaxRawCapacity_GB = new global::System.Data.DataColumn("MaxRawCapacity_GB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMaxRawCapacity_GB);
                this.columnMaxExtDiskShelves = new global::System.Data.DataColumn("MaxExtDiskShelves", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMaxExtDiskShelves);
                this.columnMaxBackEndFCLoops = new global::System.Data.DataColumn("MaxBackEndFCLoops", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMaxBackEndFCLoops);
                this.columnMaxLuns = new global::System.Data.DataColumn("MaxLuns", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMaxLuns);
                this.columnVTL_MaxUseCap_TB = new global::System.Data.DataColumn("VTL_MaxUseCap_TB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVTL_MaxUseCap_TB);
                this.columnVTL_MaxUseCapCompressed_TB = new global::System.Data.DataColumn("VTL_MaxUseCapCompressed_TB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVTL_MaxUseCapCompressed_TB);
                this.columnVTL_MaxWriteCap_MByps = new global::System.Data.DataColumn("VTL_MaxWriteCap_MByps", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVTL_MaxWriteCap_MByps);
                this.columnVTL_MaxWriteCapCompressed_MByps = new global::System.Data.DataColumn("VTL_MaxWriteCapCompressed_MByps", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVTL_MaxWriteCapCompressed_MByps);
                this.columnVTL_MaxReadCap_MByps = new global::System.Data.DataColumn("VTL_MaxReadCap_MByps", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVTL_MaxReadCap_MByps);
                this.columnVTL_MaxReadCapCompressed_MByps = new global::System.Data.DataColumn("VTL_MaxReadCapCompressed_MByps", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVTL_MaxReadCapCompressed_MByps);
                this.columnVTL_MaxVirtualTapes = new global::System.Data.DataColumn("VTL_MaxVirtualTapes", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVTL_MaxVirtualTapes);
                this.columnVTL_MaxVirtualDrives = new global::System.Data.DataColumn("VTL_MaxVirtualDrives", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVTL_MaxVirtualDrives);
                this.columnVTL_MaxVirtualLibraries = new global::System.Data.DataColumn("VTL_MaxVirtualLibraries", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVTL_MaxVirtualLibraries);
                this.columnSDS_MaxAggVolSize_TB = new global::System.Data.DataColumn("SDS_MaxAggVolSize_TB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDS_MaxAggVolSize_TB);
                this.columnMaxDriveCount = new global::System.Data.DataColumn("MaxDriveCount", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMaxDriveCount);
                this.columnVersion = new global::System.Data.DataColumn("Version", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVersion);
                this.columnPlatformModel = new global::System.Data.DataColumn("PlatformModel", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPlatformModel);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("Constraint1", new global::System.Data.DataColumn[] {
                                this.columnBoundPlatformOSId}, true));
                this.columnBoundPlatformOSId.AllowDBNull = false;
                this.columnBoundPlatformOSId.Unique = true;
                this.columnOSId.AllowDBNull = false;
                this.columnPlatformModelId.AllowDBNull = false;
                this.columnVersion.AllowDBNull = false;
                this.columnVersion.MaxLength = 50;
                this.columnPlatformModel.AllowDBNull = false;
                this.columnPlatformModel.MaxLength = 50;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSRow NewBoundPlatformOSRow() {
                return ((BoundPlatformOSRow)(this.NewRow()));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new BoundPlatformOSRow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(BoundPlatformOSRow);
            }
        }
    }
}
