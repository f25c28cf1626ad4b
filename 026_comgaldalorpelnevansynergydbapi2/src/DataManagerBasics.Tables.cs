/*
 * Gives typed access to a DataSet of sixteen tables: Vendor, the operating-system and platform
 * tables, shelves, drives, switches, the Bound* tables that pair them, and the relations between
 * them. InitVars binds the private table, column and relation fields by name to whatever the base
 * collections hold. The code calls it after cloning, merging or reading XML, so the typed
 * properties follow the replaced schema. To load a serialized schema, the code reads it into a
 * scratch DataSet, adds an empty typed table for each known name, and lets Merge fill in columns,
 * constraints, relations and rows. Typed rows read cells through the column fields and reach
 * related rows through relations looked up by name.
 */
namespace com.galdalor.pelnevan.synergy.dbapi20 {

    public partial class DataManagerBasics : global::System.Data.DataSet {

        /// <summary>
        /// Typed handle on the table named Vendor in base.Tables. InitVars sets it and leaves it
        /// null when the set holds no table of that name, for example after loading a serialized
        /// schema with no Vendor table.
        /// </summary>
        private VendorDataTable tableVendor;

        /// <summary>
        /// Bound by name in InitVars, like every table field here. OperatingSystemReleaseRow reads
        /// its ReleaseDate, Version, OSId and FamilyId cells through the column properties of the
        /// table this field points at.
        /// </summary>
        private OperatingSystemReleaseDataTable tableOperatingSystemRelease;

        /// <summary>
        /// Middle link of a chain: its rows are children of Vendor through the relation named
        /// Vendor_OperatingSystemFamily, and parents of OperatingSystemRelease rows through
        /// OperatingSystemFamily_OperatingSystemRelease.
        /// </summary>
        private OperatingSystemFamilyDataTable tableOperatingSystemFamily;

        /// <summary>
        /// Its rows are children of Vendor through the relation named Vendor_PlatformGroup.
        /// VendorRow.GetPlatformGroupRows and PlatformGroupRow.VendorRow both look that relation
        /// up.
        /// </summary>
        private PlatformGroupDataTable tablePlatformGroup;

        private PlatformFamilyDataTable tablePlatformFamily;

        /// <summary>
        /// Points at a PlatformModelDataTable. Its nineteen column fields are reachable only
        /// through this reference and the PlatformModel property.
        /// </summary>
        private PlatformModelDataTable tablePlatformModel;

        /// <summary>
        /// Its rows are children of OperatingSystemRelease through the relation named
        /// FK_BoundPlatformOS_OS, the relation that
        /// OperatingSystemReleaseRow.GetBoundPlatformOSRows reads.
        /// </summary>
        private BoundPlatformOSDataTable tableBoundPlatformOS;

        private BoundPlatformOSShelfDataTable tableBoundPlatformOSShelf;

        private BoundPlatformOSDriveDataTable tableBoundPlatformOSDrive;

        private DriveDataTable tableDrive;

        private ShelfDataTable tableShelf;

        private EmbeddedPlatformShelfDetailDataTable tableEmbeddedPlatformShelfDetail;

        /// <summary>
        /// Holds BoundShelfDrive. That table's InitClass makes only BoundShelfDriveId non-null; the
        /// other five columns accept DBNull.
        /// </summary>
        private BoundShelfDriveDataTable tableBoundShelfDrive;

        private SwitchDataTable tableSwitch;

        private SDSCardModelDataTable tableSDSCardModel;

        /// <summary>
        /// Points at the one table in this set whose InitClass adds no key, so code reaching rows
        /// through it cannot use Rows.Find.
        /// </summary>
        private SwitchModuleDataTable tableSwitchModule;

        /// <summary>
        /// InitVars fills the relation fields from base.Relations by name, and a field stays null
        /// for any name the current schema lacks. The typed row accessors in this class do not read
        /// these fields; they look relations up by name again through Table.ChildRelations and
        /// Table.ParentRelations.
        /// </summary>
        private global::System.Data.DataRelation relationVendor_OperatingSystemFamily;

        private global::System.Data.DataRelation relationOperatingSystemFamily_OperatingSystemRelease;

        private global::System.Data.DataRelation relationVendor_PlatformGroup;

        private global::System.Data.DataRelation relationPlatformGroup_PlatformFamily;

        private global::System.Data.DataRelation relationPlatformFamily_Platform;

        private global::System.Data.DataRelation relationFK_BoundPlatformOS_OS;

        private global::System.Data.DataRelation relationPlatformModel_BoundPlatformOS;

        private global::System.Data.DataRelation relationFK_BoundPlatformShelfLimit_BoundPlatform;

        private global::System.Data.DataRelation relationFK_BoundPlatformDriveLimit_BoundPlatform;

        private global::System.Data.DataRelation relationFK_BoundPlatformDriveLimit_Drive;

        private global::System.Data.DataRelation relationFK_drive_Vendor;

        private global::System.Data.DataRelation relationFK_BoundPlatformShelfLimit_Shelf;

        private global::System.Data.DataRelation relationFK_Shelf_Vendor;

        private global::System.Data.DataRelation relationFK_BoundEmbeddedPlatform_Shelfs;

        private global::System.Data.DataRelation relationPlatformModel_EmbeddedPlatformShelfDetail;

        private global::System.Data.DataRelation relationFK_BoundShelf_Shelf;

        private global::System.Data.DataRelation relationFK_Switch_Vendor;

        private global::System.Data.DataRelation relationFK_Shelf_Manufacturer;

        /// <summary>
        /// FK_Shelf_Manufacturer and FK_Shelf_Manufacturer1 differ only by the trailing 1. InitVars
        /// binds each field to the relation carrying its own name.
        /// </summary>
        private global::System.Data.DataRelation relationFK_Shelf_Manufacturer1;

        /// <summary>
        /// Starts as IncludeSchema. Unless a caller changes it, the serialized form carries the
        /// schema, so the deserializing constructor and ReadXmlSerializable take their merge path
        /// when reading it back.
        /// </summary>
        private global::System.Data.SchemaSerializationMode _schemaSerializationMode = global::System.Data.SchemaSerializationMode.IncludeSchema;
        
        /// <summary>
        /// BeginInit and EndInit bracket InitClass, so the schema is built while the set is marked
        /// as initializing. The schema-change handler is attached only after InitClass, so the
        /// tables and relations InitClass adds do not raise it. One handler instance listens to
        /// both the Tables and the Relations collections.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public DataManagerBasics() {
            this.BeginInit();
            this.InitClass();
            global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler1 = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
            base.Tables.CollectionChanged += schemaChangedHandler1;
            base.Relations.CollectionChanged += schemaChangedHandler1;
            this.EndInit();
        }
        
        /// <summary>
        /// Deserializing constructor. Passing false to the base stops it from building a schema of
        /// its own, which leaves this code to choose between the binary and XML paths. Both paths
        /// end by attaching the same schema-change handler as the public constructor.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected DataManagerBasics(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
            base(info, context, false) {
            // Binary path: the tables and relations are already present at this point, so only the
            // field bindings and the handler are needed. InitVars(false) binds the table and
            // relation fields without calling each table's own InitVars. The early return skips
            // GetSerializationData and the later handler attachment.
            if ((this.IsBinarySerialized(info, context) == true)) {
                this.InitVars(false);
                global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler1 = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
                this.Tables.CollectionChanged += schemaChangedHandler1;
                this.Relations.CollectionChanged += schemaChangedHandler1;
                return;
            }
            // XML path: the schema text is stored under the key "XmlSchema". GetValue throws
            // SerializationException when that key is absent.
            string strSchema = ((string)(info.GetValue("XmlSchema", typeof(string))));
            // IncludeSchema: the schema is first read into a scratch DataSet, so that each table
            // it names can be re-added here as an instance of the matching typed class instead of
            // a plain DataTable.
            if ((this.DetermineSchemaSerializationMode(info, context) == global::System.Data.SchemaSerializationMode.IncludeSchema)) {
                global::System.Data.DataSet ds = new global::System.Data.DataSet();
                ds.ReadXmlSchema(new global::System.Xml.XmlTextReader(new global::System.IO.StringReader(strSchema)));
                // Each typed shell is added before the Merge, so Merge finds a table with the same
                // name and fills that one. A known table the schema lacks is skipped, and its
                // typed property later returns null. A table name not in this list is added by
                // Merge as a plain DataTable.
                if ((ds.Tables["Vendor"] != null)) {
                    base.Tables.Add(new VendorDataTable(ds.Tables["Vendor"]));
                }
                // The shells enter Tables in this fixed order, which sets their index positions.
                // Every lookup in this class is by name, so the positions do not affect it.
                if ((ds.Tables["OperatingSystemRelease"] != null)) {
                    base.Tables.Add(new OperatingSystemReleaseDataTable(ds.Tables["OperatingSystemRelease"]));
                }
                if ((ds.Tables["OperatingSystemFamily"] != null)) {
                    base.Tables.Add(new OperatingSystemFamilyDataTable(ds.Tables["OperatingSystemFamily"]));
                }
                if ((ds.Tables["PlatformGroup"] != null)) {
                    base.Tables.Add(new PlatformGroupDataTable(ds.Tables["PlatformGroup"]));
                }
                if ((ds.Tables["PlatformFamily"] != null)) {
                    base.Tables.Add(new PlatformFamilyDataTable(ds.Tables["PlatformFamily"]));
                }
                if ((ds.Tables["PlatformModel"] != null)) {
                    base.Tables.Add(new PlatformModelDataTable(ds.Tables["PlatformModel"]));
                }
                if ((ds.Tables["BoundPlatformOS"] != null)) {
                    base.Tables.Add(new BoundPlatformOSDataTable(ds.Tables["BoundPlatformOS"]));
                }
                if ((ds.Tables["BoundPlatformOSShelf"] != null)) {
                    base.Tables.Add(new BoundPlatformOSShelfDataTable(ds.Tables["BoundPlatformOSShelf"]));
                }
                if ((ds.Tables["BoundPlatformOSDrive"] != null)) {
                    base.Tables.Add(new BoundPlatformOSDriveDataTable(ds.Tables["BoundPlatformOSDrive"]));
                }
                if ((ds.Tables["Drive"] != null)) {
                    base.Tables.Add(new DriveDataTable(ds.Tables["Drive"]));
                }
                if ((ds.Tables["Shelf"] != null)) {
                    base.Tables.Add(new ShelfDataTable(ds.Tables["Shelf"]));
                }
                if ((ds.Tables["EmbeddedPlatformShelfDetail"] != null)) {
                    base.Tables.Add(new EmbeddedPlatformShelfDetailDataTable(ds.Tables["EmbeddedPlatformShelfDetail"]));
                }
                if ((ds.Tables["BoundShelfDrive"] != null)) {
                    base.Tables.Add(new BoundShelfDriveDataTable(ds.Tables["BoundShelfDrive"]));
                }
                if ((ds.Tables["Switch"] != null)) {
                    base.Tables.Add(new SwitchDataTable(ds.Tables["Switch"]));
                }
                if ((ds.Tables["SDSCardModel"] != null)) {
                    base.Tables.Add(new SDSCardModelDataTable(ds.Tables["SDSCardModel"]));
                }
                if ((ds.Tables["SwitchModule"] != null)) {
                    base.Tables.Add(new SwitchModuleDataTable(ds.Tables["SwitchModule"]));
                }
                // Set-level settings come from the scratch set, so the result matches the
                // serialized schema. They are copied before Merge, so EnforceConstraints already
                // has its final value while constraints are merged.
                this.DataSetName = ds.DataSetName;
                this.Prefix = ds.Prefix;
                this.Namespace = ds.Namespace;
                this.Locale = ds.Locale;
                this.CaseSensitive = ds.CaseSensitive;
                this.EnforceConstraints = ds.EnforceConstraints;
                // With preserveChanges false and MissingSchemaAction.Add, the columns, constraints
                // and relations the empty shells lack are added from the scratch set. At this
                // point the scratch set holds schema only.
                this.Merge(ds, false, global::System.Data.MissingSchemaAction.Add);
                // InitVars must come after the Merge, because the shells had no columns before it.
                // Binding earlier would leave every column field null.
                this.InitVars();
            }
            else {
                // Any other mode reads the schema text straight into this set. This branch adds no
                // typed shells and makes no InitVars call.
                this.ReadXmlSchema(new global::System.Xml.XmlTextReader(new global::System.IO.StringReader(strSchema)));
            }
            // Rows stored in the serialization data are loaded only now, after either XML branch
            // has put the schema in place.
            this.GetSerializationData(info, context);
            // The handler is attached last, so neither the schema loading nor the row loading
            // above raises it.
            global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
            this.Tables.CollectionChanged += schemaChangedHandler;
            this.Relations.CollectionChanged += schemaChangedHandler;
        }

