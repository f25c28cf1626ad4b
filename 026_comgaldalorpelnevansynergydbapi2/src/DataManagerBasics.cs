/*
 * Typed rows and a typed table over an in-memory DataSet link platform groups to families,
 * families to models, and models to bound OS rows and shelf detail rows. The links are named
 * DataRelations, and each column is exposed as a cast property. Navigation always looks relations
 * up by name in the owning table's ParentRelations or ChildRelations, so those relations must be
 * registered in the DataSet for parent and child access to work. Nullable model columns pair a
 * throwing getter with IsXNull and SetXNull helpers, so callers check IsXNull before reading.
 * OperatingSystemReleaseDataTable builds its four columns and OSId primary key when constructed,
 * rebinds its column fields after cloning or deserialization, and raises a typed event after each
 * row change.
 */
namespace com.galdalor.pelnevan.synergy.dbapi20 {
    public partial class DataManagerBasics : global::System.Data.DataSet {
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        public partial class PlatformGroupRow : global::System.Data.DataRow {
            /// <summary>
            /// Returns the families linked to this group through the relation named
            /// PlatformGroup_PlatformFamily. The name lookup on ChildRelations yields null when no
            /// such relation is registered, and that case returns an empty array rather than null,
            /// so callers can always loop over the result without a null check.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformFamilyRow[] GetPlatformFamilyRows() {
                if ((this.Table.ChildRelations["PlatformGroup_PlatformFamily"] == null)) {
                    return new PlatformFamilyRow[0];
                }
                else {
                    // The cast holds only while the related child table creates its rows as
                    // PlatformFamilyRow; rows of any other type make it throw
                    // InvalidCastException.
                    return ((PlatformFamilyRow[])(base.GetChildRows(this.Table.ChildRelations["PlatformGroup_PlatformFamily"])));
                }
            }

        }

        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public class PlatformFamilyRow : global::System.Data.DataRow {
            /// <summary>
            /// Typed table captured once in the constructor. Every column property below indexes
            /// the row through this field's column objects, so the row must belong to a
            /// PlatformFamilyDataTable.
            /// </summary>
            private PlatformFamilyDataTable tablePlatformFamily;

            /// <summary>
            /// Walks up two levels, family to group to vendor, with no caching, so each read
            /// repeats the parent lookups. When the family has no parent group, PlatformGroupRow
            /// returns null and this getter throws NullReferenceException instead of returning
            /// null.
            /// </summary>
            public DataManagerBasics.VendorRow VendorRow {
                get {
                    return this.PlatformGroupRow.VendorRow;
                }
            }

            /// <summary>
            /// Builds a new dictionary from the child models on every read. Changes made to the
            /// returned dictionary never reach the rows, and reading it inside a loop repeats the
            /// child lookup each time.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, PlatformModelRow> Platforms {
                get {
                    System.Collections.Generic.Dictionary<string, PlatformModelRow> platforms = new System.Collections.Generic.Dictionary<string, PlatformModelRow>();
                    foreach (PlatformModelRow platform in this.GetPlatformModelRows()) {
                        // Indexer assignment, not Add: when two models share a Name, the later one
                        // in GetPlatformModelRows order replaces the earlier one. For models named
                        // A, B, A the result has two entries, and the first A is lost without an
                        // error.
                        platforms[platform.Name] = platform;
                    }
                    return platforms;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal PlatformFamilyRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                // The cast succeeds for any row built by a PlatformFamilyDataTable. The
                // constructor is internal and needs a DataRowBuilder, which only DataTable
                // supplies, so rows come from the table's own row creation.
                this.tablePlatformFamily = ((PlatformFamilyDataTable)(this.Table));
            }
            
            /// <summary>
            /// Read with a plain cast and no DBNull guard, so a null cell surfaces as
            /// InvalidCastException, unlike the guarded model columns that wrap it in
            /// StrongTypingException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int PlatformFamilyId {
                get {
                    return ((int)(this[this.tablePlatformFamily.PlatformFamilyIdColumn]));
                }
                set {
                    this[this.tablePlatformFamily.PlatformFamilyIdColumn] = value;
                }
            }
            
