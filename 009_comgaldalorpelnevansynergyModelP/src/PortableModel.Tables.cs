/*
 * Builds the typed tables and row wrappers for PortableModel: storage systems, controllers, disk
 * drives, aggregates, RAID groups, an extract table, shelf modules, qtrees, volumes and LUNs. Each
 * table sets up its columns and a one-column primary key numbered downward from -1. Each table
 * creates only its own row type, finds rows by key and adds or removes rows. It also re-raises the
 * standard DataTable row events as typed events that carry the row and the DataRowAction. The row
 * classes read and write columns through column fields that the owning table fills in InitClass,
 * or in InitVars after a clone, so those fields must be set before any row accessor runs. Rows
 * reach parents and children through relations looked up by name, and return an empty array when a
 * child relation is absent.
 */
namespace com.galdalor.pelnevan.synergy.ModelPortability {

    public partial class PortableModel {

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class StorageSystemDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Each column field is set in InitClass when the table is built, and set again by name
            /// in InitVars after cloning. StorageSystemRow reads these fields for every property
            /// access, so a null field would make the row accessors fail.
            /// </summary>
            private global::System.Data.DataColumn columnStorageSystemId;
            private global::System.Data.DataColumn columnDM_PlatformModelId;
            private global::System.Data.DataColumn columnDM_OSId;
            /// <summary>
            /// Only ImportedModel and ImportedOperatingSystemVersion may hold DBNull with no
            /// default here. That is why StorageSystemRow pairs each of them with an Is...Null test
            /// and a Set...Null helper.
            /// </summary>
            private global::System.Data.DataColumn columnImportedModel;
            private global::System.Data.DataColumn columnImportedOperatingSystemVersion;

            /// <summary>
            /// Builds an empty StorageSystem table and runs InitClass between BeginInit and
            /// EndInit, so the table is marked as initializing while its five columns and key
            /// constraint are added.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public StorageSystemDataTable() {
                this.TableName = "StorageSystem";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Takes settings, not schema, from another table. This constructor adds no columns and
            /// sets no column fields, so InitVars has to run before any typed accessor is used. The
            /// source table must belong to a DataSet, because table.DataSet is dereferenced without
            /// a check.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal StorageSystemDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                // CaseSensitive, Locale and Namespace are copied only when the source differs from
                // its own DataSet. A value the source merely inherits is left to be inherited here
                // as well.
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                // Locales are compared by culture name. Two CultureInfo objects that are both
                // en-US count as equal, so no Locale is set on this table.
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                // Prefix and MinimumCapacity are copied whether or not they match the DataSet,
                // unlike the three settings above.
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }

