Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "FilerDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/FilerDataSet.xsd"
        Me.CaseSensitive = True
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableStorageSystem = New StorageSystemDataTable()
        MyBase.Tables.Add(Me.tableStorageSystem)
        Me.tableFiler = New FilerDataTable()
        MyBase.Tables.Add(Me.tableFiler)
        Me.tableIPSpace = New IPSpaceDataTable(False)
        MyBase.Tables.Add(Me.tableIPSpace)
        Me.tableMultiStore = New MultiStoreDataTable()
        MyBase.Tables.Add(Me.tableMultiStore)
        Me.tableAggregate = New AggregateDataTable(False)
        MyBase.Tables.Add(Me.tableAggregate)
        Me.tableFlexVol = New FlexVolDataTable(False)
        MyBase.Tables.Add(Me.tableFlexVol)
        Me.tableiGroup = New iGroupDataTable(False)
        MyBase.Tables.Add(Me.tableiGroup)
        Me.tableFilerPort = New FilerPortDataTable(False)
        MyBase.Tables.Add(Me.tableFilerPort)
        Me.tableDiskAllocation = New DiskAllocationDataTable(False)
        MyBase.Tables.Add(Me.tableDiskAllocation)
        Me.tableTradVol = New TradVolDataTable()
        MyBase.Tables.Add(Me.tableTradVol)
        Me.tableQtree = New QtreeDataTable(False)
        MyBase.Tables.Add(Me.tableQtree)
        Me.tableVIF = New VIFDataTable(False)
        MyBase.Tables.Add(Me.tableVIF)
        Me.tableNetworkInterface = New NetworkInterfaceDataTable(False)
        MyBase.Tables.Add(Me.tableNetworkInterface)
        Me.tableCIFSShare = New CIFSShareDataTable(False)
        MyBase.Tables.Add(Me.tableCIFSShare)
        Me.tableNFSExport = New NFSExportDataTable(False)
        MyBase.Tables.Add(Me.tableNFSExport)
        Me.tableSnapMirror = New SnapMirrorDataTable(False)
        MyBase.Tables.Add(Me.tableSnapMirror)
        Me.tableDiskLoop = New DiskLoopDataTable()
        MyBase.Tables.Add(Me.tableDiskLoop)
        Me.tableVolume = New VolumeDataTable()
        MyBase.Tables.Add(Me.tableVolume)
        Me.tableShelfModule = New ShelfModuleDataTable()
        MyBase.Tables.Add(Me.tableShelfModule)
        Me.tableLUN = New LUNDataTable(False)
        MyBase.Tables.Add(Me.tableLUN)
        Me.tableHost = New HostDataTable()
        MyBase.Tables.Add(Me.tableHost)
        Me.tableHBA = New HBADataTable(False)
        MyBase.Tables.Add(Me.tableHBA)
        Me.tablePCICards = New PCICardsDataTable()
        MyBase.Tables.Add(Me.tablePCICards)
        Me.tableRaidGroup = New RaidGroupDataTable()
        MyBase.Tables.Add(Me.tableRaidGroup)
        Me.tableProject = New ProjectDataTable()
        MyBase.Tables.Add(Me.tableProject)
        Me.tableACL = New ACLDataTable(False)
        MyBase.Tables.Add(Me.tableACL)
        Me.tableOptions = New OptionsDataTable()
        MyBase.Tables.Add(Me.tableOptions)
        Me.tableiGroupMember = New iGroupMemberDataTable(False)
        MyBase.Tables.Add(Me.tableiGroupMember)
        Me.tableFCSwitch = New FCSwitchDataTable(False)
        MyBase.Tables.Add(Me.tableFCSwitch)
        Me.tableFCSwitchModule = New FCSwitchModuleDataTable()
        MyBase.Tables.Add(Me.tableFCSwitchModule)
        Me.tableFCSwitchPort = New FCSwitchPortDataTable()
        MyBase.Tables.Add(Me.tableFCSwitchPort)
        Me.tableZoneSet = New ZoneSetDataTable()
        MyBase.Tables.Add(Me.tableZoneSet)
        Me.tableZone = New ZoneDataTable(False)
        MyBase.Tables.Add(Me.tableZone)
        Me.tableZoneMember = New ZoneMemberDataTable()
        MyBase.Tables.Add(Me.tableZoneMember)
        Me.tableLicense = New LicenseDataTable()
        MyBase.Tables.Add(Me.tableLicense)
        Me.tableRDS_Questionaire = New RDS_QuestionaireDataTable()
        MyBase.Tables.Add(Me.tableRDS_Questionaire)
        Me.tableSnapVault = New SnapVaultDataTable(False)
        MyBase.Tables.Add(Me.tableSnapVault)
        Me.tableOSSV = New OSSVDataTable(False)
        MyBase.Tables.Add(Me.tableOSSV)
        Me.tableSnapVaultSnapSchedule = New SnapVaultSnapScheduleDataTable(False)
        MyBase.Tables.Add(Me.tableSnapVaultSnapSchedule)
        Me.tableShelfStack = New ShelfStackDataTable()
        MyBase.Tables.Add(Me.tableShelfStack)
        Me.tableDiskShelf = New DiskShelfDataTable()
        MyBase.Tables.Add(Me.tableDiskShelf)
        Me.tableFMCLusterSwitch = New FMCLusterSwitchDataTable()
        MyBase.Tables.Add(Me.tableFMCLusterSwitch)
        Me.tableApplication = New ApplicationDataTable()
        MyBase.Tables.Add(Me.tableApplication)
        Me.tableApplicationStorage = New ApplicationStorageDataTable()
        MyBase.Tables.Add(Me.tableApplicationStorage)
        Me.tableVSeriesLUN = New VSeriesLUNDataTable()
        MyBase.Tables.Add(Me.tableVSeriesLUN)
        Me.tableRaidGroupDisks = New RaidGroupDisksDataTable()
        MyBase.Tables.Add(Me.tableRaidGroupDisks)
        Me.tableIGroupMappedLUN = New IGroupMappedLUNDataTable()
        MyBase.Tables.Add(Me.tableIGroupMappedLUN)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_StorageSystem_Filer", New Global.System.Data.DataColumn() {Me.tableStorageSystem.ClusterIDColumn}, New Global.System.Data.DataColumn() {Me.tableFiler.ClusterIDColumn})
        Me.tableFiler.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_IPSpace", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableIPSpace.FilerIDColumn})
        Me.tableIPSpace.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_MultiStore", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableMultiStore.FilerIDColumn})
        Me.tableMultiStore.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_Aggregate", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableAggregate.FilerIDColumn})
        Me.tableAggregate.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_FlexVol", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableFlexVol.FilerIDColumn})
        Me.tableFlexVol.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Aggregate_FlexVol", New Global.System.Data.DataColumn() {Me.tableAggregate.AggregateIDColumn}, New Global.System.Data.DataColumn() {Me.tableFlexVol.AggregateIDColumn})
        Me.tableFlexVol.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_iGroup", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableiGroup.FilerIDColumn})
        Me.tableiGroup.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_FilerPort", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableFilerPort.FilerIDColumn})
        Me.tableFilerPort.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_DiskAllocation", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableDiskAllocation.FilerIDColumn})
        Me.tableDiskAllocation.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_TradVol", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableTradVol.FilerIDColumn})
        Me.tableTradVol.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FlexVol_Qtree", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableQtree.VolumeIDColumn})
        Me.tableQtree.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_Qtree", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableQtree.FilerIDColumn})
        Me.tableQtree.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_VIF", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableVIF.FilerIDColumn})
        Me.tableVIF.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_NetworkInterface", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableNetworkInterface.FilerIDColumn})
        Me.tableNetworkInterface.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_IPSpace_NetworkInterface", New Global.System.Data.DataColumn() {Me.tableIPSpace.IPSpaceIDColumn}, New Global.System.Data.DataColumn() {Me.tableNetworkInterface.IPSpaceIDColumn})
        Me.tableNetworkInterface.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_CIFSShare", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableCIFSShare.FilerIDColumn})
        Me.tableCIFSShare.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FlexVol_CIFSShare", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableCIFSShare.VolumeIDColumn})
        Me.tableCIFSShare.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_NFSExport", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableNFSExport.FilerIDColumn})
        Me.tableNFSExport.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FlexVol_NFSExport", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableNFSExport.VolumeIDColumn})
        Me.tableNFSExport.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_SnapMirror", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapMirror.SrcFilerIDColumn})
        Me.tableSnapMirror.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_SnapMirror1", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapMirror.DestFilerIDColumn})
        Me.tableSnapMirror.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FlexVol_SnapMirror", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapMirror.SrcVolumeIDColumn})
        Me.tableSnapMirror.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FlexVol_SnapMirror1", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapMirror.DestVolumeIDColumn})
        Me.tableSnapMirror.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_Volume", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableVolume.FilerIDColumn})
        Me.tableVolume.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_DiskShelf_ShelfModule", New Global.System.Data.DataColumn() {Me.tableDiskShelf.DiskShelfIDColumn}, New Global.System.Data.DataColumn() {Me.tableShelfModule.DiskShelfIDColumn})
        Me.tableShelfModule.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FilerPort_ShelfModule", New Global.System.Data.DataColumn() {Me.tableFilerPort.PortIDColumn}, New Global.System.Data.DataColumn() {Me.tableShelfModule.PortIDColumn})
        Me.tableShelfModule.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_ShelfModule", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableShelfModule.FilerIDColumn})
        Me.tableShelfModule.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_LUN", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableLUN.FilerIDColumn})
        Me.tableLUN.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FlexVol_LUN", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableLUN.VolumeIDColumn})
        Me.tableLUN.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Host_HBA", New Global.System.Data.DataColumn() {Me.tableHost.HostIDColumn}, New Global.System.Data.DataColumn() {Me.tableHBA.HostIDColumn})
        Me.tableHBA.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_PCICards", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tablePCICards.FilerIDColumn})
        Me.tablePCICards.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Aggregate_RaidGroup", New Global.System.Data.DataColumn() {Me.tableAggregate.AggregateIDColumn}, New Global.System.Data.DataColumn() {Me.tableRaidGroup.AggregateIDColumn})
        Me.tableRaidGroup.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_CIFSShare_ACL", New Global.System.Data.DataColumn() {Me.tableCIFSShare.CIFSShareIDColumn}, New Global.System.Data.DataColumn() {Me.tableACL.CIFSShareIDColumn})
        Me.tableACL.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_Options", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableOptions.FilerIDColumn})
        Me.tableOptions.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_iGroup_iGroupMember", New Global.System.Data.DataColumn() {Me.tableiGroup.iGroupIDColumn}, New Global.System.Data.DataColumn() {Me.tableiGroupMember.iGroupIDColumn})
        Me.tableiGroupMember.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FCSwitch_FCSwitchModule", New Global.System.Data.DataColumn() {Me.tableFCSwitch.SwitchIDColumn}, New Global.System.Data.DataColumn() {Me.tableFCSwitchModule.SwitchIDColumn})
        Me.tableFCSwitchModule.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FCSwitch_FCSwitchPort", New Global.System.Data.DataColumn() {Me.tableFCSwitch.SwitchIDColumn}, New Global.System.Data.DataColumn() {Me.tableFCSwitchPort.SwitchIDColumn})
        Me.tableFCSwitchPort.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FCSwitch_Zone", New Global.System.Data.DataColumn() {Me.tableFCSwitch.SwitchIDColumn}, New Global.System.Data.DataColumn() {Me.tableZone.SwitchIDColumn})
        Me.tableZone.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Zone_ZoneMember", New Global.System.Data.DataColumn() {Me.tableZone.ZoneIDColumn}, New Global.System.Data.DataColumn() {Me.tableZoneMember.ZoneIDColumn})
        Me.tableZoneMember.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_License", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableLicense.FilerIDColumn})
        Me.tableLicense.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_SnapVault1", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVault.DestFilerIDColumn})
        Me.tableSnapVault.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_SnapVault", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVault.SrcFilerIDColumn})
        Me.tableSnapVault.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FlexVol_SnapVault1", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVault.DestVolumeIDColumn})
        Me.tableSnapVault.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FlexVol_SnapVault", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVault.SrcVolumeIDColumn})
        Me.tableSnapVault.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_OSSV", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableOSSV.DestFilerIDColumn})
        Me.tableOSSV.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FlexVol_OSSV", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableOSSV.DestVolumeIDColumn})
        Me.tableOSSV.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Host_OSSV", New Global.System.Data.DataColumn() {Me.tableHost.HostIDColumn}, New Global.System.Data.DataColumn() {Me.tableOSSV.SrcHostIDColumn})
        Me.tableOSSV.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_SnapVaultSnapSchedule", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVaultSnapSchedule.FilerIDColumn})
        Me.tableSnapVaultSnapSchedule.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FlexVol_SnapVaultSnapSchedule", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVaultSnapSchedule.VolumeIDColumn})
        Me.tableSnapVaultSnapSchedule.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("StorageSystem_ShelfStack", New Global.System.Data.DataColumn() {Me.tableStorageSystem.ClusterIDColumn}, New Global.System.Data.DataColumn() {Me.tableShelfStack.ClusterIDColumn})
        Me.tableShelfStack.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_FCSwitch_FilerFMCSwitch", New Global.System.Data.DataColumn() {Me.tableFCSwitch.SwitchIDColumn}, New Global.System.Data.DataColumn() {Me.tableFMCLusterSwitch.SwitchIDColumn})
        Me.tableFMCLusterSwitch.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_StorageSystem_FilerFMCSwitch", New Global.System.Data.DataColumn() {Me.tableStorageSystem.ClusterIDColumn}, New Global.System.Data.DataColumn() {Me.tableFMCLusterSwitch.ClusterIDColumn})
        Me.tableFMCLusterSwitch.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Application_ApplicationStorage", New Global.System.Data.DataColumn() {Me.tableApplication.AppIDColumn}, New Global.System.Data.DataColumn() {Me.tableApplicationStorage.AppIDColumn})
        Me.tableApplicationStorage.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Filer_ApplicationStorage", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableApplicationStorage.FilerIDColumn})
        Me.tableApplicationStorage.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_RaidGroup_RaidGroupDisks", New Global.System.Data.DataColumn() {Me.tableRaidGroup.RAIDGroupIDColumn}, New Global.System.Data.DataColumn() {Me.tableRaidGroupDisks.RAIDGroupIDColumn})
        Me.tableRaidGroupDisks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_LUN_iGroupMappedLUN", New Global.System.Data.DataColumn() {Me.tableLUN.LUNIDColumn}, New Global.System.Data.DataColumn() {Me.tableIGroupMappedLUN.LUNIDColumn})
        Me.tableIGroupMappedLUN.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_iGroup_iGroupMappedLUN", New Global.System.Data.DataColumn() {Me.tableiGroup.iGroupIDColumn}, New Global.System.Data.DataColumn() {Me.tableIGroupMappedLUN.iGroupIDColumn})
        Me.tableIGroupMappedLUN.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationFK_StorageSystem_Filer = New Global.System.Data.DataRelation("FK_StorageSystem_Filer", New Global.System.Data.DataColumn() {Me.tableStorageSystem.ClusterIDColumn}, New Global.System.Data.DataColumn() {Me.tableFiler.ClusterIDColumn}, False)
        Me.Relations.Add(Me.relationFK_StorageSystem_Filer)
        Me.relationFK_Filer_IPSpace = New Global.System.Data.DataRelation("FK_Filer_IPSpace", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableIPSpace.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_IPSpace)
        Me.relationFK_Filer_MultiStore = New Global.System.Data.DataRelation("FK_Filer_MultiStore", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableMultiStore.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_MultiStore)
        Me.relationFK_Filer_Aggregate = New Global.System.Data.DataRelation("FK_Filer_Aggregate", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableAggregate.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_Aggregate)
        Me.relationFK_Filer_FlexVol = New Global.System.Data.DataRelation("FK_Filer_FlexVol", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableFlexVol.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_FlexVol)
        Me.relationFK_Aggregate_FlexVol = New Global.System.Data.DataRelation("FK_Aggregate_FlexVol", New Global.System.Data.DataColumn() {Me.tableAggregate.AggregateIDColumn}, New Global.System.Data.DataColumn() {Me.tableFlexVol.AggregateIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Aggregate_FlexVol)
        Me.relationFK_Filer_iGroup = New Global.System.Data.DataRelation("FK_Filer_iGroup", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableiGroup.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_iGroup)
        Me.relationFK_Filer_FilerPort = New Global.System.Data.DataRelation("FK_Filer_FilerPort", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableFilerPort.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_FilerPort)
        Me.relationFK_Filer_DiskAllocation = New Global.System.Data.DataRelation("FK_Filer_DiskAllocation", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableDiskAllocation.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_DiskAllocation)
        Me.relationFK_Filer_TradVol = New Global.System.Data.DataRelation("FK_Filer_TradVol", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableTradVol.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_TradVol)
        Me.relationFK_FlexVol_Qtree = New Global.System.Data.DataRelation("FK_FlexVol_Qtree", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableQtree.VolumeIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FlexVol_Qtree)
        Me.relationFK_Filer_Qtree = New Global.System.Data.DataRelation("FK_Filer_Qtree", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableQtree.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_Qtree)
        Me.relationFK_Filer_VIF = New Global.System.Data.DataRelation("FK_Filer_VIF", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableVIF.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_VIF)
        Me.relationFK_Filer_NetworkInterface = New Global.System.Data.DataRelation("FK_Filer_NetworkInterface", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableNetworkInterface.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_NetworkInterface)
        Me.relationFK_IPSpace_NetworkInterface = New Global.System.Data.DataRelation("FK_IPSpace_NetworkInterface", New Global.System.Data.DataColumn() {Me.tableIPSpace.IPSpaceIDColumn}, New Global.System.Data.DataColumn() {Me.tableNetworkInterface.IPSpaceIDColumn}, False)
        Me.Relations.Add(Me.relationFK_IPSpace_NetworkInterface)
        Me.relationFK_Filer_CIFSShare = New Global.System.Data.DataRelation("FK_Filer_CIFSShare", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableCIFSShare.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_CIFSShare)
        Me.relationFK_FlexVol_CIFSShare = New Global.System.Data.DataRelation("FK_FlexVol_CIFSShare", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableCIFSShare.VolumeIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FlexVol_CIFSShare)
        Me.relationFK_Filer_NFSExport = New Global.System.Data.DataRelation("FK_Filer_NFSExport", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableNFSExport.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_NFSExport)
        Me.relationFlexVol_NFSExport = New Global.System.Data.DataRelation("FlexVol_NFSExport", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableNFSExport.VolumeIDColumn}, False)
        Me.Relations.Add(Me.relationFlexVol_NFSExport)
        Me.relationFK_Filer_SnapMirror = New Global.System.Data.DataRelation("FK_Filer_SnapMirror", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapMirror.SrcFilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_SnapMirror)
        Me.relationFK_Filer_SnapMirror1 = New Global.System.Data.DataRelation("FK_Filer_SnapMirror1", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapMirror.DestFilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_SnapMirror1)
        Me.relationFK_FlexVol_SnapMirror = New Global.System.Data.DataRelation("FK_FlexVol_SnapMirror", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapMirror.SrcVolumeIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FlexVol_SnapMirror)
        Me.relationFK_FlexVol_SnapMirror1 = New Global.System.Data.DataRelation("FK_FlexVol_SnapMirror1", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapMirror.DestVolumeIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FlexVol_SnapMirror1)
        Me.relationFK_Filer_Volume = New Global.System.Data.DataRelation("FK_Filer_Volume", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableVolume.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_Volume)
        Me.relationFK_DiskShelf_ShelfModule = New Global.System.Data.DataRelation("FK_DiskShelf_ShelfModule", New Global.System.Data.DataColumn() {Me.tableDiskShelf.DiskShelfIDColumn}, New Global.System.Data.DataColumn() {Me.tableShelfModule.DiskShelfIDColumn}, False)
        Me.Relations.Add(Me.relationFK_DiskShelf_ShelfModule)
        Me.relationFK_FilerPort_ShelfModule = New Global.System.Data.DataRelation("FK_FilerPort_ShelfModule", New Global.System.Data.DataColumn() {Me.tableFilerPort.PortIDColumn}, New Global.System.Data.DataColumn() {Me.tableShelfModule.PortIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FilerPort_ShelfModule)
        Me.relationFK_Filer_ShelfModule = New Global.System.Data.DataRelation("FK_Filer_ShelfModule", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableShelfModule.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_ShelfModule)
        Me.relationFK_Filer_LUN = New Global.System.Data.DataRelation("FK_Filer_LUN", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableLUN.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_LUN)
        Me.relationFK_FlexVol_LUN = New Global.System.Data.DataRelation("FK_FlexVol_LUN", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableLUN.VolumeIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FlexVol_LUN)
        Me.relationFK_Host_HBA = New Global.System.Data.DataRelation("FK_Host_HBA", New Global.System.Data.DataColumn() {Me.tableHost.HostIDColumn}, New Global.System.Data.DataColumn() {Me.tableHBA.HostIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Host_HBA)
        Me.relationFK_Filer_PCICards = New Global.System.Data.DataRelation("FK_Filer_PCICards", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tablePCICards.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_PCICards)
        Me.relationFK_Aggregate_RaidGroup = New Global.System.Data.DataRelation("FK_Aggregate_RaidGroup", New Global.System.Data.DataColumn() {Me.tableAggregate.AggregateIDColumn}, New Global.System.Data.DataColumn() {Me.tableRaidGroup.AggregateIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Aggregate_RaidGroup)
        Me.relationFK_CIFSShare_ACL = New Global.System.Data.DataRelation("FK_CIFSShare_ACL", New Global.System.Data.DataColumn() {Me.tableCIFSShare.CIFSShareIDColumn}, New Global.System.Data.DataColumn() {Me.tableACL.CIFSShareIDColumn}, False)
        Me.Relations.Add(Me.relationFK_CIFSShare_ACL)
        Me.relationFK_Filer_Options = New Global.System.Data.DataRelation("FK_Filer_Options", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableOptions.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_Options)
        Me.relationFK_iGroup_iGroupMember = New Global.System.Data.DataRelation("FK_iGroup_iGroupMember", New Global.System.Data.DataColumn() {Me.tableiGroup.iGroupIDColumn}, New Global.System.Data.DataColumn() {Me.tableiGroupMember.iGroupIDColumn}, False)
        Me.Relations.Add(Me.relationFK_iGroup_iGroupMember)
        Me.relationFK_FCSwitch_FCSwitchModule = New Global.System.Data.DataRelation("FK_FCSwitch_FCSwitchModule", New Global.System.Data.DataColumn() {Me.tableFCSwitch.SwitchIDColumn}, New Global.System.Data.DataColumn() {Me.tableFCSwitchModule.SwitchIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FCSwitch_FCSwitchModule)
        Me.relationFK_FCSwitch_FCSwitchPort = New Global.System.Data.DataRelation("FK_FCSwitch_FCSwitchPort", New Global.System.Data.DataColumn() {Me.tableFCSwitch.SwitchIDColumn}, New Global.System.Data.DataColumn() {Me.tableFCSwitchPort.SwitchIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FCSwitch_FCSwitchPort)
        Me.relationFK_FCSwitch_Zone = New Global.System.Data.DataRelation("FK_FCSwitch_Zone", New Global.System.Data.DataColumn() {Me.tableFCSwitch.SwitchIDColumn}, New Global.System.Data.DataColumn() {Me.tableZone.SwitchIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FCSwitch_Zone)
        Me.relationFK_Zone_ZoneMember = New Global.System.Data.DataRelation("FK_Zone_ZoneMember", New Global.System.Data.DataColumn() {Me.tableZone.ZoneIDColumn}, New Global.System.Data.DataColumn() {Me.tableZoneMember.ZoneIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Zone_ZoneMember)
        Me.relationFK_Filer_License = New Global.System.Data.DataRelation("FK_Filer_License", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableLicense.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_License)
        Me.relationFK_Filer_SnapVault1 = New Global.System.Data.DataRelation("FK_Filer_SnapVault1", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVault.DestFilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_SnapVault1)
        Me.relationFK_Filer_SnapVault = New Global.System.Data.DataRelation("FK_Filer_SnapVault", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVault.SrcFilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_SnapVault)
        Me.relationFK_FlexVol_SnapVault1 = New Global.System.Data.DataRelation("FK_FlexVol_SnapVault1", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVault.DestVolumeIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FlexVol_SnapVault1)
        Me.relationFK_FlexVol_SnapVault = New Global.System.Data.DataRelation("FK_FlexVol_SnapVault", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVault.SrcVolumeIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FlexVol_SnapVault)
        Me.relationFK_Filer_OSSV = New Global.System.Data.DataRelation("FK_Filer_OSSV", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableOSSV.DestFilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_OSSV)
        Me.relationFK_FlexVol_OSSV = New Global.System.Data.DataRelation("FK_FlexVol_OSSV", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableOSSV.DestVolumeIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FlexVol_OSSV)
        Me.relationFK_Host_OSSV = New Global.System.Data.DataRelation("FK_Host_OSSV", New Global.System.Data.DataColumn() {Me.tableHost.HostIDColumn}, New Global.System.Data.DataColumn() {Me.tableOSSV.SrcHostIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Host_OSSV)
        Me.relationFK_Filer_SnapVaultSnapSchedule = New Global.System.Data.DataRelation("FK_Filer_SnapVaultSnapSchedule", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVaultSnapSchedule.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_SnapVaultSnapSchedule)
        Me.relationFK_FlexVol_SnapVaultSnapSchedule = New Global.System.Data.DataRelation("FK_FlexVol_SnapVaultSnapSchedule", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVaultSnapSchedule.VolumeIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FlexVol_SnapVaultSnapSchedule)
        Me.relationStorageSystem_ShelfStack = New Global.System.Data.DataRelation("StorageSystem_ShelfStack", New Global.System.Data.DataColumn() {Me.tableStorageSystem.ClusterIDColumn}, New Global.System.Data.DataColumn() {Me.tableShelfStack.ClusterIDColumn}, False)
        Me.Relations.Add(Me.relationStorageSystem_ShelfStack)
        Me.relationFK_FCSwitch_FilerFMCSwitch = New Global.System.Data.DataRelation("FK_FCSwitch_FilerFMCSwitch", New Global.System.Data.DataColumn() {Me.tableFCSwitch.SwitchIDColumn}, New Global.System.Data.DataColumn() {Me.tableFMCLusterSwitch.SwitchIDColumn}, False)
        Me.Relations.Add(Me.relationFK_FCSwitch_FilerFMCSwitch)
        Me.relationFK_StorageSystem_FilerFMCSwitch = New Global.System.Data.DataRelation("FK_StorageSystem_FilerFMCSwitch", New Global.System.Data.DataColumn() {Me.tableStorageSystem.ClusterIDColumn}, New Global.System.Data.DataColumn() {Me.tableFMCLusterSwitch.ClusterIDColumn}, False)
        Me.Relations.Add(Me.relationFK_StorageSystem_FilerFMCSwitch)
        Me.relationFK_Application_ApplicationStorage = New Global.System.Data.DataRelation("FK_Application_ApplicationStorage", New Global.System.Data.DataColumn() {Me.tableApplication.AppIDColumn}, New Global.System.Data.DataColumn() {Me.tableApplicationStorage.AppIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Application_ApplicationStorage)
        Me.relationFK_Filer_ApplicationStorage = New Global.System.Data.DataRelation("FK_Filer_ApplicationStorage", New Global.System.Data.DataColumn() {Me.tableFiler.FilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableApplicationStorage.FilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Filer_ApplicationStorage)
        Me.relationFK_RaidGroup_RaidGroupDisks = New Global.System.Data.DataRelation("FK_RaidGroup_RaidGroupDisks", New Global.System.Data.DataColumn() {Me.tableRaidGroup.RAIDGroupIDColumn}, New Global.System.Data.DataColumn() {Me.tableRaidGroupDisks.RAIDGroupIDColumn}, False)
        Me.Relations.Add(Me.relationFK_RaidGroup_RaidGroupDisks)
        Me.relationFK_LUN_iGroupMappedLUN = New Global.System.Data.DataRelation("FK_LUN_iGroupMappedLUN", New Global.System.Data.DataColumn() {Me.tableLUN.LUNIDColumn}, New Global.System.Data.DataColumn() {Me.tableIGroupMappedLUN.LUNIDColumn}, False)
        Me.Relations.Add(Me.relationFK_LUN_iGroupMappedLUN)
        Me.relationFK_iGroup_iGroupMappedLUN = New Global.System.Data.DataRelation("FK_iGroup_iGroupMappedLUN", New Global.System.Data.DataColumn() {Me.tableiGroup.iGroupIDColumn}, New Global.System.Data.DataColumn() {Me.tableIGroupMappedLUN.iGroupIDColumn}, False)
        Me.Relations.Add(Me.relationFK_iGroup_iGroupMappedLUN)
        Me.relationHBA_iGroupMember = New Global.System.Data.DataRelation("HBA_iGroupMember", New Global.System.Data.DataColumn() {Me.tableHBA.HBA_IDColumn}, New Global.System.Data.DataColumn() {Me.tableiGroupMember.HBA_IDColumn}, False)
        Me.Relations.Add(Me.relationHBA_iGroupMember)
        Me.relationFK_Qtree_SnapMirror = New Global.System.Data.DataRelation("FK_Qtree_SnapMirror", New Global.System.Data.DataColumn() {Me.tableQtree.QtreeIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapMirror.SrcQtreeIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Qtree_SnapMirror)
        Me.relationMultiStore_FlexVol = New Global.System.Data.DataRelation("MultiStore_FlexVol", New Global.System.Data.DataColumn() {Me.tableMultiStore.vFilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableFlexVol.vFilerIDColumn}, False)
        Me.Relations.Add(Me.relationMultiStore_FlexVol)
        Me.relationFlexVol_MultiStore = New Global.System.Data.DataRelation("FlexVol_MultiStore", New Global.System.Data.DataColumn() {Me.tableFlexVol.FlexVolIDColumn}, New Global.System.Data.DataColumn() {Me.tableMultiStore.RootStorageUnitIDColumn}, False)
        Me.Relations.Add(Me.relationFlexVol_MultiStore)
        Me.relationIPSpace_VIF = New Global.System.Data.DataRelation("IPSpace_VIF", New Global.System.Data.DataColumn() {Me.tableIPSpace.IPSpaceIDColumn}, New Global.System.Data.DataColumn() {Me.tableVIF.IPSpaceIDColumn}, False)
        Me.Relations.Add(Me.relationIPSpace_VIF)
        Me.relationQtree_NFSExport = New Global.System.Data.DataRelation("Qtree_NFSExport", New Global.System.Data.DataColumn() {Me.tableQtree.QtreeIDColumn}, New Global.System.Data.DataColumn() {Me.tableNFSExport.QtreeIDColumn}, False)
        Me.Relations.Add(Me.relationQtree_NFSExport)
        Me.relationQtree_CIFSShare = New Global.System.Data.DataRelation("Qtree_CIFSShare", New Global.System.Data.DataColumn() {Me.tableQtree.QtreeIDColumn}, New Global.System.Data.DataColumn() {Me.tableCIFSShare.QtreeIDColumn}, False)
        Me.Relations.Add(Me.relationQtree_CIFSShare)
        Me.relationFK_Qtree_LUN = New Global.System.Data.DataRelation("FK_Qtree_LUN", New Global.System.Data.DataColumn() {Me.tableQtree.QtreeIDColumn}, New Global.System.Data.DataColumn() {Me.tableLUN.QtreeIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Qtree_LUN)
        Me.relationFCSwitchModule_FCSwitchPort = New Global.System.Data.DataRelation("FCSwitchModule_FCSwitchPort", New Global.System.Data.DataColumn() {Me.tableFCSwitchModule.ModuleIDColumn}, New Global.System.Data.DataColumn() {Me.tableFCSwitchPort.ModuleIDColumn}, False)
        Me.Relations.Add(Me.relationFCSwitchModule_FCSwitchPort)
        Me.relationFK_ZoneSet_Zone = New Global.System.Data.DataRelation("FK_ZoneSet_Zone", New Global.System.Data.DataColumn() {Me.tableZoneSet.ZoneSetIDColumn}, New Global.System.Data.DataColumn() {Me.tableZone.ZoneSetIDColumn}, False)
        Me.Relations.Add(Me.relationFK_ZoneSet_Zone)
        Me.relationVIF_NetworkInterface = New Global.System.Data.DataRelation("VIF_NetworkInterface", New Global.System.Data.DataColumn() {Me.tableVIF.VIF_IDColumn}, New Global.System.Data.DataColumn() {Me.tableNetworkInterface.vifIDColumn}, False)
        Me.Relations.Add(Me.relationVIF_NetworkInterface)
        Me.relationStorageSystem_DiskShelf = New Global.System.Data.DataRelation("StorageSystem_DiskShelf", New Global.System.Data.DataColumn() {Me.tableStorageSystem.ClusterIDColumn}, New Global.System.Data.DataColumn() {Me.tableDiskShelf.ClusterIDColumn}, False)
        Me.Relations.Add(Me.relationStorageSystem_DiskShelf)
        Me.relationShelfStack_DiskShelf = New Global.System.Data.DataRelation("ShelfStack_DiskShelf", New Global.System.Data.DataColumn() {Me.tableShelfStack.StackIDColumn}, New Global.System.Data.DataColumn() {Me.tableDiskShelf.StackIDColumn}, False)
        Me.Relations.Add(Me.relationShelfStack_DiskShelf)
        Me.relationFK_Qtree_SnapVault = New Global.System.Data.DataRelation("FK_Qtree_SnapVault", New Global.System.Data.DataColumn() {Me.tableQtree.QtreeIDColumn}, New Global.System.Data.DataColumn() {Me.tableSnapVault.SrcQtreeIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Qtree_SnapVault)
        Me.relationiGroup_LUN = New Global.System.Data.DataRelation("iGroup_LUN", New Global.System.Data.DataColumn() {Me.tableiGroup.iGroupIDColumn}, New Global.System.Data.DataColumn() {Me.tableLUN.iGroupIDColumn}, False)
        Me.Relations.Add(Me.relationiGroup_LUN)
        Me.relationHost_LUN = New Global.System.Data.DataRelation("Host_LUN", New Global.System.Data.DataColumn() {Me.tableHost.HostIDColumn}, New Global.System.Data.DataColumn() {Me.tableLUN.SnapDriveHostIDColumn}, False)
        Me.Relations.Add(Me.relationHost_LUN)
        Me.relationFK_MultiStore_MultiStore = New Global.System.Data.DataRelation("FK_MultiStore_MultiStore", New Global.System.Data.DataColumn() {Me.tableMultiStore.vFilerIDColumn}, New Global.System.Data.DataColumn() {Me.tableMultiStore.SourceVFilerIDColumn}, False)
        Me.Relations.Add(Me.relationFK_MultiStore_MultiStore)
        Me.relationIPSpace_MultiStore = New Global.System.Data.DataRelation("IPSpace_MultiStore", New Global.System.Data.DataColumn() {Me.tableIPSpace.IPSpaceIDColumn}, New Global.System.Data.DataColumn() {Me.tableMultiStore.IPSpaceIDColumn}, False)
        Me.Relations.Add(Me.relationIPSpace_MultiStore)
    End Sub
    
End Class