            /// <summary>
            /// Plain cast with no DBNull guard; the value is also the key that Platforms on the
            /// group side uses for each model, so it is returned exactly as stored.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string Name {
                get {
                    return ((string)(this[this.tablePlatformFamily.NameColumn]));
                }
                set {
                    this[this.tablePlatformFamily.NameColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int PlatformGroupId {
                get {
                    return ((int)(this[this.tablePlatformFamily.PlatformGroupIdColumn]));
                }
                set {
                    this[this.tablePlatformFamily.PlatformGroupIdColumn] = value;
                }
            }
            
            /// <summary>
            /// Typed as string, not bool; the stored text is returned with no parsing, and a DBNull
            /// cell throws InvalidCastException from the cast.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string EmbedsInShelf {
                get {
                    return ((string)(this[this.tablePlatformFamily.EmbedsInShelfColumn]));
                }
                set {
                    this[this.tablePlatformFamily.EmbedsInShelfColumn] = value;
                }
            }
            
            /// <summary>
            /// Resolves the parent group through the relation named PlatformGroup_PlatformFamily.
            /// GetParentRow returns null when no group row matches this row's key values, and
            /// VendorRow above then throws.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformGroupRow PlatformGroupRow {
                get {
                    return ((PlatformGroupRow)(this.GetParentRow(this.Table.ParentRelations["PlatformGroup_PlatformFamily"])));
                }
                set {
                    // SetParentRow copies the parent's key values into this row's relation
                    // columns, so the link lives in this row's own data and changes if those
                    // columns are later overwritten.
                    this.SetParentRow(value, this.Table.ParentRelations["PlatformGroup_PlatformFamily"]);
                }
            }
            
