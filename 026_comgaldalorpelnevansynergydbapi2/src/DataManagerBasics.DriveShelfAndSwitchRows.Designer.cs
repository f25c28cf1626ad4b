namespace com.galdalor.pelnevan.synergy.dbapi20 {
    
    
    public partial class DataManagerBasics : global::System.Data.DataSet {
        
        public partial class DriveRow : global::System.Data.DataRow {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal SDS_ONTAPSize_GB {
                get {
                    try {
                        return ((decimal)(this[this.tableDrive.SDS_ONTAPSize_GBColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SDS_ONTAPSize_GB\' in table \'Drive\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableDrive.SDS_ONTAPSize_GBColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal SDS_ActualSize_MiB {
                get {
                    try {
                        return ((decimal)(this[this.tableDrive.SDS_ActualSize_MiBColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SDS_ActualSize_MiB\' in table \'Drive\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableDrive.SDS_ActualSize_MiBColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int SDS_Ordering {
                get {
                    try {
                        return ((int)(this[this.tableDrive.SDS_OrderingColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SDS_Ordering\' in table \'Drive\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableDrive.SDS_OrderingColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string SDS_VisioString {
                get {
                    try {
                        return ((string)(this[this.tableDrive.SDS_VisioStringColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SDS_VisioString\' in table \'Drive\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableDrive.SDS_VisioStringColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string SDS_IsEnabled {
                get {
                    try {
                        return ((string)(this[this.tableDrive.SDS_IsEnabledColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SDS_IsEnabled\' in table \'Drive\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableDrive.SDS_IsEnabledColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string DriveType {
                get {
                    try {
                        return ((string)(this[this.tableDrive.DriveTypeColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DriveType\' in table \'Drive\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableDrive.DriveTypeColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasics.VendorRow VendorRow {
                get {
                    return ((DataManagerBasics.VendorRow)(this.GetParentRow(this.Table.ParentRelations["FK_drive_Vendor"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["FK_drive_Vendor"]);
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPartDescriptionNull() {
                return this.IsNull(this.tableDrive.PartDescriptionColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPartDescriptionNull() {
                this[this.tableDrive.PartDescriptionColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsManufacturerIdNull() {
                return this.IsNull(this.tableDrive.ManufacturerIdColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetManufacturerIdNull() {
                this[this.tableDrive.ManufacturerIdColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsHighPhysCapacity_KiBNull() {
                return this.IsNull(this.tableDrive.HighPhysCapacity_KiBColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetHighPhysCapacity_KiBNull() {
                this[this.tableDrive.HighPhysCapacity_KiBColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsEOANull() {
                return this.IsNull(this.tableDrive.EOAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetEOANull() {
                this[this.tableDrive.EOAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsEOLNull() {
                return this.IsNull(this.tableDrive.EOLColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetEOLNull() {
                this[this.tableDrive.EOLColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsEOSNull() {
                return this.IsNull(this.tableDrive.EOSColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetEOSNull() {
                this[this.tableDrive.EOSColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSDS_DriveNameNull() {
                return this.IsNull(this.tableDrive.SDS_DriveNameColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSDS_DriveNameNull() {
                this[this.tableDrive.SDS_DriveNameColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSDS_ONTAPSize_GBNull() {
                return this.IsNull(this.tableDrive.SDS_ONTAPSize_GBColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSDS_ONTAPSize_GBNull() {
                this[this.tableDrive.SDS_ONTAPSize_GBColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSDS_ActualSize_MiBNull() {
                return this.IsNull(this.tableDrive.SDS_ActualSize_MiBColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSDS_ActualSize_MiBNull() {
                this[this.tableDrive.SDS_ActualSize_MiBColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSDS_OrderingNull() {
                return this.IsNull(this.tableDrive.SDS_OrderingColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSDS_OrderingNull() {
                this[this.tableDrive.SDS_OrderingColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSDS_VisioStringNull() {
                return this.IsNull(this.tableDrive.SDS_VisioStringColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSDS_VisioStringNull() {
                this[this.tableDrive.SDS_VisioStringColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSDS_IsEnabledNull() {
                return this.IsNull(this.tableDrive.SDS_IsEnabledColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSDS_IsEnabledNull() {
                this[this.tableDrive.SDS_IsEnabledColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDriveTypeNull() {
                return this.IsNull(this.tableDrive.DriveTypeColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDriveTypeNull() {
                this[this.tableDrive.DriveTypeColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasics.BoundPlatformOSDriveRow[] GetBoundPlatformOSDriveRows() {
                if ((this.Table.ChildRelations["FK_BoundPlatformDriveLimit_Drive"] == null)) {
                    return new DataManagerBasics.BoundPlatformOSDriveRow[0];
                }
                else {
                    return ((DataManagerBasics.BoundPlatformOSDriveRow[])(base.GetChildRows(this.Table.ChildRelations["FK_BoundPlatformDriveLimit_Drive"])));
                }
            }
        }
        
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class ShelfRow : global::System.Data.DataRow {
            private DataManagerBasics.ShelfDataTable tableShelf;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal ShelfRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tableShelf = ((DataManagerBasics.ShelfDataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int ShelfId {
                get {
                    return ((int)(this[this.tableShelf.ShelfIdColumn]));
                }
                set {
                    this[this.tableShelf.ShelfIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int VendorId {
                get {
                    return ((int)(this[this.tableShelf.VendorIdColumn]));
                }
                set {
                    this[this.tableShelf.VendorIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PartNumber {
                get {
                    try {
                        return ((string)(this[this.tableShelf.PartNumberColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PartNumber\' in table \'Shelf\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableShelf.PartNumberColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PartDescription {
                get {
                    try {
                        return ((string)(this[this.tableShelf.PartDescriptionColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PartDescription\' in table \'Shelf\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableShelf.PartDescriptionColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int ShelfTypeId {
                get {
                    return ((int)(this[this.tableShelf.ShelfTypeIdColumn]));
                }
                set {
                    this[this.tableShelf.ShelfTypeIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public System.DateTime EOL {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableShelf.EOLColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EOL\' in table \'Shelf\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableShelf.EOLColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public System.DateTime EOA {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableShelf.EOAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EOA\' in table \'Shelf\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableShelf.EOAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public System.DateTime EOS {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableShelf.EOSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EOS\' in table \'Shelf\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableShelf.EOSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int ManufacturerId {
                get {
                    try {
                        return ((int)(this[this.tableShelf.ManufacturerIdColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ManufacturerId\' in table \'Shelf\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableShelf.ManufacturerIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int DriveSlotCount {
                get {
                    return ((int)(this[this.tableShelf.DriveSlotCountColumn]));
                }
                set {
                    this[this.tableShelf.DriveSlotCountColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ShelfName {
                get {
                    return ((string)(this[this.tableShelf.ShelfNameColumn]));
                }
                set {
                    this[this.tableShelf.ShelfNameColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int BackPlaneMinSpeedGbps {
                get {
                    try {
                        return ((int)(this[this.tableShelf.BackPlaneMinSpeedGbpsColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BackPlaneMinSpeedGbps\' in table \'Shelf\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableShelf.BackPlaneMinSpeedGbpsColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int BackPlaneMaxSpeedGbps {
                get {
                    try {
                        return ((int)(this[this.tableShelf.BackPlaneMaxSpeedGbpsColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BackPlaneMaxSpeedGbps\' in table \'Shelf\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableShelf.BackPlaneMaxSpeedGbpsColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasics.VendorRow VendorRow {
                get {
                    return ((DataManagerBasics.VendorRow)(this.GetParentRow(this.Table.ParentRelations["FK_Shelf_Vendor"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["FK_Shelf_Vendor"]);
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasics.SwitchModuleRow SwitchModuleRow {
                get {
                    return ((DataManagerBasics.SwitchModuleRow)(this.GetParentRow(this.Table.ParentRelations["FK_Shelf_Manufacturer"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["FK_Shelf_Manufacturer"]);
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasics.SwitchRow SwitchRow {
                get {
                    return ((DataManagerBasics.SwitchRow)(this.GetParentRow(this.Table.ParentRelations["FK_Shelf_Manufacturer1"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["FK_Shelf_Manufacturer1"]);
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPartNumberNull() {
                return this.IsNull(this.tableShelf.PartNumberColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPartNumberNull() {
                this[this.tableShelf.PartNumberColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPartDescriptionNull() {
                return this.IsNull(this.tableShelf.PartDescriptionColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPartDescriptionNull() {
                this[this.tableShelf.PartDescriptionColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsEOLNull() {
                return this.IsNull(this.tableShelf.EOLColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetEOLNull() {
                this[this.tableShelf.EOLColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsEOANull() {
                return this.IsNull(this.tableShelf.EOAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetEOANull() {
                this[this.tableShelf.EOAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsEOSNull() {
                return this.IsNull(this.tableShelf.EOSColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetEOSNull() {
                this[this.tableShelf.EOSColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsManufacturerIdNull() {
                return this.IsNull(this.tableShelf.ManufacturerIdColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetManufacturerIdNull() {
                this[this.tableShelf.ManufacturerIdColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsBackPlaneMinSpeedGbpsNull() {
                return this.IsNull(this.tableShelf.BackPlaneMinSpeedGbpsColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetBackPlaneMinSpeedGbpsNull() {
                this[this.tableShelf.BackPlaneMinSpeedGbpsColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsBackPlaneMaxSpeedGbpsNull() {
                return this.IsNull(this.tableShelf.BackPlaneMaxSpeedGbpsColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetBackPlaneMaxSpeedGbpsNull() {
                this[this.tableShelf.BackPlaneMaxSpeedGbpsColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasics.BoundPlatformOSShelfRow[] GetBoundPlatformOSShelfRows() {
                if ((this.Table.ChildRelations["FK_BoundPlatformShelfLimit_Shelf"] == null)) {
                    return new DataManagerBasics.BoundPlatformOSShelfRow[0];
                }
                else {
                    return ((DataManagerBasics.BoundPlatformOSShelfRow[])(base.GetChildRows(this.Table.ChildRelations["FK_BoundPlatformShelfLimit_Shelf"])));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasics.EmbeddedPlatformShelfDetailRow[] GetEmbeddedPlatformShelfDetailRows() {
                if ((this.Table.ChildRelations["FK_BoundEmbeddedPlatform_Shelfs"] == null)) {
                    return new DataManagerBasics.EmbeddedPlatformShelfDetailRow[0];
                }
                else {
                    return ((DataManagerBasics.EmbeddedPlatformShelfDetailRow[])(base.GetChildRows(this.Table.ChildRelations["FK_BoundEmbeddedPlatform_Shelfs"])));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasics.BoundShelfDriveRow[] GetBoundShelfDriveRows() {
                if ((this.Table.ChildRelations["FK_BoundShelf_Shelf"] == null)) {
                    return new DataManagerBasics.BoundShelfDriveRow[0];
                }
                else {
                    return ((DataManagerBasics.BoundShelfDriveRow[])(base.GetChildRows(this.Table.ChildRelations["FK_BoundShelf_Shelf"])));
                }
            }
        }
        
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class EmbeddedPlatformShelfDetailRow : global::System.Data.DataRow {
            private DataManagerBasics.EmbeddedPlatformShelfDetailDataTable tableEmbeddedPlatformShelfDetail;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal EmbeddedPlatformShelfDetailRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tableEmbeddedPlatformShelfDetail = ((DataManagerBasics.EmbeddedPlatformShelfDetailDataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int BoundEmbeddedPlatformId {
                get {
                    return ((int)(this[this.tableEmbeddedPlatformShelfDetail.BoundEmbeddedPlatformIdColumn]));
                }
                set {
                    this[this.tableEmbeddedPlatformShelfDetail.BoundEmbeddedPlatformIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int PlatformModelId {
                get {
                    return ((int)(this[this.tableEmbeddedPlatformShelfDetail.PlatformModelIdColumn]));
                }
                set {
                    this[this.tableEmbeddedPlatformShelfDetail.PlatformModelIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int ShelfId {
                get {
                    try {
                        return ((int)(this[this.tableEmbeddedPlatformShelfDetail.ShelfIdColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ShelfId\' in table \'EmbeddedPlatformShelfDetail\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableEmbeddedPlatformShelfDetail.ShelfIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasics.ShelfRow ShelfRow {
                get {
                    return ((DataManagerBasics.ShelfRow)(this.GetParentRow(this.Table.ParentRelations["FK_BoundEmbeddedPlatform_Shelfs"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["FK_BoundEmbeddedPlatform_Shelfs"]);
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasics.PlatformModelRow PlatformModelRow {
                get {
                    return ((DataManagerBasics.PlatformModelRow)(this.GetParentRow(this.Table.ParentRelations["PlatformModel_EmbeddedPlatformShelfDetail"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["PlatformModel_EmbeddedPlatformShelfDetail"]);
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsShelfIdNull() {
                return this.IsNull(this.tableEmbeddedPlatformShelfDetail.ShelfIdColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetShelfIdNull() {
                this[this.tableEmbeddedPlatformShelfDetail.ShelfIdColumn] = global::System.Convert.DBNull;
            }
        }
        
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class BoundShelfDriveRow : global::System.Data.DataRow {
            private DataManagerBasics.BoundShelfDriveDataTable tableBoundShelfDrive;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal BoundShelfDriveRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tableBoundShelfDrive = ((DataManagerBasics.BoundShelfDriveDataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int BoundShelfDriveId {
                get {
                    return ((int)(this[this.tableBoundShelfDrive.BoundShelfDriveIdColumn]));
                }
                set {
                    this[this.tableBoundShelfDrive.BoundShelfDriveIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int ShelfId {
                get {
                    return ((int)(this[this.tableBoundShelfDrive.ShelfIdColumn]));
                }
                set {
                    this[this.tableBoundShelfDrive.ShelfIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int DriveId {
                get {
                    return ((int)(this[this.tableBoundShelfDrive.DriveIdColumn]));
                }
                set {
                    this[this.tableBoundShelfDrive.DriveIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string DrivePartNumber {
                get {
                    return ((string)(this[this.tableBoundShelfDrive.DrivePartNumberColumn]));
                }
                set {
                    this[this.tableBoundShelfDrive.DrivePartNumberColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ShelfName {
                get {
                    return ((string)(this[this.tableBoundShelfDrive.ShelfNameColumn]));
                }
                set {
                    this[this.tableBoundShelfDrive.ShelfNameColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ShelfPartNumber {
                get {
                    try {
                        return ((string)(this[this.tableBoundShelfDrive.ShelfPartNumberColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ShelfPartNumber\' in table \'BoundShelfDrive\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableBoundShelfDrive.ShelfPartNumberColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public DataManagerBasics.ShelfRow ShelfRow {
                get {
                    return ((DataManagerBasics.ShelfRow)(this.GetParentRow(this.Table.ParentRelations["FK_BoundShelf_Shelf"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["FK_BoundShelf_Shelf"]);
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsShelfPartNumberNull() {
                return this.IsNull(this.tableBoundShelfDrive.ShelfPartNumberColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetShelfPartNumberNull() {
                this[this.tableBoundShelfDrive.ShelfPartNumberColumn] = global::System.Convert.DBNull;
            }
        }
        
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SwitchRow : global::System.Data.DataRow {
            private DataManagerBasics.SwitchDataTable tableSwitch;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal SwitchRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tableSwitch = ((DataManagerBasics.SwitchDataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int SwitchId {
                get {
                    return ((int)(this[this.tableSwitch.SwitchIdColumn]));
                }
                set {
                    this[this.tableSwitch.SwitchIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int VendorId {
                get {
                    return ((int)(this[this.tableSwitch.VendorIdColumn]));
                }
                set {
                    this[this.tableSwitch.VendorIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PartNumber {
                get {
                    return ((string)(this[this.tableSwitch.PartNumberColumn]));
                }
                set {
                    this[this.tableSwitch.PartNumberColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PartDescription {
                get {
                    try {
                        return ((string)(this[this.tableSwitch.PartDescriptionColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PartDescription\' in table \'Switch\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSwitch.PartDescriptionColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int SwitchTypeId {
                get {
                    return ((int)(this[this.tableSwitch.SwitchTypeIdColumn]));
                }
                set {
                    this[this.tableSwitch.SwitchTypeIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int ManufacturerId {
                get {
                    try {
                        return ((int)(this[this.tableSwitch.ManufacturerIdColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ManufacturerId\' in table \'Switch\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSwitch.ManufacturerIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int FCPortCount {
                get {
                    return ((int)(this[this.tableSwitch.FCPortCountColumn]));
                }
                set {
                    this[this.tableSwitch.FCPortCountColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int EthPortCount {
                get {
                    return ((int)(this[this.tableSwitch.EthPortCountColumn]));
                }
                set {
                    this[this.tableSwitch.EthPortCountColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public int ModularSlotCount {
                get {
                    return ((int)(this[this.tableSwitch.ModularSlotCountColumn]));
                }
                set {
                    this[this.tableSwitch.ModularSlotCountColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public System.DateTime EOA {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableSwitch.EOAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EOA\' in table \'Switch\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSwitch.EOAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public System.DateTime EOL {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableSwitch.EOLColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EOL\' in table \'Switch\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSwitch.EOLColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public System.DateTime EOS {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableSwitch.EOSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EOS\' in table \'Switch\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSwitch.EOSColumn] = value;
                }
            }
        }
    }
}
