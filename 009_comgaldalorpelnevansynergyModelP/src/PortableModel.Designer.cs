namespace com.galdalor.pelnevan.synergy.ModelPortability {
    using System;
    
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
    [global::System.Serializable()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.ComponentModel.ToolboxItem(true)]
    [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema")]
    [global::System.Xml.Serialization.XmlRootAttribute("PortableModel")]
    [global::System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")]
    public partial class PortableModel : global::System.Data.DataSet {
        private com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics dataManagerBasics;

        private StorageSystemDataTable tableStorageSystem;
        private ShelfDataTable tableShelf;
        private ControllerDataTable tableController;
        private DiskDriveDataTable tableDiskDrive;
        private AggregateDataTable tableAggregate;
        private RaidGroupDataTable tableRaidGroup;
        private DataManagerBasicsExtractDataTable tableDataManagerBasicsExtract;
        private ShelfModuleDataTable tableShelfModule;
        private QtreeDataTable tableQtree;
        private VolumeDataTable tableVolume;
        private LunDataTable tableLun;

        private global::System.Data.DataRelation relationFK_StorageSystem_Shelf;
        private global::System.Data.DataRelation relationFK_StorageSystem_Controller;
        private global::System.Data.DataRelation relationFK_Shelf_DiskDrive;
        private global::System.Data.DataRelation relationFK_RaidGroup_DiskDrive;
        private global::System.Data.DataRelation relationFK_Controller_DiskDrive;
        private global::System.Data.DataRelation relationFK_StorageSystem_DiskDrive;
        private global::System.Data.DataRelation relationFK_Controller_Aggregate;
        private global::System.Data.DataRelation relationFK_Aggregate_RaidGroup;
        private global::System.Data.DataRelation relationFK_Shelf_ShelfModule;
        private global::System.Data.DataRelation relationFK_Volume_Qtree;
        private global::System.Data.DataRelation relationFK_Aggregate_Volume;
        private global::System.Data.DataRelation relationFK_Controller_Volume;
        private global::System.Data.DataRelation relationFK_Qtree_Lun;
        private global::System.Data.DataRelation relationFK_Volume_Lun;

        public com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics DataManagerBasics {
            get {
                if (this.dataManagerBasics == null) {
                    this.dataManagerBasics = com.galdalor.pelnevan.synergy.dbapi20.ResourceLoader.LoadDataManagerBasics();
                }
                return this.dataManagerBasics;
            }
            set { this.dataManagerBasics = value;}
        }

        /// <summary>
        /// Creates a SavedPortableModel holding this model.
        /// </summary>
        public SavedPortableModel Save()
        {
          return new SavedPortableModel(this);
        }
        
        public StorageSystemRow AddNewSystem(com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.PlatformModelRow platformModelRowInDm,
                                             params string[] controllerNames)
        {
          if (platformModelRowInDm == null) {
            throw new PortableModelException("platformModelRowInDm must not be null", 
                                             new NullReferenceException());
          }         
          int controllers = (platformModelRowInDm.IsClustered.Equals("yes")) ? 2 : 1;
          if (controllers != controllerNames.Length) {
            if (controllerNames.Length == 0) {
              controllerNames = new string[2];
            } else {
              throw new PortableModelException("controllerNames length must be zero or match the number of controllers.");
            }
          }
          StorageSystemRow storageSystem = StorageSystem.NewStorageSystemRow();
          storageSystem.DM_PlatformModelId = platformModelRowInDm.PlatformModelId;
          StorageSystem.Rows.Add(storageSystem);
          
          for (int i = 0; i < controllers; i++ ) {
            string controllerName = controllerNames[i];
            if (controllerName == null || controllerName.Equals(String.Empty)) {
              controllerName = Guid.NewGuid().ToString();
            }
            ControllerRow controller = Controller.NewControllerRow();
            controller.Name = controllerName;
            controller.SetParentRow(storageSystem);
            Controller.AddControllerRow(controller);
          }
          return storageSystem;
        }
        
        public StorageSystemRow AddNewSystem(String modelName, params string[] controllerNames)
        {
          string modelWhere = String.Format("Name = '{0}'", (modelName ?? String.Empty).Replace("'", "''"));
          var findResults = DataManagerBasics.PlatformModel.Select(modelWhere);
          if (findResults.Length == 0) {
            throw new PortableModelException("Model not found", new global::System.Collections.Generic.KeyNotFoundException(modelName));
          }
          if (findResults.Length > 1) {
            throw new PortableModelException("Ambiguous model name: {0}", modelName);
          }
          var platformRow = findResults[0] as com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.PlatformModelRow;
          return AddNewSystem(platformRow, controllerNames);
        }
        
        public ControllerRow AssertNewSystemFromImport(string controllerModel, params string[] systemIds)
        {
          try {   
            ControllerRow result = Controller[systemIds[0]];
            StorageSystemRow existingSystem = result.StorageSystemRow;
            if (systemIds.Length > existingSystem.GetControllerRows().Length) {
              result.AddPartnerController(systemIds[1]);
            }
            return result;
          } catch (global::System.Collections.Generic.KeyNotFoundException) {
            StorageSystemRow system = StorageSystem.NewStorageSystemRow();
            string isClustered = (systemIds.Length == 1) ? "no" : "yes";
            var findPlatform = FindPlatformModelInDm(controllerModel, isClustered);
            if (findPlatform != null) {
              system.DM_PlatformModelId = findPlatform.PlatformModelId;
            } else {
              system.DM_PlatformModelId = -1;
            }
            system.ImportedModel = controllerModel;
            StorageSystem.Rows.Add(system);
            
            ControllerRow controller0 = null;
            for (int i = 0; i < systemIds.Length; i++) {
              ControllerRow controller = Controller.NewControllerRow();
              controller0 = controller0 ?? controller;
              controller.Name = Guid.NewGuid().ToString();
              controller.ImportedSystemID = systemIds[i];
              controller.SetParentRow(system);
              Controller.AddControllerRow(controller);
            }
            return controller0;
          }
        }

        public void SanityCheck()
        {
          var checker = new PortableModel {
                            EnforceConstraints = true
                        };
          using (var readStream = new System.IO.MemoryStream()) {
            this.WriteXml(readStream,global::System.Data.XmlWriteMode.WriteSchema);
            readStream.Seek(0, System.IO.SeekOrigin.Begin);
            try {
              checker.ReadXml(readStream,global::System.Data.XmlReadMode.IgnoreSchema);
            } catch (System.Data.ConstraintException constraintException) {
              int errorCount = 0;
              var errorOut = new System.Text.StringBuilder();
              foreach(System.Data.DataTable table in checker.Tables) {
                if (table.HasErrors) {
                  foreach(System.Data.DataRow row in table.Rows) {
                    if (row.HasErrors) {
                      errorCount++;
                      errorOut.AppendLine(String.Format("{0}[{1}]: {2}",
                                                        table,
                                                        row.ItemArray.GetValue(0),
                                                        row.RowError));
                    }
                  }
                }
              }
              if (errorCount > 0) {
                throw new PortableModelSanityCheckFailure(errorOut.ToString(),
                                                          constraintException);
              }
            }
          }
        }

        private com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.PlatformModelRow FindPlatformModelInDm(string controllerModel, 
                                                                               string isClustered)
        {
          string modelWhere = String.Format("Name LIKE '{0}*' AND IsClustered = '{1}'",
                                                 (controllerModel ?? String.Empty).Replace("'", "''"),
                                                 (isClustered ?? String.Empty).Replace("'", "''"));
          var findResults = DataManagerBasics.PlatformModel.Select(modelWhere);
          if (findResults.Length == 0) {return null;} 
          if (findResults.Length > 1) {
            throw new PortableModelException("Ambiguous model: {0}", controllerModel);
          }
          return findResults[0] as com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.PlatformModelRow;
        }
        
        private global::System.Data.SchemaSerializationMode _schemaSerializationMode = global::System.Data.SchemaSerializationMode.IncludeSchema;
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public PortableModel() {
            this.BeginInit();
            this.InitClass();
            global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler1 = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
            base.Tables.CollectionChanged += schemaChangedHandler1;
            base.Relations.CollectionChanged += schemaChangedHandler1;
            this.EndInit();
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected PortableModel(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
            base(info, context, false) {
            if ((this.IsBinarySerialized(info, context) == true)) {
                this.InitVars(false);
                global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler1 = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
                this.Tables.CollectionChanged += schemaChangedHandler1;
                this.Relations.CollectionChanged += schemaChangedHandler1;
                return;
            }
            string strSchema = ((string)(info.GetValue("XmlSchema", typeof(string))));
            if ((this.DetermineSchemaSerializationMode(info, context) == global::System.Data.SchemaSerializationMode.IncludeSchema)) {
                global::System.Data.DataSet ds = new global::System.Data.DataSet();
                ds.ReadXmlSchema(new global::System.Xml.XmlTextReader(new global::System.IO.StringReader(strSchema)));
                if ((ds.Tables["StorageSystem"] != null)) {
                    base.Tables.Add(new StorageSystemDataTable(ds.Tables["StorageSystem"]));
                }
                if ((ds.Tables["Shelf"] != null)) {
                    base.Tables.Add(new ShelfDataTable(ds.Tables["Shelf"]));
                }
                if ((ds.Tables["Controller"] != null)) {
                    base.Tables.Add(new ControllerDataTable(ds.Tables["Controller"]));
                }
                if ((ds.Tables["DiskDrive"] != null)) {
                    base.Tables.Add(new DiskDriveDataTable(ds.Tables["DiskDrive"]));
                }
                if ((ds.Tables["Aggregate"] != null)) {
                    base.Tables.Add(new AggregateDataTable(ds.Tables["Aggregate"]));
                }
                if ((ds.Tables["RaidGroup"] != null)) {
                    base.Tables.Add(new RaidGroupDataTable(ds.Tables["RaidGroup"]));
                }
                if ((ds.Tables["DataManagerBasicsExtract"] != null)) {
                    base.Tables.Add(new DataManagerBasicsExtractDataTable(ds.Tables["DataManagerBasicsExtract"]));
                }
                if ((ds.Tables["ShelfModule"] != null)) {
                    base.Tables.Add(new ShelfModuleDataTable(ds.Tables["ShelfModule"]));
                }
                if ((ds.Tables["Qtree"] != null)) {
                    base.Tables.Add(new QtreeDataTable(ds.Tables["Qtree"]));
                }
                if ((ds.Tables["Volume"] != null)) {
                    base.Tables.Add(new VolumeDataTable(ds.Tables["Volume"]));
                }
                if ((ds.Tables["Lun"] != null)) {
                    base.Tables.Add(new LunDataTable(ds.Tables["Lun"]));
                }
                this.DataSetName = ds.DataSetName;
                this.Prefix = ds.Prefix;
                this.Namespace = ds.Namespace;
                this.Locale = ds.Locale;
                this.CaseSensitive = ds.CaseSensitive;
                this.EnforceConstraints = ds.EnforceConstraints;
                this.Merge(ds, false, global::System.Data.MissingSchemaAction.Add);
                this.InitVars();
            }
            else {
                this.ReadXmlSchema(new global::System.Xml.XmlTextReader(new global::System.IO.StringReader(strSchema)));
            }
            this.GetSerializationData(info, context);
            global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
            this.Tables.CollectionChanged += schemaChangedHandler;
            this.Relations.CollectionChanged += schemaChangedHandler;
        }

        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public StorageSystemDataTable StorageSystem {
            get {
                return this.tableStorageSystem;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public ShelfDataTable Shelf {
            get {
                return this.tableShelf;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public ControllerDataTable Controller {
            get {
                return this.tableController;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public DiskDriveDataTable DiskDrive {
            get {
                return this.tableDiskDrive;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public AggregateDataTable Aggregate {
            get {
                return this.tableAggregate;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public RaidGroupDataTable RaidGroup {
            get {
                return this.tableRaidGroup;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public DataManagerBasicsExtractDataTable DataManagerBasicsExtract {
            get {
                return this.tableDataManagerBasicsExtract;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public ShelfModuleDataTable ShelfModule {
            get {
                return this.tableShelfModule;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public QtreeDataTable Qtree {
            get {
                return this.tableQtree;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public VolumeDataTable Volume {
            get {
                return this.tableVolume;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public LunDataTable Lun {
            get {
                return this.tableLun;
            }
        }
        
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
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public new global::System.Data.DataTableCollection Tables {
            get {
                return base.Tables;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public new global::System.Data.DataRelationCollection Relations {
            get {
                return base.Relations;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override void InitializeDerivedDataSet() {
            this.BeginInit();
            this.InitClass();
            this.EndInit();
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public override global::System.Data.DataSet Clone() {
            PortableModel cln = ((PortableModel)(base.Clone()));
            cln.InitVars();
            cln.SchemaSerializationMode = this.SchemaSerializationMode;
            return cln;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override bool ShouldSerializeTables() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override bool ShouldSerializeRelations() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override void ReadXmlSerializable(global::System.Xml.XmlReader reader) {
            if ((this.DetermineSchemaSerializationMode(reader) == global::System.Data.SchemaSerializationMode.IncludeSchema)) {
                this.Reset();
                global::System.Data.DataSet ds = new global::System.Data.DataSet();
                ds.ReadXml(reader);
                if ((ds.Tables["StorageSystem"] != null)) {
                    base.Tables.Add(new StorageSystemDataTable(ds.Tables["StorageSystem"]));
                }
                if ((ds.Tables["Shelf"] != null)) {
                    base.Tables.Add(new ShelfDataTable(ds.Tables["Shelf"]));
                }
                if ((ds.Tables["Controller"] != null)) {
                    base.Tables.Add(new ControllerDataTable(ds.Tables["Controller"]));
                }
                if ((ds.Tables["DiskDrive"] != null)) {
                    base.Tables.Add(new DiskDriveDataTable(ds.Tables["DiskDrive"]));
                }
                if ((ds.Tables["Aggregate"] != null)) {
                    base.Tables.Add(new AggregateDataTable(ds.Tables["Aggregate"]));
                }
                if ((ds.Tables["RaidGroup"] != null)) {
                    base.Tables.Add(new RaidGroupDataTable(ds.Tables["RaidGroup"]));
                }
                if ((ds.Tables["DataManagerBasicsExtract"] != null)) {
                    base.Tables.Add(new DataManagerBasicsExtractDataTable(ds.Tables["DataManagerBasicsExtract"]));
                }
                if ((ds.Tables["ShelfModule"] != null)) {
                    base.Tables.Add(new ShelfModuleDataTable(ds.Tables["ShelfModule"]));
                }
                if ((ds.Tables["Qtree"] != null)) {
                    base.Tables.Add(new QtreeDataTable(ds.Tables["Qtree"]));
                }
                if ((ds.Tables["Volume"] != null)) {
                    base.Tables.Add(new VolumeDataTable(ds.Tables["Volume"]));
                }
                if ((ds.Tables["Lun"] != null)) {
                    base.Tables.Add(new LunDataTable(ds.Tables["Lun"]));
                }
                this.DataSetName = ds.DataSetName;
                this.Prefix = ds.Prefix;
                this.Namespace = ds.Namespace;
                this.Locale = ds.Locale;
                this.CaseSensitive = ds.CaseSensitive;
                this.EnforceConstraints = ds.EnforceConstraints;
                this.Merge(ds, false, global::System.Data.MissingSchemaAction.Add);
                this.InitVars();
            }
            else {
                this.ReadXml(reader);
                this.InitVars();
            }
        }

        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override global::System.Xml.Schema.XmlSchema GetSchemaSerializable() {
            global::System.IO.MemoryStream stream = new global::System.IO.MemoryStream();
            this.WriteXmlSchema(new global::System.Xml.XmlTextWriter(stream, null));
            stream.Position = 0;
            return global::System.Xml.Schema.XmlSchema.Read(new global::System.Xml.XmlTextReader(stream), null);
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        internal void InitVars() {
            this.InitVars(true);
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        internal void InitVars(bool initTable) {
            this.tableStorageSystem = ((StorageSystemDataTable)(base.Tables["StorageSystem"]));
            if ((initTable == true)) {
                if ((this.tableStorageSystem != null)) {
                    this.tableStorageSystem.InitVars();
                }
            }
            this.tableShelf = ((ShelfDataTable)(base.Tables["Shelf"]));
            if ((initTable == true)) {
                if ((this.tableShelf != null)) {
                    this.tableShelf.InitVars();
                }
            }
            this.tableController = ((ControllerDataTable)(base.Tables["Controller"]));
            if ((initTable == true)) {
                if ((this.tableController != null)) {
                    this.tableController.InitVars();
                }
            }
            this.tableDiskDrive = ((DiskDriveDataTable)(base.Tables["DiskDrive"]));
            if ((initTable == true)) {
                if ((this.tableDiskDrive != null)) {
                    this.tableDiskDrive.InitVars();
                }
            }
            this.tableAggregate = ((AggregateDataTable)(base.Tables["Aggregate"]));
            if ((initTable == true)) {
                if ((this.tableAggregate != null)) {
                    this.tableAggregate.InitVars();
                }
            }
            this.tableRaidGroup = ((RaidGroupDataTable)(base.Tables["RaidGroup"]));
            if ((initTable == true)) {
                if ((this.tableRaidGroup != null)) {
                    this.tableRaidGroup.InitVars();
                }
            }
            this.tableDataManagerBasicsExtract = ((DataManagerBasicsExtractDataTable)(base.Tables["DataManagerBasicsExtract"]));
            if ((initTable == true)) {
                if ((this.tableDataManagerBasicsExtract != null)) {
                    this.tableDataManagerBasicsExtract.InitVars();
                }
            }
            this.tableShelfModule = ((ShelfModuleDataTable)(base.Tables["ShelfModule"]));
            if ((initTable == true)) {
                if ((this.tableShelfModule != null)) {
                    this.tableShelfModule.InitVars();
                }
            }
            this.tableQtree = ((QtreeDataTable)(base.Tables["Qtree"]));
            if ((initTable == true)) {
                if ((this.tableQtree != null)) {
                    this.tableQtree.InitVars();
                }
            }
            this.tableVolume = ((VolumeDataTable)(base.Tables["Volume"]));
            if ((initTable == true)) {
                if ((this.tableVolume != null)) {
                    this.tableVolume.InitVars();
                }
            }
            this.tableLun = ((LunDataTable)(base.Tables["Lun"]));
            if ((initTable == true)) {
                if ((this.tableLun != null)) {
                    this.tableLun.InitVars();
                }
            }
            this.relationFK_StorageSystem_Shelf = base.Relations["FK_StorageSystem_Shelf"];
            this.relationFK_StorageSystem_Controller = base.Relations["FK_StorageSystem_Controller"];
            this.relationFK_Shelf_DiskDrive = base.Relations["FK_Shelf_DiskDrive"];
            this.relationFK_RaidGroup_DiskDrive = base.Relations["FK_RaidGroup_DiskDrive"];
            this.relationFK_Controller_DiskDrive = base.Relations["FK_Controller_DiskDrive"];
            this.relationFK_StorageSystem_DiskDrive = base.Relations["FK_StorageSystem_DiskDrive"];
            this.relationFK_Controller_Aggregate = base.Relations["FK_Controller_Aggregate"];
            this.relationFK_Aggregate_RaidGroup = base.Relations["FK_Aggregate_RaidGroup"];
            this.relationFK_Shelf_ShelfModule = base.Relations["FK_Shelf_ShelfModule"];
            this.relationFK_Volume_Qtree = base.Relations["FK_Volume_Qtree"];
            this.relationFK_Aggregate_Volume = base.Relations["FK_Aggregate_Volume"];
            this.relationFK_Controller_Volume = base.Relations["FK_Controller_Volume"];
            this.relationFK_Qtree_Lun = base.Relations["FK_Qtree_Lun"];
            this.relationFK_Volume_Lun = base.Relations["FK_Volume_Lun"];
        }
    }
}

#pragma warning restore 1591