            /// <summary>
            /// Returns the column object so callers can index rows, write filters or build
            /// relations without repeating the string "StorageSystemId". It returns whatever
            /// InitClass or InitVars last stored.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn StorageSystemIdColumn {
                get {
                    return this.columnStorageSystemId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DM_PlatformModelIdColumn {
                get {
                    return this.columnDM_PlatformModelId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DM_OSIdColumn {
                get {
                    return this.columnDM_OSId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedModelColumn {
                get {
                    return this.columnImportedModel;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedOperatingSystemVersionColumn {
                get {
                    return this.columnImportedOperatingSystemVersion;
                }
            }

            /// <summary>
            /// Reports Rows.Count, which includes rows marked Deleted until changes are accepted.
            /// Browsable(false) hides the property from designer property grids.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// The index is a position, not a key: this[0] is the first row in Rows order, and any
            /// index outside 0 to Count-1 throws from the row collection. To look a row up by id,
            /// use FindByStorageSystemId.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public StorageSystemRow this[int index] {
                get {
                    return ((StorageSystemRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed versions of RowChanging, RowChanged, RowDeleting and RowDeleted. The On...
            /// overrides below raise them right after the matching base DataTable event.
            /// </summary>
            public event StorageSystemRowChangeEventHandler StorageSystemRowChanging;

            public event StorageSystemRowChangeEventHandler StorageSystemRowChanged;

            public event StorageSystemRowChangeEventHandler StorageSystemRowDeleting;

            public event StorageSystemRowChangeEventHandler StorageSystemRowDeleted;

            /// <summary>
            /// Adding checks the constraints. While constraints are enforced, a row whose
            /// StorageSystemId repeats an existing one is rejected with a ConstraintException. A
            /// row that already belongs to another table is refused as well.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddStorageSystemRow(StorageSystemRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Searches the primary key made by the StorageSystemKey1 constraint and returns null
            /// on a miss. For example, after two new rows take ids -1 and -2,
            /// FindByStorageSystemId(-3) returns null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public StorageSystemRow FindByStorageSystemId(int StorageSystemId) {
                return ((StorageSystemRow)(this.Rows.Find(new object[] {
                            StorageSystemId})));
            }

            /// <summary>
            /// Lets a foreach loop run over the table itself; the rows come back as object and each
            /// must be cast to StorageSystemRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// base.Clone builds the new table through CreateInstance and copies the schema.
            /// InitVars then reads the column fields by name from the clone's own Columns, so typed
            /// accessors on the clone use its columns and not this table's.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                StorageSystemDataTable cln = ((StorageSystemDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// DataTable.Clone builds its copy through this override, which is why the cast to
            /// StorageSystemDataTable in Clone succeeds.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new StorageSystemDataTable();
            }

            /// <summary>
            /// A name missing from Columns leaves its field null. A column renamed in InitClass
            /// must be renamed in the same way here, or cloned tables will lose that accessor.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnStorageSystemId = base.Columns["StorageSystemId"];
                this.columnDM_PlatformModelId = base.Columns["DM_PlatformModelId"];
                this.columnDM_OSId = base.Columns["DM_OSId"];
                this.columnImportedModel = base.Columns["ImportedModel"];
                this.columnImportedOperatingSystemVersion = base.Columns["ImportedOperatingSystemVersion"];
            }

            /// <summary>
            /// The order of the Columns.Add calls sets the ordinals: StorageSystemId 0,
            /// DM_PlatformModelId 1, DM_OSId 2, ImportedModel 3 and ImportedOperatingSystemVersion
            /// 4.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnStorageSystemId = new global::System.Data.DataColumn("StorageSystemId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnStorageSystemId);
                this.columnDM_PlatformModelId = new global::System.Data.DataColumn("DM_PlatformModelId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDM_PlatformModelId);
                this.columnDM_OSId = new global::System.Data.DataColumn("DM_OSId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDM_OSId);
                this.columnImportedModel = new global::System.Data.DataColumn("ImportedModel", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnImportedModel);
                this.columnImportedOperatingSystemVersion = new global::System.Data.DataColumn("ImportedOperatingSystemVersion", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnImportedOperatingSystemVersion);
                // The true argument makes this unique constraint the table's primary key, which is
                // the key that Rows.Find in FindByStorageSystemId searches.
                this.Constraints.Add(new global::System.Data.UniqueConstraint("StorageSystemKey1", new global::System.Data.DataColumn[] {
                                this.columnStorageSystemId}, true));
                // A seed of -1 and a step of -1 number new rows -1, -2, -3 and so on. Ids made in
                // memory therefore stay apart from non-negative ids loaded into the table.
                this.columnStorageSystemId.AutoIncrement = true;
                this.columnStorageSystemId.AutoIncrementSeed = -1;
                this.columnStorageSystemId.AutoIncrementStep = -1;
                // AllowDBNull false and Unique repeat what the primary key already requires of
                // this column.
                this.columnStorageSystemId.AllowDBNull = false;
                this.columnStorageSystemId.Unique = true;
                // Neither DM_ id may be null. With the zero defaults set below, a new row still
                // passes this check if the caller never assigns them, and a fresh row reads
                // DM_OSId as 0.
                this.columnDM_PlatformModelId.AllowDBNull = false;
                this.columnDM_OSId.AllowDBNull = false;
                this.columnDM_PlatformModelId.DefaultValue = ((int)(0));
                this.columnDM_OSId.DefaultValue = ((int)(0));
            }

            /// <summary>
            /// Creates a detached row with the column defaults filled in. The row is not counted in
            /// Rows and cannot be found until AddStorageSystemRow attaches it.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public StorageSystemRow NewStorageSystemRow() {
                return ((StorageSystemRow)(this.NewRow()));
            }

            /// <summary>
            /// NewRow calls this hook, so every row the table creates is a StorageSystemRow,
            /// including rows made while data is loaded. The casts in NewStorageSystemRow and the
            /// event overrides depend on this.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new StorageSystemRow(builder);
            }

            /// <summary>
            /// DataTable uses this type when it creates row arrays for this table. That is what
            /// lets GetChildRows results be cast to StorageSystemRow[] when this table is the child
            /// of a relation.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(StorageSystemRow);
            }

            /// <summary>
            /// The base call comes first, so plain RowChanged subscribers hear of the change before
            /// typed ones. When no typed handler is attached, only the base event fires.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.StorageSystemRowChanged != null)) {
                    this.StorageSystemRowChanged(this, new StorageSystemRowChangeEvent(((StorageSystemRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// A handler that throws here propagates out of the add or edit in progress, so the
            /// change does not complete; typed and base handlers can both veto it this way.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.StorageSystemRowChanging != null)) {
                    this.StorageSystemRowChanging(this, new StorageSystemRowChangeEvent(((StorageSystemRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Runs after a delete has been recorded. With Delete the row's state is Deleted, so
            /// its current values can no longer be read through the typed properties.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.StorageSystemRowDeleted != null)) {
                    this.StorageSystemRowDeleted(this, new StorageSystemRowChangeEvent(((StorageSystemRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Raised before the delete takes effect, while the row's values can still be read;
            /// e.Action carries the DataRowAction passed in by the base table.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.StorageSystemRowDeleting != null)) {
                    this.StorageSystemRowDeleting(this, new StorageSystemRowChangeEvent(((StorageSystemRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Rows.Remove deletes the row and accepts that change at once, so no deleted version
            /// is left for later processing. Call Delete on the row instead to keep a pending
            /// deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveStorageSystemRow(StorageSystemRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class ControllerDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// The fields are filled by InitClass or InitVars and read by ControllerRow for every
            /// property, so they must be set before controller rows are touched.
            /// </summary>
            private global::System.Data.DataColumn columnControllerId;
            /// <summary>
            /// StorageSystemId allows DBNull and has no default, so a controller row need not point
            /// at any storage system.
            /// </summary>
            private global::System.Data.DataColumn columnStorageSystemId;
            private global::System.Data.DataColumn columnName;
            private global::System.Data.DataColumn columnImportedSystemID;
            private global::System.Data.DataColumn columnImportedSerialNumber;

            /// <summary>
            /// Builds an empty Controller table with its five columns and the ControllerKey1 key,
            /// with InitClass run between BeginInit and EndInit.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ControllerDataTable() {
                this.TableName = "Controller";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Copies table-level settings from another table but creates no columns, so InitVars
            /// must follow before ControllerRow accessors work. The source must have a DataSet, or
            /// the comparisons below throw.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal ControllerDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                // Copied only when it differs from the DataSet, so an inherited case-sensitivity
                // setting stays inherited here.
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                // Compares culture names. A source table on de-DE inside an en-US DataSet passes
                // its Locale on, and a match leaves Locale alone.
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                // Prefix and MinimumCapacity are copied with no comparison.
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }

            /// <summary>
            /// Lets callers use the key column directly, for example to build a relation to
            /// Aggregate or Volume rows by ControllerId.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ControllerIdColumn {
                get {
                    return this.columnControllerId;
                }
            }

            /// <summary>
            /// Holds the owning storage system's id. ControllerRow.StorageSystemRow resolves that
            /// id to a row through the FK_StorageSystem_Controller relation.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn StorageSystemIdColumn {
                get {
                    return this.columnStorageSystemId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NameColumn {
                get {
                    return this.columnName;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedSystemIDColumn {
                get {
                    return this.columnImportedSystemID;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedSerialNumberColumn {
                get {
                    return this.columnImportedSerialNumber;
                }
            }

            /// <summary>
            /// Counts every entry in Rows, including rows marked Deleted but not yet accepted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Position-based access in Rows order. An index equal to Count or higher throws from
            /// the row collection, and this[2] on a table of two rows fails.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ControllerRow this[int index] {
                get {
                    return ((ControllerRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed events fed by the On... overrides below, each carrying the ControllerRow and
            /// the DataRowAction.
            /// </summary>
            public event ControllerRowChangeEventHandler ControllerRowChanging;

            public event ControllerRowChangeEventHandler ControllerRowChanged;

            public event ControllerRowChangeEventHandler ControllerRowDeleting;

            public event ControllerRowChangeEventHandler ControllerRowDeleted;

            /// <summary>
            /// Attaches a row made by NewControllerRow. A repeated ControllerId breaks
            /// ControllerKey1 and is rejected while constraints are enforced.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddControllerRow(ControllerRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Looks up the ControllerKey1 primary key and returns null when no row has the id, so
            /// check for null before dereferencing.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ControllerRow FindByControllerId(int ControllerId) {
                return ((ControllerRow)(this.Rows.Find(new object[] {
                            ControllerId})));
            }

            /// <summary>
            /// Enumerates Rows directly, so a foreach over the table yields each row as object.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// After base.Clone, InitVars points the clone's column fields at its own columns.
            /// Without it, ControllerRow accessors on the clone would read through column objects
            /// of this table.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                ControllerDataTable cln = ((ControllerDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Hook that Clone uses to create the new table, so the copy keeps the
            /// Controller-specific type.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new ControllerDataTable();
            }

            /// <summary>
            /// Columns are matched by exact name, such as "ImportedSystemID". A mismatch leaves the
            /// field null, and row property calls then fail.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnControllerId = base.Columns["ControllerId"];
                this.columnStorageSystemId = base.Columns["StorageSystemId"];
                this.columnName = base.Columns["Name"];
                this.columnImportedSystemID = base.Columns["ImportedSystemID"];
                this.columnImportedSerialNumber = base.Columns["ImportedSerialNumber"];
            }

            /// <summary>
            /// Ordinals follow the order of the adds: ControllerId 0, StorageSystemId 1, Name 2,
            /// ImportedSystemID 3 and ImportedSerialNumber 4.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnControllerId = new global::System.Data.DataColumn("ControllerId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnControllerId);
                this.columnStorageSystemId = new global::System.Data.DataColumn("StorageSystemId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnStorageSystemId);
                this.columnName = new global::System.Data.DataColumn("Name", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnName);
                this.columnImportedSystemID = new global::System.Data.DataColumn("ImportedSystemID", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnImportedSystemID);
                this.columnImportedSerialNumber = new global::System.Data.DataColumn("ImportedSerialNumber", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnImportedSerialNumber);
                // Passing true makes ControllerKey1 the primary key, which FindByControllerId
                // depends on.
                this.Constraints.Add(new global::System.Data.UniqueConstraint("ControllerKey1", new global::System.Data.DataColumn[] {
                                this.columnControllerId}, true));
                // New controllers are numbered downward: -1, then -2, then -3, independently of
                // the ids in other tables.
                this.columnControllerId.AutoIncrement = true;
                this.columnControllerId.AutoIncrementSeed = -1;
                this.columnControllerId.AutoIncrementStep = -1;
                // Only the key column is marked non-null; StorageSystemId, Name and both imported
                // strings all accept DBNull.
                this.columnControllerId.AllowDBNull = false;
                this.columnControllerId.Unique = true;
            }

            /// <summary>
            /// Returns a detached typed row with defaults applied. It stays out of Rows until
            /// AddControllerRow is called.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ControllerRow NewControllerRow() {
                return ((ControllerRow)(this.NewRow()));
            }

            /// <summary>
            /// Makes NewRow produce ControllerRow instances, which the casts in NewControllerRow
            /// and in the event overrides depend on.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new ControllerRow(builder);
            }

            /// <summary>
            /// Reports ControllerRow as the row type, so row arrays made for this table, such as
            /// the result of StorageSystemRow.GetControllerRows, hold controller rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(ControllerRow);
            }

            /// <summary>
            /// Base RowChanged fires first. The typed handler then receives the same row cast to
            /// ControllerRow, along with the action, for example Add or Change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.ControllerRowChanged != null)) {
                    this.ControllerRowChanged(this, new ControllerRowChangeEvent(((ControllerRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// An exception from a handler here stops the pending change, because it propagates out
            /// of the operation that raised it.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.ControllerRowChanging != null)) {
                    this.ControllerRowChanging(this, new ControllerRowChangeEvent(((ControllerRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Fires after the delete is recorded; reading typed properties of a row in Deleted
            /// state throws, so handlers should rely on the row object and action only.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.ControllerRowDeleted != null)) {
                    this.ControllerRowDeleted(this, new ControllerRowChangeEvent(((ControllerRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Fires while the row still holds its current values, so handlers can still read
            /// ControllerId or Name before the delete takes effect.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.ControllerRowDeleting != null)) {
                    this.ControllerRowDeleting(this, new ControllerRowChangeEvent(((ControllerRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Removes the row for good: it is deleted and the change is accepted immediately, so
            /// no pending deletion remains.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveControllerRow(ControllerRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class DiskDriveDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// The fields are set by InitClass or InitVars. There are twelve of them, one per
            /// column, and all of them back the DiskDriveRow accessors.
            /// </summary>
            private global::System.Data.DataColumn columnDiskDriveId;
            /// <summary>
            /// OwningControllerId, RaidGroupId, ShelfId and StorageSystemId are nullable int
            /// columns, so a drive can exist without any of those links being filled in.
            /// </summary>
            private global::System.Data.DataColumn columnOwningControllerId;
            private global::System.Data.DataColumn columnRaidGroupId;
            private global::System.Data.DataColumn columnShelfId;
            /// <summary>
            /// DM_DriveId is the only non-key column that must be non-null; InitClass gives it a
            /// default of 0.
            /// </summary>
            private global::System.Data.DataColumn columnDM_DriveId;
            private global::System.Data.DataColumn columnImportedSerialNumber;
            private global::System.Data.DataColumn columnImportedModelIdentifier;
            private global::System.Data.DataColumn columnRole;
            private global::System.Data.DataColumn columnImportedDevice;
            private global::System.Data.DataColumn columnShelfBay;
            private global::System.Data.DataColumn columnImportedShelfNumber;
            private global::System.Data.DataColumn columnStorageSystemId;

            /// <summary>
            /// Creates the empty DiskDrive table, adding all twelve columns and the DiskDriveKey1
            /// primary key inside BeginInit and EndInit.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DiskDriveDataTable() {
                this.TableName = "DiskDrive";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Inherits only table-level settings from the given table; it builds no columns, so
            /// InitVars has to run before rows are read.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal DiskDriveDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                // Locale is copied only when the source's culture name differs from its DataSet's
                // culture name.
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                // These two settings are copied unconditionally.
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DiskDriveIdColumn {
                get {
                    return this.columnDiskDriveId;
                }
            }

            /// <summary>
            /// Holds the id of the controller that owns the drive. ControllerRow.GetDiskDriveRows
            /// finds drives through the FK_Controller_DiskDrive relation.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn OwningControllerIdColumn {
                get {
                    return this.columnOwningControllerId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn RaidGroupIdColumn {
                get {
                    return this.columnRaidGroupId;
                }
            }

            /// <summary>
            /// ShelfRow.GetDiskDriveRows collects drives for a shelf through the FK_Shelf_DiskDrive
            /// relation.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ShelfIdColumn {
                get {
                    return this.columnShelfId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DM_DriveIdColumn {
                get {
                    return this.columnDM_DriveId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedSerialNumberColumn {
                get {
                    return this.columnImportedSerialNumber;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedModelIdentifierColumn {
                get {
                    return this.columnImportedModelIdentifier;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn RoleColumn {
                get {
                    return this.columnRole;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedDeviceColumn {
                get {
                    return this.columnImportedDevice;
                }
            }

            /// <summary>
            /// ShelfBay and ImportedShelfNumber are ints, unlike the other Imported... columns,
            /// which hold strings.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ShelfBayColumn {
                get {
                    return this.columnShelfBay;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedShelfNumberColumn {
                get {
                    return this.columnImportedShelfNumber;
                }
            }

            /// <summary>
            /// The last column added, so its ordinal is 11. StorageSystemRow.GetDiskDriveRows reads
            /// drives through the FK_StorageSystem_DiskDrive relation.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn StorageSystemIdColumn {
                get {
                    return this.columnStorageSystemId;
                }
            }

            /// <summary>
            /// Counts every entry in Rows, with deleted but unaccepted rows included.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Index by position. With five drives, this[4] is the last one and this[5] throws.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DiskDriveRow this[int index] {
                get {
                    return ((DiskDriveRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed row events for drives, raised by the overrides below after their base events.
            /// </summary>
            public event DiskDriveRowChangeEventHandler DiskDriveRowChanging;

            public event DiskDriveRowChangeEventHandler DiskDriveRowChanged;

            public event DiskDriveRowChangeEventHandler DiskDriveRowDeleting;

            public event DiskDriveRowChangeEventHandler DiskDriveRowDeleted;

            /// <summary>
            /// Attaching a row checks DiskDriveKey1. The non-null rule on DM_DriveId is met by its
            /// default of 0 unless the caller sets DBNull explicitly.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddDiskDriveRow(DiskDriveRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Finds a drive by its primary key and returns null when the id is absent.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DiskDriveRow FindByDiskDriveId(int DiskDriveId) {
                return ((DiskDriveRow)(this.Rows.Find(new object[] {
                            DiskDriveId})));
            }

            /// <summary>
            /// Makes the table enumerable in a foreach, yielding the rows of Rows in order.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// InitVars runs on the clone so that all twelve column fields refer to the clone's own
            /// columns.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                DiskDriveDataTable cln = ((DiskDriveDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Clone creates its copy here, which keeps the DiskDriveDataTable type.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new DiskDriveDataTable();
            }

            /// <summary>
            /// Twelve lookups by name; every string must match the name used in InitClass, or that
            /// field stays null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnDiskDriveId = base.Columns["DiskDriveId"];
                this.columnOwningControllerId = base.Columns["OwningControllerId"];
                this.columnRaidGroupId = base.Columns["RaidGroupId"];
                this.columnShelfId = base.Columns["ShelfId"];
                this.columnDM_DriveId = base.Columns["DM_DriveId"];
                this.columnImportedSerialNumber = base.Columns["ImportedSerialNumber"];
                this.columnImportedModelIdentifier = base.Columns["ImportedModelIdentifier"];
                this.columnRole = base.Columns["Role"];
                this.columnImportedDevice = base.Columns["ImportedDevice"];
                this.columnShelfBay = base.Columns["ShelfBay"];
                this.columnImportedShelfNumber = base.Columns["ImportedShelfNumber"];
                this.columnStorageSystemId = base.Columns["StorageSystemId"];
            }

            /// <summary>
            /// Ordinals follow the adds, from DiskDriveId at 0 to StorageSystemId at 11; ShelfBay
            /// is 9 and ImportedShelfNumber is 10.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnDiskDriveId = new global::System.Data.DataColumn("DiskDriveId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDiskDriveId);
                this.columnOwningControllerId = new global::System.Data.DataColumn("OwningControllerId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOwningControllerId);
                this.columnRaidGroupId = new global::System.Data.DataColumn("RaidGroupId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRaidGroupId);
                this.columnShelfId = new global::System.Data.DataColumn("ShelfId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnShelfId);
                this.columnDM_DriveId = new global::System.Data.DataColumn("DM_DriveId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDM_DriveId);
                this.columnImportedSerialNumber = new global::System.Data.DataColumn("ImportedSerialNumber", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnImportedSerialNumber);
                this.columnImportedModelIdentifier = new global::System.Data.DataColumn("ImportedModelIdentifier", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnImportedModelIdentifier);
                this.columnRole = new global::System.Data.DataColumn("Role", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRole);
                this.columnImportedDevice = new global::System.Data.DataColumn("ImportedDevice", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnImportedDevice);
                this.columnShelfBay = new global::System.Data.DataColumn("ShelfBay", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnShelfBay);
                this.columnImportedShelfNumber = new global::System.Data.DataColumn("ImportedShelfNumber", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnImportedShelfNumber);
                this.columnStorageSystemId = new global::System.Data.DataColumn("StorageSystemId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnStorageSystemId);
                // True marks DiskDriveKey1 as the primary key used by FindByDiskDriveId.
                this.Constraints.Add(new global::System.Data.UniqueConstraint("DiskDriveKey1", new global::System.Data.DataColumn[] {
                                this.columnDiskDriveId}, true));
                // With seed -1 and step -1, three new drives get ids -1, -2 and -3.
                this.columnDiskDriveId.AutoIncrement = true;
                this.columnDiskDriveId.AutoIncrementSeed = -1;
                this.columnDiskDriveId.AutoIncrementStep = -1;
                this.columnDiskDriveId.AllowDBNull = false;
                this.columnDiskDriveId.Unique = true;
                // Because DM_DriveId has a default of 0, a new drive row reads 0 there until the
                // caller assigns a value.
                this.columnDM_DriveId.AllowDBNull = false;
                this.columnDM_DriveId.DefaultValue = ((int)(0));
            }

            /// <summary>
            /// Makes a detached drive row with DM_DriveId already 0. It becomes findable only after
            /// AddDiskDriveRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DiskDriveRow NewDiskDriveRow() {
                return ((DiskDriveRow)(this.NewRow()));
            }

            /// <summary>
            /// Each row this table creates is a DiskDriveRow; the casts in NewDiskDriveRow and in
            /// the event overrides depend on that.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new DiskDriveRow(builder);
            }

            /// <summary>
            /// Gives DiskDriveRow as the element type for row arrays, so child-row lookups from
            /// controllers, shelves and storage systems can be cast to DiskDriveRow[].
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(DiskDriveRow);
            }

            /// <summary>
            /// Raises the typed event after the base one and only when a handler is attached.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.DiskDriveRowChanged != null)) {
                    this.DiskDriveRowChanged(this, new DiskDriveRowChangeEvent(((DiskDriveRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// A throwing handler aborts the change in progress, in the same way as a throwing base
            /// RowChanging handler.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.DiskDriveRowChanging != null)) {
                    this.DiskDriveRowChanging(this, new DiskDriveRowChangeEvent(((DiskDriveRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Runs once the drive row is marked deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.DiskDriveRowDeleted != null)) {
                    this.DiskDriveRowDeleted(this, new DiskDriveRowChangeEvent(((DiskDriveRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Runs before the delete, while the drive's current values can still be read.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.DiskDriveRowDeleting != null)) {
                    this.DiskDriveRowDeleting(this, new DiskDriveRowChangeEvent(((DiskDriveRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Detaches the drive entirely instead of leaving it marked Deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveDiskDriveRow(DiskDriveRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class AggregateDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// The column fields for the seven aggregate columns are set in InitClass or InitVars
            /// and read by AggregateRow.
            /// </summary>
            private global::System.Data.DataColumn columnAggregateId;
            /// <summary>
            /// ControllerId may be DBNull. AggregateRow.ControllerRow maps it to a controller
            /// through the FK_Controller_Aggregate relation.
            /// </summary>
            private global::System.Data.DataColumn columnControllerId;
            private global::System.Data.DataColumn columnName;
            private global::System.Data.DataColumn columnCommaDelimitedStatus;
            private global::System.Data.DataColumn columnCommaDelimitedOptions;
            /// <summary>
            /// SnapReserve is an int column that allows DBNull and has no default.
            /// </summary>
            private global::System.Data.DataColumn columnSnapReserve;
            private global::System.Data.DataColumn columnSnapSched;

            /// <summary>
            /// Creates the empty Aggregate table with seven columns and the AggregateKey1 key, with
            /// setup placed between BeginInit and EndInit.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public AggregateDataTable() {
                this.TableName = "Aggregate";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Copies only table-level settings. The source must sit in a DataSet, and InitVars
            /// must be called before the row accessors work.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal AggregateDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                // Culture names are compared. Equal names mean the DataSet's locale keeps applying
                // to this table.
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                // Copied whatever their values.
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn AggregateIdColumn {
                get {
                    return this.columnAggregateId;
                }
            }

            /// <summary>
            /// The link to the owning controller, used by both AggregateRow.ControllerRow and
            /// ControllerRow.GetAggregateRows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ControllerIdColumn {
                get {
                    return this.columnControllerId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NameColumn {
                get {
                    return this.columnName;
                }
            }

            /// <summary>
            /// Holds status and option text as single strings; this table does not split them.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CommaDelimitedStatusColumn {
                get {
                    return this.columnCommaDelimitedStatus;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CommaDelimitedOptionsColumn {
                get {
                    return this.columnCommaDelimitedOptions;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SnapReserveColumn {
                get {
                    return this.columnSnapReserve;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SnapSchedColumn {
                get {
                    return this.columnSnapSched;
                }
            }

            /// <summary>
            /// Includes rows in Deleted state until changes are accepted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Position-based lookup that throws for any index at or beyond Count.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public AggregateRow this[int index] {
                get {
                    return ((AggregateRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed aggregate events, raised from the overrides below.
            /// </summary>
            public event AggregateRowChangeEventHandler AggregateRowChanging;

            public event AggregateRowChangeEventHandler AggregateRowChanged;

            public event AggregateRowChangeEventHandler AggregateRowDeleting;

            public event AggregateRowChangeEventHandler AggregateRowDeleted;

            /// <summary>
            /// Checks AggregateKey1 when the row is attached; a repeated AggregateId is rejected
            /// while constraints are enforced.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddAggregateRow(AggregateRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Returns the aggregate with this id, or null when none has it.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public AggregateRow FindByAggregateId(int AggregateId) {
                return ((AggregateRow)(this.Rows.Find(new object[] {
                            AggregateId})));
            }

            /// <summary>
            /// Allows foreach directly over the table.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// The clone gets its own column fields via InitVars, so AggregateRow accessors on the
            /// clone read the clone's columns.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                AggregateDataTable cln = ((AggregateDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Supplies the instance that Clone fills, keeping the typed class.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new AggregateDataTable();
            }

            /// <summary>
            /// Name lookups must match InitClass exactly; "SnapSched" and "SnapReserve" differ only
            /// in their endings.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnAggregateId = base.Columns["AggregateId"];
                this.columnControllerId = base.Columns["ControllerId"];
                this.columnName = base.Columns["Name"];
                this.columnCommaDelimitedStatus = base.Columns["CommaDelimitedStatus"];
                this.columnCommaDelimitedOptions = base.Columns["CommaDelimitedOptions"];
                this.columnSnapReserve = base.Columns["SnapReserve"];
                this.columnSnapSched = base.Columns["SnapSched"];
            }

            /// <summary>
            /// Ordinals: AggregateId 0, ControllerId 1, Name 2, CommaDelimitedStatus 3,
            /// CommaDelimitedOptions 4, SnapReserve 5 and SnapSched 6.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnAggregateId = new global::System.Data.DataColumn("AggregateId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAggregateId);
                this.columnControllerId = new global::System.Data.DataColumn("ControllerId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnControllerId);
                this.columnName = new global::System.Data.DataColumn("Name", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnName);
                this.columnCommaDelimitedStatus = new global::System.Data.DataColumn("CommaDelimitedStatus", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCommaDelimitedStatus);
                this.columnCommaDelimitedOptions = new global::System.Data.DataColumn("CommaDelimitedOptions", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCommaDelimitedOptions);
                this.columnSnapReserve = new global::System.Data.DataColumn("SnapReserve", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSnapReserve);
                this.columnSnapSched = new global::System.Data.DataColumn("SnapSched", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSnapSched);
                // The true flag makes AggregateKey1 the primary key that FindByAggregateId
                // searches.
                this.Constraints.Add(new global::System.Data.UniqueConstraint("AggregateKey1", new global::System.Data.DataColumn[] {
                                this.columnAggregateId}, true));
                // Ids made in memory count down from -1 by one per new row.
                this.columnAggregateId.AutoIncrement = true;
                this.columnAggregateId.AutoIncrementSeed = -1;
                this.columnAggregateId.AutoIncrementStep = -1;
                this.columnAggregateId.AllowDBNull = false;
                this.columnAggregateId.Unique = true;
            }

            /// <summary>
            /// Returns a detached AggregateRow; AddAggregateRow attaches it.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public AggregateRow NewAggregateRow() {
                return ((AggregateRow)(this.NewRow()));
            }

            /// <summary>
            /// Ensures NewRow and data loading produce AggregateRow objects.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new AggregateRow(builder);
            }

            /// <summary>
            /// Lets ControllerRow.GetAggregateRows cast its child array to AggregateRow[].
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(AggregateRow);
            }

            /// <summary>
            /// The typed handler runs after the base RowChanged handlers.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.AggregateRowChanged != null)) {
                    this.AggregateRowChanged(this, new AggregateRowChangeEvent(((AggregateRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// An exception from a handler cancels the change before it is applied.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.AggregateRowChanging != null)) {
                    this.AggregateRowChanging(this, new AggregateRowChangeEvent(((AggregateRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Notifies after an aggregate row has been marked deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.AggregateRowDeleted != null)) {
                    this.AggregateRowDeleted(this, new AggregateRowChangeEvent(((AggregateRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Notifies before the delete, while values are still readable.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.AggregateRowDeleting != null)) {
                    this.AggregateRowDeleting(this, new AggregateRowChangeEvent(((AggregateRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Deletes the row and accepts the change at once, leaving nothing pending.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveAggregateRow(AggregateRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class RaidGroupDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Four column fields, set in InitClass or InitVars, that support RaidGroupRow.
            /// </summary>
            private global::System.Data.DataColumn columnRaidGroupId;
            /// <summary>
            /// AggregateId may be DBNull, so a RAID group need not reference an aggregate.
            /// </summary>
            private global::System.Data.DataColumn columnAggregateId;
            private global::System.Data.DataColumn columnPlexNumber;
            private global::System.Data.DataColumn columnRaidGroupNumber;

            /// <summary>
            /// Builds the empty RaidGroup table with four columns and the RaidGroupKey1 key.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public RaidGroupDataTable() {
                this.TableName = "RaidGroup";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Copies table-level settings only. No columns are made here, so InitVars must follow,
            /// and the source must have a DataSet.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal RaidGroupDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                // Locale is copied only when the source's culture name differs from its DataSet's.
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                // Copied without comparison.
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }

            /// <summary>
            /// RaidGroupId is the key that DiskDrive rows reference through their RaidGroupId
            /// column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn RaidGroupIdColumn {
                get {
                    return this.columnRaidGroupId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn AggregateIdColumn {
                get {
                    return this.columnAggregateId;
                }
            }

            /// <summary>
            /// PlexNumber and RaidGroupNumber are required ints that default to 0.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PlexNumberColumn {
                get {
                    return this.columnPlexNumber;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn RaidGroupNumberColumn {
                get {
                    return this.columnRaidGroupNumber;
                }
            }

            /// <summary>
            /// Counts all entries in Rows, including deleted ones not yet accepted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Indexes by position: this[0] is the first RAID group, and Count or above throws.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public RaidGroupRow this[int index] {
                get {
                    return ((RaidGroupRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed RAID group events, fed by the On... overrides.
            /// </summary>
            public event RaidGroupRowChangeEventHandler RaidGroupRowChanging;

            public event RaidGroupRowChangeEventHandler RaidGroupRowChanged;

            public event RaidGroupRowChangeEventHandler RaidGroupRowDeleting;

            public event RaidGroupRowChangeEventHandler RaidGroupRowDeleted;

            /// <summary>
            /// The key constraint is checked on attach. The two required number columns already
            /// hold 0 if never set.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddRaidGroupRow(RaidGroupRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Finds by primary key and returns null on a miss.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public RaidGroupRow FindByRaidGroupId(int RaidGroupId) {
                return ((RaidGroupRow)(this.Rows.Find(new object[] {
                            RaidGroupId})));
            }

            /// <summary>
            /// Enumerates Rows for foreach.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// InitVars binds the clone's four column fields to its own columns.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                RaidGroupDataTable cln = ((RaidGroupDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Clone builds its copy through this, so the copy is a RaidGroupDataTable.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new RaidGroupDataTable();
            }

            /// <summary>
            /// Name-based lookups; any mismatch with InitClass leaves a null field.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnRaidGroupId = base.Columns["RaidGroupId"];
                this.columnAggregateId = base.Columns["AggregateId"];
                this.columnPlexNumber = base.Columns["PlexNumber"];
                this.columnRaidGroupNumber = base.Columns["RaidGroupNumber"];
            }

            /// <summary>
            /// Ordinals: RaidGroupId 0, AggregateId 1, PlexNumber 2 and RaidGroupNumber 3.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnRaidGroupId = new global::System.Data.DataColumn("RaidGroupId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRaidGroupId);
                this.columnAggregateId = new global::System.Data.DataColumn("AggregateId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAggregateId);
                this.columnPlexNumber = new global::System.Data.DataColumn("PlexNumber", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPlexNumber);
                this.columnRaidGroupNumber = new global::System.Data.DataColumn("RaidGroupNumber", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRaidGroupNumber);
                // True makes RaidGroupKey1 the primary key behind FindByRaidGroupId.
                this.Constraints.Add(new global::System.Data.UniqueConstraint("RaidGroupKey1", new global::System.Data.DataColumn[] {
                                this.columnRaidGroupId}, true));
                // New RAID groups get -1, -2, -3 and so on.
                this.columnRaidGroupId.AutoIncrement = true;
                this.columnRaidGroupId.AutoIncrementSeed = -1;
                this.columnRaidGroupId.AutoIncrementStep = -1;
                this.columnRaidGroupId.AllowDBNull = false;
                this.columnRaidGroupId.Unique = true;
                // Both number columns reject DBNull. Their zero defaults mean a new row passes the
                // check untouched, with plex 0 and group 0.
                this.columnPlexNumber.AllowDBNull = false;
                this.columnRaidGroupNumber.AllowDBNull = false;
                this.columnPlexNumber.DefaultValue = ((int)(0));
                this.columnRaidGroupNumber.DefaultValue = ((int)(0));
            }

            /// <summary>
            /// Returns a detached row whose PlexNumber and RaidGroupNumber already read 0.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public RaidGroupRow NewRaidGroupRow() {
                return ((RaidGroupRow)(this.NewRow()));
            }

            /// <summary>
            /// Makes every created row a RaidGroupRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new RaidGroupRow(builder);
            }

            /// <summary>
            /// Gives the element type for row arrays built for this table.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(RaidGroupRow);
            }

            /// <summary>
            /// Typed notification after the base RowChanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.RaidGroupRowChanged != null)) {
                    this.RaidGroupRowChanged(this, new RaidGroupRowChangeEvent(((RaidGroupRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// A throwing handler stops the change in progress.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.RaidGroupRowChanging != null)) {
                    this.RaidGroupRowChanging(this, new RaidGroupRowChangeEvent(((RaidGroupRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Notifies after deletion has been recorded.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.RaidGroupRowDeleted != null)) {
                    this.RaidGroupRowDeleted(this, new RaidGroupRowChangeEvent(((RaidGroupRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Notifies before deletion, with values still readable.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.RaidGroupRowDeleting != null)) {
                    this.RaidGroupRowDeleting(this, new RaidGroupRowChangeEvent(((RaidGroupRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Removes the row with the deletion already accepted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveRaidGroupRow(RaidGroupRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class DataManagerBasicsExtractDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// The table's only column, which is also its key.
            /// </summary>
            private global::System.Data.DataColumn columnDataManagerBasicsExtractId;

            /// <summary>
            /// Builds a table with a single auto-numbered key column and nothing else, so a new row
            /// needs no values set before it is added.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasicsExtractDataTable() {
                this.TableName = "DataManagerBasicsExtract";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Copies table-level settings. With no columns built here, InitVars must run before
            /// the one accessor is used.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal DataManagerBasicsExtractDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                // Culture names are compared, and the Locale is set only when they differ.
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                // Copied unconditionally.
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DataManagerBasicsExtractIdColumn {
                get {
                    return this.columnDataManagerBasicsExtractId;
                }
            }

            /// <summary>
            /// Counts every row in Rows, including rows deleted but not yet accepted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Index by position, not by the extract id.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasicsExtractRow this[int index] {
                get {
                    return ((DataManagerBasicsExtractRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed events for extract rows, raised by the overrides below.
            /// </summary>
            public event DataManagerBasicsExtractRowChangeEventHandler DataManagerBasicsExtractRowChanging;

            public event DataManagerBasicsExtractRowChangeEventHandler DataManagerBasicsExtractRowChanged;

            public event DataManagerBasicsExtractRowChangeEventHandler DataManagerBasicsExtractRowDeleting;

            public event DataManagerBasicsExtractRowChangeEventHandler DataManagerBasicsExtractRowDeleted;

            /// <summary>
            /// Adds the row. Its id is the only value, so a clash can come only from an id set by
            /// hand to one already in use.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddDataManagerBasicsExtractRow(DataManagerBasicsExtractRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Returns the row with this id, or null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasicsExtractRow FindByDataManagerBasicsExtractId(int DataManagerBasicsExtractId) {
                return ((DataManagerBasicsExtractRow)(this.Rows.Find(new object[] {
                            DataManagerBasicsExtractId})));
            }

            /// <summary>
            /// Enumerates Rows for foreach.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// InitVars refreshes the single column field on the clone.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                DataManagerBasicsExtractDataTable cln = ((DataManagerBasicsExtractDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Creates the typed instance used by Clone.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new DataManagerBasicsExtractDataTable();
            }

            /// <summary>
            /// Looks the key column up by name; a mismatch leaves the field null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnDataManagerBasicsExtractId = base.Columns["DataManagerBasicsExtractId"];
            }

            /// <summary>
            /// Adds the one column at ordinal 0 and makes it the primary key.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnDataManagerBasicsExtractId = new global::System.Data.DataColumn("DataManagerBasicsExtractId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDataManagerBasicsExtractId);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("DataManagerBasicsExtractKey1", new global::System.Data.DataColumn[] {
                                this.columnDataManagerBasicsExtractId}, true));
                // Ids count down from -1, so the first two rows added are -1 and -2.
                this.columnDataManagerBasicsExtractId.AutoIncrement = true;
                this.columnDataManagerBasicsExtractId.AutoIncrementSeed = -1;
                this.columnDataManagerBasicsExtractId.AutoIncrementStep = -1;
                this.columnDataManagerBasicsExtractId.AllowDBNull = false;
                this.columnDataManagerBasicsExtractId.Unique = true;
            }

            /// <summary>
            /// Returns a detached row with its id already numbered, ready for
            /// AddDataManagerBasicsExtractRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasicsExtractRow NewDataManagerBasicsExtractRow() {
                return ((DataManagerBasicsExtractRow)(this.NewRow()));
            }

            /// <summary>
            /// Makes NewRow produce DataManagerBasicsExtractRow instances.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new DataManagerBasicsExtractRow(builder);
            }

            /// <summary>
            /// Row type used for arrays made for this table.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(DataManagerBasicsExtractRow);
            }

            /// <summary>
            /// Base event first, then typed subscribers if there are any.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.DataManagerBasicsExtractRowChanged != null)) {
                    this.DataManagerBasicsExtractRowChanged(this, new DataManagerBasicsExtractRowChangeEvent(((DataManagerBasicsExtractRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// An exception from a handler cancels the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.DataManagerBasicsExtractRowChanging != null)) {
                    this.DataManagerBasicsExtractRowChanging(this, new DataManagerBasicsExtractRowChangeEvent(((DataManagerBasicsExtractRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Fires after the row is marked deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.DataManagerBasicsExtractRowDeleted != null)) {
                    this.DataManagerBasicsExtractRowDeleted(this, new DataManagerBasicsExtractRowChangeEvent(((DataManagerBasicsExtractRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Fires before the row is deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.DataManagerBasicsExtractRowDeleting != null)) {
                    this.DataManagerBasicsExtractRowDeleting(this, new DataManagerBasicsExtractRowChangeEvent(((DataManagerBasicsExtractRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Deletes and accepts in one step.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveDataManagerBasicsExtractRow(DataManagerBasicsExtractRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class ShelfModuleDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// The three shelf-module column fields, set by InitClass or InitVars.
            /// </summary>
            private global::System.Data.DataColumn columnShelfModuleId;
            /// <summary>
            /// ShelfId is a nullable int, so a module row may have no shelf.
            /// </summary>
            private global::System.Data.DataColumn columnShelfId;
            private global::System.Data.DataColumn columnImportedSerialNumber;

            /// <summary>
            /// Creates the empty ShelfModule table with three columns and the ShelfModuleKey1 key.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfModuleDataTable() {
                this.TableName = "ShelfModule";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Copies table settings only; InitVars must be called before use, and the source must
            /// have a DataSet.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal ShelfModuleDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                // Locale is set only when the source's culture name differs from its DataSet's.
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                // Copied regardless of the DataSet.
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ShelfModuleIdColumn {
                get {
                    return this.columnShelfModuleId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ShelfIdColumn {
                get {
                    return this.columnShelfId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ImportedSerialNumberColumn {
                get {
                    return this.columnImportedSerialNumber;
                }
            }

            /// <summary>
            /// Counts all entries in Rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Position lookup; out-of-range indexes throw.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfModuleRow this[int index] {
                get {
                    return ((ShelfModuleRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed shelf-module events.
            /// </summary>
            public event ShelfModuleRowChangeEventHandler ShelfModuleRowChanging;

            public event ShelfModuleRowChangeEventHandler ShelfModuleRowChanged;

            public event ShelfModuleRowChangeEventHandler ShelfModuleRowDeleting;

            public event ShelfModuleRowChangeEventHandler ShelfModuleRowDeleted;

            /// <summary>
            /// Attaches the row; a repeated ShelfModuleId breaks ShelfModuleKey1.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddShelfModuleRow(ShelfModuleRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Primary key lookup; returns null when absent.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfModuleRow FindByShelfModuleId(int ShelfModuleId) {
                return ((ShelfModuleRow)(this.Rows.Find(new object[] {
                            ShelfModuleId})));
            }

            /// <summary>
            /// Enumerates Rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Re-reads the clone's three column fields by name.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                ShelfModuleDataTable cln = ((ShelfModuleDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Supplies the typed instance for Clone.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new ShelfModuleDataTable();
            }

            /// <summary>
            /// The names must match InitClass exactly.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnShelfModuleId = base.Columns["ShelfModuleId"];
                this.columnShelfId = base.Columns["ShelfId"];
                this.columnImportedSerialNumber = base.Columns["ImportedSerialNumber"];
            }

            /// <summary>
            /// Ordinals: ShelfModuleId 0, ShelfId 1 and ImportedSerialNumber 2.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnShelfModuleId = new global::System.Data.DataColumn("ShelfModuleId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnShelfModuleId);
                this.columnShelfId = new global::System.Data.DataColumn("ShelfId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnShelfId);
                this.columnImportedSerialNumber = new global::System.Data.DataColumn("ImportedSerialNumber", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnImportedSerialNumber);
                // The true flag makes this unique constraint the primary key.
                this.Constraints.Add(new global::System.Data.UniqueConstraint("ShelfModuleKey1", new global::System.Data.DataColumn[] {
                                this.columnShelfModuleId}, true));
                // Ids count down from -1.
                this.columnShelfModuleId.AutoIncrement = true;
                this.columnShelfModuleId.AutoIncrementSeed = -1;
                this.columnShelfModuleId.AutoIncrementStep = -1;
                this.columnShelfModuleId.AllowDBNull = false;
                this.columnShelfModuleId.Unique = true;
            }

            /// <summary>
            /// Returns a detached ShelfModuleRow for AddShelfModuleRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfModuleRow NewShelfModuleRow() {
                return ((ShelfModuleRow)(this.NewRow()));
            }

            /// <summary>
            /// Ensures every created row is a ShelfModuleRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new ShelfModuleRow(builder);
            }

            /// <summary>
            /// Row type used for arrays of this table's rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(ShelfModuleRow);
            }

            /// <summary>
            /// Typed event after the base event.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.ShelfModuleRowChanged != null)) {
                    this.ShelfModuleRowChanged(this, new ShelfModuleRowChangeEvent(((ShelfModuleRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// A throwing handler stops the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.ShelfModuleRowChanging != null)) {
                    this.ShelfModuleRowChanging(this, new ShelfModuleRowChangeEvent(((ShelfModuleRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// After the row is marked deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.ShelfModuleRowDeleted != null)) {
                    this.ShelfModuleRowDeleted(this, new ShelfModuleRowChangeEvent(((ShelfModuleRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the row is deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.ShelfModuleRowDeleting != null)) {
                    this.ShelfModuleRowDeleting(this, new ShelfModuleRowChangeEvent(((ShelfModuleRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Detaches the row with no pending deletion left.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveShelfModuleRow(ShelfModuleRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class QtreeDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Four qtree column fields, set in InitClass or InitVars.
            /// </summary>
            private global::System.Data.DataColumn columnQtreeId;
            /// <summary>
            /// VolumeId may be DBNull, so a qtree need not name a volume.
            /// </summary>
            private global::System.Data.DataColumn columnVolumeId;
            private global::System.Data.DataColumn columnSecurityStyle;
            private global::System.Data.DataColumn columnName;

            /// <summary>
            /// Creates the empty Qtree table with its four columns and the QtreeKey1 key.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public QtreeDataTable() {
                this.TableName = "Qtree";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Copies table-level settings; columns come only through InitVars afterwards.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal QtreeDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                // Culture names are compared; on a match the DataSet locale keeps applying.
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                // Copied without comparison.
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn QtreeIdColumn {
                get {
                    return this.columnQtreeId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VolumeIdColumn {
                get {
                    return this.columnVolumeId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SecurityStyleColumn {
                get {
                    return this.columnSecurityStyle;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NameColumn {
                get {
                    return this.columnName;
                }
            }

            /// <summary>
            /// Counts all entries in Rows, deleted ones included until accepted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Index by position in Rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public QtreeRow this[int index] {
                get {
                    return ((QtreeRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed qtree events, raised by the overrides below.
            /// </summary>
            public event QtreeRowChangeEventHandler QtreeRowChanging;

            public event QtreeRowChangeEventHandler QtreeRowChanged;

            public event QtreeRowChangeEventHandler QtreeRowDeleting;

            public event QtreeRowChangeEventHandler QtreeRowDeleted;

            /// <summary>
            /// Attaches the row and checks the key constraint.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddQtreeRow(QtreeRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Finds by QtreeId and returns null on a miss. LUN rows refer to qtrees through their
            /// own QtreeId column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public QtreeRow FindByQtreeId(int QtreeId) {
                return ((QtreeRow)(this.Rows.Find(new object[] {
                            QtreeId})));
            }

            /// <summary>
            /// Enumerates Rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Binds the clone's column fields to its own columns through InitVars.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                QtreeDataTable cln = ((QtreeDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Instance hook used by Clone.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new QtreeDataTable();
            }

            /// <summary>
            /// Lookups by exact column name.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnQtreeId = base.Columns["QtreeId"];
                this.columnVolumeId = base.Columns["VolumeId"];
                this.columnSecurityStyle = base.Columns["SecurityStyle"];
                this.columnName = base.Columns["Name"];
            }

            /// <summary>
            /// Ordinals: QtreeId 0, VolumeId 1, SecurityStyle 2 and Name 3.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnQtreeId = new global::System.Data.DataColumn("QtreeId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnQtreeId);
                this.columnVolumeId = new global::System.Data.DataColumn("VolumeId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVolumeId);
                this.columnSecurityStyle = new global::System.Data.DataColumn("SecurityStyle", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSecurityStyle);
                this.columnName = new global::System.Data.DataColumn("Name", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnName);
                // Marks QtreeKey1 as the primary key.
                this.Constraints.Add(new global::System.Data.UniqueConstraint("QtreeKey1", new global::System.Data.DataColumn[] {
                                this.columnQtreeId}, true));
                // New qtrees get -1, -2, -3.
                this.columnQtreeId.AutoIncrement = true;
                this.columnQtreeId.AutoIncrementSeed = -1;
                this.columnQtreeId.AutoIncrementStep = -1;
                this.columnQtreeId.AllowDBNull = false;
                this.columnQtreeId.Unique = true;
            }

            /// <summary>
            /// Returns a detached QtreeRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public QtreeRow NewQtreeRow() {
                return ((QtreeRow)(this.NewRow()));
            }

            /// <summary>
            /// Makes every created row a QtreeRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new QtreeRow(builder);
            }

            /// <summary>
            /// Row type used when this table creates row arrays.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(QtreeRow);
            }

            /// <summary>
            /// Typed subscribers run after base subscribers.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.QtreeRowChanged != null)) {
                    this.QtreeRowChanged(this, new QtreeRowChangeEvent(((QtreeRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// An exception from a handler cancels the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.QtreeRowChanging != null)) {
                    this.QtreeRowChanging(this, new QtreeRowChangeEvent(((QtreeRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// After deletion is recorded.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.QtreeRowDeleted != null)) {
                    this.QtreeRowDeleted(this, new QtreeRowChangeEvent(((QtreeRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before deletion, with values still readable.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.QtreeRowDeleting != null)) {
                    this.QtreeRowDeleting(this, new QtreeRowChangeEvent(((QtreeRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Deletes and accepts immediately.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveQtreeRow(QtreeRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class VolumeDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Twelve volume column fields, set in InitClass or InitVars and used by VolumeRow.
            /// </summary>
            private global::System.Data.DataColumn columnVolumeId;
            private global::System.Data.DataColumn columnName;
            /// <summary>
            /// A volume refers to its aggregate and, separately, to a controller through the
            /// ControllerId column added later. Both links are nullable ints.
            /// </summary>
            private global::System.Data.DataColumn columnAggregateId;
            private global::System.Data.DataColumn columnCommaDelimitedOptions;
            private global::System.Data.DataColumn columnCommaDelimitedStatus;
            private global::System.Data.DataColumn columnSecurityStyle;
            /// <summary>
            /// ProvisionedSize_Bytes is a long, so sizes above int.MaxValue (2147483647 bytes) fit;
            /// SnapReserve_Pct is an int.
            /// </summary>
            private global::System.Data.DataColumn columnProvisionedSize_Bytes;
            private global::System.Data.DataColumn columnSnapReserve_Pct;
            private global::System.Data.DataColumn columnCommaDelimitedSnapshotAutoDeleteSettings;
            private global::System.Data.DataColumn columnCommaDelimitedVolAutoSizeSettings;
            private global::System.Data.DataColumn columnControllerId;
            private global::System.Data.DataColumn columnSnapSched;

            /// <summary>
            /// Builds the empty Volume table with twelve columns and the VolumeKey1 key.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VolumeDataTable() {
                this.TableName = "Volume";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Copies table-level settings only; InitVars supplies the column fields afterwards.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal VolumeDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                // Locale is copied when the culture names differ, for example a fr-FR source table
                // in an en-US DataSet.
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                // Copied unconditionally.
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VolumeIdColumn {
                get {
                    return this.columnVolumeId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NameColumn {
                get {
                    return this.columnName;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn AggregateIdColumn {
                get {
                    return this.columnAggregateId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CommaDelimitedOptionsColumn {
                get {
                    return this.columnCommaDelimitedOptions;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CommaDelimitedStatusColumn {
                get {
                    return this.columnCommaDelimitedStatus;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SecurityStyleColumn {
                get {
                    return this.columnSecurityStyle;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ProvisionedSize_BytesColumn {
                get {
                    return this.columnProvisionedSize_Bytes;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SnapReserve_PctColumn {
                get {
                    return this.columnSnapReserve_Pct;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CommaDelimitedSnapshotAutoDeleteSettingsColumn {
                get {
                    return this.columnCommaDelimitedSnapshotAutoDeleteSettings;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CommaDelimitedVolAutoSizeSettingsColumn {
                get {
                    return this.columnCommaDelimitedVolAutoSizeSettings;
                }
            }

            /// <summary>
            /// Links the volume to a controller; ControllerRow.GetVolumeRows follows the
            /// FK_Controller_Volume relation back to these rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ControllerIdColumn {
                get {
                    return this.columnControllerId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SnapSchedColumn {
                get {
                    return this.columnSnapSched;
                }
            }

            /// <summary>
            /// Counts all entries in Rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Position lookup; an index of Count or more throws.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VolumeRow this[int index] {
                get {
                    return ((VolumeRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed volume events.
            /// </summary>
            public event VolumeRowChangeEventHandler VolumeRowChanging;

            public event VolumeRowChangeEventHandler VolumeRowChanged;

            public event VolumeRowChangeEventHandler VolumeRowDeleting;

            public event VolumeRowChangeEventHandler VolumeRowDeleted;

            /// <summary>
            /// Attaches the row; VolumeKey1 rejects a repeated VolumeId.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddVolumeRow(VolumeRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Returns the volume with this id, or null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VolumeRow FindByVolumeId(int VolumeId) {
                return ((VolumeRow)(this.Rows.Find(new object[] {
                            VolumeId})));
            }

            /// <summary>
            /// Enumerates Rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// InitVars on the clone refreshes all twelve column fields.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                VolumeDataTable cln = ((VolumeDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Instance hook used by Clone.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new VolumeDataTable();
            }

            /// <summary>
            /// Each lookup must match the name in InitClass, including underscores such as
            /// "SnapReserve_Pct".
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnVolumeId = base.Columns["VolumeId"];
                this.columnName = base.Columns["Name"];
                this.columnAggregateId = base.Columns["AggregateId"];
                this.columnCommaDelimitedOptions = base.Columns["CommaDelimitedOptions"];
                this.columnCommaDelimitedStatus = base.Columns["CommaDelimitedStatus"];
                this.columnSecurityStyle = base.Columns["SecurityStyle"];
                this.columnProvisionedSize_Bytes = base.Columns["ProvisionedSize_Bytes"];
                this.columnSnapReserve_Pct = base.Columns["SnapReserve_Pct"];
                this.columnCommaDelimitedSnapshotAutoDeleteSettings = base.Columns["CommaDelimitedSnapshotAutoDeleteSettings"];
                this.columnCommaDelimitedVolAutoSizeSettings = base.Columns["CommaDelimitedVolAutoSizeSettings"];
                this.columnControllerId = base.Columns["ControllerId"];
                this.columnSnapSched = base.Columns["SnapSched"];
            }

            /// <summary>
            /// Ordinals: VolumeId 0, Name 1, AggregateId 2, then the strings and numbers in order,
            /// ending with ControllerId at 10 and SnapSched at 11.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnVolumeId = new global::System.Data.DataColumn("VolumeId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVolumeId);
                this.columnName = new global::System.Data.DataColumn("Name", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnName);
                this.columnAggregateId = new global::System.Data.DataColumn("AggregateId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAggregateId);
                this.columnCommaDelimitedOptions = new global::System.Data.DataColumn("CommaDelimitedOptions", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCommaDelimitedOptions);
                this.columnCommaDelimitedStatus = new global::System.Data.DataColumn("CommaDelimitedStatus", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCommaDelimitedStatus);
                this.columnSecurityStyle = new global::System.Data.DataColumn("SecurityStyle", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSecurityStyle);
                this.columnProvisionedSize_Bytes = new global::System.Data.DataColumn("ProvisionedSize_Bytes", typeof(long), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnProvisionedSize_Bytes);
                this.columnSnapReserve_Pct = new global::System.Data.DataColumn("SnapReserve_Pct", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSnapReserve_Pct);
                this.columnCommaDelimitedSnapshotAutoDeleteSettings = new global::System.Data.DataColumn("CommaDelimitedSnapshotAutoDeleteSettings", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCommaDelimitedSnapshotAutoDeleteSettings);
                this.columnCommaDelimitedVolAutoSizeSettings = new global::System.Data.DataColumn("CommaDelimitedVolAutoSizeSettings", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCommaDelimitedVolAutoSizeSettings);
                this.columnControllerId = new global::System.Data.DataColumn("ControllerId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnControllerId);
                this.columnSnapSched = new global::System.Data.DataColumn("SnapSched", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSnapSched);
                // Marks VolumeKey1 as the primary key used by FindByVolumeId.
                this.Constraints.Add(new global::System.Data.UniqueConstraint("VolumeKey1", new global::System.Data.DataColumn[] {
                                this.columnVolumeId}, true));
                // New volumes count down from -1.
                this.columnVolumeId.AutoIncrement = true;
                this.columnVolumeId.AutoIncrementSeed = -1;
                this.columnVolumeId.AutoIncrementStep = -1;
                // Only the key is required; all eleven other volume columns accept DBNull and have
                // no defaults.
                this.columnVolumeId.AllowDBNull = false;
                this.columnVolumeId.Unique = true;
            }

            /// <summary>
            /// Returns a detached VolumeRow for AddVolumeRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VolumeRow NewVolumeRow() {
                return ((VolumeRow)(this.NewRow()));
            }

            /// <summary>
            /// Makes every created row a VolumeRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new VolumeRow(builder);
            }

            /// <summary>
            /// Gives VolumeRow as the element type, so GetVolumeRows can cast its child array.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(VolumeRow);
            }

            /// <summary>
            /// Typed event after the base event.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.VolumeRowChanged != null)) {
                    this.VolumeRowChanged(this, new VolumeRowChangeEvent(((VolumeRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// A throwing handler stops the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.VolumeRowChanging != null)) {
                    this.VolumeRowChanging(this, new VolumeRowChangeEvent(((VolumeRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// After the row is marked deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.VolumeRowDeleted != null)) {
                    this.VolumeRowDeleted(this, new VolumeRowChangeEvent(((VolumeRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the row is deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.VolumeRowDeleting != null)) {
                    this.VolumeRowDeleting(this, new VolumeRowChangeEvent(((VolumeRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Deletes and accepts at once.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveVolumeRow(VolumeRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class LunDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Seven LUN column fields, set in InitClass or InitVars.
            /// </summary>
            private global::System.Data.DataColumn columnLunId;
            private global::System.Data.DataColumn columnFullPath;
            /// <summary>
            /// A LUN carries both a QtreeId and a VolumeId; both are nullable, and this table does
            /// not check that they agree.
            /// </summary>
            private global::System.Data.DataColumn columnQtreeId;
            private global::System.Data.DataColumn columnVolumeId;
            private global::System.Data.DataColumn columnMultiProtocolType;
            /// <summary>
            /// SpaceReservationIsEnabled is a nullable bool and Size_Bytes a nullable long.
            /// </summary>
            private global::System.Data.DataColumn columnSpaceReservationIsEnabled;
            private global::System.Data.DataColumn columnSize_Bytes;

            /// <summary>
            /// Creates the empty Lun table with seven columns and the LunKey1 key.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public LunDataTable() {
                this.TableName = "Lun";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Copies table-level settings; InitVars must follow before use.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal LunDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                // Locale is copied only when the culture names differ.
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                // Copied without comparison.
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LunIdColumn {
                get {
                    return this.columnLunId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FullPathColumn {
                get {
                    return this.columnFullPath;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn QtreeIdColumn {
                get {
                    return this.columnQtreeId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VolumeIdColumn {
                get {
                    return this.columnVolumeId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MultiProtocolTypeColumn {
                get {
                    return this.columnMultiProtocolType;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SpaceReservationIsEnabledColumn {
                get {
                    return this.columnSpaceReservationIsEnabled;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn Size_BytesColumn {
                get {
                    return this.columnSize_Bytes;
                }
            }

            /// <summary>
            /// Counts all entries in Rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Position lookup in Rows order.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public LunRow this[int index] {
                get {
                    return ((LunRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed LUN events.
            /// </summary>
            public event LunRowChangeEventHandler LunRowChanging;

            public event LunRowChangeEventHandler LunRowChanged;

            public event LunRowChangeEventHandler LunRowDeleting;

            public event LunRowChangeEventHandler LunRowDeleted;

            /// <summary>
            /// Attaches the row and checks LunKey1.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddLunRow(LunRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Finds a LUN by id and returns null if none has it.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public LunRow FindByLunId(int LunId) {
                return ((LunRow)(this.Rows.Find(new object[] {
                            LunId})));
            }

            /// <summary>
            /// Enumerates Rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Refreshes the clone's column fields via InitVars.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                LunDataTable cln = ((LunDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Instance hook used by Clone.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new LunDataTable();
            }

            /// <summary>
            /// Exact-name lookups for all seven columns.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnLunId = base.Columns["LunId"];
                this.columnFullPath = base.Columns["FullPath"];
                this.columnQtreeId = base.Columns["QtreeId"];
                this.columnVolumeId = base.Columns["VolumeId"];
                this.columnMultiProtocolType = base.Columns["MultiProtocolType"];
                this.columnSpaceReservationIsEnabled = base.Columns["SpaceReservationIsEnabled"];
                this.columnSize_Bytes = base.Columns["Size_Bytes"];
            }

            /// <summary>
            /// Ordinals: LunId 0, FullPath 1, QtreeId 2, VolumeId 3, MultiProtocolType 4,
            /// SpaceReservationIsEnabled 5 and Size_Bytes 6.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnLunId = new global::System.Data.DataColumn("LunId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLunId);
                this.columnFullPath = new global::System.Data.DataColumn("FullPath", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFullPath);
                this.columnQtreeId = new global::System.Data.DataColumn("QtreeId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnQtreeId);
                this.columnVolumeId = new global::System.Data.DataColumn("VolumeId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVolumeId);
                this.columnMultiProtocolType = new global::System.Data.DataColumn("MultiProtocolType", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMultiProtocolType);
                this.columnSpaceReservationIsEnabled = new global::System.Data.DataColumn("SpaceReservationIsEnabled", typeof(bool), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSpaceReservationIsEnabled);
                this.columnSize_Bytes = new global::System.Data.DataColumn("Size_Bytes", typeof(long), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSize_Bytes);
                // Makes LunKey1 the primary key.
                this.Constraints.Add(new global::System.Data.UniqueConstraint("LunKey1", new global::System.Data.DataColumn[] {
                                this.columnLunId}, true));
                // New LUNs get -1, -2, -3.
                this.columnLunId.AutoIncrement = true;
                this.columnLunId.AutoIncrementSeed = -1;
                this.columnLunId.AutoIncrementStep = -1;
                this.columnLunId.AllowDBNull = false;
                this.columnLunId.Unique = true;
            }

            /// <summary>
            /// Returns a detached LunRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public LunRow NewLunRow() {
                return ((LunRow)(this.NewRow()));
            }

            /// <summary>
            /// Makes every created row a LunRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new LunRow(builder);
            }

            /// <summary>
            /// Row type used for arrays of LUN rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(LunRow);
            }

            /// <summary>
            /// Typed event after the base event.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.LunRowChanged != null)) {
                    this.LunRowChanged(this, new LunRowChangeEvent(((LunRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// A throwing handler cancels the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.LunRowChanging != null)) {
                    this.LunRowChanging(this, new LunRowChangeEvent(((LunRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// After deletion is recorded.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.LunRowDeleted != null)) {
                    this.LunRowDeleted(this, new LunRowChangeEvent(((LunRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.LunRowDeleting != null)) {
                    this.LunRowDeleting(this, new LunRowChangeEvent(((LunRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Deletes and accepts in one step.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveLunRow(LunRow row) {
                this.Rows.Remove(row);
            }
        }

        /// <summary>
        /// Handler type for the four StorageSystemDataTable row events; the sender is the table
        /// raising the event.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void StorageSystemRowChangeEventHandler(object sender, StorageSystemRowChangeEvent e);

        /// <summary>
        /// Handler type for ControllerDataTable's events, receiving the table as sender and a
        /// ControllerRowChangeEvent.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void ControllerRowChangeEventHandler(object sender, ControllerRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class ControllerRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// The row affected by the change, stored as passed in.
            /// </summary>
            private ControllerRow eventRow;

            /// <summary>
            /// What happened to the row, such as Add, Change or Delete, copied from the base
            /// event's Action.
            /// </summary>
            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged; the table builds one of these for each typed event it
            /// raises.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ControllerRowChangeEvent(ControllerRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// The same ControllerRow instance the table acted on, so handlers can read or modify
            /// it directly.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ControllerRow Row {
                get {
                    return this.eventRow;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler type for DiskDriveDataTable row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void DiskDriveRowChangeEventHandler(object sender, DiskDriveRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class DiskDriveRowChangeEvent : global::System.EventArgs {

            private DiskDriveRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Captures the drive row and action for a single event raise.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DiskDriveRowChangeEvent(DiskDriveRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// The affected DiskDriveRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DiskDriveRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// The DataRowAction passed through from the base DataTable event.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler type for AggregateDataTable row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void AggregateRowChangeEventHandler(object sender, AggregateRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class AggregateRowChangeEvent : global::System.EventArgs {

            private AggregateRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores the aggregate row and action; both are read back through the properties
            /// below.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public AggregateRowChangeEvent(AggregateRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public AggregateRow Row {
                get {
                    return this.eventRow;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler type for RaidGroupDataTable row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void RaidGroupRowChangeEventHandler(object sender, RaidGroupRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class RaidGroupRowChangeEvent : global::System.EventArgs {

            private RaidGroupRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores the RAID group row and action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public RaidGroupRowChangeEvent(RaidGroupRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public RaidGroupRow Row {
                get {
                    return this.eventRow;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler type for DataManagerBasicsExtractDataTable row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void DataManagerBasicsExtractRowChangeEventHandler(object sender, DataManagerBasicsExtractRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class DataManagerBasicsExtractRowChangeEvent : global::System.EventArgs {

            private DataManagerBasicsExtractRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores the extract row and action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasicsExtractRowChangeEvent(DataManagerBasicsExtractRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasicsExtractRow Row {
                get {
                    return this.eventRow;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler type for ShelfModuleDataTable row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void ShelfModuleRowChangeEventHandler(object sender, ShelfModuleRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class ShelfModuleRowChangeEvent : global::System.EventArgs {

            private ShelfModuleRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores the shelf-module row and action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfModuleRowChangeEvent(ShelfModuleRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfModuleRow Row {
                get {
                    return this.eventRow;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler type for QtreeDataTable row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void QtreeRowChangeEventHandler(object sender, QtreeRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class QtreeRowChangeEvent : global::System.EventArgs {

            private QtreeRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores the qtree row and action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public QtreeRowChangeEvent(QtreeRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public QtreeRow Row {
                get {
                    return this.eventRow;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler type for VolumeDataTable row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void VolumeRowChangeEventHandler(object sender, VolumeRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class VolumeRowChangeEvent : global::System.EventArgs {

            private VolumeRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores the volume row and action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VolumeRowChangeEvent(VolumeRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VolumeRow Row {
                get {
                    return this.eventRow;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler type for LunDataTable row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void LunRowChangeEventHandler(object sender, LunRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class LunRowChangeEvent : global::System.EventArgs {

            private LunRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores the LUN row and action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public LunRowChangeEvent(LunRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public LunRow Row {
                get {
                    return this.eventRow;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler type for shelf row events, taking a ShelfRowChangeEvent.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void ShelfRowChangeEventHandler(object sender, ShelfRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class ShelfRowChangeEvent : global::System.EventArgs {

            private ShelfRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores the shelf row and action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfRowChangeEvent(ShelfRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfRow Row {
                get {
                    return this.eventRow;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class StorageSystemRow : global::System.Data.DataRow {

            /// <summary>
            /// The owning table, cast once in the constructor, so that each property reaches its
            /// column field directly.
            /// </summary>
            private StorageSystemDataTable tableStorageSystem;

            /// <summary>
            /// Rows come only from StorageSystemDataTable.NewRowFromBuilder, so the cast of Table
            /// to StorageSystemDataTable holds.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal StorageSystemRow(global::System.Data.DataRowBuilder rb) :
                    base(rb) {
                this.tableStorageSystem = ((StorageSystemDataTable)(this.Table));
            }

            /// <summary>
            /// The key set by the auto-increment, -1 for the first new row. Assigning a value
            /// already used by another attached row breaks the key constraint.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int StorageSystemId {
                get {
                    return ((int)(this[this.tableStorageSystem.StorageSystemIdColumn]));
                }
                set {
                    this[this.tableStorageSystem.StorageSystemIdColumn] = value;
                }
            }

            /// <summary>
            /// The column is non-null with a default of 0, so the plain int cast does not meet
            /// DBNull in normal use.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int DM_PlatformModelId {
                get {
                    return ((int)(this[this.tableStorageSystem.DM_PlatformModelIdColumn]));
                }
                set {
                    this[this.tableStorageSystem.DM_PlatformModelIdColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int DM_OSId {
                get {
                    return ((int)(this[this.tableStorageSystem.DM_OSIdColumn]));
                }
                set {
                    this[this.tableStorageSystem.DM_OSIdColumn] = value;
                }
            }

            /// <summary>
            /// Reading a DBNull value makes the string cast throw InvalidCastException. That is
            /// rethrown as StrongTypingException naming the column, so call IsImportedModelNull
            /// before reading.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ImportedModel {
                get {
                    try {
                        return ((string)(this[this.tableStorageSystem.ImportedModelColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ImportedModel\' in table \'StorageSystem\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableStorageSystem.ImportedModelColumn] = value;
                }
            }

            /// <summary>
            /// Same null handling as ImportedModel: DBNull surfaces as StrongTypingException, and
            /// IsImportedOperatingSystemVersionNull tests for it first.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ImportedOperatingSystemVersion {
                get {
                    try {
                        return ((string)(this[this.tableStorageSystem.ImportedOperatingSystemVersionColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ImportedOperatingSystemVersion\' in table \'StorageSystem\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableStorageSystem.ImportedOperatingSystemVersionColumn] = value;
                }
            }

            /// <summary>
            /// True when ImportedModel holds DBNull, which is the case for a new row until a value
            /// is assigned.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsImportedModelNull() {
                return this.IsNull(this.tableStorageSystem.ImportedModelColumn);
            }

            /// <summary>
            /// Convert.DBNull is DBNull.Value. Writing it through the indexer raises the table's
            /// change events like any other edit.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetImportedModelNull() {
                this[this.tableStorageSystem.ImportedModelColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsImportedOperatingSystemVersionNull() {
                return this.IsNull(this.tableStorageSystem.ImportedOperatingSystemVersionColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetImportedOperatingSystemVersionNull() {
                this[this.tableStorageSystem.ImportedOperatingSystemVersionColumn] = global::System.Convert.DBNull;
            }

            /// <summary>
            /// When no relation named FK_StorageSystem_Shelf exists, an empty array is returned
            /// instead of an exception, so callers can loop over the result without a null check.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfRow[] GetShelfRows() {
                if ((this.Table.ChildRelations["FK_StorageSystem_Shelf"] == null)) {
                    return new ShelfRow[0];
                }
                else {
                    return ((ShelfRow[])(base.GetChildRows(this.Table.ChildRelations["FK_StorageSystem_Shelf"])));
                }
            }

            /// <summary>
            /// Returns the controllers whose StorageSystemId matches this row's id through
            /// FK_StorageSystem_Controller, or an empty array when that relation is absent.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ControllerRow[] GetControllerRows() {
                if ((this.Table.ChildRelations["FK_StorageSystem_Controller"] == null)) {
                    return new ControllerRow[0];
                }
                else {
                    return ((ControllerRow[])(base.GetChildRows(this.Table.ChildRelations["FK_StorageSystem_Controller"])));
                }
            }

            /// <summary>
            /// Returns the drives linked through FK_StorageSystem_DiskDrive. This link is separate
            /// from the controller and shelf links to drives, so a drive can be reached by several
            /// paths.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DiskDriveRow[] GetDiskDriveRows() {
                if ((this.Table.ChildRelations["FK_StorageSystem_DiskDrive"] == null)) {
                    return new DiskDriveRow[0];
                }
                else {
                    return ((DiskDriveRow[])(base.GetChildRows(this.Table.ChildRelations["FK_StorageSystem_DiskDrive"])));
                }
            }
        }

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class ControllerRow : global::System.Data.DataRow {

            /// <summary>
            /// The owning ControllerDataTable, cast once when the row is built.
            /// </summary>
            private ControllerDataTable tableController;

            /// <summary>
            /// Only ControllerDataTable.NewRowFromBuilder creates these rows, so the cast of Table
            /// succeeds.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal ControllerRow(global::System.Data.DataRowBuilder rb) :
                    base(rb) {
                this.tableController = ((ControllerDataTable)(this.Table));
            }

            /// <summary>
            /// The auto-numbered key; a new controller's first id is -1.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int ControllerId {
                get {
                    return ((int)(this[this.tableController.ControllerIdColumn]));
                }
                set {
                    this[this.tableController.ControllerIdColumn] = value;
                }
            }

            /// <summary>
            /// The column allows DBNull with no default, and the plain cast throws
            /// InvalidCastException on DBNull. Test with IsNull(StorageSystemIdColumn) before
            /// reading.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int StorageSystemId {
                get {
                    return ((int)(this[this.tableController.StorageSystemIdColumn]));
                }
                set {
                    this[this.tableController.StorageSystemIdColumn] = value;
                }
            }

            /// <summary>
            /// Name also allows DBNull. This getter has no StrongTypingException wrapper, so DBNull
            /// shows up as InvalidCastException from the cast.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string Name {
                get {
                    return ((string)(this[this.tableController.NameColumn]));
                }
                set {
                    this[this.tableController.NameColumn] = value;
                }
            }

            /// <summary>
            /// DBNull is reported as StrongTypingException; IsImportedSystemIDNull tests for it
            /// first.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ImportedSystemID {
                get {
                    try {
                        return ((string)(this[this.tableController.ImportedSystemIDColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ImportedSystemID\' in table \'Controller\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableController.ImportedSystemIDColumn] = value;
                }
            }

            /// <summary>
            /// Same pattern: the cast failure on DBNull is wrapped in StrongTypingException naming
            /// the column and table.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ImportedSerialNumber {
                get {
                    try {
                        return ((string)(this[this.tableController.ImportedSerialNumberColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ImportedSerialNumber\' in table \'Controller\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableController.ImportedSerialNumberColumn] = value;
                }
            }

            /// <summary>
            /// The getter returns null when no storage system row carries this row's
            /// StorageSystemId, for example an id of -5 with no matching parent. The setter copies
            /// the parent's key into StorageSystemId, so assigning a parent with id -1 sets it to
            /// -1.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public StorageSystemRow StorageSystemRow {
                get {
                    return ((StorageSystemRow)(this.GetParentRow(this.Table.ParentRelations["FK_StorageSystem_Controller"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["FK_StorageSystem_Controller"]);
                }
            }

            /// <summary>
            /// True while ImportedSystemID holds DBNull.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsImportedSystemIDNull() {
                return this.IsNull(this.tableController.ImportedSystemIDColumn);
            }

            /// <summary>
            /// Stores DBNull.Value, which makes later reads of ImportedSystemID throw
            /// StrongTypingException until a string is set again.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetImportedSystemIDNull() {
                this[this.tableController.ImportedSystemIDColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsImportedSerialNumberNull() {
                return this.IsNull(this.tableController.ImportedSerialNumberColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetImportedSerialNumberNull() {
                this[this.tableController.ImportedSerialNumberColumn] = global::System.Convert.DBNull;
            }

            /// <summary>
            /// Drives whose OwningControllerId links to this controller through
            /// FK_Controller_DiskDrive; empty when the relation is missing.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DiskDriveRow[] GetDiskDriveRows() {
                if ((this.Table.ChildRelations["FK_Controller_DiskDrive"] == null)) {
                    return new DiskDriveRow[0];
                }
                else {
                    return ((DiskDriveRow[])(base.GetChildRows(this.Table.ChildRelations["FK_Controller_DiskDrive"])));
                }
            }

            /// <summary>
            /// Aggregates linked through FK_Controller_Aggregate, the same relation that
            /// AggregateRow.ControllerRow walks upward.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public AggregateRow[] GetAggregateRows() {
                if ((this.Table.ChildRelations["FK_Controller_Aggregate"] == null)) {
                    return new AggregateRow[0];
                }
                else {
                    return ((AggregateRow[])(base.GetChildRows(this.Table.ChildRelations["FK_Controller_Aggregate"])));
                }
            }

            /// <summary>
            /// Volumes linked through FK_Controller_Volume; an empty array when no relation has
            /// that name.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VolumeRow[] GetVolumeRows() {
                if ((this.Table.ChildRelations["FK_Controller_Volume"] == null)) {
                    return new VolumeRow[0];
                }
                else {
                    return ((VolumeRow[])(base.GetChildRows(this.Table.ChildRelations["FK_Controller_Volume"])));
                }
            }
        }

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class AggregateRow : global::System.Data.DataRow {

            /// <summary>
            /// The owning AggregateDataTable, cast once in the constructor.
            /// </summary>
            private AggregateDataTable tableAggregate;

            /// <summary>
            /// Created only through AggregateDataTable.NewRowFromBuilder, so Table is always an
            /// AggregateDataTable here.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal AggregateRow(global::System.Data.DataRowBuilder rb) :
                    base(rb) {
                this.tableAggregate = ((AggregateDataTable)(this.Table));
            }

            /// <summary>
            /// The key, counting down from -1 for rows made in memory.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int AggregateId {
                get {
                    return ((int)(this[this.tableAggregate.AggregateIdColumn]));
                }
                set {
                    this[this.tableAggregate.AggregateIdColumn] = value;
                }
            }

            /// <summary>
            /// ControllerId allows DBNull, and the int cast throws InvalidCastException when it is
            /// unset.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int ControllerId {
                get {
                    return ((int)(this[this.tableAggregate.ControllerIdColumn]));
                }
                set {
                    this[this.tableAggregate.ControllerIdColumn] = value;
                }
            }

            /// <summary>
            /// A DBNull Name is reported as StrongTypingException; check IsNameNull first.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string Name {
                get {
                    try {
                        return ((string)(this[this.tableAggregate.NameColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'Name\' in table \'Aggregate\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableAggregate.NameColumn] = value;
                }
            }

            /// <summary>
            /// Returns the stored text as-is, without splitting it on commas.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CommaDelimitedStatus {
                get {
                    try {
                        return ((string)(this[this.tableAggregate.CommaDelimitedStatusColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CommaDelimitedStatus\' in table \'Aggregate\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableAggregate.CommaDelimitedStatusColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CommaDelimitedOptions {
                get {
                    try {
                        return ((string)(this[this.tableAggregate.CommaDelimitedOptionsColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CommaDelimitedOptions\' in table \'Aggregate\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableAggregate.CommaDelimitedOptionsColumn] = value;
                }
            }

            /// <summary>
            /// SnapReserve allows DBNull with no default, so reading it on a row where it was never
            /// set throws InvalidCastException from the cast.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int SnapReserve {
                get {
                    return ((int)(this[this.tableAggregate.SnapReserveColumn]));
                }
                set {
                    this[this.tableAggregate.SnapReserveColumn] = value;
                }
            }

            /// <summary>
            /// DBNull is rethrown as StrongTypingException; IsSnapSchedNull tests for it.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string SnapSched {
                get {
                    try {
                        return ((string)(this[this.tableAggregate.SnapSchedColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SnapSched\' in table \'Aggregate\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableAggregate.SnapSchedColumn] = value;
                }
            }

            /// <summary>
            /// Returns null when no controller matches ControllerId. Setting a controller row
            /// copies its ControllerId into this row through FK_Controller_Aggregate.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ControllerRow ControllerRow {
                get {
                    return ((ControllerRow)(this.GetParentRow(this.Table.ParentRelations["FK_Controller_Aggregate"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["FK_Controller_Aggregate"]);
                }
            }

            /// <summary>
            /// True when Name holds DBNull.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNameNull() {
                return this.IsNull(this.tableAggregate.NameColumn);
            }

            /// <summary>
            /// Writes DBNull.Value to Name, after which the Name getter throws until a new value is
            /// set.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNameNull() {
                this[this.tableAggregate.NameColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCommaDelimitedStatusNull() {
                return this.IsNull(this.tableAggregate.CommaDelimitedStatusColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCommaDelimitedStatusNull() {
                this[this.tableAggregate.CommaDelimitedStatusColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCommaDelimitedOptionsNull() {
                return this.IsNull(this.tableAggregate.CommaDelimitedOptionsColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCommaDelimitedOptionsNull() {
                this[this.tableAggregate.CommaDelimitedOptionsColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSnapSchedNull() {
                return this.IsNull(this.tableAggregate.SnapSchedColumn);
            }
        }

        public partial class ShelfRow : global::System.Data.DataRow {

            /// <summary>
            /// True when the shelf's ImportedSerialNumber holds DBNull, read through tableShelf.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsImportedSerialNumberNull() {
                return this.IsNull(this.tableShelf.ImportedSerialNumberColumn);
            }

            /// <summary>
            /// Stores DBNull.Value in ImportedSerialNumber through the indexer, which raises the
            /// table's change events.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetImportedSerialNumberNull() {
                this[this.tableShelf.ImportedSerialNumberColumn] = global::System.Convert.DBNull;
            }

            /// <summary>
            /// Drives linked to this shelf through FK_Shelf_DiskDrive, or an empty array when the
            /// table has no relation by that name.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DiskDriveRow[] GetDiskDriveRows() {
                if ((this.Table.ChildRelations["FK_Shelf_DiskDrive"] == null)) {
                    return new DiskDriveRow[0];
                }
                else {
                    return ((DiskDriveRow[])(base.GetChildRows(this.Table.ChildRelations["FK_Shelf_DiskDrive"])));
                }
            }
        }

    }
}