            /// <summary>
            /// Same pattern one level down: models linked through PlatformFamily_Platform, or an
            /// empty array when that relation isn't registered. Platforms builds its dictionary
            /// from this array.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformModelRow[] GetPlatformModelRows() {
                if ((this.Table.ChildRelations["PlatformFamily_Platform"] == null)) {
                    return new PlatformModelRow[0];
                }
                else {
                    return ((PlatformModelRow[])(base.GetChildRows(this.Table.ChildRelations["PlatformFamily_Platform"])));
                }
            }
        }
        
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public class PlatformModelRow : global::System.Data.DataRow {
            
            /// <summary>
            /// Typed table captured in the constructor; all column properties and the IsXNull and
            /// SetXNull helpers read through its column objects instead of looking columns up by
            /// name.
            /// </summary>
            private PlatformModelDataTable tablePlatformModel;

            /// <summary>
            /// Chains model to family to group to vendor. A model with no family, or a family with
            /// no group, makes this throw NullReferenceException partway up the chain.
            /// </summary>
            public DataManagerBasics.VendorRow VendorRow {
                get {
                    return this.PlatformFamilyRow.VendorRow;
                }
            }

            /// <summary>
            /// Maps each bound OS row to the Version string of its operating system release. The
            /// dictionary is rebuilt on each read, so it reflects the current child rows but costs
            /// a full scan every time.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, BoundPlatformOSRow> VersionedSelves {
                get {
                    System.Collections.Generic.Dictionary<string, BoundPlatformOSRow> versionedSelves = new System.Collections.Generic.Dictionary<string, BoundPlatformOSRow>();
                    foreach (BoundPlatformOSRow bpo in this.GetBoundPlatformOSRows()) {
                        // Add, not the indexer: two bound rows whose releases share a Version make
                        // this getter throw ArgumentException, unlike Platforms, which keeps the
                        // last duplicate. String keys use the default ordinal, case-sensitive
                        // comparer, so versions that differ only in case stay separate entries.
                        versionedSelves.Add(bpo.OperatingSystemReleaseRow.Version, bpo);
                    }
                    return versionedSelves;
                }
            }

            /// <summary>
            /// Uses the local clock at the moment of the call, so two calls can disagree when EOA
            /// falls between them.
            /// </summary>
            public bool IsPastKnownEndOfAvailability() {
                return IsPastKnownEndOfAvailability(System.DateTime.Now);
            }

            public bool IsPastKnownEndOfAvailability(System.DateTime when) {
                // A model with no EOA value counts as not past, so an unknown date never marks a
                // model as past availability. This check must come first because the EOA getter
                // throws StrongTypingException on DBNull.
                if (this.IsEOANull()) {
                    return false;
                }
                // Strict comparison: when EOA equals when exactly, the result is false and only a
                // later when returns true. DateTime comparison uses ticks and ignores Kind, so a
                // UTC EOA compared with local DateTime.Now is compared without any time zone
                // conversion.
                return this.EOA < when;
            }

            /// <summary>
            /// A model counts as embedded when at least one EmbeddedPlatformShelfDetail row points
            /// at it. With no such rows, or with that relation not registered, the child lookup
            /// yields an empty array and the result is false.
            /// </summary>
            public bool IsEmbedded() {
                EmbeddedPlatformShelfDetailRow[] shelfDetails = GetEmbeddedPlatformShelfDetailRows();

                return (shelfDetails.Length != 0);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal PlatformModelRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                // Same cached-table step as in PlatformFamilyRow; every later column access
                // assumes the row belongs to a PlatformModelDataTable.
                this.tablePlatformModel = ((PlatformModelDataTable)(this.Table));
            }
            
            /// <summary>
            /// Plain cast with no DBNull guard, so a null cell shows as InvalidCastException; this
            /// column has no IsNull helper.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int PlatformModelId {
                get {
                    return ((int)(this[this.tablePlatformModel.PlatformModelIdColumn]));
                }
                set {
                    this[this.tablePlatformModel.PlatformModelIdColumn] = value;
                }
            }
            
            /// <summary>
            /// Family key value stored on this row. PlatformFamilyRow below resolves the parent
            /// through the PlatformFamily_Platform relation rather than by reading this property
            /// directly.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int PlatformFamilyId {
                get {
                    return ((int)(this[this.tablePlatformModel.PlatformFamilyIdColumn]));
                }
                set {
                    this[this.tablePlatformModel.PlatformFamilyIdColumn] = value;
                }
            }
            
            /// <summary>
            /// Stored and returned as a string, not bool, with no parsing and no DBNull guard.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string IsClustered {
                get {
                    return ((string)(this[this.tablePlatformModel.IsClusteredColumn]));
                }
                set {
                    this[this.tablePlatformModel.IsClusteredColumn] = value;
                }
            }
            
            /// <summary>
            /// Plain cast without a guard; a DBNull here makes PlatformFamilyRow.Platforms throw
            /// InvalidCastException when it reads the key.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string Name {
                get {
                    return ((string)(this[this.tablePlatformModel.NameColumn]));
                }
                set {
                    this[this.tablePlatformModel.NameColumn] = value;
                }
            }
            
            /// <summary>
            /// Guarded nullable pattern used by the rest of this class: a DBNull cell makes the
            /// decimal cast throw InvalidCastException, which is rethrown as StrongTypingException
            /// naming the column and table, with the original kept as the inner exception. Call
            /// IsMinRootVolume_GiBNull first to avoid the exception.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal MinRootVolume_GiB {
                get {
                    try {
                        return ((decimal)(this[this.tablePlatformModel.MinRootVolume_GiBColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'MinRootVolume_GiB\' in table \'PlatformModel\' is DBNull.", e);
                    }
                }
                // Assigning any value replaces an earlier null. Because a decimal can't carry
                // DBNull, the only way to store null again is SetMinRootVolume_GiBNull.
                set {
                    this[this.tablePlatformModel.MinRootVolume_GiBColumn] = value;
                }
            }
            
            /// <summary>
            /// Same guarded read for an int count. No range check is made, so zero or negative
            /// values are returned exactly as stored.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int EthernetPortCount {
                get {
                    try {
                        return ((int)(this[this.tablePlatformModel.EthernetPortCountColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EthernetPortCount\' in table \'PlatformModel\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.EthernetPortCountColumn] = value;
                }
            }
            
            /// <summary>
            /// Guarded like EthernetPortCount; IsFCPortCountNull is what tells a missing count
            /// apart from a stored zero.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int FCPortCount {
                get {
                    try {
                        return ((int)(this[this.tablePlatformModel.FCPortCountColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FCPortCount\' in table \'PlatformModel\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.FCPortCountColumn] = value;
                }
            }
            
            /// <summary>
            /// Guarded int read; unset and zero stay distinct only through IsPCISlotCountNull.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int PCISlotCount {
                get {
                    try {
                        return ((int)(this[this.tablePlatformModel.PCISlotCountColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PCISlotCount\' in table \'PlatformModel\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.PCISlotCountColumn] = value;
                }
            }
            
            /// <summary>
            /// String column under the guarded pattern; a stored empty string is returned as is,
            /// and only DBNull throws.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string SDS_IsEnabled {
                get {
                    try {
                        return ((string)(this[this.tablePlatformModel.SDS_IsEnabledColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SDS_IsEnabled\' in table \'PlatformModel\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.SDS_IsEnabledColumn] = value;
                }
            }
            
            /// <summary>
            /// Held as int, unlike the string-typed SDS_IsEnabled beside it; the value is returned
            /// exactly as stored, with no mapping.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int SDS_SingleEnclosureCluster {
                get {
                    try {
                        return ((int)(this[this.tablePlatformModel.SDS_SingleEnclosureClusterColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SDS_SingleEnclosureCluster\' in table \'PlatformModel\' is DBNu" +
                                "ll.", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.SDS_SingleEnclosureClusterColumn] = value;
                }
            }
            
            /// <summary>
            /// String column under the guarded pattern; only a DBNull cell throws.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string SDS_CanDrawVisio {
                get {
                    try {
                        return ((string)(this[this.tablePlatformModel.SDS_CanDrawVisioColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SDS_CanDrawVisio\' in table \'PlatformModel\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.SDS_CanDrawVisioColumn] = value;
                }
            }
            
            /// <summary>
            /// Decimal, so fractional values such as 1.5 are kept and returned exactly, with no
            /// rounding.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal RackUnits {
                get {
                    try {
                        return ((decimal)(this[this.tablePlatformModel.RackUnitsColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'RackUnits\' in table \'PlatformModel\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.RackUnitsColumn] = value;
                }
            }
            
            /// <summary>
            /// Read by IsPastKnownEndOfAvailability, which checks IsEOANull first so this exception
            /// never reaches it from there. Other callers must do the same check.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public System.DateTime EOA {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tablePlatformModel.EOAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EOA\' in table \'PlatformModel\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.EOAColumn] = value;
                }
            }
            
            /// <summary>
            /// Guarded like EOA; check IsEOLNull before reading, or a null cell throws
            /// StrongTypingException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public System.DateTime EOL {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tablePlatformModel.EOLColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EOL\' in table \'PlatformModel\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.EOLColumn] = value;
                }
            }
            
            /// <summary>
            /// Guarded like EOA and EOL; IsEOSNull must be checked first to read it without an
            /// exception.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public System.DateTime EOS {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tablePlatformModel.EOSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EOS\' in table \'PlatformModel\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.EOSColumn] = value;
                }
            }
            
            /// <summary>
            /// Decimal like RackUnits; stored and returned with no unit conversion or rounding.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal WeightLoaded_g {
                get {
                    try {
                        return ((decimal)(this[this.tablePlatformModel.WeightLoaded_gColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'WeightLoaded_g\' in table \'PlatformModel\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.WeightLoaded_gColumn] = value;
                }
            }
            
            /// <summary>
            /// Guarded int read like the other port counts; IsSASPortCountNull separates missing
            /// from zero.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int SASPortCount {
                get {
                    try {
                        return ((int)(this[this.tablePlatformModel.SASPortCountColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SASPortCount\' in table \'PlatformModel\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.SASPortCountColumn] = value;
                }
            }
            
            /// <summary>
            /// Each drive-count bound is set independently; nothing in this class ties this value
            /// to MinEmbeddedDriveCount.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int MaxEmbeddedDriveCount {
                get {
                    try {
                        return ((int)(this[this.tablePlatformModel.MaxEmbeddedDriveCountColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'MaxEmbeddedDriveCount\' in table \'PlatformModel\' is DBNull" +
                                ".", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.MaxEmbeddedDriveCountColumn] = value;
                }
            }
            
            /// <summary>
            /// Paired with MaxEmbeddedDriveCount, and either one may be null while the other holds
            /// a value.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int MinEmbeddedDriveCount {
                get {
                    try {
                        return ((int)(this[this.tablePlatformModel.MinEmbeddedDriveCountColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'MinEmbeddedDriveCount\' in table \'PlatformModel\' is DBNull" +
                                ".", e);
                    }
                }
                set {
                    this[this.tablePlatformModel.MinEmbeddedDriveCountColumn] = value;
                }
            }
            
            /// <summary>
            /// Parent family through the PlatformFamily_Platform relation; null when no family
            /// matches this row's key values, and VendorRow then throws.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformFamilyRow PlatformFamilyRow {
                get {
                    return ((PlatformFamilyRow)(this.GetParentRow(this.Table.ParentRelations["PlatformFamily_Platform"])));
                }
                set {
                    // Writing copies the family's key values into this row through SetParentRow.
                    this.SetParentRow(value, this.Table.ParentRelations["PlatformFamily_Platform"]);
                }
            }
            
            /// <summary>
            /// IsNull on the cached column object, avoiding a name lookup. The IsXNull helpers
            /// below all follow this form and are the only reads of these columns that never throw
            /// on DBNull.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsMinRootVolume_GiBNull() {
                return this.IsNull(this.tablePlatformModel.MinRootVolume_GiBColumn);
            }
            
            /// <summary>
            /// Stores Convert.DBNull, which is DBNull.Value. Afterwards IsMinRootVolume_GiBNull
            /// returns true and the property getter throws StrongTypingException until a real value
            /// is assigned.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetMinRootVolume_GiBNull() {
                this[this.tablePlatformModel.MinRootVolume_GiBColumn] = global::System.Convert.DBNull;
            }
            
            /// <summary>
            /// Returns true for a missing count, which the guarded getter can't report without
            /// throwing.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsEthernetPortCountNull() {
                return this.IsNull(this.tablePlatformModel.EthernetPortCountColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetEthernetPortCountNull() {
                this[this.tablePlatformModel.EthernetPortCountColumn] = global::System.Convert.DBNull;
            }
            
            /// <summary>
            /// Lets callers skip FCPortCount when it is unset instead of catching
            /// StrongTypingException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFCPortCountNull() {
                return this.IsNull(this.tablePlatformModel.FCPortCountColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFCPortCountNull() {
                this[this.tablePlatformModel.FCPortCountColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPCISlotCountNull() {
                return this.IsNull(this.tablePlatformModel.PCISlotCountColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPCISlotCountNull() {
                this[this.tablePlatformModel.PCISlotCountColumn] = global::System.Convert.DBNull;
            }
            
            /// <summary>
            /// Checks for DBNull only; an empty string counts as not null here.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSDS_IsEnabledNull() {
                return this.IsNull(this.tablePlatformModel.SDS_IsEnabledColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSDS_IsEnabledNull() {
                this[this.tablePlatformModel.SDS_IsEnabledColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSDS_SingleEnclosureClusterNull() {
                return this.IsNull(this.tablePlatformModel.SDS_SingleEnclosureClusterColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSDS_SingleEnclosureClusterNull() {
                this[this.tablePlatformModel.SDS_SingleEnclosureClusterColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSDS_CanDrawVisioNull() {
                return this.IsNull(this.tablePlatformModel.SDS_CanDrawVisioColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSDS_CanDrawVisioNull() {
                this[this.tablePlatformModel.SDS_CanDrawVisioColumn] = global::System.Convert.DBNull;
            }
            
            /// <summary>
            /// Null check for RackUnits; a stored 0 returns false.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsRackUnitsNull() {
                return this.IsNull(this.tablePlatformModel.RackUnitsColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetRackUnitsNull() {
                this[this.tablePlatformModel.RackUnitsColumn] = global::System.Convert.DBNull;
            }
            
            /// <summary>
            /// The guard that IsPastKnownEndOfAvailability relies on before reading EOA.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsEOANull() {
                return this.IsNull(this.tablePlatformModel.EOAColumn);
            }
            
            /// <summary>
            /// After this, IsPastKnownEndOfAvailability returns false for every date, because an
            /// unknown EOA is treated as not past.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetEOANull() {
                this[this.tablePlatformModel.EOAColumn] = global::System.Convert.DBNull;
            }
            
            /// <summary>
            /// Check before reading EOL, whose getter throws on DBNull.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsEOLNull() {
                return this.IsNull(this.tablePlatformModel.EOLColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetEOLNull() {
                this[this.tablePlatformModel.EOLColumn] = global::System.Convert.DBNull;
            }
            
            /// <summary>
            /// Check before reading EOS, whose getter throws on DBNull.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsEOSNull() {
                return this.IsNull(this.tablePlatformModel.EOSColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetEOSNull() {
                this[this.tablePlatformModel.EOSColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsWeightLoaded_gNull() {
                return this.IsNull(this.tablePlatformModel.WeightLoaded_gColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetWeightLoaded_gNull() {
                this[this.tablePlatformModel.WeightLoaded_gColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSASPortCountNull() {
                return this.IsNull(this.tablePlatformModel.SASPortCountColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSASPortCountNull() {
                this[this.tablePlatformModel.SASPortCountColumn] = global::System.Convert.DBNull;
            }
            
            /// <summary>
            /// True when no maximum drive count is stored, independent of MinEmbeddedDriveCount.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsMaxEmbeddedDriveCountNull() {
                return this.IsNull(this.tablePlatformModel.MaxEmbeddedDriveCountColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetMaxEmbeddedDriveCountNull() {
                this[this.tablePlatformModel.MaxEmbeddedDriveCountColumn] = global::System.Convert.DBNull;
            }
            
            /// <summary>
            /// True when no minimum drive count is stored, independent of MaxEmbeddedDriveCount.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsMinEmbeddedDriveCountNull() {
                return this.IsNull(this.tablePlatformModel.MinEmbeddedDriveCountColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetMinEmbeddedDriveCountNull() {
                this[this.tablePlatformModel.MinEmbeddedDriveCountColumn] = global::System.Convert.DBNull;
            }
            
            /// <summary>
            /// Bound OS rows for this model through PlatformModel_BoundPlatformOS, or an empty
            /// array when that relation isn't registered; VersionedSelves is built from this array.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSRow[] GetBoundPlatformOSRows() {
                if ((this.Table.ChildRelations["PlatformModel_BoundPlatformOS"] == null)) {
                    return new BoundPlatformOSRow[0];
                }
                else {
                    return ((BoundPlatformOSRow[])(base.GetChildRows(this.Table.ChildRelations["PlatformModel_BoundPlatformOS"])));
                }
            }
            
            /// <summary>
            /// Child rows through PlatformModel_EmbeddedPlatformShelfDetail, or an empty array when
            /// the relation is missing; IsEmbedded only tests whether this array has any entries.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public EmbeddedPlatformShelfDetailRow[] GetEmbeddedPlatformShelfDetailRows() {
                if ((this.Table.ChildRelations["PlatformModel_EmbeddedPlatformShelfDetail"] == null)) {
                    return new EmbeddedPlatformShelfDetailRow[0];
                }
                else {
                    return ((EmbeddedPlatformShelfDetailRow[])(base.GetChildRows(this.Table.ChildRelations["PlatformModel_EmbeddedPlatformShelfDetail"])));
                }
            }
        }

        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class OperatingSystemReleaseDataTable : global::System.Data.DataTable, System.Collections.IEnumerable {
    
            /// <summary>
            /// Column objects created in InitClass and fetched again by name in InitVars; the typed
            /// column properties return these fields.
            /// </summary>
            private global::System.Data.DataColumn columnReleaseDate;
            
            private global::System.Data.DataColumn columnVersion;
            
            private global::System.Data.DataColumn columnOSId;

            private global::System.Data.DataColumn columnFamilyId;

            /// <summary>
            /// Backing fields for the four typed events; each add or remove accessor combines into
            /// or removes from the matching field.
            /// </summary>
            private OperatingSystemReleaseRowChangeEventHandler operatingSystemReleaseRowChangingHandler;
            
            private OperatingSystemReleaseRowChangeEventHandler operatingSystemReleaseRowChangedHandler;
            
            private OperatingSystemReleaseRowChangeEventHandler operatingSystemReleaseRowDeletingHandler;

            private OperatingSystemReleaseRowChangeEventHandler operatingSystemReleaseRowDeletedHandler;

            /// <summary>
            /// Sets the table name, then builds the schema between BeginInit and EndInit, so the
            /// columns and constraint are added as one initialization step.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemReleaseDataTable() {
                this.TableName = "OperatingSystemRelease";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            /// <summary>
            /// Copies table-level settings from an existing table. CaseSensitive, Locale and
            /// Namespace are set only when they differ from the source table's DataSet, so matching
            /// values keep following the DataSet. The source must belong to a DataSet, or reading
            /// table.DataSet makes these comparisons throw NullReferenceException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal OperatingSystemReleaseDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                // Locales are compared by their culture name strings, so two CultureInfo objects
                // for the same culture count as equal and nothing is copied.
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }
            
            /// <summary>
            /// Deserialization path: the base constructor restores the columns and rows, then
            /// InitVars points the column fields at the restored columns by name.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected OperatingSystemReleaseDataTable(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
                    base(info, context) {
                this.InitVars();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ReleaseDateColumn {
                get {
                    return this.columnReleaseDate;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VersionColumn {
                get {
                    return this.columnVersion;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn OSIdColumn {
                get {
                    return this.columnOSId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FamilyIdColumn {
                get {
                    return this.columnFamilyId;
                }
            }

            /// <summary>
            /// Reads Rows.Count directly, so rows marked Deleted but not yet removed by
            /// AcceptChanges are counted too.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            /// <summary>
            /// Indexes into Rows and casts; an index outside the row range throws
            /// IndexOutOfRangeException from the collection.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemReleaseRow this[int index] {
                get {
                    return ((OperatingSystemReleaseRow)(this.Rows[index]));
                }
            }
            
            /// <summary>
            /// The Synchronized accessors lock on this table while combining delegates, so
            /// concurrent subscribers can't overwrite each other's handlers.
            /// </summary>
            public event OperatingSystemReleaseRowChangeEventHandler OperatingSystemReleaseRowChanging {
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                add {
                    this.operatingSystemReleaseRowChangingHandler = ((OperatingSystemReleaseRowChangeEventHandler)(global::System.Delegate.Combine(this.operatingSystemReleaseRowChangingHandler, value)));
                }
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                remove {
                    this.operatingSystemReleaseRowChangingHandler = ((OperatingSystemReleaseRowChangeEventHandler)(global::System.Delegate.Remove(this.operatingSystemReleaseRowChangingHandler, value)));
                }
            }
            
            /// <summary>
            /// Raised from OnRowChanged below, after base handling, with the typed row and the
            /// change action.
            /// </summary>
            public event OperatingSystemReleaseRowChangeEventHandler OperatingSystemReleaseRowChanged {
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                add {
                    this.operatingSystemReleaseRowChangedHandler = ((OperatingSystemReleaseRowChangeEventHandler)(global::System.Delegate.Combine(this.operatingSystemReleaseRowChangedHandler, value)));
                }
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                remove {
                    this.operatingSystemReleaseRowChangedHandler = ((OperatingSystemReleaseRowChangeEventHandler)(global::System.Delegate.Remove(this.operatingSystemReleaseRowChangedHandler, value)));
                }
            }
            
            public event OperatingSystemReleaseRowChangeEventHandler OperatingSystemReleaseRowDeleting {
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                add {
                    this.operatingSystemReleaseRowDeletingHandler = ((OperatingSystemReleaseRowChangeEventHandler)(global::System.Delegate.Combine(this.operatingSystemReleaseRowDeletingHandler, value)));
                }
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                remove {
                    this.operatingSystemReleaseRowDeletingHandler = ((OperatingSystemReleaseRowChangeEventHandler)(global::System.Delegate.Remove(this.operatingSystemReleaseRowDeletingHandler, value)));
                }
            }
            
            public event OperatingSystemReleaseRowChangeEventHandler OperatingSystemReleaseRowDeleted {
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                add {
                    this.operatingSystemReleaseRowDeletedHandler = ((OperatingSystemReleaseRowChangeEventHandler)(global::System.Delegate.Combine(this.operatingSystemReleaseRowDeletedHandler, value)));
                }
                [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
                remove {
                    this.operatingSystemReleaseRowDeletedHandler = ((OperatingSystemReleaseRowChangeEventHandler)(global::System.Delegate.Remove(this.operatingSystemReleaseRowDeletedHandler, value)));
                }
            }

            /// <summary>
            /// Adds a row made by NewOperatingSystemReleaseRow. Constraints are checked at this
            /// point, so a duplicate OSId throws ConstraintException and the row stays out of the
            /// table.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddOperatingSystemReleaseRow(OperatingSystemReleaseRow row) {
                this.Rows.Add(row);
            }
            
            /// <summary>
            /// Creates, fills and adds a row in one call. Values go in column order ReleaseDate,
            /// Version, OSId, FamilyId, the order in which InitClass adds the columns.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemReleaseRow AddOperatingSystemReleaseRow(System.DateTime ReleaseDate, string Version, int OSId, OperatingSystemFamilyRow parentOperatingSystemFamilyRowByOperatingSystemFamily_OperatingSystemRelease) {
                OperatingSystemReleaseRow rowOperatingSystemReleaseRow = ((OperatingSystemReleaseRow)(this.NewRow()));
                object[] columnValuesArray = new object[] {
                        ReleaseDate,
                        Version,
                        OSId,
                        null};
                // FamilyId comes from the parent row's column at index 1, by position rather than
                // by name; with no parent row the slot stays null.
                if ((parentOperatingSystemFamilyRowByOperatingSystemFamily_OperatingSystemRelease != null)) {
                    columnValuesArray[3] = parentOperatingSystemFamilyRowByOperatingSystemFamily_OperatingSystemRelease[1];
                }
                rowOperatingSystemReleaseRow.ItemArray = columnValuesArray;
                // Adding runs the unique and null checks on the filled row, so a duplicate OSId
                // throws here after the row was built.
                this.Rows.Add(rowOperatingSystemReleaseRow);
                return rowOperatingSystemReleaseRow;
            }
            
            /// <summary>
            /// Rows.Find searches the primary key, which InitClass sets to OSId; it returns null
            /// when no row has that id.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemReleaseRow FindByOSId(int OSId) {
                return ((OperatingSystemReleaseRow)(this.Rows.Find(new object[] {
                            OSId})));
            }
            
            /// <summary>
            /// Enumerates Rows as DataRow objects; each one is an OperatingSystemReleaseRow at run
            /// time because NewRowFromBuilder creates that type.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }
            
            /// <summary>
            /// base.Clone builds the copy through CreateInstance and copies the schema. InitVars
            /// then rebinds the column fields to the clone's own columns, so its typed column
            /// properties return columns that belong to the clone.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                OperatingSystemReleaseDataTable cln = ((OperatingSystemReleaseDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new OperatingSystemReleaseDataTable();
            }
            
            /// <summary>
            /// Looks each column up by name; a column missing under that name leaves its field null
            /// and the typed column property returns null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnReleaseDate = base.Columns["ReleaseDate"];
                this.columnVersion = base.Columns["Version"];
                this.columnOSId = base.Columns["OSId"];
                this.columnFamilyId = base.Columns["FamilyId"];
            }
            
            /// <summary>
            /// Defines the schema. The final true argument of the UniqueConstraint makes OSId the
            /// primary key, which FindByOSId needs, since Rows.Find throws
            /// MissingPrimaryKeyException on a table without one.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnReleaseDate = new global::System.Data.DataColumn("ReleaseDate", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnReleaseDate);
                this.columnVersion = new global::System.Data.DataColumn("Version", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVersion);
                this.columnOSId = new global::System.Data.DataColumn("OSId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOSId);
                this.columnFamilyId = new global::System.Data.DataColumn("FamilyId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFamilyId);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("Constraint1", new global::System.Data.DataColumn[] {
                                this.columnOSId}, true));
                // All four columns reject DBNull, so every value must be set before a row is
                // added.
                this.columnReleaseDate.AllowDBNull = false;
                this.columnVersion.AllowDBNull = false;
                // Version values longer than 50 characters are rejected.
                this.columnVersion.MaxLength = 50;
                this.columnOSId.AllowDBNull = false;
                this.columnOSId.Unique = true;
                this.columnFamilyId.AllowDBNull = false;
            }
            
            /// <summary>
            /// Returns a detached row typed by NewRowFromBuilder; it isn't part of the table until
            /// passed to AddOperatingSystemReleaseRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemReleaseRow NewOperatingSystemReleaseRow() {
                return ((OperatingSystemReleaseRow)(this.NewRow()));
            }
            
            /// <summary>
            /// DataTable calls this for every new row, which is what makes the casts in the indexer
            /// and NewOperatingSystemReleaseRow succeed.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new OperatingSystemReleaseRow(builder);
            }
            
            /// <summary>
            /// Reports the typed row class to DataTable, which uses it when it creates arrays of
            /// this table's rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(OperatingSystemReleaseRow);
            }
            
            /// <summary>
            /// Base handling runs first, so the untyped RowChanged event fires before the typed
            /// one. The typed event carries the same row cast to OperatingSystemReleaseRow and the
            /// same action, and is skipped when nobody subscribed.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.operatingSystemReleaseRowChangedHandler != null)) {
                    this.operatingSystemReleaseRowChangedHandler(this, new OperatingSystemReleaseRowChangeEvent(((OperatingSystemReleaseRow)(e.Row)), e.Action));
                }
            }
        }
    }
}