        /// <summary>
        /// Returns the field bound by the last InitVars call instead of searching Tables, so it is
        /// null when no Vendor table existed then. Browsable false hides it from property grids.
        /// Content tells the design-time serializer to persist the table's contents, not the
        /// reference.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public VendorDataTable Vendor {
            get {
                return this.tableVendor;
            }
        }

        /// <summary>
        /// Null when the most recent InitVars found no table named OperatingSystemRelease. The
        /// properties of OperatingSystemReleaseRow read their cells through this table's column
        /// properties.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public OperatingSystemReleaseDataTable OperatingSystemRelease {
            get {
                return this.tableOperatingSystemRelease;
            }
        }

        /// <summary>
        /// Its rows are what VendorRow.GetOperatingSystemFamilyRows returns and what
        /// OperatingSystemReleaseRow.OperatingSystemFamilyRow resolves to.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public OperatingSystemFamilyDataTable OperatingSystemFamily {
            get {
                return this.tableOperatingSystemFamily;
            }
        }

        /// <summary>
        /// Its rows are what VendorRow.GetPlatformGroupRows returns. Unlike Vendor's Name, this
        /// table's Name column accepts DBNull.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public PlatformGroupDataTable PlatformGroup {
            get {
                return this.tablePlatformGroup;
            }
        }

        /// <summary>
        /// A table whose four columns are all non-null, including EmbedsInShelf, which is typed as
        /// string.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public PlatformFamilyDataTable PlatformFamily {
            get {
                return this.tablePlatformFamily;
            }
        }

        /// <summary>
        /// The table with the most column fields in this set, nineteen. Like every table property,
        /// it reflects the last InitVars call.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public PlatformModelDataTable PlatformModel {
            get {
                return this.tablePlatformModel;
            }
        }

        /// <summary>
        /// Supplies the child rows that OperatingSystemReleaseRow.GetBoundPlatformOSRows returns
        /// through FK_BoundPlatformOS_OS.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public BoundPlatformOSDataTable BoundPlatformOS {
            get {
                return this.tableBoundPlatformOS;
            }
        }

        /// <summary>
        /// Only BoundPlatformOSShelfId is non-null in this table. ShelfId, BoundPlatformOSId and
        /// MaxShelfCount accept DBNull.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public BoundPlatformOSShelfDataTable BoundPlatformOSShelf {
            get {
                return this.tableBoundPlatformOSShelf;
            }
        }

        /// <summary>
        /// Only BoundPlatformOSDriveId is non-null here. DriveId, BoundPlatformOSId, MaxDrives and
        /// DrivePartNumber accept DBNull.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public BoundPlatformOSDriveDataTable BoundPlatformOSDrive {
            get {
                return this.tableBoundPlatformOSDrive;
            }
        }

        /// <summary>
        /// Null when the last InitVars found no table named Drive.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public DriveDataTable Drive {
            get {
                return this.tableDrive;
            }
        }

        /// <summary>
        /// Null when the last InitVars found no table named Shelf.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public ShelfDataTable Shelf {
            get {
                return this.tableShelf;
            }
        }

        /// <summary>
        /// Keyed by BoundEmbeddedPlatformId. PlatformModelId and ShelfId accept DBNull.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public EmbeddedPlatformShelfDetailDataTable EmbeddedPlatformShelfDetail {
            get {
                return this.tableEmbeddedPlatformShelfDetail;
            }
        }

        /// <summary>
        /// Keyed by BoundShelfDriveId. Its name and part-number columns are strings that accept
        /// DBNull.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public BoundShelfDriveDataTable BoundShelfDrive {
            get {
                return this.tableBoundShelfDrive;
            }
        }

        /// <summary>
        /// Keyed by SwitchId. All twelve other columns, the three DateTime columns included, accept
        /// DBNull.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public SwitchDataTable Switch {
            get {
                return this.tableSwitch;
            }
        }

        /// <summary>
        /// A two-column table with SDSCardModelId as its key.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public SDSCardModelDataTable SDSCardModel {
            get {
                return this.tableSDSCardModel;
            }
        }

        /// <summary>
        /// Its table has no key, so rows are reached only by index or enumeration.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public SwitchModuleDataTable SwitchModule {
            get {
                return this.tableSwitchModule;
            }
        }

        
        /// <summary>
        /// Stored in _schemaSerializationMode and returned unchanged. Any enum value is accepted,
        /// and Clone copies it onto the clone.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(true)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Visible)]
        public override global::System.Data.SchemaSerializationMode SchemaSerializationMode {
            get {
                return this._schemaSerializationMode;
            }
            set {
                this._schemaSerializationMode = value;
            }
        }
        
        /// <summary>
        /// Hides the inherited property only to mark it Hidden for design-time serialization. It
        /// returns the same base collection, so code using either name sees the same tables.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public new global::System.Data.DataTableCollection Tables {
            get {
                return base.Tables;
            }
        }
        
        /// <summary>
        /// Like Tables, this is the inherited collection, hidden from design-time serialization.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public new global::System.Data.DataRelationCollection Relations {
            get {
                return base.Relations;
            }
        }
        
        /// <summary>
        /// Rebuilds the schema from InitClass inside an init bracket, as the public constructor
        /// does, but attaches no schema-change handler.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override void InitializeDerivedDataSet() {
            this.BeginInit();
            this.InitClass();
            this.EndInit();
        }
        
        /// <summary>
        /// base.Clone creates an instance of this class and copies the schema without rows, so the
        /// cast holds. InitVars then points the clone's fields at its own tables, columns and
        /// relations by name. The serialization mode is copied across explicitly.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public override global::System.Data.DataSet Clone() {
            DataManagerBasics cln = ((DataManagerBasics)(base.Clone()));
            cln.InitVars();
            cln.SchemaSerializationMode = this.SchemaSerializationMode;
            return cln;
        }
        
        /// <summary>
        /// Returning false stops the design-time serializer from writing out the Tables collection.
        /// The public constructor rebuilds the tables through InitClass.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override bool ShouldSerializeTables() {
            return false;
        }
        
        /// <summary>
        /// Returning false keeps the Relations collection out of design-time serialization as well.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override bool ShouldSerializeRelations() {
            return false;
        }
        
        /// <summary>
        /// IXmlSerializable read. With IncludeSchema, Reset first drops every table and relation;
        /// re-adding typed shells under names already in Tables would otherwise throw
        /// DuplicateNameException. The reader is consumed into a scratch set that holds both the
        /// schema and the rows.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override void ReadXmlSerializable(global::System.Xml.XmlReader reader) {
            if ((this.DetermineSchemaSerializationMode(reader) == global::System.Data.SchemaSerializationMode.IncludeSchema)) {
                this.Reset();
                global::System.Data.DataSet ds = new global::System.Data.DataSet();
                ds.ReadXml(reader);
                // Wraps the tables the same way as the deserializing constructor: one typed shell
                // for each known table name present in the scratch set, and none for names it
                // lacks.
                if ((ds.Tables["Vendor"] != null)) {
                    base.Tables.Add(new VendorDataTable(ds.Tables["Vendor"]));
                }
                if ((ds.Tables["OperatingSystemRelease"] != null)) {
                    base.Tables.Add(new OperatingSystemReleaseDataTable(ds.Tables["OperatingSystemRelease"]));
                }
                if ((ds.Tables["OperatingSystemFamily"] != null)) {
                    base.Tables.Add(new OperatingSystemFamilyDataTable(ds.Tables["OperatingSystemFamily"]));
                }
                if ((ds.Tables["PlatformGroup"] != null)) {
                    base.Tables.Add(new PlatformGroupDataTable(ds.Tables["PlatformGroup"]));
                }
                if ((ds.Tables["PlatformFamily"] != null)) {
                    base.Tables.Add(new PlatformFamilyDataTable(ds.Tables["PlatformFamily"]));
                }
                if ((ds.Tables["PlatformModel"] != null)) {
                    base.Tables.Add(new PlatformModelDataTable(ds.Tables["PlatformModel"]));
                }
                if ((ds.Tables["BoundPlatformOS"] != null)) {
                    base.Tables.Add(new BoundPlatformOSDataTable(ds.Tables["BoundPlatformOS"]));
                }
                if ((ds.Tables["BoundPlatformOSShelf"] != null)) {
                    base.Tables.Add(new BoundPlatformOSShelfDataTable(ds.Tables["BoundPlatformOSShelf"]));
                }
                if ((ds.Tables["BoundPlatformOSDrive"] != null)) {
                    base.Tables.Add(new BoundPlatformOSDriveDataTable(ds.Tables["BoundPlatformOSDrive"]));
                }
                if ((ds.Tables["Drive"] != null)) {
                    base.Tables.Add(new DriveDataTable(ds.Tables["Drive"]));
                }
                if ((ds.Tables["Shelf"] != null)) {
                    base.Tables.Add(new ShelfDataTable(ds.Tables["Shelf"]));
                }
                if ((ds.Tables["EmbeddedPlatformShelfDetail"] != null)) {
                    base.Tables.Add(new EmbeddedPlatformShelfDetailDataTable(ds.Tables["EmbeddedPlatformShelfDetail"]));
                }
                if ((ds.Tables["BoundShelfDrive"] != null)) {
                    base.Tables.Add(new BoundShelfDriveDataTable(ds.Tables["BoundShelfDrive"]));
                }
                if ((ds.Tables["Switch"] != null)) {
                    base.Tables.Add(new SwitchDataTable(ds.Tables["Switch"]));
                }
                if ((ds.Tables["SDSCardModel"] != null)) {
                    base.Tables.Add(new SDSCardModelDataTable(ds.Tables["SDSCardModel"]));
                }
                if ((ds.Tables["SwitchModule"] != null)) {
                    base.Tables.Add(new SwitchModuleDataTable(ds.Tables["SwitchModule"]));
                }
                // Set-level settings follow the XML that was read. They are copied before Merge,
                // so constraint enforcement is already settled when rows arrive.
                this.DataSetName = ds.DataSetName;
                this.Prefix = ds.Prefix;
                this.Namespace = ds.Namespace;
                this.Locale = ds.Locale;
                this.CaseSensitive = ds.CaseSensitive;
                this.EnforceConstraints = ds.EnforceConstraints;
                // Here Merge carries rows as well as schema, because the scratch set was filled
                // from the full XML. With preserveChanges false, incoming values replace any
                // already in the shells.
                this.Merge(ds, false, global::System.Data.MissingSchemaAction.Add);
                // Column fields are bound only after Merge has given the shells their columns.
                this.InitVars();
            }
            else {
                // Without an included schema, the XML is read into the current tables, and
                // InitVars then rebinds every field by name.
                this.ReadXml(reader);
                this.InitVars();
            }
        }

        /// <summary>
        /// Writes the current schema into an in-memory stream and parses it back as an XmlSchema
        /// object. Position is reset to 0 because the writer leaves it at the end, and reading from
        /// there would find no schema.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override global::System.Xml.Schema.XmlSchema GetSchemaSerializable() {
            global::System.IO.MemoryStream stream = new global::System.IO.MemoryStream();
            this.WriteXmlSchema(new global::System.Xml.XmlTextWriter(stream, null));
            stream.Position = 0;
            return global::System.Xml.Schema.XmlSchema.Read(new global::System.Xml.XmlTextReader(stream), null);
        }
        
        /// <summary>
        /// Full rebind: the table fields, each table's own column fields, then the relation fields.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        internal void InitVars() {
            this.InitVars(true);
        }

        /// <summary>
        /// Looks each field up by name. Tables[name] yields null for an absent table, which leaves
        /// the field null and skips that table's column rebind. A table of that name that is not of
        /// the typed class makes the cast throw InvalidCastException. With initTable false only the
        /// table and relation fields change; the binary deserializing path relies on this.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        internal void InitVars(bool initTable) {
            this.tableVendor = ((VendorDataTable)(base.Tables["Vendor"]));
            // The column rebind is skipped both when initTable is false and when the table is
            // absent.
            if ((initTable == true)) {
                if ((this.tableVendor != null)) {
                    this.tableVendor.InitVars();
                }
            }
            this.tableOperatingSystemRelease = ((OperatingSystemReleaseDataTable)(base.Tables["OperatingSystemRelease"]));
            if ((initTable == true)) {
                if ((this.tableOperatingSystemRelease != null)) {
                    this.tableOperatingSystemRelease.InitVars();
                }
            }
            this.tableOperatingSystemFamily = ((OperatingSystemFamilyDataTable)(base.Tables["OperatingSystemFamily"]));
            if ((initTable == true)) {
                if ((this.tableOperatingSystemFamily != null)) {
                    this.tableOperatingSystemFamily.InitVars();
                }
            }
            this.tablePlatformGroup = ((PlatformGroupDataTable)(base.Tables["PlatformGroup"]));
            if ((initTable == true)) {
                if ((this.tablePlatformGroup != null)) {
                    this.tablePlatformGroup.InitVars();
                }
            }
            this.tablePlatformFamily = ((PlatformFamilyDataTable)(base.Tables["PlatformFamily"]));
            if ((initTable == true)) {
                if ((this.tablePlatformFamily != null)) {
                    this.tablePlatformFamily.InitVars();
                }
            }
            this.tablePlatformModel = ((PlatformModelDataTable)(base.Tables["PlatformModel"]));
            if ((initTable == true)) {
                if ((this.tablePlatformModel != null)) {
                    this.tablePlatformModel.InitVars();
                }
            }
            this.tableBoundPlatformOS = ((BoundPlatformOSDataTable)(base.Tables["BoundPlatformOS"]));
            if ((initTable == true)) {
                if ((this.tableBoundPlatformOS != null)) {
                    this.tableBoundPlatformOS.InitVars();
                }
            }
            this.tableBoundPlatformOSShelf = ((BoundPlatformOSShelfDataTable)(base.Tables["BoundPlatformOSShelf"]));
            if ((initTable == true)) {
                if ((this.tableBoundPlatformOSShelf != null)) {
                    this.tableBoundPlatformOSShelf.InitVars();
                }
            }
            this.tableBoundPlatformOSDrive = ((BoundPlatformOSDriveDataTable)(base.Tables["BoundPlatformOSDrive"]));
            if ((initTable == true)) {
                if ((this.tableBoundPlatformOSDrive != null)) {
                    this.tableBoundPlatformOSDrive.InitVars();
                }
            }
            this.tableDrive = ((DriveDataTable)(base.Tables["Drive"]));
            if ((initTable == true)) {
                if ((this.tableDrive != null)) {
                    this.tableDrive.InitVars();
                }
            }
            this.tableShelf = ((ShelfDataTable)(base.Tables["Shelf"]));
            if ((initTable == true)) {
                if ((this.tableShelf != null)) {
                    this.tableShelf.InitVars();
                }
            }
            this.tableEmbeddedPlatformShelfDetail = ((EmbeddedPlatformShelfDetailDataTable)(base.Tables["EmbeddedPlatformShelfDetail"]));
            if ((initTable == true)) {
                if ((this.tableEmbeddedPlatformShelfDetail != null)) {
                    this.tableEmbeddedPlatformShelfDetail.InitVars();
                }
            }
            this.tableBoundShelfDrive = ((BoundShelfDriveDataTable)(base.Tables["BoundShelfDrive"]));
            if ((initTable == true)) {
                if ((this.tableBoundShelfDrive != null)) {
                    this.tableBoundShelfDrive.InitVars();
                }
            }
            this.tableSwitch = ((SwitchDataTable)(base.Tables["Switch"]));
            if ((initTable == true)) {
                if ((this.tableSwitch != null)) {
                    this.tableSwitch.InitVars();
                }
            }
            this.tableSDSCardModel = ((SDSCardModelDataTable)(base.Tables["SDSCardModel"]));
            if ((initTable == true)) {
                if ((this.tableSDSCardModel != null)) {
                    this.tableSDSCardModel.InitVars();
                }
            }
            this.tableSwitchModule = ((SwitchModuleDataTable)(base.Tables["SwitchModule"]));
            if ((initTable == true)) {
                if ((this.tableSwitchModule != null)) {
                    this.tableSwitchModule.InitVars();
                }
            }
            // Relations[name] returns null for an absent name, so any relation field may be null
            // afterwards. Nothing here checks them.
            this.relationVendor_OperatingSystemFamily = base.Relations["Vendor_OperatingSystemFamily"];
            this.relationOperatingSystemFamily_OperatingSystemRelease = base.Relations["OperatingSystemFamily_OperatingSystemRelease"];
            this.relationVendor_PlatformGroup = base.Relations["Vendor_PlatformGroup"];
            this.relationPlatformGroup_PlatformFamily = base.Relations["PlatformGroup_PlatformFamily"];
            this.relationPlatformFamily_Platform = base.Relations["PlatformFamily_Platform"];
            this.relationFK_BoundPlatformOS_OS = base.Relations["FK_BoundPlatformOS_OS"];
            this.relationPlatformModel_BoundPlatformOS = base.Relations["PlatformModel_BoundPlatformOS"];
            this.relationFK_BoundPlatformShelfLimit_BoundPlatform = base.Relations["FK_BoundPlatformShelfLimit_BoundPlatform"];
            this.relationFK_BoundPlatformDriveLimit_BoundPlatform = base.Relations["FK_BoundPlatformDriveLimit_BoundPlatform"];
            this.relationFK_BoundPlatformDriveLimit_Drive = base.Relations["FK_BoundPlatformDriveLimit_Drive"];
            this.relationFK_drive_Vendor = base.Relations["FK_drive_Vendor"];
            this.relationFK_BoundPlatformShelfLimit_Shelf = base.Relations["FK_BoundPlatformShelfLimit_Shelf"];
            this.relationFK_Shelf_Vendor = base.Relations["FK_Shelf_Vendor"];
            this.relationFK_BoundEmbeddedPlatform_Shelfs = base.Relations["FK_BoundEmbeddedPlatform_Shelfs"];
            this.relationPlatformModel_EmbeddedPlatformShelfDetail = base.Relations["PlatformModel_EmbeddedPlatformShelfDetail"];
            this.relationFK_BoundShelf_Shelf = base.Relations["FK_BoundShelf_Shelf"];
            this.relationFK_Switch_Vendor = base.Relations["FK_Switch_Vendor"];
            this.relationFK_Shelf_Manufacturer = base.Relations["FK_Shelf_Manufacturer"];
            this.relationFK_Shelf_Manufacturer1 = base.Relations["FK_Shelf_Manufacturer1"];
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class VendorDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Typed table for Vendor: VendorId, an int primary key, and Name, a string; InitClass
            /// makes both non-null. InitClass sets the column fields on the public constructor
            /// path, and InitVars sets them after a merge or clone.
            /// </summary>
            private global::System.Data.DataColumn columnVendorId;
            /// <summary>
            /// Name column handle. On a shell built from another table it stays null until InitVars
            /// runs after the Merge.
            /// </summary>
            private global::System.Data.DataColumn columnName;

            /// <summary>
            /// TableName is set before InitClass, so the columns and the VendorKey1 constraint are
            /// created on a table already named Vendor, which is the name the set's InitVars looks
            /// up.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VendorDataTable() {
                this.TableName = "Vendor";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Shell constructor used when loading a serialized schema. It copies table-level
            /// settings but no columns; Merge supplies those later. CaseSensitive, Locale and
            /// Namespace are copied only when they differ from the source set's, so a matching
            /// value stays inherited from the set that holds this table. Example: source table and
            /// set both on en-US, so Locale is not copied. table.DataSet must not be null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal VendorDataTable(global::System.Data.DataTable table) {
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

            /// <summary>
            /// Null until InitClass or InitVars has run on this instance. VendorRow reads and
            /// writes its VendorId cell through this handle.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VendorIdColumn {
                get {
                    return this.columnVendorId;
                }
            }

            /// <summary>
            /// Handle for Name. Because AllowDBNull is false, a row with a DBNull Name is refused
            /// when added.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NameColumn {
                get {
                    return this.columnName;
                }
            }

            /// <summary>
            /// Returns Rows.Count, which still counts rows marked Deleted until AcceptChanges
            /// removes them.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Positional access cast to VendorRow. An index outside 0 to Count minus 1 throws
            /// IndexOutOfRangeException, and a Deleted row still occupies its position.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VendorRow this[int index] {
                get {
                    return ((VendorRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed versions of the base row events. The On... overrides below raise them only
            /// after the base handlers have run.
            /// </summary>
            public event VendorRowChangeEventHandler VendorRowChanging;

            public event VendorRowChangeEventHandler VendorRowChanged;

            public event VendorRowChangeEventHandler VendorRowDeleting;

            public event VendorRowChangeEventHandler VendorRowDeleted;

            /// <summary>
            /// The row should come from NewVendorRow and must not already belong to a table. A
            /// VendorId already present throws ConstraintException, and a DBNull VendorId or Name
            /// throws NoNullAllowedException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddVendorRow(VendorRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Rows.Find uses the primary key that VendorKey1 sets, so the single id is the whole
            /// key. An absent id returns null: FindByVendorId(7) on a table holding ids 1 and 2
            /// yields null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VendorRow FindByVendorId(int VendorId) {
                return ((VendorRow)(this.Rows.Find(new object[] {
                            VendorId})));
            }

            /// <summary>
            /// Enumerates Rows as plain objects, Deleted rows included. A foreach with VendorRow as
            /// its variable type casts each item.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// base.Clone builds the copy through CreateInstance, so the cast holds. InitVars then
            /// points the column fields at the copy's own columns by name.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                VendorDataTable cln = ((VendorDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Makes base Clone and Copy produce a VendorDataTable instead of a plain DataTable.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new VendorDataTable();
            }

            /// <summary>
            /// Rebinds the column fields by name after the column set was replaced. An absent
            /// column leaves its field null, and the VendorRow properties that use that field then
            /// throw.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnVendorId = base.Columns["VendorId"];
                this.columnName = base.Columns["Name"];
            }

            /// <summary>
            /// Columns must be in the table before a constraint naming them is added. The true
            /// argument marks VendorKey1 as the primary key, which Rows.Find and FindByVendorId
            /// rely on.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnVendorId = new global::System.Data.DataColumn("VendorId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVendorId);
                this.columnName = new global::System.Data.DataColumn("Name", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnName);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("VendorKey1", new global::System.Data.DataColumn[] {
                                this.columnVendorId}, true));
                // With AllowDBNull false, adding a row whose VendorId or Name is DBNull throws
                // NoNullAllowedException.
                this.columnVendorId.AllowDBNull = false;
                this.columnVendorId.Unique = true;
                this.columnName.AllowDBNull = false;
            }

            /// <summary>
            /// Returns a detached row shaped by this table's columns. It joins the table only when
            /// passed to AddVendorRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VendorRow NewVendorRow() {
                return ((VendorRow)(this.NewRow()));
            }

            /// <summary>
            /// Called whenever the base table creates a row, so every row in this table is a
            /// VendorRow. The casts in the indexer, the event overrides and FindByVendorId depend
            /// on that.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new VendorRow(builder);
            }

            /// <summary>
            /// Names VendorRow as the row class the base uses when it allocates row arrays. That is
            /// what lets GetChildRows or Select results be cast to VendorRow[].
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(VendorRow);
            }

            /// <summary>
            /// Base handlers run first, then VendorRowChanged with e.Row cast to VendorRow. The
            /// event object is created only when a typed handler is attached.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.VendorRowChanged != null)) {
                    this.VendorRowChanged(this, new VendorRowChangeEvent(((VendorRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Raised before the change takes effect. An exception thrown by a handler propagates
            /// to the code that made the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.VendorRowChanging != null)) {
                    this.VendorRowChanging(this, new VendorRowChangeEvent(((VendorRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Raised after the row has been deleted. e.Action passes through the DataRowAction of
            /// the base event.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.VendorRowDeleted != null)) {
                    this.VendorRowDeleted(this, new VendorRowChangeEvent(((VendorRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Raised before the deletion, again after the base handlers.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.VendorRowDeleting != null)) {
                    this.VendorRowDeleting(this, new VendorRowChangeEvent(((VendorRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Rows.Remove drops the row outright instead of marking it Deleted, so GetChanges has
            /// no deletion to report afterwards. Passing a row that is not in this table throws.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveVendorRow(VendorRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class OperatingSystemFamilyDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Typed table for OperatingSystemFamily: FamilyId as primary key, plus VendorId and
            /// Name, all three non-null. OperatingSystemFamilyRow.VendorRow finds a row's Vendor
            /// parent through the relation named Vendor_OperatingSystemFamily.
            /// </summary>
            private global::System.Data.DataColumn columnFamilyId;
            private global::System.Data.DataColumn columnVendorId;
            private global::System.Data.DataColumn columnName;

            /// <summary>
            /// Named OperatingSystemFamily before InitClass runs, matching the name that the set's
            /// InitVars and the deserializing code look up.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemFamilyDataTable() {
                this.TableName = "OperatingSystemFamily";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Works like the Vendor shell constructor: settings only, no columns. CaseSensitive,
            /// Locale and Namespace are copied only when they differ from those of the source
            /// table's set.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal OperatingSystemFamilyDataTable(global::System.Data.DataTable table) {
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

            /// <summary>
            /// Primary-key column handle. FindByFamilyId searches the key this column carries.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FamilyIdColumn {
                get {
                    return this.columnFamilyId;
                }
            }

            /// <summary>
            /// Int column that may not hold DBNull. OperatingSystemFamilyRow.VendorId reads it.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VendorIdColumn {
                get {
                    return this.columnVendorId;
                }
            }

            /// <summary>
            /// Non-null string column, read by OperatingSystemFamilyRow.Name.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NameColumn {
                get {
                    return this.columnName;
                }
            }

            /// <summary>
            /// Includes Deleted rows that are still waiting for AcceptChanges.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Throws IndexOutOfRangeException for a position outside 0 to Count minus 1.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemFamilyRow this[int index] {
                get {
                    return ((OperatingSystemFamilyRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// The overrides below raise these after the base RowChanging, RowChanged, RowDeleting
            /// and RowDeleted handlers.
            /// </summary>
            public event OperatingSystemFamilyRowChangeEventHandler OperatingSystemFamilyRowChanging;

            public event OperatingSystemFamilyRowChangeEventHandler OperatingSystemFamilyRowChanged;

            public event OperatingSystemFamilyRowChangeEventHandler OperatingSystemFamilyRowDeleting;

            public event OperatingSystemFamilyRowChangeEventHandler OperatingSystemFamilyRowDeleted;

            /// <summary>
            /// A FamilyId already in the table throws ConstraintException. DBNull in any of the
            /// three columns throws NoNullAllowedException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddOperatingSystemFamilyRow(OperatingSystemFamilyRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Returns null when no row carries the given FamilyId.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemFamilyRow FindByFamilyId(int FamilyId) {
                return ((OperatingSystemFamilyRow)(this.Rows.Find(new object[] {
                            FamilyId})));
            }

            /// <summary>
            /// Yields every row as object, Deleted ones included.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// The copy has its own columns, so its fields are rebound to them by name.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                OperatingSystemFamilyDataTable cln = ((OperatingSystemFamilyDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Keeps Clone and Copy on the typed class.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new OperatingSystemFamilyDataTable();
            }

            /// <summary>
            /// A column name absent from the table leaves the matching field null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnFamilyId = base.Columns["FamilyId"];
                this.columnVendorId = base.Columns["VendorId"];
                this.columnName = base.Columns["Name"];
            }

            /// <summary>
            /// OperatingSystemFamilyKey1 is added after all three columns exist and marks FamilyId
            /// as the primary key. Because AllowDBNull is false on every column, a row needs all
            /// three values before it can be added.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnFamilyId = new global::System.Data.DataColumn("FamilyId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFamilyId);
                this.columnVendorId = new global::System.Data.DataColumn("VendorId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVendorId);
                this.columnName = new global::System.Data.DataColumn("Name", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnName);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("OperatingSystemFamilyKey1", new global::System.Data.DataColumn[] {
                                this.columnFamilyId}, true));
                this.columnFamilyId.AllowDBNull = false;
                this.columnFamilyId.Unique = true;
                this.columnVendorId.AllowDBNull = false;
                this.columnName.AllowDBNull = false;
            }

            /// <summary>
            /// Detached until passed to AddOperatingSystemFamilyRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemFamilyRow NewOperatingSystemFamilyRow() {
                return ((OperatingSystemFamilyRow)(this.NewRow()));
            }

            /// <summary>
            /// Every row created here is an OperatingSystemFamilyRow, so the casts in this class
            /// succeed.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new OperatingSystemFamilyRow(builder);
            }

            /// <summary>
            /// Lets VendorRow.GetOperatingSystemFamilyRows cast the child-row array from the base
            /// to OperatingSystemFamilyRow[].
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(OperatingSystemFamilyRow);
            }

            /// <summary>
            /// The typed event follows the base one and is skipped when nobody subscribed.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.OperatingSystemFamilyRowChanged != null)) {
                    this.OperatingSystemFamilyRowChanged(this, new OperatingSystemFamilyRowChangeEvent(((OperatingSystemFamilyRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Fires before the change is applied, after the base handlers.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.OperatingSystemFamilyRowChanging != null)) {
                    this.OperatingSystemFamilyRowChanging(this, new OperatingSystemFamilyRowChangeEvent(((OperatingSystemFamilyRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Fires after the row was deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.OperatingSystemFamilyRowDeleted != null)) {
                    this.OperatingSystemFamilyRowDeleted(this, new OperatingSystemFamilyRowChangeEvent(((OperatingSystemFamilyRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Fires before the row is deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.OperatingSystemFamilyRowDeleting != null)) {
                    this.OperatingSystemFamilyRowDeleting(this, new OperatingSystemFamilyRowChangeEvent(((OperatingSystemFamilyRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Removes the row immediately instead of marking it Deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveOperatingSystemFamilyRow(OperatingSystemFamilyRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class PlatformGroupDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Typed table for PlatformGroup. PlatformGroupId, the primary key, and VendorId are
            /// non-null, but InitClass leaves Name nullable, so a row may hold DBNull there.
            /// </summary>
            private global::System.Data.DataColumn columnPlatformGroupId;
            private global::System.Data.DataColumn columnVendorId;
            private global::System.Data.DataColumn columnName;

            /// <summary>
            /// Named before InitClass, so the columns and PlatformGroupKey1 are created on a table
            /// called PlatformGroup.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformGroupDataTable() {
                this.TableName = "PlatformGroup";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Shell used during deserialization. The columns arrive with the later Merge, and
            /// InitVars binds them afterwards.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal PlatformGroupDataTable(global::System.Data.DataTable table) {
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

            /// <summary>
            /// Key column handle that FindByPlatformGroupId searches through Rows.Find.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PlatformGroupIdColumn {
                get {
                    return this.columnPlatformGroupId;
                }
            }

            /// <summary>
            /// Non-null int column, read by PlatformGroupRow.VendorId.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VendorIdColumn {
                get {
                    return this.columnVendorId;
                }
            }

            /// <summary>
            /// Accepts DBNull, unlike the Name columns of Vendor, OperatingSystemFamily and
            /// PlatformFamily.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NameColumn {
                get {
                    return this.columnName;
                }
            }

            /// <summary>
            /// Counts Deleted rows too.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// A position out of range throws IndexOutOfRangeException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformGroupRow this[int index] {
                get {
                    return ((PlatformGroupRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed events whose arguments carry a PlatformGroupRow.
            /// </summary>
            public event PlatformGroupRowChangeEventHandler PlatformGroupRowChanging;

            public event PlatformGroupRowChangeEventHandler PlatformGroupRowChanged;

            public event PlatformGroupRowChangeEventHandler PlatformGroupRowDeleting;

            public event PlatformGroupRowChangeEventHandler PlatformGroupRowDeleted;

            /// <summary>
            /// A duplicate PlatformGroupId throws ConstraintException, and a DBNull PlatformGroupId
            /// or VendorId throws NoNullAllowedException. A DBNull Name is accepted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddPlatformGroupRow(PlatformGroupRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Returns null when the key is absent; FindByPlatformGroupId(0) returns null unless
            /// some row has id 0.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformGroupRow FindByPlatformGroupId(int PlatformGroupId) {
                return ((PlatformGroupRow)(this.Rows.Find(new object[] {
                            PlatformGroupId})));
            }

            /// <summary>
            /// Untyped enumeration over every row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Rebinds the clone's column fields by name.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                PlatformGroupDataTable cln = ((PlatformGroupDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Supplies the typed instance for Clone and Copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new PlatformGroupDataTable();
            }

            /// <summary>
            /// Rebinds the three column fields by name.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnPlatformGroupId = base.Columns["PlatformGroupId"];
                this.columnVendorId = base.Columns["VendorId"];
                this.columnName = base.Columns["Name"];
            }

            /// <summary>
            /// Only PlatformGroupId and VendorId get AllowDBNull false here. Name keeps the default
            /// of true.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnPlatformGroupId = new global::System.Data.DataColumn("PlatformGroupId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPlatformGroupId);
                this.columnVendorId = new global::System.Data.DataColumn("VendorId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVendorId);
                this.columnName = new global::System.Data.DataColumn("Name", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnName);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("PlatformGroupKey1", new global::System.Data.DataColumn[] {
                                this.columnPlatformGroupId}, true));
                this.columnPlatformGroupId.AllowDBNull = false;
                this.columnPlatformGroupId.Unique = true;
                this.columnVendorId.AllowDBNull = false;
            }

            /// <summary>
            /// The row stays detached until AddPlatformGroupRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformGroupRow NewPlatformGroupRow() {
                return ((PlatformGroupRow)(this.NewRow()));
            }

            /// <summary>
            /// Every row built here is a PlatformGroupRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new PlatformGroupRow(builder);
            }

            /// <summary>
            /// Lets VendorRow.GetPlatformGroupRows cast the child-row array to PlatformGroupRow[].
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(PlatformGroupRow);
            }

            /// <summary>
            /// Base handlers first, then the typed event if anyone subscribed.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.PlatformGroupRowChanged != null)) {
                    this.PlatformGroupRowChanged(this, new PlatformGroupRowChangeEvent(((PlatformGroupRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Raised before the change is applied.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.PlatformGroupRowChanging != null)) {
                    this.PlatformGroupRowChanging(this, new PlatformGroupRowChangeEvent(((PlatformGroupRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Raised after the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.PlatformGroupRowDeleted != null)) {
                    this.PlatformGroupRowDeleted(this, new PlatformGroupRowChangeEvent(((PlatformGroupRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Raised before the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.PlatformGroupRowDeleting != null)) {
                    this.PlatformGroupRowDeleting(this, new PlatformGroupRowChangeEvent(((PlatformGroupRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Removes the row outright; GetChanges will report no deletion for it.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemovePlatformGroupRow(PlatformGroupRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class PlatformFamilyDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Typed table for PlatformFamily: PlatformFamilyId as primary key, plus Name,
            /// PlatformGroupId and EmbedsInShelf, all four non-null. EmbedsInShelf is stored as a
            /// string.
            /// </summary>
            private global::System.Data.DataColumn columnPlatformFamilyId;
            private global::System.Data.DataColumn columnName;
            private global::System.Data.DataColumn columnPlatformGroupId;
            private global::System.Data.DataColumn columnEmbedsInShelf;

            /// <summary>
            /// Named PlatformFamily before InitClass builds its four columns.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformFamilyDataTable() {
                this.TableName = "PlatformFamily";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Shell constructor with no columns until Merge. Settings that match those of the
            /// source set stay inherited.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal PlatformFamilyDataTable(global::System.Data.DataTable table) {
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

            /// <summary>
            /// Key column that FindByPlatformFamilyId searches.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PlatformFamilyIdColumn {
                get {
                    return this.columnPlatformFamilyId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NameColumn {
                get {
                    return this.columnName;
                }
            }

            /// <summary>
            /// Non-null int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PlatformGroupIdColumn {
                get {
                    return this.columnPlatformGroupId;
                }
            }

            /// <summary>
            /// Typed as string, not bool. AllowDBNull false forbids only DBNull here, not any
            /// particular text.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EmbedsInShelfColumn {
                get {
                    return this.columnEmbedsInShelf;
                }
            }

            /// <summary>
            /// Includes Deleted rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Cast to PlatformFamilyRow. An out-of-range position throws.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformFamilyRow this[int index] {
                get {
                    return ((PlatformFamilyRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed events raised after the base handlers.
            /// </summary>
            public event PlatformFamilyRowChangeEventHandler PlatformFamilyRowChanging;

            public event PlatformFamilyRowChangeEventHandler PlatformFamilyRowChanged;

            public event PlatformFamilyRowChangeEventHandler PlatformFamilyRowDeleting;

            public event PlatformFamilyRowChangeEventHandler PlatformFamilyRowDeleted;

            /// <summary>
            /// A duplicate id throws ConstraintException, and DBNull in any of the four columns
            /// throws NoNullAllowedException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddPlatformFamilyRow(PlatformFamilyRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Returns null when no row has that key.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformFamilyRow FindByPlatformFamilyId(int PlatformFamilyId) {
                return ((PlatformFamilyRow)(this.Rows.Find(new object[] {
                            PlatformFamilyId})));
            }

            /// <summary>
            /// Plain row enumerator.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Rebinds the four column fields on the clone.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                PlatformFamilyDataTable cln = ((PlatformFamilyDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Supplies the typed instance for Clone and Copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new PlatformFamilyDataTable();
            }

            /// <summary>
            /// Four lookups by name; an absent column leaves its field null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnPlatformFamilyId = base.Columns["PlatformFamilyId"];
                this.columnName = base.Columns["Name"];
                this.columnPlatformGroupId = base.Columns["PlatformGroupId"];
                this.columnEmbedsInShelf = base.Columns["EmbedsInShelf"];
            }

            /// <summary>
            /// PlatformFamilyKey1 makes PlatformFamilyId the primary key once all four columns are
            /// present. Every column is then made non-null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnPlatformFamilyId = new global::System.Data.DataColumn("PlatformFamilyId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPlatformFamilyId);
                this.columnName = new global::System.Data.DataColumn("Name", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnName);
                this.columnPlatformGroupId = new global::System.Data.DataColumn("PlatformGroupId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPlatformGroupId);
                this.columnEmbedsInShelf = new global::System.Data.DataColumn("EmbedsInShelf", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEmbedsInShelf);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("PlatformFamilyKey1", new global::System.Data.DataColumn[] {
                                this.columnPlatformFamilyId}, true));
                this.columnPlatformFamilyId.AllowDBNull = false;
                this.columnPlatformFamilyId.Unique = true;
                this.columnName.AllowDBNull = false;
                this.columnPlatformGroupId.AllowDBNull = false;
                this.columnEmbedsInShelf.AllowDBNull = false;
            }

            /// <summary>
            /// Returns a detached PlatformFamilyRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformFamilyRow NewPlatformFamilyRow() {
                return ((PlatformFamilyRow)(this.NewRow()));
            }

            /// <summary>
            /// Ensures every row in this table is a PlatformFamilyRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new PlatformFamilyRow(builder);
            }

            /// <summary>
            /// Lets the base allocate PlatformFamilyRow arrays.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(PlatformFamilyRow);
            }

            /// <summary>
            /// Base handlers first, then the typed event.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.PlatformFamilyRowChanged != null)) {
                    this.PlatformFamilyRowChanged(this, new PlatformFamilyRowChangeEvent(((PlatformFamilyRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.PlatformFamilyRowChanging != null)) {
                    this.PlatformFamilyRowChanging(this, new PlatformFamilyRowChangeEvent(((PlatformFamilyRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// After the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.PlatformFamilyRowDeleted != null)) {
                    this.PlatformFamilyRowDeleted(this, new PlatformFamilyRowChangeEvent(((PlatformFamilyRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.PlatformFamilyRowDeleting != null)) {
                    this.PlatformFamilyRowDeleting(this, new PlatformFamilyRowChangeEvent(((PlatformFamilyRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Removes the row immediately.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemovePlatformFamilyRow(PlatformFamilyRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class BoundPlatformOSShelfDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Typed table for BoundPlatformOSShelf with four int columns. Only the primary key,
            /// BoundPlatformOSShelfId, is non-null.
            /// </summary>
            private global::System.Data.DataColumn columnBoundPlatformOSShelfId;
            private global::System.Data.DataColumn columnBoundPlatformOSId;
            private global::System.Data.DataColumn columnShelfId;
            private global::System.Data.DataColumn columnMaxShelfCount;

            /// <summary>
            /// Named before InitClass runs.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSShelfDataTable() {
                this.TableName = "BoundPlatformOSShelf";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Shell with settings only; the columns come from Merge.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal BoundPlatformOSShelfDataTable(global::System.Data.DataTable table) {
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

            /// <summary>
            /// Key column for FindByBoundPlatformOSShelfId.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BoundPlatformOSShelfIdColumn {
                get {
                    return this.columnBoundPlatformOSShelfId;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BoundPlatformOSIdColumn {
                get {
                    return this.columnBoundPlatformOSId;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ShelfIdColumn {
                get {
                    return this.columnShelfId;
                }
            }

            /// <summary>
            /// Nullable int column; nothing here checks its range.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MaxShelfCountColumn {
                get {
                    return this.columnMaxShelfCount;
                }
            }

            /// <summary>
            /// Count includes Deleted rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Cast to BoundPlatformOSShelfRow; an out-of-range position throws
            /// IndexOutOfRangeException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSShelfRow this[int index] {
                get {
                    return ((BoundPlatformOSShelfRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed events raised after the base handlers.
            /// </summary>
            public event BoundPlatformOSShelfRowChangeEventHandler BoundPlatformOSShelfRowChanging;

            public event BoundPlatformOSShelfRowChangeEventHandler BoundPlatformOSShelfRowChanged;

            public event BoundPlatformOSShelfRowChangeEventHandler BoundPlatformOSShelfRowDeleting;

            public event BoundPlatformOSShelfRowChangeEventHandler BoundPlatformOSShelfRowDeleted;

            /// <summary>
            /// On add, only a duplicate or DBNull BoundPlatformOSShelfId is refused. The other
            /// three columns may be left DBNull.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddBoundPlatformOSShelfRow(BoundPlatformOSShelfRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Returns null for an unknown id.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSShelfRow FindByBoundPlatformOSShelfId(int BoundPlatformOSShelfId) {
                return ((BoundPlatformOSShelfRow)(this.Rows.Find(new object[] {
                            BoundPlatformOSShelfId})));
            }

            /// <summary>
            /// Yields every row as object.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Rebinds the clone's four column fields.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                BoundPlatformOSShelfDataTable cln = ((BoundPlatformOSShelfDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Keeps Clone and Copy typed.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new BoundPlatformOSShelfDataTable();
            }

            /// <summary>
            /// Absent columns leave their fields null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnBoundPlatformOSShelfId = base.Columns["BoundPlatformOSShelfId"];
                this.columnBoundPlatformOSId = base.Columns["BoundPlatformOSId"];
                this.columnShelfId = base.Columns["ShelfId"];
                this.columnMaxShelfCount = base.Columns["MaxShelfCount"];
            }

            /// <summary>
            /// BoundPlatformOSShelfKey1 is the primary key. No other column gets AllowDBNull false.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnBoundPlatformOSShelfId = new global::System.Data.DataColumn("BoundPlatformOSShelfId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBoundPlatformOSShelfId);
                this.columnBoundPlatformOSId = new global::System.Data.DataColumn("BoundPlatformOSId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBoundPlatformOSId);
                this.columnShelfId = new global::System.Data.DataColumn("ShelfId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnShelfId);
                this.columnMaxShelfCount = new global::System.Data.DataColumn("MaxShelfCount", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMaxShelfCount);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("BoundPlatformOSShelfKey1", new global::System.Data.DataColumn[] {
                                this.columnBoundPlatformOSShelfId}, true));
                this.columnBoundPlatformOSShelfId.AllowDBNull = false;
                this.columnBoundPlatformOSShelfId.Unique = true;
            }

            /// <summary>
            /// Detached until added.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSShelfRow NewBoundPlatformOSShelfRow() {
                return ((BoundPlatformOSShelfRow)(this.NewRow()));
            }

            /// <summary>
            /// Rows built here are BoundPlatformOSShelfRow instances.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new BoundPlatformOSShelfRow(builder);
            }

            /// <summary>
            /// Lets the base allocate typed row arrays.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(BoundPlatformOSShelfRow);
            }

            /// <summary>
            /// Base first, then typed.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.BoundPlatformOSShelfRowChanged != null)) {
                    this.BoundPlatformOSShelfRowChanged(this, new BoundPlatformOSShelfRowChangeEvent(((BoundPlatformOSShelfRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.BoundPlatformOSShelfRowChanging != null)) {
                    this.BoundPlatformOSShelfRowChanging(this, new BoundPlatformOSShelfRowChangeEvent(((BoundPlatformOSShelfRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// After the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.BoundPlatformOSShelfRowDeleted != null)) {
                    this.BoundPlatformOSShelfRowDeleted(this, new BoundPlatformOSShelfRowChangeEvent(((BoundPlatformOSShelfRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.BoundPlatformOSShelfRowDeleting != null)) {
                    this.BoundPlatformOSShelfRowDeleting(this, new BoundPlatformOSShelfRowChangeEvent(((BoundPlatformOSShelfRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Removes outright instead of marking Deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveBoundPlatformOSShelfRow(BoundPlatformOSShelfRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class BoundPlatformOSDriveDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Typed table for BoundPlatformOSDrive: four int columns and the string
            /// DrivePartNumber. Only the primary key, BoundPlatformOSDriveId, is non-null.
            /// </summary>
            private global::System.Data.DataColumn columnBoundPlatformOSDriveId;
            private global::System.Data.DataColumn columnBoundPlatformOSId;
            private global::System.Data.DataColumn columnDriveId;
            private global::System.Data.DataColumn columnMaxDrives;
            private global::System.Data.DataColumn columnDrivePartNumber;

            /// <summary>
            /// Named before InitClass builds the five columns.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSDriveDataTable() {
                this.TableName = "BoundPlatformOSDrive";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Shell used while merging a serialized schema.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal BoundPlatformOSDriveDataTable(global::System.Data.DataTable table) {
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

            /// <summary>
            /// Key column searched by FindByBoundPlatformOSDriveId.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BoundPlatformOSDriveIdColumn {
                get {
                    return this.columnBoundPlatformOSDriveId;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BoundPlatformOSIdColumn {
                get {
                    return this.columnBoundPlatformOSId;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DriveIdColumn {
                get {
                    return this.columnDriveId;
                }
            }

            /// <summary>
            /// Nullable int column; no range rule is set on it.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MaxDrivesColumn {
                get {
                    return this.columnMaxDrives;
                }
            }

            /// <summary>
            /// Nullable string column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DrivePartNumberColumn {
                get {
                    return this.columnDrivePartNumber;
                }
            }

            /// <summary>
            /// Includes Deleted rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Out-of-range positions throw IndexOutOfRangeException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSDriveRow this[int index] {
                get {
                    return ((BoundPlatformOSDriveRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed events for this table.
            /// </summary>
            public event BoundPlatformOSDriveRowChangeEventHandler BoundPlatformOSDriveRowChanging;

            public event BoundPlatformOSDriveRowChangeEventHandler BoundPlatformOSDriveRowChanged;

            public event BoundPlatformOSDriveRowChangeEventHandler BoundPlatformOSDriveRowDeleting;

            public event BoundPlatformOSDriveRowChangeEventHandler BoundPlatformOSDriveRowDeleted;

            /// <summary>
            /// Only a duplicate or DBNull key is refused on add.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddBoundPlatformOSDriveRow(BoundPlatformOSDriveRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Returns null for an unknown id.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSDriveRow FindByBoundPlatformOSDriveId(int BoundPlatformOSDriveId) {
                return ((BoundPlatformOSDriveRow)(this.Rows.Find(new object[] {
                            BoundPlatformOSDriveId})));
            }

            /// <summary>
            /// Untyped enumeration over every row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Rebinds the five column fields on the copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                BoundPlatformOSDriveDataTable cln = ((BoundPlatformOSDriveDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Typed instance for Clone and Copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new BoundPlatformOSDriveDataTable();
            }

            /// <summary>
            /// Lookups by name; absent columns leave their fields null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnBoundPlatformOSDriveId = base.Columns["BoundPlatformOSDriveId"];
                this.columnBoundPlatformOSId = base.Columns["BoundPlatformOSId"];
                this.columnDriveId = base.Columns["DriveId"];
                this.columnMaxDrives = base.Columns["MaxDrives"];
                this.columnDrivePartNumber = base.Columns["DrivePartNumber"];
            }

            /// <summary>
            /// Columns first, then BoundPlatformOSDriveKey1 as primary key. Only the key column
            /// becomes non-null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnBoundPlatformOSDriveId = new global::System.Data.DataColumn("BoundPlatformOSDriveId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBoundPlatformOSDriveId);
                this.columnBoundPlatformOSId = new global::System.Data.DataColumn("BoundPlatformOSId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBoundPlatformOSId);
                this.columnDriveId = new global::System.Data.DataColumn("DriveId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDriveId);
                this.columnMaxDrives = new global::System.Data.DataColumn("MaxDrives", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMaxDrives);
                this.columnDrivePartNumber = new global::System.Data.DataColumn("DrivePartNumber", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDrivePartNumber);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("BoundPlatformOSDriveKey1", new global::System.Data.DataColumn[] {
                                this.columnBoundPlatformOSDriveId}, true));
                this.columnBoundPlatformOSDriveId.AllowDBNull = false;
                this.columnBoundPlatformOSDriveId.Unique = true;
            }

            /// <summary>
            /// Returns a detached typed row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSDriveRow NewBoundPlatformOSDriveRow() {
                return ((BoundPlatformOSDriveRow)(this.NewRow()));
            }

            /// <summary>
            /// Ensures every row here is a BoundPlatformOSDriveRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new BoundPlatformOSDriveRow(builder);
            }

            /// <summary>
            /// Typed row arrays for the base.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(BoundPlatformOSDriveRow);
            }

            /// <summary>
            /// Base handlers first.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.BoundPlatformOSDriveRowChanged != null)) {
                    this.BoundPlatformOSDriveRowChanged(this, new BoundPlatformOSDriveRowChangeEvent(((BoundPlatformOSDriveRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.BoundPlatformOSDriveRowChanging != null)) {
                    this.BoundPlatformOSDriveRowChanging(this, new BoundPlatformOSDriveRowChangeEvent(((BoundPlatformOSDriveRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// After the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.BoundPlatformOSDriveRowDeleted != null)) {
                    this.BoundPlatformOSDriveRowDeleted(this, new BoundPlatformOSDriveRowChangeEvent(((BoundPlatformOSDriveRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.BoundPlatformOSDriveRowDeleting != null)) {
                    this.BoundPlatformOSDriveRowDeleting(this, new BoundPlatformOSDriveRowChangeEvent(((BoundPlatformOSDriveRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Removes immediately.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveBoundPlatformOSDriveRow(BoundPlatformOSDriveRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class EmbeddedPlatformShelfDetailDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Typed table for EmbeddedPlatformShelfDetail with three int columns.
            /// BoundEmbeddedPlatformId is the non-null primary key; PlatformModelId and ShelfId
            /// accept DBNull.
            /// </summary>
            private global::System.Data.DataColumn columnBoundEmbeddedPlatformId;
            private global::System.Data.DataColumn columnPlatformModelId;
            private global::System.Data.DataColumn columnShelfId;

            /// <summary>
            /// Named before InitClass runs.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public EmbeddedPlatformShelfDetailDataTable() {
                this.TableName = "EmbeddedPlatformShelfDetail";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Shell with no columns until Merge.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal EmbeddedPlatformShelfDetailDataTable(global::System.Data.DataTable table) {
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

            /// <summary>
            /// Key column that FindByBoundEmbeddedPlatformId searches.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BoundEmbeddedPlatformIdColumn {
                get {
                    return this.columnBoundEmbeddedPlatformId;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PlatformModelIdColumn {
                get {
                    return this.columnPlatformModelId;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ShelfIdColumn {
                get {
                    return this.columnShelfId;
                }
            }

            /// <summary>
            /// Includes Deleted rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// An out-of-range position throws.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public EmbeddedPlatformShelfDetailRow this[int index] {
                get {
                    return ((EmbeddedPlatformShelfDetailRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed events raised after the base handlers.
            /// </summary>
            public event EmbeddedPlatformShelfDetailRowChangeEventHandler EmbeddedPlatformShelfDetailRowChanging;

            public event EmbeddedPlatformShelfDetailRowChangeEventHandler EmbeddedPlatformShelfDetailRowChanged;

            public event EmbeddedPlatformShelfDetailRowChangeEventHandler EmbeddedPlatformShelfDetailRowDeleting;

            public event EmbeddedPlatformShelfDetailRowChangeEventHandler EmbeddedPlatformShelfDetailRowDeleted;

            /// <summary>
            /// Refuses a duplicate or DBNull BoundEmbeddedPlatformId. The other two columns may be
            /// DBNull.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddEmbeddedPlatformShelfDetailRow(EmbeddedPlatformShelfDetailRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Returns null when no row has that key.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public EmbeddedPlatformShelfDetailRow FindByBoundEmbeddedPlatformId(int BoundEmbeddedPlatformId) {
                return ((EmbeddedPlatformShelfDetailRow)(this.Rows.Find(new object[] {
                            BoundEmbeddedPlatformId})));
            }

            /// <summary>
            /// Yields every row as object.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Rebinds the three column fields on the clone.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                EmbeddedPlatformShelfDetailDataTable cln = ((EmbeddedPlatformShelfDetailDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Typed instance for Clone and Copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new EmbeddedPlatformShelfDetailDataTable();
            }

            /// <summary>
            /// Absent columns leave their fields null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnBoundEmbeddedPlatformId = base.Columns["BoundEmbeddedPlatformId"];
                this.columnPlatformModelId = base.Columns["PlatformModelId"];
                this.columnShelfId = base.Columns["ShelfId"];
            }

            /// <summary>
            /// EmbeddedPlatformShelfDetailKey1 makes BoundEmbeddedPlatformId the primary key after
            /// all three columns exist.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnBoundEmbeddedPlatformId = new global::System.Data.DataColumn("BoundEmbeddedPlatformId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBoundEmbeddedPlatformId);
                this.columnPlatformModelId = new global::System.Data.DataColumn("PlatformModelId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPlatformModelId);
                this.columnShelfId = new global::System.Data.DataColumn("ShelfId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnShelfId);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("EmbeddedPlatformShelfDetailKey1", new global::System.Data.DataColumn[] {
                                this.columnBoundEmbeddedPlatformId}, true));
                this.columnBoundEmbeddedPlatformId.AllowDBNull = false;
                this.columnBoundEmbeddedPlatformId.Unique = true;
            }

            /// <summary>
            /// Detached until added.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public EmbeddedPlatformShelfDetailRow NewEmbeddedPlatformShelfDetailRow() {
                return ((EmbeddedPlatformShelfDetailRow)(this.NewRow()));
            }

            /// <summary>
            /// Typed rows only.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new EmbeddedPlatformShelfDetailRow(builder);
            }

            /// <summary>
            /// Typed row arrays.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(EmbeddedPlatformShelfDetailRow);
            }

            /// <summary>
            /// Base first, then typed.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.EmbeddedPlatformShelfDetailRowChanged != null)) {
                    this.EmbeddedPlatformShelfDetailRowChanged(this, new EmbeddedPlatformShelfDetailRowChangeEvent(((EmbeddedPlatformShelfDetailRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.EmbeddedPlatformShelfDetailRowChanging != null)) {
                    this.EmbeddedPlatformShelfDetailRowChanging(this, new EmbeddedPlatformShelfDetailRowChangeEvent(((EmbeddedPlatformShelfDetailRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// After the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.EmbeddedPlatformShelfDetailRowDeleted != null)) {
                    this.EmbeddedPlatformShelfDetailRowDeleted(this, new EmbeddedPlatformShelfDetailRowChangeEvent(((EmbeddedPlatformShelfDetailRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.EmbeddedPlatformShelfDetailRowDeleting != null)) {
                    this.EmbeddedPlatformShelfDetailRowDeleting(this, new EmbeddedPlatformShelfDetailRowChangeEvent(((EmbeddedPlatformShelfDetailRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Removes outright.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveEmbeddedPlatformShelfDetailRow(EmbeddedPlatformShelfDetailRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class BoundShelfDriveDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Typed table for BoundShelfDrive with six columns: three ints and three strings. Only
            /// the BoundShelfDriveId primary key is non-null.
            /// </summary>
            private global::System.Data.DataColumn columnBoundShelfDriveId;
            private global::System.Data.DataColumn columnShelfId;
            private global::System.Data.DataColumn columnDriveId;
            private global::System.Data.DataColumn columnDrivePartNumber;
            private global::System.Data.DataColumn columnShelfName;
            private global::System.Data.DataColumn columnShelfPartNumber;

            /// <summary>
            /// Named before InitClass builds the six columns.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundShelfDriveDataTable() {
                this.TableName = "BoundShelfDrive";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Shell used during the schema merge.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal BoundShelfDriveDataTable(global::System.Data.DataTable table) {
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

            /// <summary>
            /// Key column for FindByBoundShelfDriveId.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BoundShelfDriveIdColumn {
                get {
                    return this.columnBoundShelfDriveId;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ShelfIdColumn {
                get {
                    return this.columnShelfId;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DriveIdColumn {
                get {
                    return this.columnDriveId;
                }
            }

            /// <summary>
            /// Nullable string column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DrivePartNumberColumn {
                get {
                    return this.columnDrivePartNumber;
                }
            }

            /// <summary>
            /// Nullable string column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ShelfNameColumn {
                get {
                    return this.columnShelfName;
                }
            }

            /// <summary>
            /// Nullable string column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ShelfPartNumberColumn {
                get {
                    return this.columnShelfPartNumber;
                }
            }

            /// <summary>
            /// Counts Deleted rows as well.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// An out-of-range position throws IndexOutOfRangeException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundShelfDriveRow this[int index] {
                get {
                    return ((BoundShelfDriveRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed events for BoundShelfDrive rows.
            /// </summary>
            public event BoundShelfDriveRowChangeEventHandler BoundShelfDriveRowChanging;

            public event BoundShelfDriveRowChangeEventHandler BoundShelfDriveRowChanged;

            public event BoundShelfDriveRowChangeEventHandler BoundShelfDriveRowDeleting;

            public event BoundShelfDriveRowChangeEventHandler BoundShelfDriveRowDeleted;

            /// <summary>
            /// Only a duplicate or DBNull key is refused on add.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddBoundShelfDriveRow(BoundShelfDriveRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Returns null for an unknown id.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundShelfDriveRow FindByBoundShelfDriveId(int BoundShelfDriveId) {
                return ((BoundShelfDriveRow)(this.Rows.Find(new object[] {
                            BoundShelfDriveId})));
            }

            /// <summary>
            /// Untyped enumeration.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Rebinds the six column fields on the copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                BoundShelfDriveDataTable cln = ((BoundShelfDriveDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Typed instance for Clone and Copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new BoundShelfDriveDataTable();
            }

            /// <summary>
            /// Absent columns leave their fields null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnBoundShelfDriveId = base.Columns["BoundShelfDriveId"];
                this.columnShelfId = base.Columns["ShelfId"];
                this.columnDriveId = base.Columns["DriveId"];
                this.columnDrivePartNumber = base.Columns["DrivePartNumber"];
                this.columnShelfName = base.Columns["ShelfName"];
                this.columnShelfPartNumber = base.Columns["ShelfPartNumber"];
            }

            /// <summary>
            /// BoundShelfDriveKey1 is added after all six columns and marks BoundShelfDriveId as
            /// the primary key.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnBoundShelfDriveId = new global::System.Data.DataColumn("BoundShelfDriveId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBoundShelfDriveId);
                this.columnShelfId = new global::System.Data.DataColumn("ShelfId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnShelfId);
                this.columnDriveId = new global::System.Data.DataColumn("DriveId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDriveId);
                this.columnDrivePartNumber = new global::System.Data.DataColumn("DrivePartNumber", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDrivePartNumber);
                this.columnShelfName = new global::System.Data.DataColumn("ShelfName", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnShelfName);
                this.columnShelfPartNumber = new global::System.Data.DataColumn("ShelfPartNumber", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnShelfPartNumber);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("BoundShelfDriveKey1", new global::System.Data.DataColumn[] {
                                this.columnBoundShelfDriveId}, true));
                this.columnBoundShelfDriveId.AllowDBNull = false;
                this.columnBoundShelfDriveId.Unique = true;
            }

            /// <summary>
            /// Detached until added.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundShelfDriveRow NewBoundShelfDriveRow() {
                return ((BoundShelfDriveRow)(this.NewRow()));
            }

            /// <summary>
            /// Typed rows only.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new BoundShelfDriveRow(builder);
            }

            /// <summary>
            /// Typed row arrays.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(BoundShelfDriveRow);
            }

            /// <summary>
            /// Base first.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.BoundShelfDriveRowChanged != null)) {
                    this.BoundShelfDriveRowChanged(this, new BoundShelfDriveRowChangeEvent(((BoundShelfDriveRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.BoundShelfDriveRowChanging != null)) {
                    this.BoundShelfDriveRowChanging(this, new BoundShelfDriveRowChangeEvent(((BoundShelfDriveRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// After the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.BoundShelfDriveRowDeleted != null)) {
                    this.BoundShelfDriveRowDeleted(this, new BoundShelfDriveRowChangeEvent(((BoundShelfDriveRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.BoundShelfDriveRowDeleting != null)) {
                    this.BoundShelfDriveRowDeleting(this, new BoundShelfDriveRowChangeEvent(((BoundShelfDriveRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Removes immediately.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveBoundShelfDriveRow(BoundShelfDriveRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SwitchDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Typed table for Switch with thirteen columns: seven ints, three strings and three
            /// DateTime values. Only SwitchId, the primary key, is non-null.
            /// </summary>
            private global::System.Data.DataColumn columnSwitchId;
            private global::System.Data.DataColumn columnVendorId;
            private global::System.Data.DataColumn columnPartNumber;
            private global::System.Data.DataColumn columnPartDescription;
            private global::System.Data.DataColumn columnSwitchTypeId;
            private global::System.Data.DataColumn columnManufacturerId;
            private global::System.Data.DataColumn columnFCPortCount;
            private global::System.Data.DataColumn columnEthPortCount;
            private global::System.Data.DataColumn columnModularSlotCount;
            private global::System.Data.DataColumn columnEOA;
            private global::System.Data.DataColumn columnEOL;
            private global::System.Data.DataColumn columnEOS;
            private global::System.Data.DataColumn columnSDS_ModelName;

            /// <summary>
            /// Named Switch before InitClass creates the thirteen columns.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SwitchDataTable() {
                this.TableName = "Switch";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Shell constructor: settings only, columns from Merge.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal SwitchDataTable(global::System.Data.DataTable table) {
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

            /// <summary>
            /// Key column searched by FindBySwitchId.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SwitchIdColumn {
                get {
                    return this.columnSwitchId;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VendorIdColumn {
                get {
                    return this.columnVendorId;
                }
            }

            /// <summary>
            /// Nullable string column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PartNumberColumn {
                get {
                    return this.columnPartNumber;
                }
            }

            /// <summary>
            /// Nullable string column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PartDescriptionColumn {
                get {
                    return this.columnPartDescription;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SwitchTypeIdColumn {
                get {
                    return this.columnSwitchTypeId;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ManufacturerIdColumn {
                get {
                    return this.columnManufacturerId;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FCPortCountColumn {
                get {
                    return this.columnFCPortCount;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EthPortCountColumn {
                get {
                    return this.columnEthPortCount;
                }
            }

            /// <summary>
            /// Nullable int column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ModularSlotCountColumn {
                get {
                    return this.columnModularSlotCount;
                }
            }

            /// <summary>
            /// DateTime column that accepts DBNull.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EOAColumn {
                get {
                    return this.columnEOA;
                }
            }

            /// <summary>
            /// DateTime column that accepts DBNull.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EOLColumn {
                get {
                    return this.columnEOL;
                }
            }

            /// <summary>
            /// DateTime column that accepts DBNull.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EOSColumn {
                get {
                    return this.columnEOS;
                }
            }

            /// <summary>
            /// Nullable string column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SDS_ModelNameColumn {
                get {
                    return this.columnSDS_ModelName;
                }
            }

            /// <summary>
            /// Includes Deleted rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// An out-of-range position throws.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SwitchRow this[int index] {
                get {
                    return ((SwitchRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed events raised after the base handlers.
            /// </summary>
            public event SwitchRowChangeEventHandler SwitchRowChanging;

            public event SwitchRowChangeEventHandler SwitchRowChanged;

            public event SwitchRowChangeEventHandler SwitchRowDeleting;

            public event SwitchRowChangeEventHandler SwitchRowDeleted;

            /// <summary>
            /// Only a duplicate or DBNull SwitchId is refused on add.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddSwitchRow(SwitchRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Returns null when no row has that SwitchId.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SwitchRow FindBySwitchId(int SwitchId) {
                return ((SwitchRow)(this.Rows.Find(new object[] {
                            SwitchId})));
            }

            /// <summary>
            /// Yields every row as object.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Rebinds all thirteen column fields on the clone.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                SwitchDataTable cln = ((SwitchDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Typed instance for Clone and Copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new SwitchDataTable();
            }

            /// <summary>
            /// Thirteen lookups by name; an absent column leaves its field null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnSwitchId = base.Columns["SwitchId"];
                this.columnVendorId = base.Columns["VendorId"];
                this.columnPartNumber = base.Columns["PartNumber"];
                this.columnPartDescription = base.Columns["PartDescription"];
                this.columnSwitchTypeId = base.Columns["SwitchTypeId"];
                this.columnManufacturerId = base.Columns["ManufacturerId"];
                this.columnFCPortCount = base.Columns["FCPortCount"];
                this.columnEthPortCount = base.Columns["EthPortCount"];
                this.columnModularSlotCount = base.Columns["ModularSlotCount"];
                this.columnEOA = base.Columns["EOA"];
                this.columnEOL = base.Columns["EOL"];
                this.columnEOS = base.Columns["EOS"];
                this.columnSDS_ModelName = base.Columns["SDS_ModelName"];
            }

            /// <summary>
            /// Columns are created in the order their fields are declared, then SwitchKey1 marks
            /// SwitchId as the primary key.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnSwitchId = new global::System.Data.DataColumn("SwitchId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSwitchId);
                this.columnVendorId = new global::System.Data.DataColumn("VendorId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVendorId);
                this.columnPartNumber = new global::System.Data.DataColumn("PartNumber", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPartNumber);
                this.columnPartDescription = new global::System.Data.DataColumn("PartDescription", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPartDescription);
                this.columnSwitchTypeId = new global::System.Data.DataColumn("SwitchTypeId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSwitchTypeId);
                this.columnManufacturerId = new global::System.Data.DataColumn("ManufacturerId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnManufacturerId);
                this.columnFCPortCount = new global::System.Data.DataColumn("FCPortCount", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFCPortCount);
                this.columnEthPortCount = new global::System.Data.DataColumn("EthPortCount", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEthPortCount);
                this.columnModularSlotCount = new global::System.Data.DataColumn("ModularSlotCount", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnModularSlotCount);
                // The EOA, EOL and EOS columns hold System.DateTime values, so stored values must
                // be DateTime or DBNull.
                this.columnEOA = new global::System.Data.DataColumn("EOA", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEOA);
                this.columnEOL = new global::System.Data.DataColumn("EOL", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEOL);
                this.columnEOS = new global::System.Data.DataColumn("EOS", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEOS);
                this.columnSDS_ModelName = new global::System.Data.DataColumn("SDS_ModelName", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDS_ModelName);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("SwitchKey1", new global::System.Data.DataColumn[] {
                                this.columnSwitchId}, true));
                // Only the key column is made non-null.
                this.columnSwitchId.AllowDBNull = false;
                this.columnSwitchId.Unique = true;
            }

            /// <summary>
            /// Detached until AddSwitchRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SwitchRow NewSwitchRow() {
                return ((SwitchRow)(this.NewRow()));
            }

            /// <summary>
            /// Ensures every row is a SwitchRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new SwitchRow(builder);
            }

            /// <summary>
            /// Typed row arrays.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(SwitchRow);
            }

            /// <summary>
            /// Base first, then typed.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.SwitchRowChanged != null)) {
                    this.SwitchRowChanged(this, new SwitchRowChangeEvent(((SwitchRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.SwitchRowChanging != null)) {
                    this.SwitchRowChanging(this, new SwitchRowChangeEvent(((SwitchRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// After the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.SwitchRowDeleted != null)) {
                    this.SwitchRowDeleted(this, new SwitchRowChangeEvent(((SwitchRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.SwitchRowDeleting != null)) {
                    this.SwitchRowDeleting(this, new SwitchRowChangeEvent(((SwitchRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Removes outright.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveSwitchRow(SwitchRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SDSCardModelDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Typed table for SDSCardModel. SDSCardModelId is the non-null primary key.
            /// </summary>
            private global::System.Data.DataColumn columnSDSCardModelId;
            /// <summary>
            /// Handle for the column named SDSCardModel, the same name as its table. Column lookups
            /// are scoped to this table, so the two names do not clash.
            /// </summary>
            private global::System.Data.DataColumn columnSDSCardModel;

            /// <summary>
            /// Named before InitClass runs.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SDSCardModelDataTable() {
                this.TableName = "SDSCardModel";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Shell used during the schema merge.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal SDSCardModelDataTable(global::System.Data.DataTable table) {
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

            /// <summary>
            /// Key column for FindBySDSCardModelId.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SDSCardModelIdColumn {
                get {
                    return this.columnSDSCardModelId;
                }
            }

            /// <summary>
            /// Nullable string column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SDSCardModelColumn {
                get {
                    return this.columnSDSCardModel;
                }
            }

            /// <summary>
            /// Includes Deleted rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// An out-of-range position throws.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SDSCardModelRow this[int index] {
                get {
                    return ((SDSCardModelRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed events for this table.
            /// </summary>
            public event SDSCardModelRowChangeEventHandler SDSCardModelRowChanging;

            public event SDSCardModelRowChangeEventHandler SDSCardModelRowChanged;

            public event SDSCardModelRowChangeEventHandler SDSCardModelRowDeleting;

            public event SDSCardModelRowChangeEventHandler SDSCardModelRowDeleted;

            /// <summary>
            /// Refuses a duplicate or DBNull SDSCardModelId; the string column may be DBNull.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddSDSCardModelRow(SDSCardModelRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Returns null for an unknown id.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SDSCardModelRow FindBySDSCardModelId(int SDSCardModelId) {
                return ((SDSCardModelRow)(this.Rows.Find(new object[] {
                            SDSCardModelId})));
            }

            /// <summary>
            /// Untyped enumeration.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Rebinds both column fields on the clone.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                SDSCardModelDataTable cln = ((SDSCardModelDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Typed instance for Clone and Copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new SDSCardModelDataTable();
            }

            /// <summary>
            /// Absent columns leave their fields null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnSDSCardModelId = base.Columns["SDSCardModelId"];
                this.columnSDSCardModel = base.Columns["SDSCardModel"];
            }

            /// <summary>
            /// SDSCardModelKey1 makes SDSCardModelId the primary key once both columns exist.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnSDSCardModelId = new global::System.Data.DataColumn("SDSCardModelId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDSCardModelId);
                this.columnSDSCardModel = new global::System.Data.DataColumn("SDSCardModel", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSDSCardModel);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("SDSCardModelKey1", new global::System.Data.DataColumn[] {
                                this.columnSDSCardModelId}, true));
                this.columnSDSCardModelId.AllowDBNull = false;
                this.columnSDSCardModelId.Unique = true;
            }

            /// <summary>
            /// Detached until added.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SDSCardModelRow NewSDSCardModelRow() {
                return ((SDSCardModelRow)(this.NewRow()));
            }

            /// <summary>
            /// Typed rows only.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new SDSCardModelRow(builder);
            }

            /// <summary>
            /// Typed row arrays.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(SDSCardModelRow);
            }

            /// <summary>
            /// Base first.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.SDSCardModelRowChanged != null)) {
                    this.SDSCardModelRowChanged(this, new SDSCardModelRowChangeEvent(((SDSCardModelRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.SDSCardModelRowChanging != null)) {
                    this.SDSCardModelRowChanging(this, new SDSCardModelRowChangeEvent(((SDSCardModelRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// After the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.SDSCardModelRowDeleted != null)) {
                    this.SDSCardModelRowDeleted(this, new SDSCardModelRowChangeEvent(((SDSCardModelRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.SDSCardModelRowDeleting != null)) {
                    this.SDSCardModelRowDeleting(this, new SDSCardModelRowChangeEvent(((SDSCardModelRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Removes immediately.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveSDSCardModelRow(SDSCardModelRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SwitchModuleDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Typed table for SwitchModule, holding a single nullable int column. Its InitClass
            /// adds no constraint, so the table has no primary key: duplicate ManufacturerId values
            /// are allowed, and Rows.Find on it throws MissingPrimaryKeyException.
            /// </summary>
            private global::System.Data.DataColumn columnManufacturerId;

            /// <summary>
            /// Named before InitClass adds the one column.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SwitchModuleDataTable() {
                this.TableName = "SwitchModule";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Shell used during the schema merge.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal SwitchModuleDataTable(global::System.Data.DataTable table) {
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

            /// <summary>
            /// The table's only column handle.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ManufacturerIdColumn {
                get {
                    return this.columnManufacturerId;
                }
            }

            /// <summary>
            /// Includes Deleted rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// With no key, this positional indexer and enumeration are the ways to reach a row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SwitchModuleRow this[int index] {
                get {
                    return ((SwitchModuleRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed events for SwitchModule rows.
            /// </summary>
            public event SwitchModuleRowChangeEventHandler SwitchModuleRowChanging;

            public event SwitchModuleRowChangeEventHandler SwitchModuleRowChanged;

            public event SwitchModuleRowChangeEventHandler SwitchModuleRowDeleting;

            public event SwitchModuleRowChangeEventHandler SwitchModuleRowDeleted;

            /// <summary>
            /// With no unique or non-null rule, any detached row from NewSwitchModuleRow is
            /// accepted, duplicates included.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddSwitchModuleRow(SwitchModuleRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Yields every row as object.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Rebinds the single column field on the copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                SwitchModuleDataTable cln = ((SwitchModuleDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Typed instance for Clone and Copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new SwitchModuleDataTable();
            }

            /// <summary>
            /// Leaves the field null when the column is absent.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnManufacturerId = base.Columns["ManufacturerId"];
            }

            /// <summary>
            /// Adds only the column: no constraint and no AllowDBNull change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnManufacturerId = new global::System.Data.DataColumn("ManufacturerId", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnManufacturerId);
            }

            /// <summary>
            /// Detached until AddSwitchModuleRow.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SwitchModuleRow NewSwitchModuleRow() {
                return ((SwitchModuleRow)(this.NewRow()));
            }

            /// <summary>
            /// Typed rows only.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new SwitchModuleRow(builder);
            }

            /// <summary>
            /// Typed row arrays.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(SwitchModuleRow);
            }

            /// <summary>
            /// Base first, then typed.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.SwitchModuleRowChanged != null)) {
                    this.SwitchModuleRowChanged(this, new SwitchModuleRowChangeEvent(((SwitchModuleRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the change.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.SwitchModuleRowChanging != null)) {
                    this.SwitchModuleRowChanging(this, new SwitchModuleRowChangeEvent(((SwitchModuleRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// After the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.SwitchModuleRowDeleted != null)) {
                    this.SwitchModuleRowDeleted(this, new SwitchModuleRowChangeEvent(((SwitchModuleRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Before the deletion.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.SwitchModuleRowDeleting != null)) {
                    this.SwitchModuleRowDeleting(this, new SwitchModuleRowChangeEvent(((SwitchModuleRow)(e.Row)), e.Action));
                }
            }

            /// <summary>
            /// Removes outright.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveSwitchModuleRow(SwitchModuleRow row) {
                this.Rows.Remove(row);
            }
        }

        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class PlatformModelDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            /// <summary>
            /// Typed table for PlatformModel with nineteen column fields. Its InitVars rebinds all
            /// of them by name.
            /// </summary>
            private global::System.Data.DataColumn columnPlatformModelId;
            private global::System.Data.DataColumn columnPlatformFamilyId;
            private global::System.Data.DataColumn columnIsClustered;
            private global::System.Data.DataColumn columnName;
            private global::System.Data.DataColumn columnMinRootVolume_GiB;
            private global::System.Data.DataColumn columnEthernetPortCount;
            private global::System.Data.DataColumn columnFCPortCount;
            private global::System.Data.DataColumn columnPCISlotCount;
            private global::System.Data.DataColumn columnSDS_IsEnabled;
            private global::System.Data.DataColumn columnSDS_SingleEnclosureCluster;
            private global::System.Data.DataColumn columnSDS_CanDrawVisio;
            private global::System.Data.DataColumn columnRackUnits;
            private global::System.Data.DataColumn columnEOA;
            private global::System.Data.DataColumn columnEOL;
            private global::System.Data.DataColumn columnEOS;
            private global::System.Data.DataColumn columnWeightLoaded_g;
            private global::System.Data.DataColumn columnSASPortCount;
            private global::System.Data.DataColumn columnMaxEmbeddedDriveCount;
            private global::System.Data.DataColumn columnMinEmbeddedDriveCount;

            /// <summary>
            /// Named PlatformModel before InitClass runs, matching the name the set's InitVars
            /// looks up.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformModelDataTable() {
                this.TableName = "PlatformModel";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            /// <summary>
            /// Shell constructor that copies settings only. Its nineteen columns come from the
            /// later Merge.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal PlatformModelDataTable(global::System.Data.DataTable table) {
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

            /// <summary>
            /// PlatformModelId column handle, used by FindByPlatformModelId's key lookup.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PlatformModelIdColumn {
                get {
                    return this.columnPlatformModelId;
                }
            }

            /// <summary>
            /// Column handle bound by name.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PlatformFamilyIdColumn {
                get {
                    return this.columnPlatformFamilyId;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn IsClusteredColumn {
                get {
                    return this.columnIsClustered;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NameColumn {
                get {
                    return this.columnName;
                }
            }

            /// <summary>
            /// Name as it stands in the schema; InitVars looks it up with exactly this spelling.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MinRootVolume_GiBColumn {
                get {
                    return this.columnMinRootVolume_GiB;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EthernetPortCountColumn {
                get {
                    return this.columnEthernetPortCount;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FCPortCountColumn {
                get {
                    return this.columnFCPortCount;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PCISlotCountColumn {
                get {
                    return this.columnPCISlotCount;
                }
            }

            /// <summary>
            /// One of three column handles whose names begin with SDS_.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SDS_IsEnabledColumn {
                get {
                    return this.columnSDS_IsEnabled;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SDS_SingleEnclosureClusterColumn {
                get {
                    return this.columnSDS_SingleEnclosureCluster;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SDS_CanDrawVisioColumn {
                get {
                    return this.columnSDS_CanDrawVisio;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn RackUnitsColumn {
                get {
                    return this.columnRackUnits;
                }
            }

            /// <summary>
            /// Column handle bound by name, like the EOA, EOL and EOS columns of Switch.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EOAColumn {
                get {
                    return this.columnEOA;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EOLColumn {
                get {
                    return this.columnEOL;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EOSColumn {
                get {
                    return this.columnEOS;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn WeightLoaded_gColumn {
                get {
                    return this.columnWeightLoaded_g;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SASPortCountColumn {
                get {
                    return this.columnSASPortCount;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MaxEmbeddedDriveCountColumn {
                get {
                    return this.columnMaxEmbeddedDriveCount;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MinEmbeddedDriveCountColumn {
                get {
                    return this.columnMinEmbeddedDriveCount;
                }
            }

            /// <summary>
            /// Includes Deleted rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }

            /// <summary>
            /// Cast to PlatformModelRow; an out-of-range position throws IndexOutOfRangeException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformModelRow this[int index] {
                get {
                    return ((PlatformModelRow)(this.Rows[index]));
                }
            }

            /// <summary>
            /// Typed events raised after the base handlers.
            /// </summary>
            public event PlatformModelRowChangeEventHandler PlatformModelRowChanging;

            public event PlatformModelRowChangeEventHandler PlatformModelRowChanged;

            public event PlatformModelRowChangeEventHandler PlatformModelRowDeleting;

            public event PlatformModelRowChangeEventHandler PlatformModelRowDeleted;

            /// <summary>
            /// The row must not already belong to a table. Any constraints on this table are
            /// checked on add.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddPlatformModelRow(PlatformModelRow row) {
                this.Rows.Add(row);
            }

            /// <summary>
            /// Rows.Find needs a primary key on the table and throws MissingPrimaryKeyException
            /// without one. It returns null when no row matches.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformModelRow FindByPlatformModelId(int PlatformModelId) {
                return ((PlatformModelRow)(this.Rows.Find(new object[] {
                            PlatformModelId})));
            }

            /// <summary>
            /// Yields every row as object, Deleted ones included.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public virtual global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }

            /// <summary>
            /// Rebinds the nineteen column fields on the copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                PlatformModelDataTable cln = ((PlatformModelDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// Typed instance for Clone and Copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new PlatformModelDataTable();
            }

            /// <summary>
            /// Nineteen lookups by name; an absent column leaves its field null.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnPlatformModelId = base.Columns["PlatformModelId"];
                this.columnPlatformFamilyId = base.Columns["PlatformFamilyId"];
                this.columnIsClustered = base.Columns["IsClustered"];
                this.columnName = base.Columns["Name"];
                this.columnMinRootVolume_GiB = base.Columns["MinRootVolume_GiB"];
                this.columnEthernetPortCount = base.Columns["EthernetPortCount"];
                this.columnFCPortCount = base.Columns["FCPortCount"];
                this.columnPCISlotCount = base.Columns["PCISlotCount"];
                this.columnSDS_IsEnabled = base.Columns["SDS_IsEnabled"];
                this.columnSDS_SingleEnclosureCluster = base.Columns["SDS_SingleEnclosureCluster"];
                this.columnSDS_CanDrawVisio = base.Columns["SDS_CanDrawVisio"];
                this.columnRackUnits = base.Columns["RackUnits"];
                this.columnEOA = base.Columns["EOA"];
                this.columnEOL = base.Columns["EOL"];
                this.columnEOS = base.Columns["EOS"];
                this.columnWeightLoaded_g = base.Columns["WeightLoaded_g"];
                this.columnSASPortCount = base.Columns["SASPortCount"];
                this.columnMaxEmbeddedDriveCount = base.Columns["MaxEmbeddedDriveCount"];
                this.columnMinEmbeddedDriveCount = base.Columns["MinEmbeddedDriveCount"];
            }
        }

        /// <summary>
        /// Handler signature for the four typed Vendor row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void VendorRowChangeEventHandler(object sender, VendorRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class VendorRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// The row the event concerns, as passed by the VendorDataTable overrides.
            /// </summary>
            private VendorRow eventRow;

            /// <summary>
            /// The DataRowAction copied from the base event, such as Add, Change or Delete.
            /// </summary>
            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both arguments as given, without checks.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VendorRowChangeEvent(VendorRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row. In the Deleted event it refers to a row that has already
            /// been deleted.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VendorRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the action stored at construction.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature for typed OperatingSystemRelease row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void OperatingSystemReleaseRowChangeEventHandler(object sender, OperatingSystemReleaseRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class OperatingSystemReleaseRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Typed row carried by the event.
            /// </summary>
            private OperatingSystemReleaseRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Keeps the row and action exactly as passed.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemReleaseRowChangeEvent(OperatingSystemReleaseRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemReleaseRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature used by the four OperatingSystemFamilyDataTable events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void OperatingSystemFamilyRowChangeEventHandler(object sender, OperatingSystemFamilyRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class OperatingSystemFamilyRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Set from e.Row cast to OperatingSystemFamilyRow.
            /// </summary>
            private OperatingSystemFamilyRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemFamilyRowChangeEvent(OperatingSystemFamilyRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemFamilyRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature used by the PlatformGroupDataTable events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void PlatformGroupRowChangeEventHandler(object sender, PlatformGroupRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class PlatformGroupRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Set from e.Row cast to PlatformGroupRow.
            /// </summary>
            private PlatformGroupRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformGroupRowChangeEvent(PlatformGroupRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformGroupRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature used by the PlatformFamilyDataTable events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void PlatformFamilyRowChangeEventHandler(object sender, PlatformFamilyRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class PlatformFamilyRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Set from e.Row cast to PlatformFamilyRow.
            /// </summary>
            private PlatformFamilyRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformFamilyRowChangeEvent(PlatformFamilyRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformFamilyRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature for the four PlatformModelDataTable events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void PlatformModelRowChangeEventHandler(object sender, PlatformModelRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class PlatformModelRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Typed PlatformModel row carried by the event.
            /// </summary>
            private PlatformModelRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformModelRowChangeEvent(PlatformModelRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformModelRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature for typed BoundPlatformOS row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void BoundPlatformOSRowChangeEventHandler(object sender, BoundPlatformOSRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class BoundPlatformOSRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Typed BoundPlatformOS row carried by the event.
            /// </summary>
            private BoundPlatformOSRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSRowChangeEvent(BoundPlatformOSRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature used by the BoundPlatformOSShelfDataTable events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void BoundPlatformOSShelfRowChangeEventHandler(object sender, BoundPlatformOSShelfRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class BoundPlatformOSShelfRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Set from e.Row cast to BoundPlatformOSShelfRow.
            /// </summary>
            private BoundPlatformOSShelfRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSShelfRowChangeEvent(BoundPlatformOSShelfRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSShelfRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature used by the BoundPlatformOSDriveDataTable events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void BoundPlatformOSDriveRowChangeEventHandler(object sender, BoundPlatformOSDriveRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class BoundPlatformOSDriveRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Set from e.Row cast to BoundPlatformOSDriveRow.
            /// </summary>
            private BoundPlatformOSDriveRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSDriveRowChangeEvent(BoundPlatformOSDriveRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSDriveRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature for typed Drive row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void DriveRowChangeEventHandler(object sender, DriveRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class DriveRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Typed Drive row carried by the event.
            /// </summary>
            private DriveRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DriveRowChangeEvent(DriveRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DriveRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature for typed Shelf row events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void ShelfRowChangeEventHandler(object sender, ShelfRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class ShelfRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Typed Shelf row carried by the event.
            /// </summary>
            private ShelfRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfRowChangeEvent(ShelfRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public ShelfRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature used by the EmbeddedPlatformShelfDetailDataTable events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void EmbeddedPlatformShelfDetailRowChangeEventHandler(object sender, EmbeddedPlatformShelfDetailRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class EmbeddedPlatformShelfDetailRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Set from e.Row cast to EmbeddedPlatformShelfDetailRow.
            /// </summary>
            private EmbeddedPlatformShelfDetailRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public EmbeddedPlatformShelfDetailRowChangeEvent(EmbeddedPlatformShelfDetailRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public EmbeddedPlatformShelfDetailRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature used by the BoundShelfDriveDataTable events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void BoundShelfDriveRowChangeEventHandler(object sender, BoundShelfDriveRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class BoundShelfDriveRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Set from e.Row cast to BoundShelfDriveRow.
            /// </summary>
            private BoundShelfDriveRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundShelfDriveRowChangeEvent(BoundShelfDriveRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundShelfDriveRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature used by the SwitchDataTable events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void SwitchRowChangeEventHandler(object sender, SwitchRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SwitchRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Set from e.Row cast to SwitchRow.
            /// </summary>
            private SwitchRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SwitchRowChangeEvent(SwitchRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SwitchRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature used by the SDSCardModelDataTable events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void SDSCardModelRowChangeEventHandler(object sender, SDSCardModelRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SDSCardModelRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Set from e.Row cast to SDSCardModelRow.
            /// </summary>
            private SDSCardModelRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SDSCardModelRowChangeEvent(SDSCardModelRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SDSCardModelRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        /// <summary>
        /// Handler signature used by the SwitchModuleDataTable events.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public delegate void SwitchModuleRowChangeEventHandler(object sender, SwitchModuleRowChangeEvent e);

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SwitchModuleRowChangeEvent : global::System.EventArgs {

            /// <summary>
            /// Set from e.Row cast to SwitchModuleRow.
            /// </summary>
            private SwitchModuleRow eventRow;

            private global::System.Data.DataRowAction eventAction;

            /// <summary>
            /// Stores both values unchanged.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SwitchModuleRowChangeEvent(SwitchModuleRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }

            /// <summary>
            /// Returns the stored row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SwitchModuleRow Row {
                get {
                    return this.eventRow;
                }
            }

            /// <summary>
            /// Returns the stored action.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class VendorRow : global::System.Data.DataRow {

            /// <summary>
            /// Typed table cached once in the constructor. Every property reads its column handle
            /// from it, so that table's column fields must be bound before a cell is accessed.
            /// </summary>
            private VendorDataTable tableVendor;

            /// <summary>
            /// Rows are created only through VendorDataTable.NewRowFromBuilder, which passes the
            /// builder. The base constructor has already set Table, so the cast to VendorDataTable
            /// succeeds.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal VendorRow(global::System.Data.DataRowBuilder rb) :
                    base(rb) {
                this.tableVendor = ((VendorDataTable)(this.Table));
            }

            /// <summary>
            /// Unboxes the cell as int; InitClass makes the column non-null, so a row added to the
            /// table holds a value. For a row in the table, assigning an id another row already has
            /// throws ConstraintException while constraints are enforced.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int VendorId {
                get {
                    return ((int)(this[this.tableVendor.VendorIdColumn]));
                }
                set {
                    this[this.tableVendor.VendorIdColumn] = value;
                }
            }

            /// <summary>
            /// Casts the Name cell to string; the column is non-null per InitClass.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string Name {
                get {
                    return ((string)(this[this.tableVendor.NameColumn]));
                }
                set {
                    this[this.tableVendor.NameColumn] = value;
                }
            }

            /// <summary>
            /// Looks the relation up by name on each call. If it is absent, the method returns an
            /// empty array instead of calling GetChildRows with null, which would throw
            /// ArgumentNullException. The cast to PlatformGroupRow[] holds because the child table
            /// allocates typed arrays. An empty result means either no relation or no matching
            /// child rows.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public PlatformGroupRow[] GetPlatformGroupRows() {
                if ((this.Table.ChildRelations["Vendor_PlatformGroup"] == null)) {
                    return new PlatformGroupRow[0];
                }
                else {
                    return ((PlatformGroupRow[])(base.GetChildRows(this.Table.ChildRelations["Vendor_PlatformGroup"])));
                }
            }

            /// <summary>
            /// Same pattern for the relation named Vendor_OperatingSystemFamily. A length of 0 does
            /// not tell whether the relation exists.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemFamilyRow[] GetOperatingSystemFamilyRows() {
                if ((this.Table.ChildRelations["Vendor_OperatingSystemFamily"] == null)) {
                    return new OperatingSystemFamilyRow[0];
                }
                else {
                    return ((OperatingSystemFamilyRow[])(base.GetChildRows(this.Table.ChildRelations["Vendor_OperatingSystemFamily"])));
                }
            }
        }

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class OperatingSystemFamilyRow : global::System.Data.DataRow {

            /// <summary>
            /// Cached typed table through which every column handle is read.
            /// </summary>
            private OperatingSystemFamilyDataTable tableOperatingSystemFamily;

            /// <summary>
            /// Set up through OperatingSystemFamilyDataTable.NewRowFromBuilder; Table is already
            /// assigned when the cast runs.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal OperatingSystemFamilyRow(global::System.Data.DataRowBuilder rb) :
                    base(rb) {
                this.tableOperatingSystemFamily = ((OperatingSystemFamilyDataTable)(this.Table));
            }

            /// <summary>
            /// Primary-key cell. Changing it on a row in the table to an id another row holds
            /// throws ConstraintException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int FamilyId {
                get {
                    return ((int)(this[this.tableOperatingSystemFamily.FamilyIdColumn]));
                }
                set {
                    this[this.tableOperatingSystemFamily.FamilyIdColumn] = value;
                }
            }

            /// <summary>
            /// Non-null int cell. Writing it directly changes which Vendor row VendorRow resolves
            /// to.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int VendorId {
                get {
                    return ((int)(this[this.tableOperatingSystemFamily.VendorIdColumn]));
                }
                set {
                    this[this.tableOperatingSystemFamily.VendorIdColumn] = value;
                }
            }

            /// <summary>
            /// Non-null string cell.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string Name {
                get {
                    return ((string)(this[this.tableOperatingSystemFamily.NameColumn]));
                }
                set {
                    this[this.tableOperatingSystemFamily.NameColumn] = value;
                }
            }

            /// <summary>
            /// The getter returns null when no Vendor row matches this row's key values through
            /// Vendor_OperatingSystemFamily. The setter calls SetParentRow, which copies the
            /// parent's key values into this row's related columns.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VendorRow VendorRow {
                get {
                    return ((VendorRow)(this.GetParentRow(this.Table.ParentRelations["Vendor_OperatingSystemFamily"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["Vendor_OperatingSystemFamily"]);
                }
            }

            /// <summary>
            /// Returns an empty array when the relation named
            /// OperatingSystemFamily_OperatingSystemRelease is absent or no release rows match. The
            /// cast relies on the child table allocating OperatingSystemReleaseRow arrays.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemReleaseRow[] GetOperatingSystemReleaseRows() {
                if ((this.Table.ChildRelations["OperatingSystemFamily_OperatingSystemRelease"] == null)) {
                    return new OperatingSystemReleaseRow[0];
                }
                else {
                    return ((OperatingSystemReleaseRow[])(base.GetChildRows(this.Table.ChildRelations["OperatingSystemFamily_OperatingSystemRelease"])));
                }
            }
        }

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class OperatingSystemReleaseRow : global::System.Data.DataRow {

            /// <summary>
            /// Cached typed table whose column handles the properties below read.
            /// </summary>
            private OperatingSystemReleaseDataTable tableOperatingSystemRelease;

            /// <summary>
            /// Built only through the builder the table passes, so the cast to
            /// OperatingSystemReleaseDataTable succeeds.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal OperatingSystemReleaseRow(global::System.Data.DataRowBuilder rb) :
                    base(rb) {
                this.tableOperatingSystemRelease = ((OperatingSystemReleaseDataTable)(this.Table));
            }

            /// <summary>
            /// Unboxes the cell as DateTime. A DBNull cell makes the cast throw
            /// InvalidCastException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime ReleaseDate {
                get {
                    return ((global::System.DateTime)(this[this.tableOperatingSystemRelease.ReleaseDateColumn]));
                }
                set {
                    this[this.tableOperatingSystemRelease.ReleaseDateColumn] = value;
                }
            }

            /// <summary>
            /// Casts the cell to string; DBNull makes the cast throw.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string Version {
                get {
                    return ((string)(this[this.tableOperatingSystemRelease.VersionColumn]));
                }
                set {
                    this[this.tableOperatingSystemRelease.VersionColumn] = value;
                }
            }

            /// <summary>
            /// Unboxes the cell as int; DBNull makes the cast throw InvalidCastException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int OSId {
                get {
                    return ((int)(this[this.tableOperatingSystemRelease.OSIdColumn]));
                }
                set {
                    this[this.tableOperatingSystemRelease.OSIdColumn] = value;
                }
            }

            /// <summary>
            /// Int cell. Writing it changes which family OperatingSystemFamilyRow resolves to.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int FamilyId {
                get {
                    return ((int)(this[this.tableOperatingSystemRelease.FamilyIdColumn]));
                }
                set {
                    this[this.tableOperatingSystemRelease.FamilyIdColumn] = value;
                }
            }

            /// <summary>
            /// The getter returns null when no family row matches through
            /// OperatingSystemFamily_OperatingSystemRelease. The setter copies the chosen family's
            /// key values into this row.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public OperatingSystemFamilyRow OperatingSystemFamilyRow {
                get {
                    return ((OperatingSystemFamilyRow)(this.GetParentRow(this.Table.ParentRelations["OperatingSystemFamily_OperatingSystemRelease"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["OperatingSystemFamily_OperatingSystemRelease"]);
                }
            }

            /// <summary>
            /// Child rows through FK_BoundPlatformOS_OS. An absent relation yields an empty array
            /// instead of an exception.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BoundPlatformOSRow[] GetBoundPlatformOSRows() {
                if ((this.Table.ChildRelations["FK_BoundPlatformOS_OS"] == null)) {
                    return new BoundPlatformOSRow[0];
                }
                else {
                    return ((BoundPlatformOSRow[])(base.GetChildRows(this.Table.ChildRelations["FK_BoundPlatformOS_OS"])));
                }
            }
        }

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class PlatformGroupRow : global::System.Data.DataRow {

            /// <summary>
            /// Cached typed table whose column handles the properties read.
            /// </summary>
            private PlatformGroupDataTable tablePlatformGroup;

            /// <summary>
            /// The cast holds for rows that PlatformGroupDataTable.NewRowFromBuilder creates.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal PlatformGroupRow(global::System.Data.DataRowBuilder rb) :
                    base(rb) {
                this.tablePlatformGroup = ((PlatformGroupDataTable)(this.Table));
            }

            /// <summary>
            /// Primary-key cell; a duplicate value on a row in the table throws
            /// ConstraintException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int PlatformGroupId {
                get {
                    return ((int)(this[this.tablePlatformGroup.PlatformGroupIdColumn]));
                }
                set {
                    this[this.tablePlatformGroup.PlatformGroupIdColumn] = value;
                }
            }

            /// <summary>
            /// Non-null int cell. Changing it changes the Vendor row that VendorRow resolves to.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int VendorId {
                get {
                    return ((int)(this[this.tablePlatformGroup.VendorIdColumn]));
                }
                set {
                    this[this.tablePlatformGroup.VendorIdColumn] = value;
                }
            }

            /// <summary>
            /// Name may hold DBNull in this table, and reading it then throws InvalidCastException.
            /// Callers should check IsNull(NameColumn) before reading.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string Name {
                get {
                    return ((string)(this[this.tablePlatformGroup.NameColumn]));
                }
                set {
                    this[this.tablePlatformGroup.NameColumn] = value;
                }
            }

            /// <summary>
            /// The getter returns null when no Vendor row matches through Vendor_PlatformGroup. The
            /// setter copies that vendor's key values into this row's related columns.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public VendorRow VendorRow {
                get {
                    return ((VendorRow)(this.GetParentRow(this.Table.ParentRelations["Vendor_PlatformGroup"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["Vendor_PlatformGroup"]);
                }
            }
        }

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class BoundPlatformOSRow : global::System.Data.DataRow {

            /// <summary>
            /// Cached typed table for column access.
            /// </summary>
            private BoundPlatformOSDataTable tableBoundPlatformOS;

            /// <summary>
            /// Cast succeeds for rows that the BoundPlatformOS table creates.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal BoundPlatformOSRow(global::System.Data.DataRowBuilder rb) :
                    base(rb) {
                this.tableBoundPlatformOS = ((BoundPlatformOSDataTable)(this.Table));
            }

            /// <summary>
            /// Unboxes the cell as int; DBNull makes the cast throw InvalidCastException.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int BoundPlatformOSId {
                get {
                    return ((int)(this[this.tableBoundPlatformOS.BoundPlatformOSIdColumn]));
                }
                set {
                    this[this.tableBoundPlatformOS.BoundPlatformOSIdColumn] = value;
                }
            }

            /// <summary>
            /// Int cell read through OSIdColumn; DBNull makes the cast throw.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int OSId {
                get {
                    return ((int)(this[this.tableBoundPlatformOS.OSIdColumn]));
                }
                set {
                    this[this.tableBoundPlatformOS.OSIdColumn] = value;
                }
            }

            /// <summary>
            /// Int cell read through PlatformModelIdColumn; DBNull makes the cast throw.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int PlatformModelId {
                get {
                    return ((int)(this[this.tableBoundPlatformOS.PlatformModelIdColumn]));
                }
                set {
                    this[this.tableBoundPlatformOS.PlatformModelIdColumn] = value;
                }
            }
        }

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SDSCardModelRow : global::System.Data.DataRow {

            /// <summary>
            /// Cached typed table. This row class exposes no typed cell properties, so cells are
            /// read through the base indexer with the table's column handles.
            /// </summary>
            private SDSCardModelDataTable tableSDSCardModel;

            /// <summary>
            /// Cast succeeds for rows that SDSCardModelDataTable.NewRowFromBuilder creates.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal SDSCardModelRow(global::System.Data.DataRowBuilder rb) :
                    base(rb) {
                this.tableSDSCardModel = ((SDSCardModelDataTable)(this.Table));
            }
        }

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SwitchModuleRow : global::System.Data.DataRow {

            /// <summary>
            /// Cached typed table. Its single ManufacturerId cell is reached through the base
            /// indexer and ManufacturerIdColumn.
            /// </summary>
            private SwitchModuleDataTable tableSwitchModule;

            /// <summary>
            /// Cast succeeds for rows that SwitchModuleDataTable.NewRowFromBuilder creates.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal SwitchModuleRow(global::System.Data.DataRowBuilder rb) :
                    base(rb) {
                this.tableSwitchModule = ((SwitchModuleDataTable)(this.Table));
            }
        }

    }
}
