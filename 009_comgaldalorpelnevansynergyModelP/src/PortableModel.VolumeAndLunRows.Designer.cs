namespace com.galdalor.pelnevan.synergy.ModelPortability
{
	public partial class PortableModel : global::System.Data.DataSet
	{

		/// <summary>
		///Represents strongly named DataRow class.
		///</summary>
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		public class ShelfModuleRow : global::System.Data.DataRow
		{

			private ShelfModuleDataTable tableShelfModule;

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			internal ShelfModuleRow(global::System.Data.DataRowBuilder rb) :
				base(rb)
			{
				this.tableShelfModule = ((ShelfModuleDataTable)(this.Table));
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int ShelfModuleId
			{
				get
				{
					return ((int)(this[this.tableShelfModule.ShelfModuleIdColumn]));
				}
				set
				{
					this[this.tableShelfModule.ShelfModuleIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int ShelfId
			{
				get
				{
					try
					{
						return ((int)(this[this.tableShelfModule.ShelfIdColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'ShelfId\' in table \'ShelfModule\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableShelfModule.ShelfIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string ImportedSerialNumber
			{
				get
				{
					try
					{
						return ((string)(this[this.tableShelfModule.ImportedSerialNumberColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'ImportedSerialNumber\' in table \'ShelfModule\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableShelfModule.ImportedSerialNumberColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public ShelfRow ShelfRow
			{
				get
				{
					return ((ShelfRow)(this.GetParentRow(this.Table.ParentRelations["FK_Shelf_ShelfModule"])));
				}
				set
				{
					this.SetParentRow(value, this.Table.ParentRelations["FK_Shelf_ShelfModule"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsShelfIdNull()
			{
				return this.IsNull(this.tableShelfModule.ShelfIdColumn);
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetShelfIdNull()
			{
				this[this.tableShelfModule.ShelfIdColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsImportedSerialNumberNull()
			{
				return this.IsNull(this.tableShelfModule.ImportedSerialNumberColumn);
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetImportedSerialNumberNull()
			{
				this[this.tableShelfModule.ImportedSerialNumberColumn] = global::System.Convert.DBNull;
			}
		}

		/// <summary>
		///Represents strongly named DataRow class.
		///</summary>
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		public class DataManagerBasicsExtractRow : global::System.Data.DataRow
		{

			private DataManagerBasicsExtractDataTable tableDataManagerBasicsExtract;

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			internal DataManagerBasicsExtractRow(global::System.Data.DataRowBuilder rb) :
				base(rb)
			{
				this.tableDataManagerBasicsExtract = ((DataManagerBasicsExtractDataTable)(this.Table));
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int DataManagerBasicsExtractId
			{
				get
				{
					return ((int)(this[this.tableDataManagerBasicsExtract.DataManagerBasicsExtractIdColumn]));
				}
				set
				{
					this[this.tableDataManagerBasicsExtract.DataManagerBasicsExtractIdColumn] = value;
				}
			}
		}

		/// <summary>
		///Represents strongly named DataRow class.
		///</summary>
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		public class RaidGroupRow : global::System.Data.DataRow
		{

			private RaidGroupDataTable tableRaidGroup;

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			internal RaidGroupRow(global::System.Data.DataRowBuilder rb) :
				base(rb)
			{
				this.tableRaidGroup = ((RaidGroupDataTable)(this.Table));
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int RaidGroupId
			{
				get
				{
					return ((int)(this[this.tableRaidGroup.RaidGroupIdColumn]));
				}
				set
				{
					this[this.tableRaidGroup.RaidGroupIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int AggregateId
			{
				get
				{
					try
					{
						return ((int)(this[this.tableRaidGroup.AggregateIdColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'AggregateId\' in table \'RaidGroup\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableRaidGroup.AggregateIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int PlexNumber
			{
				get
				{
					return ((int)(this[this.tableRaidGroup.PlexNumberColumn]));
				}
				set
				{
					this[this.tableRaidGroup.PlexNumberColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int RaidGroupNumber
			{
				get
				{
					return ((int)(this[this.tableRaidGroup.RaidGroupNumberColumn]));
				}
				set
				{
					this[this.tableRaidGroup.RaidGroupNumberColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public AggregateRow AggregateRow
			{
				get
				{
					return ((AggregateRow)(this.GetParentRow(this.Table.ParentRelations["FK_Aggregate_RaidGroup"])));
				}
				set
				{
					this.SetParentRow(value, this.Table.ParentRelations["FK_Aggregate_RaidGroup"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsAggregateIdNull()
			{
				return this.IsNull(this.tableRaidGroup.AggregateIdColumn);
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetAggregateIdNull()
			{
				this[this.tableRaidGroup.AggregateIdColumn] = global::System.Convert.DBNull;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public DiskDriveRow[] GetDiskDriveRows()
			{
				if ((this.Table.ChildRelations["FK_RaidGroup_DiskDrive"] == null))
				{
					return new DiskDriveRow[0];
				}
				else
				{
					return ((DiskDriveRow[])(this.GetChildRows(this.Table.ChildRelations["FK_RaidGroup_DiskDrive"])));
				}
			}
		}

		/// <summary>
		///Represents strongly named DataRow class.
		///</summary>
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		public class QtreeRow : global::System.Data.DataRow
		{

			private QtreeDataTable tableQtree;

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			internal QtreeRow(global::System.Data.DataRowBuilder rb) :
				base(rb)
			{
				this.tableQtree = ((QtreeDataTable)(this.Table));
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int QtreeId
			{
				get
				{
					return ((int)(this[this.tableQtree.QtreeIdColumn]));
				}
				set
				{
					this[this.tableQtree.QtreeIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int VolumeId
			{
				get
				{
					return ((int)(this[this.tableQtree.VolumeIdColumn]));
				}
				set
				{
					this[this.tableQtree.VolumeIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string SecurityStyle
			{
				get
				{
					try
					{
						return ((string)(this[this.tableQtree.SecurityStyleColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'SecurityStyle\' in table \'Qtree\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableQtree.SecurityStyleColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string Name
			{
				get
				{
					try
					{
						return ((string)(this[this.tableQtree.NameColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'Name\' in table \'Qtree\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableQtree.NameColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public VolumeRow VolumeRow
			{
				get
				{
					return ((VolumeRow)(this.GetParentRow(this.Table.ParentRelations["FK_Volume_Qtree"])));
				}
				set
				{
					this.SetParentRow(value, this.Table.ParentRelations["FK_Volume_Qtree"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsSecurityStyleNull()
			{
				return this.IsNull(this.tableQtree.SecurityStyleColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetSecurityStyleNull()
			{
				this[this.tableQtree.SecurityStyleColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsNameNull()
			{
				return this.IsNull(this.tableQtree.NameColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetNameNull()
			{
				this[this.tableQtree.NameColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public LunRow[] GetLunRows()
			{
				if ((this.Table.ChildRelations["FK_Qtree_Lun"] == null))
				{
					return new LunRow[0];
				}
				else
				{
					return ((LunRow[])(this.GetChildRows(this.Table.ChildRelations["FK_Qtree_Lun"])));
				}
			}
		}

		/// <summary>
		///Represents strongly named DataRow class.
		///</summary>
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		public class VolumeRow : global::System.Data.DataRow
		{

			private VolumeDataTable tableVolume;

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			internal VolumeRow(global::System.Data.DataRowBuilder rb) :
				base(rb)
			{
				this.tableVolume = ((VolumeDataTable)(this.Table));
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int VolumeId
			{
				get
				{
					return ((int)(this[this.tableVolume.VolumeIdColumn]));
				}
				set
				{
					this[this.tableVolume.VolumeIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string Name
			{
				get
				{
					return ((string)(this[this.tableVolume.NameColumn]));
				}
				set
				{
					this[this.tableVolume.NameColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int AggregateId
			{
				get
				{
					try
					{
						return ((int)(this[this.tableVolume.AggregateIdColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'AggregateId\' in table \'Volume\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableVolume.AggregateIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string CommaDelimitedOptions
			{
				get
				{
					try
					{
						return ((string)(this[this.tableVolume.CommaDelimitedOptionsColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'CommaDelimitedOptions\' in table \'Volume\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableVolume.CommaDelimitedOptionsColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string CommaDelimitedStatus
			{
				get
				{
					try
					{
						return ((string)(this[this.tableVolume.CommaDelimitedStatusColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'CommaDelimitedStatus\' in table \'Volume\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableVolume.CommaDelimitedStatusColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string SecurityStyle
			{
				get
				{
					try
					{
						return ((string)(this[this.tableVolume.SecurityStyleColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'SecurityStyle\' in table \'Volume\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableVolume.SecurityStyleColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public long ProvisionedSize_Bytes
			{
				get
				{
					try
					{
						return ((long)(this[this.tableVolume.ProvisionedSize_BytesColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'ProvisionedSize_Bytes\' in table \'Volume\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableVolume.ProvisionedSize_BytesColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int SnapReserve_Pct
			{
				get
				{
					try
					{
						return ((int)(this[this.tableVolume.SnapReserve_PctColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'SnapReserve_Pct\' in table \'Volume\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableVolume.SnapReserve_PctColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string CommaDelimitedSnapshotAutoDeleteSettings
			{
				get
				{
					try
					{
						return ((string)(this[this.tableVolume.CommaDelimitedSnapshotAutoDeleteSettingsColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'CommaDelimitedSnapshotAutoDeleteSettings\' in table \'Volume\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableVolume.CommaDelimitedSnapshotAutoDeleteSettingsColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string CommaDelimitedVolAutoSizeSettings
			{
				get
				{
					try
					{
						return ((string)(this[this.tableVolume.CommaDelimitedVolAutoSizeSettingsColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'CommaDelimitedVolAutoSizeSettings\' in table \'Volume\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableVolume.CommaDelimitedVolAutoSizeSettingsColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int ControllerId
			{
				get
				{
					try
					{
						return ((int)(this[this.tableVolume.ControllerIdColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'ControllerId\' in table \'Volume\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableVolume.ControllerIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string SnapSched
			{
				get
				{
					try
					{
						return ((string)(this[this.tableVolume.SnapSchedColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'SnapSched\' in table \'Volume\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableVolume.SnapSchedColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public AggregateRow AggregateRow
			{
				get
				{
					return ((AggregateRow)(this.GetParentRow(this.Table.ParentRelations["FK_Aggregate_Volume"])));
				}
				set
				{
					this.SetParentRow(value, this.Table.ParentRelations["FK_Aggregate_Volume"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public ControllerRow ControllerRow
			{
				get
				{
					return ((ControllerRow)(this.GetParentRow(this.Table.ParentRelations["FK_Controller_Volume"])));
				}
				set
				{
					this.SetParentRow(value, this.Table.ParentRelations["FK_Controller_Volume"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsAggregateIdNull()
			{
				return this.IsNull(this.tableVolume.AggregateIdColumn);
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetAggregateIdNull()
			{
				this[this.tableVolume.AggregateIdColumn] = global::System.Convert.DBNull;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsCommaDelimitedOptionsNull()
			{
				return this.IsNull(this.tableVolume.CommaDelimitedOptionsColumn);
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetCommaDelimitedOptionsNull()
			{
				this[this.tableVolume.CommaDelimitedOptionsColumn] = global::System.Convert.DBNull;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsCommaDelimitedStatusNull()
			{
				return this.IsNull(this.tableVolume.CommaDelimitedStatusColumn);
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetCommaDelimitedStatusNull()
			{
				this[this.tableVolume.CommaDelimitedStatusColumn] = global::System.Convert.DBNull;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsSecurityStyleNull()
			{
				return this.IsNull(this.tableVolume.SecurityStyleColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetSecurityStyleNull()
			{
				this[this.tableVolume.SecurityStyleColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsProvisionedSize_BytesNull()
			{
				return this.IsNull(this.tableVolume.ProvisionedSize_BytesColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetProvisionedSize_BytesNull()
			{
				this[this.tableVolume.ProvisionedSize_BytesColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsSnapReserve_PctNull()
			{
				return this.IsNull(this.tableVolume.SnapReserve_PctColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetSnapReserve_PctNull()
			{
				this[this.tableVolume.SnapReserve_PctColumn] = global::System.Convert.DBNull;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsCommaDelimitedSnapshotAutoDeleteSettingsNull()
			{
				return this.IsNull(this.tableVolume.CommaDelimitedSnapshotAutoDeleteSettingsColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetCommaDelimitedSnapshotAutoDeleteSettingsNull()
			{
				this[this.tableVolume.CommaDelimitedSnapshotAutoDeleteSettingsColumn] = global::System.Convert.DBNull;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsCommaDelimitedVolAutoSizeSettingsNull()
			{
				return this.IsNull(this.tableVolume.CommaDelimitedVolAutoSizeSettingsColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetCommaDelimitedVolAutoSizeSettingsNull()
			{
				this[this.tableVolume.CommaDelimitedVolAutoSizeSettingsColumn] = global::System.Convert.DBNull;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsControllerIdNull()
			{
				return this.IsNull(this.tableVolume.ControllerIdColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetControllerIdNull()
			{
				this[this.tableVolume.ControllerIdColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsSnapSchedNull()
			{
				return this.IsNull(this.tableVolume.SnapSchedColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetSnapSchedNull()
			{
				this[this.tableVolume.SnapSchedColumn] = global::System.Convert.DBNull;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public LunRow[] GetLunRows()
			{
				if ((this.Table.ChildRelations["FK_Volume_Lun"] == null))
				{
					return new LunRow[0];
				}
				else
				{
					return ((LunRow[])(this.GetChildRows(this.Table.ChildRelations["FK_Volume_Lun"])));
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public QtreeRow[] GetQtreeRows()
			{
				if ((this.Table.ChildRelations["FK_Volume_Qtree"] == null))
				{
					return new QtreeRow[0];
				}
				else
				{
					return ((QtreeRow[])(this.GetChildRows(this.Table.ChildRelations["FK_Volume_Qtree"])));
				}
			}
		}

		/// <summary>
		///Represents strongly named DataRow class.
		///</summary>
		public partial class AggregateRow : global::System.Data.DataRow
		{

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetSnapSchedNull()
			{
				this[this.tableAggregate.SnapSchedColumn] = global::System.Convert.DBNull;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public VolumeRow[] GetVolumeRows()
			{
				if ((this.Table.ChildRelations["FK_Aggregate_Volume"] == null))
				{
					return new VolumeRow[0];
				}
				else
				{
					return ((VolumeRow[])(this.GetChildRows(this.Table.ChildRelations["FK_Aggregate_Volume"])));
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public RaidGroupRow[] GetRaidGroupRows()
			{
				if ((this.Table.ChildRelations["FK_Aggregate_RaidGroup"] == null))
				{
					return new RaidGroupRow[0];
				}
				else
				{
					return ((RaidGroupRow[])(this.GetChildRows(this.Table.ChildRelations["FK_Aggregate_RaidGroup"])));
				}
			}
		}

		/// <summary>
		///Represents strongly named DataRow class.
		///</summary>
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		public class LunRow : global::System.Data.DataRow
		{

			private LunDataTable tableLun;

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			internal LunRow(global::System.Data.DataRowBuilder rb) :
				base(rb)
			{
				this.tableLun = ((LunDataTable)(this.Table));
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int LunId
			{
				get
				{
					return ((int)(this[this.tableLun.LunIdColumn]));
				}
				set
				{
					this[this.tableLun.LunIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string FullPath
			{
				get
				{
					try
					{
						return ((string)(this[this.tableLun.FullPathColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'FullPath\' in table \'Lun\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableLun.FullPathColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int QtreeId
			{
				get
				{
					try
					{
						return ((int)(this[this.tableLun.QtreeIdColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'QtreeId\' in table \'Lun\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableLun.QtreeIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public int VolumeId
			{
				get
				{
					try
					{
						return ((int)(this[this.tableLun.VolumeIdColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'VolumeId\' in table \'Lun\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableLun.VolumeIdColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string MultiProtocolType
			{
				get
				{
					try
					{
						return ((string)(this[this.tableLun.MultiProtocolTypeColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'MultiProtocolType\' in table \'Lun\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableLun.MultiProtocolTypeColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool SpaceReservationIsEnabled
			{
				get
				{
					try
					{
						return ((bool)(this[this.tableLun.SpaceReservationIsEnabledColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'SpaceReservationIsEnabled\' in table \'Lun\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableLun.SpaceReservationIsEnabledColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public long Size_Bytes
			{
				get
				{
					try
					{
						return ((long)(this[this.tableLun.Size_BytesColumn]));
					}
					catch (global::System.InvalidCastException e)
					{
						throw new global::System.Data.StrongTypingException("The value for column \'Size_Bytes\' in table \'Lun\' is DBNull.", e);
					}
				}
				set
				{
					this[this.tableLun.Size_BytesColumn] = value;
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public QtreeRow QtreeRow
			{
				get
				{
					return ((QtreeRow)(this.GetParentRow(this.Table.ParentRelations["FK_Qtree_Lun"])));
				}
				set
				{
					this.SetParentRow(value, this.Table.ParentRelations["FK_Qtree_Lun"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public VolumeRow VolumeRow
			{
				get
				{
					return ((VolumeRow)(this.GetParentRow(this.Table.ParentRelations["FK_Volume_Lun"])));
				}
				set
				{
					this.SetParentRow(value, this.Table.ParentRelations["FK_Volume_Lun"]);
				}
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsFullPathNull()
			{
				return this.IsNull(this.tableLun.FullPathColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetFullPathNull()
			{
				this[this.tableLun.FullPathColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsQtreeIdNull()
			{
				return this.IsNull(this.tableLun.QtreeIdColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetQtreeIdNull()
			{
				this[this.tableLun.QtreeIdColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsVolumeIdNull()
			{
				return this.IsNull(this.tableLun.VolumeIdColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetVolumeIdNull()
			{
				this[this.tableLun.VolumeIdColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsMultiProtocolTypeNull()
			{
				return this.IsNull(this.tableLun.MultiProtocolTypeColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetMultiProtocolTypeNull()
			{
				this[this.tableLun.MultiProtocolTypeColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsSpaceReservationIsEnabledNull()
			{
				return this.IsNull(this.tableLun.SpaceReservationIsEnabledColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetSpaceReservationIsEnabledNull()
			{
				this[this.tableLun.SpaceReservationIsEnabledColumn] = global::System.Convert.DBNull;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsSize_BytesNull()
			{
				return this.IsNull(this.tableLun.Size_BytesColumn);
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetSize_BytesNull()
			{
				this[this.tableLun.Size_BytesColumn] = global::System.Convert.DBNull;
			}
		}

		/// <summary>
		///Row event argument class
		///</summary>
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		public partial class StorageSystemRowChangeEvent : global::System.EventArgs
		{

			private StorageSystemRow eventRow;

			private global::System.Data.DataRowAction eventAction;

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public StorageSystemRowChangeEvent(StorageSystemRow row, global::System.Data.DataRowAction action)
			{
				this.eventRow = row;
				this.eventAction = action;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public StorageSystemRow Row
			{
				get
				{
					return this.eventRow;
				}
			}
		}
	}
}
