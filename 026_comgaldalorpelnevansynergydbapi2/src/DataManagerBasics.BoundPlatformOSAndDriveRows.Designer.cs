namespace com.galdalor.pelnevan.synergy.dbapi20 {
	using System;

	/// <summary>
	///Represents a strongly typed in-memory cache of data.
	///</summary>
	public partial class DataManagerBasics : global::System.Data.DataSet {
		/// <summary>
		///Represents strongly named DataRow class.
		///</summary>
		public partial class BoundPlatformOSRow : global::System.Data.DataRow {

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal MaxRawCapacity_GB {
				get {
					try {
						return ((decimal)(this[this.tableBoundPlatformOS.MaxRawCapacity_GBColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'MaxRawCapacity_GB\' in table \'BoundPlatformOS\' is DBN" +
								"ull.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.MaxRawCapacity_GBColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int MaxExtDiskShelves {
				get {
					try {
						return ((int)(this[this.tableBoundPlatformOS.MaxExtDiskShelvesColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'MaxExtDiskShelves\' in table \'BoundPlatformOS\' is DBNu" +
								"ll.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.MaxExtDiskShelvesColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int MaxBackEndFCLoops {
				get {
					try {
						return ((int)(this[this.tableBoundPlatformOS.MaxBackEndFCLoopsColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'MaxBackEndFCLoops\' in table \'BoundPlatformOS\' is DBNul" +
								"l.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.MaxBackEndFCLoopsColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int MaxLuns {
				get {
					try {
						return ((int)(this[this.tableBoundPlatformOS.MaxLunsColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'MaxLuns\' in table \'BoundPlatformOS\' is DBNull.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.MaxLunsColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal VTL_MaxUseCap_TB {
				get {
					try {
						return ((decimal)(this[this.tableBoundPlatformOS.VTL_MaxUseCap_TBColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'VTL_MaxUseCap_TB\' in table \'BoundPlatformOS\' is DBNull" +
								".", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.VTL_MaxUseCap_TBColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal VTL_MaxUseCapCompressed_TB {
				get {
					try {
						return ((decimal)(this[this.tableBoundPlatformOS.VTL_MaxUseCapCompressed_TBColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'VTL_MaxUseCapCompressed_TB\' in table \'BoundPlatformOS\' " +
								"is DBNull.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.VTL_MaxUseCapCompressed_TBColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal VTL_MaxWriteCap_MByps {
				get {
					try {
						return ((decimal)(this[this.tableBoundPlatformOS.VTL_MaxWriteCap_MBypsColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'VTL_MaxWriteCap_MByps\' in table \'BoundPlatformOS\' is DB" +
								"Null.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.VTL_MaxWriteCap_MBypsColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal VTL_MaxWriteCapCompressed_MByps {
				get {
					try {
						return ((decimal)(this[this.tableBoundPlatformOS.VTL_MaxWriteCapCompressed_MBypsColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'VTL_MaxWriteCapCompressed_MByps\' in table \'BoundPlatformO" +
								"S\' is DBNull.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.VTL_MaxWriteCapCompressed_MBypsColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal VTL_MaxReadCap_MByps {
				get {
					try {
						return ((decimal)(this[this.tableBoundPlatformOS.VTL_MaxReadCap_MBypsColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'VTL_MaxReadCap_MByps\' in table \'BoundPlatformOS\' is DBN" +
								"ull.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.VTL_MaxReadCap_MBypsColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal VTL_MaxReadCapCompressed_MByps {
				get {
					try {
						return ((decimal)(this[this.tableBoundPlatformOS.VTL_MaxReadCapCompressed_MBypsColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'VTL_MaxReadCapCompressed_MByps\' in table \'BoundPlatformOS" +
								"\' is DBNull.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.VTL_MaxReadCapCompressed_MBypsColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int VTL_MaxVirtualTapes {
				get {
					try {
						return ((int)(this[this.tableBoundPlatformOS.VTL_MaxVirtualTapesColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'VTL_MaxVirtualTapes\' in table \'BoundPlatformOS\' is DBN" +
								"ull.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.VTL_MaxVirtualTapesColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int VTL_MaxVirtualDrives {
				get {
					try {
						return ((int)(this[this.tableBoundPlatformOS.VTL_MaxVirtualDrivesColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'VTL_MaxVirtualDrives\' in table \'BoundPlatformOS\' is DBN" +
								"ull.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.VTL_MaxVirtualDrivesColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int VTL_MaxVirtualLibraries {
				get {
					try {
						return ((int)(this[this.tableBoundPlatformOS.VTL_MaxVirtualLibrariesColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'VTL_MaxVirtualLibraries\' in table \'BoundPlatformOS\' is" +
								" DBNull.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.VTL_MaxVirtualLibrariesColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal SDS_MaxAggVolSize_TB {
				get {
					try {
						return ((decimal)(this[this.tableBoundPlatformOS.SDS_MaxAggVolSize_TBColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'SDS_MaxAggVolSize_TB\' in table \'BoundPlatformOS\' is DBN" +
								"ull.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.SDS_MaxAggVolSize_TBColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int MaxDriveCount {
				get {
					try {
						return ((int)(this[this.tableBoundPlatformOS.MaxDriveCountColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'MaxDriveCount\' in table \'BoundPlatformOS\' is DBNull" +
								".", e);
					}
				}
				set {
					this[this.tableBoundPlatformOS.MaxDriveCountColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string Version {
				get {
					return ((string)(this[this.tableBoundPlatformOS.VersionColumn]));
				}
				set {
					this[this.tableBoundPlatformOS.VersionColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string PlatformModel {
				get {
					return ((string)(this[this.tableBoundPlatformOS.PlatformModelColumn]));
				}
				set {
					this[this.tableBoundPlatformOS.PlatformModelColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public OperatingSystemReleaseRow OperatingSystemReleaseRow {
				get {
					return ((OperatingSystemReleaseRow)(this.GetParentRow(this.Table.ParentRelations["FK_BoundPlatformOS_OS"])));
				}
				set {
					this.SetParentRow(value, this.Table.ParentRelations["FK_BoundPlatformOS_OS"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public PlatformModelRow PlatformModelRow {
				get {
					return ((PlatformModelRow)(this.GetParentRow(this.Table.ParentRelations["PlatformModel_BoundPlatformOS"])));
				}
				set {
					this.SetParentRow(value, this.Table.ParentRelations["PlatformModel_BoundPlatformOS"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsMaxRawCapacity_GBNull() {
				return this.IsNull(this.tableBoundPlatformOS.MaxRawCapacity_GBColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetMaxRawCapacity_GBNull() {
				this[this.tableBoundPlatformOS.MaxRawCapacity_GBColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsMaxExtDiskShelvesNull() {
				return this.IsNull(this.tableBoundPlatformOS.MaxExtDiskShelvesColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetMaxExtDiskShelvesNull() {
				this[this.tableBoundPlatformOS.MaxExtDiskShelvesColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsMaxBackEndFCLoopsNull() {
				return this.IsNull(this.tableBoundPlatformOS.MaxBackEndFCLoopsColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetMaxBackEndFCLoopsNull() {
				this[this.tableBoundPlatformOS.MaxBackEndFCLoopsColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsMaxLunsNull() {
				return this.IsNull(this.tableBoundPlatformOS.MaxLunsColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetMaxLunsNull() {
				this[this.tableBoundPlatformOS.MaxLunsColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsVTL_MaxUseCap_TBNull() {
				return this.IsNull(this.tableBoundPlatformOS.VTL_MaxUseCap_TBColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetVTL_MaxUseCap_TBNull() {
				this[this.tableBoundPlatformOS.VTL_MaxUseCap_TBColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsVTL_MaxUseCapCompressed_TBNull() {
				return this.IsNull(this.tableBoundPlatformOS.VTL_MaxUseCapCompressed_TBColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetVTL_MaxUseCapCompressed_TBNull() {
				this[this.tableBoundPlatformOS.VTL_MaxUseCapCompressed_TBColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsVTL_MaxWriteCap_MBypsNull() {
				return this.IsNull(this.tableBoundPlatformOS.VTL_MaxWriteCap_MBypsColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetVTL_MaxWriteCap_MBypsNull() {
				this[this.tableBoundPlatformOS.VTL_MaxWriteCap_MBypsColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsVTL_MaxWriteCapCompressed_MBypsNull() {
				return this.IsNull(this.tableBoundPlatformOS.VTL_MaxWriteCapCompressed_MBypsColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetVTL_MaxWriteCapCompressed_MBypsNull() {
				this[this.tableBoundPlatformOS.VTL_MaxWriteCapCompressed_MBypsColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsVTL_MaxReadCap_MBypsNull() {
				return this.IsNull(this.tableBoundPlatformOS.VTL_MaxReadCap_MBypsColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetVTL_MaxReadCap_MBypsNull() {
				this[this.tableBoundPlatformOS.VTL_MaxReadCap_MBypsColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsVTL_MaxReadCapCompressed_MBypsNull() {
				return this.IsNull(this.tableBoundPlatformOS.VTL_MaxReadCapCompressed_MBypsColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetVTL_MaxReadCapCompressed_MBypsNull() {
				this[this.tableBoundPlatformOS.VTL_MaxReadCapCompressed_MBypsColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsVTL_MaxVirtualTapesNull() {
				return this.IsNull(this.tableBoundPlatformOS.VTL_MaxVirtualTapesColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetVTL_MaxVirtualTapesNull() {
				this[this.tableBoundPlatformOS.VTL_MaxVirtualTapesColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsVTL_MaxVirtualDrivesNull() {
				return this.IsNull(this.tableBoundPlatformOS.VTL_MaxVirtualDrivesColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetVTL_MaxVirtualDrivesNull() {
				this[this.tableBoundPlatformOS.VTL_MaxVirtualDrivesColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsVTL_MaxVirtualLibrariesNull() {
				return this.IsNull(this.tableBoundPlatformOS.VTL_MaxVirtualLibrariesColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetVTL_MaxVirtualLibrariesNull() {
				this[this.tableBoundPlatformOS.VTL_MaxVirtualLibrariesColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsSDS_MaxAggVolSize_TBNull() {
				return this.IsNull(this.tableBoundPlatformOS.SDS_MaxAggVolSize_TBColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetSDS_MaxAggVolSize_TBNull() {
				this[this.tableBoundPlatformOS.SDS_MaxAggVolSize_TBColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsMaxDriveCountNull() {
				return this.IsNull(this.tableBoundPlatformOS.MaxDriveCountColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetMaxDriveCountNull() {
				this[this.tableBoundPlatformOS.MaxDriveCountColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public BoundPlatformOSShelfRow[] GetBoundPlatformOSShelfRows() {
				if ((this.Table.ChildRelations["FK_BoundPlatformShelfLimit_BoundPlatform"] == null)) {
					return new BoundPlatformOSShelfRow[0];
				}
				else {
					return ((BoundPlatformOSShelfRow[])(this.GetChildRows(this.Table.ChildRelations["FK_BoundPlatformShelfLimit_BoundPlatform"])));
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public BoundPlatformOSDriveRow[] GetBoundPlatformOSDriveRows() {
				if ((this.Table.ChildRelations["FK_BoundPlatformDriveLimit_BoundPlatform"] == null)) {
					return new BoundPlatformOSDriveRow[0];
				}
				else {
					return ((BoundPlatformOSDriveRow[])(this.GetChildRows(this.Table.ChildRelations["FK_BoundPlatformDriveLimit_BoundPlatform"])));
				}
			}
		}
		
		/// <summary>
		///Represents strongly named DataRow class.
		///</summary>
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		public class BoundPlatformOSShelfRow : global::System.Data.DataRow {
			
			private BoundPlatformOSShelfDataTable tableBoundPlatformOSShelf;

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			internal BoundPlatformOSShelfRow(global::System.Data.DataRowBuilder rb) : 
					base(rb) {
				this.tableBoundPlatformOSShelf = ((BoundPlatformOSShelfDataTable)(this.Table));
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int BoundPlatformOSShelfId {
				get {
					return ((int)(this[this.tableBoundPlatformOSShelf.BoundPlatformOSShelfIdColumn]));
				}
				set {
					this[this.tableBoundPlatformOSShelf.BoundPlatformOSShelfIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int BoundPlatformOSId {
				get {
					return ((int)(this[this.tableBoundPlatformOSShelf.BoundPlatformOSIdColumn]));
				}
				set {
					this[this.tableBoundPlatformOSShelf.BoundPlatformOSIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int ShelfId {
				get {
					return ((int)(this[this.tableBoundPlatformOSShelf.ShelfIdColumn]));
				}
				set {
					this[this.tableBoundPlatformOSShelf.ShelfIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int MaxShelfCount {
				get {
					try {
						return ((int)(this[this.tableBoundPlatformOSShelf.MaxShelfCountColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'MaxShelfCount\' in table \'BoundPlatformOSShelf\' is DB" +
								"Null.", e);
					}
				}
				set {
					this[this.tableBoundPlatformOSShelf.MaxShelfCountColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public BoundPlatformOSRow BoundPlatformOSRow {
				get {
					return ((BoundPlatformOSRow)(this.GetParentRow(this.Table.ParentRelations["FK_BoundPlatformShelfLimit_BoundPlatform"])));
				}
				set {
					this.SetParentRow(value, this.Table.ParentRelations["FK_BoundPlatformShelfLimit_BoundPlatform"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public ShelfRow ShelfRow {
				get {
					return ((ShelfRow)(this.GetParentRow(this.Table.ParentRelations["FK_BoundPlatformShelfLimit_Shelf"])));
				}
				set {
					this.SetParentRow(value, this.Table.ParentRelations["FK_BoundPlatformShelfLimit_Shelf"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsMaxShelfCountNull() {
				return this.IsNull(this.tableBoundPlatformOSShelf.MaxShelfCountColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetMaxShelfCountNull() {
				this[this.tableBoundPlatformOSShelf.MaxShelfCountColumn] = global::System.Convert.DBNull;
			}
		}
		
		/// <summary>
		///Represents strongly named DataRow class.
		///</summary>
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		public class BoundPlatformOSDriveRow : global::System.Data.DataRow {
			
			private BoundPlatformOSDriveDataTable tableBoundPlatformOSDrive;

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			internal BoundPlatformOSDriveRow(global::System.Data.DataRowBuilder rb) : 
					base(rb) {
				this.tableBoundPlatformOSDrive = ((BoundPlatformOSDriveDataTable)(this.Table));
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int BoundPlatformOSDriveId {
				get {
					return ((int)(this[this.tableBoundPlatformOSDrive.BoundPlatformOSDriveIdColumn]));
				}
				set {
					this[this.tableBoundPlatformOSDrive.BoundPlatformOSDriveIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int BoundPlatformOSId {
				get {
					return ((int)(this[this.tableBoundPlatformOSDrive.BoundPlatformOSIdColumn]));
				}
				set {
					this[this.tableBoundPlatformOSDrive.BoundPlatformOSIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int DriveId {
				get {
					return ((int)(this[this.tableBoundPlatformOSDrive.DriveIdColumn]));
				}
				set {
					this[this.tableBoundPlatformOSDrive.DriveIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int MaxDrives {
				get {
					try {
						return ((int)(this[this.tableBoundPlatformOSDrive.MaxDrivesColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'MaxDrives\' in table \'BoundPlatformOSDrive\' is DBNull" +
								".", e);
					}
				}
				set {
					this[this.tableBoundPlatformOSDrive.MaxDrivesColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string DrivePartNumber {
				get {
					return ((string)(this[this.tableBoundPlatformOSDrive.DrivePartNumberColumn]));
				}
				set {
					this[this.tableBoundPlatformOSDrive.DrivePartNumberColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public BoundPlatformOSRow BoundPlatformOSRow {
				get {
					return ((BoundPlatformOSRow)(this.GetParentRow(this.Table.ParentRelations["FK_BoundPlatformDriveLimit_BoundPlatform"])));
				}
				set {
					this.SetParentRow(value, this.Table.ParentRelations["FK_BoundPlatformDriveLimit_BoundPlatform"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public DriveRow DriveRow {
				get {
					return ((DriveRow)(this.GetParentRow(this.Table.ParentRelations["FK_BoundPlatformDriveLimit_Drive"])));
				}
				set {
					this.SetParentRow(value, this.Table.ParentRelations["FK_BoundPlatformDriveLimit_Drive"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsMaxDrivesNull() {
				return this.IsNull(this.tableBoundPlatformOSDrive.MaxDrivesColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetMaxDrivesNull() {
				this[this.tableBoundPlatformOSDrive.MaxDrivesColumn] = global::System.Convert.DBNull;
			}
		}
		
		/// <summary>
		///Represents strongly named DataRow class.
		///</summary>
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		public partial class DriveRow : global::System.Data.DataRow {
			
			private DriveDataTable tableDrive;

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			internal DriveRow(global::System.Data.DataRowBuilder rb) : 
					base(rb) {
				this.tableDrive = ((DriveDataTable)(this.Table));
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int DriveId {
				get {
					return ((int)(this[this.tableDrive.DriveIdColumn]));
				}
				set {
					this[this.tableDrive.DriveIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int VendorId {
				get {
					return ((int)(this[this.tableDrive.VendorIdColumn]));
				}
				set {
					this[this.tableDrive.VendorIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string PartNumber {
				get {
					return ((string)(this[this.tableDrive.PartNumberColumn]));
				}
				set {
					this[this.tableDrive.PartNumberColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string PartDescription {
				get {
					try {
						return ((string)(this[this.tableDrive.PartDescriptionColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'PartDescription\' in table \'Drive\' is DBNull.", e);
					}
				}
				set {
					this[this.tableDrive.PartDescriptionColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int ManufacturerId {
				get {
					try {
						return ((int)(this[this.tableDrive.ManufacturerIdColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'ManufacturerId\' in table \'Drive\' is DBNull.", e);
					}
				}
				set {
					this[this.tableDrive.ManufacturerIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal DataCapacity_MiB {
				get {
					return ((decimal)(this[this.tableDrive.DataCapacity_MiBColumn]));
				}
				set {
					this[this.tableDrive.DataCapacity_MiBColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal MarketingCapacity_GB {
				get {
					return ((decimal)(this[this.tableDrive.MarketingCapacity_GBColumn]));
				}
				set {
					this[this.tableDrive.MarketingCapacity_GBColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal RightSizedCapacity_KiB {
				get {
					return ((decimal)(this[this.tableDrive.RightSizedCapacity_KiBColumn]));
				}
				set {
					this[this.tableDrive.RightSizedCapacity_KiBColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal HighPhysCapacity_KiB {
				get {
					try {
						return ((decimal)(this[this.tableDrive.HighPhysCapacity_KiBColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'HighPhysCapacity_KiB\' in table \'Drive\' is DBNull.", e);
					}
				}
				set {
					this[this.tableDrive.HighPhysCapacity_KiBColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal DriveSpeed {
				get {
					return ((decimal)(this[this.tableDrive.DriveSpeedColumn]));
				}
				set {
					this[this.tableDrive.DriveSpeedColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public System.DateTime EOA {
				get {
					try {
						return ((global::System.DateTime)(this[this.tableDrive.EOAColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'EOA\' in table \'Drive\' is DBNull.", e);
					}
				}
				set {
					this[this.tableDrive.EOAColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public System.DateTime EOL {
				get {
					try {
						return ((global::System.DateTime)(this[this.tableDrive.EOLColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'EOL\' in table \'Drive\' is DBNull.", e);
					}
				}
				set {
					this[this.tableDrive.EOLColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public System.DateTime EOS {
				get {
					try {
						return ((global::System.DateTime)(this[this.tableDrive.EOSColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'EOS\' in table \'Drive\' is DBNull.", e);
					}
				}
				set {
					this[this.tableDrive.EOSColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string SDS_DriveName {
				get {
					try {
						return ((string)(this[this.tableDrive.SDS_DriveNameColumn]));
					}
					catch (global::System.InvalidCastException e) {
						throw new global::System.Data.StrongTypingException("The value for column \'SDS_DriveName\' in table \'Drive\' is DBNull.", e);
					}
				}
				set {
					this[this.tableDrive.SDS_DriveNameColumn] = value;
				}
			}
		}
	}
}

#pragma warning restore 1591
