Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FCSwitchPort() As FCSwitchPortDataTable
        Get
            Return Me.tableFCSwitchPort
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ZoneSet() As ZoneSetDataTable
        Get
            Return Me.tableZoneSet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Zone() As ZoneDataTable
        Get
            Return Me.tableZone
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ZoneMember() As ZoneMemberDataTable
        Get
            Return Me.tableZoneMember
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property License() As LicenseDataTable
        Get
            Return Me.tableLicense
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RDS_Questionaire() As RDS_QuestionaireDataTable
        Get
            Return Me.tableRDS_Questionaire
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SnapVault() As SnapVaultDataTable
        Get
            Return Me.tableSnapVault
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OSSV() As OSSVDataTable
        Get
            Return Me.tableOSSV
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SnapVaultSnapSchedule() As SnapVaultSnapScheduleDataTable
        Get
            Return Me.tableSnapVaultSnapSchedule
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ShelfStack() As ShelfStackDataTable
        Get
            Return Me.tableShelfStack
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DiskShelf() As DiskShelfDataTable
        Get
            Return Me.tableDiskShelf
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FMCLusterSwitch() As FMCLusterSwitchDataTable
        Get
            Return Me.tableFMCLusterSwitch
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Application() As ApplicationDataTable
        Get
            Return Me.tableApplication
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ApplicationStorage() As ApplicationStorageDataTable
        Get
            Return Me.tableApplicationStorage
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VSeriesLUN() As VSeriesLUNDataTable
        Get
            Return Me.tableVSeriesLUN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RaidGroupDisks() As RaidGroupDisksDataTable
        Get
            Return Me.tableRaidGroupDisks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property IGroupMappedLUN() As IGroupMappedLUNDataTable
        Get
            Return Me.tableIGroupMappedLUN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As FilerDataSet = CType(MyBase.Clone,FilerDataSet)
        cln.InitVars
        cln.InitExpressions
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("StorageSystem")) Is Nothing) Then
                MyBase.Tables.Add(New StorageSystemDataTable(ds.Tables("StorageSystem")))
            End If
            If (Not (ds.Tables("Filer")) Is Nothing) Then
                MyBase.Tables.Add(New FilerDataTable(ds.Tables("Filer")))
            End If
            If (Not (ds.Tables("IPSpace")) Is Nothing) Then
                MyBase.Tables.Add(New IPSpaceDataTable(ds.Tables("IPSpace")))
            End If
            If (Not (ds.Tables("MultiStore")) Is Nothing) Then
                MyBase.Tables.Add(New MultiStoreDataTable(ds.Tables("MultiStore")))
            End If
            If (Not (ds.Tables("Aggregate")) Is Nothing) Then
                MyBase.Tables.Add(New AggregateDataTable(ds.Tables("Aggregate")))
            End If
            If (Not (ds.Tables("FlexVol")) Is Nothing) Then
                MyBase.Tables.Add(New FlexVolDataTable(ds.Tables("FlexVol")))
            End If
            If (Not (ds.Tables("iGroup")) Is Nothing) Then
                MyBase.Tables.Add(New iGroupDataTable(ds.Tables("iGroup")))
            End If
            If (Not (ds.Tables("FilerPort")) Is Nothing) Then
                MyBase.Tables.Add(New FilerPortDataTable(ds.Tables("FilerPort")))
            End If
            If (Not (ds.Tables("DiskAllocation")) Is Nothing) Then
                MyBase.Tables.Add(New DiskAllocationDataTable(ds.Tables("DiskAllocation")))
            End If
            If (Not (ds.Tables("TradVol")) Is Nothing) Then
                MyBase.Tables.Add(New TradVolDataTable(ds.Tables("TradVol")))
            End If
            If (Not (ds.Tables("Qtree")) Is Nothing) Then
                MyBase.Tables.Add(New QtreeDataTable(ds.Tables("Qtree")))
            End If
            If (Not (ds.Tables("VIF")) Is Nothing) Then
                MyBase.Tables.Add(New VIFDataTable(ds.Tables("VIF")))
            End If
            If (Not (ds.Tables("NetworkInterface")) Is Nothing) Then
                MyBase.Tables.Add(New NetworkInterfaceDataTable(ds.Tables("NetworkInterface")))
            End If
            If (Not (ds.Tables("CIFSShare")) Is Nothing) Then
                MyBase.Tables.Add(New CIFSShareDataTable(ds.Tables("CIFSShare")))
            End If
            If (Not (ds.Tables("NFSExport")) Is Nothing) Then
                MyBase.Tables.Add(New NFSExportDataTable(ds.Tables("NFSExport")))
            End If
            If (Not (ds.Tables("SnapMirror")) Is Nothing) Then
                MyBase.Tables.Add(New SnapMirrorDataTable(ds.Tables("SnapMirror")))
            End If
            If (Not (ds.Tables("DiskLoop")) Is Nothing) Then
                MyBase.Tables.Add(New DiskLoopDataTable(ds.Tables("DiskLoop")))
            End If
            If (Not (ds.Tables("Volume")) Is Nothing) Then
                MyBase.Tables.Add(New VolumeDataTable(ds.Tables("Volume")))
            End If
            If (Not (ds.Tables("ShelfModule")) Is Nothing) Then
                MyBase.Tables.Add(New ShelfModuleDataTable(ds.Tables("ShelfModule")))
            End If
            If (Not (ds.Tables("LUN")) Is Nothing) Then
                MyBase.Tables.Add(New LUNDataTable(ds.Tables("LUN")))
            End If
            If (Not (ds.Tables("Host")) Is Nothing) Then
                MyBase.Tables.Add(New HostDataTable(ds.Tables("Host")))
            End If
            If (Not (ds.Tables("HBA")) Is Nothing) Then
                MyBase.Tables.Add(New HBADataTable(ds.Tables("HBA")))
            End If
            If (Not (ds.Tables("PCICards")) Is Nothing) Then
                MyBase.Tables.Add(New PCICardsDataTable(ds.Tables("PCICards")))
            End If
            If (Not (ds.Tables("RaidGroup")) Is Nothing) Then
                MyBase.Tables.Add(New RaidGroupDataTable(ds.Tables("RaidGroup")))
            End If
            If (Not (ds.Tables("Project")) Is Nothing) Then
                MyBase.Tables.Add(New ProjectDataTable(ds.Tables("Project")))
            End If
            If (Not (ds.Tables("ACL")) Is Nothing) Then
                MyBase.Tables.Add(New ACLDataTable(ds.Tables("ACL")))
            End If
            If (Not (ds.Tables("Options")) Is Nothing) Then
                MyBase.Tables.Add(New OptionsDataTable(ds.Tables("Options")))
            End If
            If (Not (ds.Tables("iGroupMember")) Is Nothing) Then
                MyBase.Tables.Add(New iGroupMemberDataTable(ds.Tables("iGroupMember")))
            End If
            If (Not (ds.Tables("FCSwitch")) Is Nothing) Then
                MyBase.Tables.Add(New FCSwitchDataTable(ds.Tables("FCSwitch")))
            End If
            If (Not (ds.Tables("FCSwitchModule")) Is Nothing) Then
                MyBase.Tables.Add(New FCSwitchModuleDataTable(ds.Tables("FCSwitchModule")))
            End If
            If (Not (ds.Tables("FCSwitchPort")) Is Nothing) Then
                MyBase.Tables.Add(New FCSwitchPortDataTable(ds.Tables("FCSwitchPort")))
            End If
            If (Not (ds.Tables("ZoneSet")) Is Nothing) Then
                MyBase.Tables.Add(New ZoneSetDataTable(ds.Tables("ZoneSet")))
            End If
            If (Not (ds.Tables("Zone")) Is Nothing) Then
                MyBase.Tables.Add(New ZoneDataTable(ds.Tables("Zone")))
            End If
            If (Not (ds.Tables("ZoneMember")) Is Nothing) Then
                MyBase.Tables.Add(New ZoneMemberDataTable(ds.Tables("ZoneMember")))
            End If
            If (Not (ds.Tables("License")) Is Nothing) Then
                MyBase.Tables.Add(New LicenseDataTable(ds.Tables("License")))
            End If
            If (Not (ds.Tables("RDS_Questionaire")) Is Nothing) Then
                MyBase.Tables.Add(New RDS_QuestionaireDataTable(ds.Tables("RDS_Questionaire")))
            End If
            If (Not (ds.Tables("SnapVault")) Is Nothing) Then
                MyBase.Tables.Add(New SnapVaultDataTable(ds.Tables("SnapVault")))
            End If
            If (Not (ds.Tables("OSSV")) Is Nothing) Then
                MyBase.Tables.Add(New OSSVDataTable(ds.Tables("OSSV")))
            End If
            If (Not (ds.Tables("SnapVaultSnapSchedule")) Is Nothing) Then
                MyBase.Tables.Add(New SnapVaultSnapScheduleDataTable(ds.Tables("SnapVaultSnapSchedule")))
            End If
            If (Not (ds.Tables("ShelfStack")) Is Nothing) Then
                MyBase.Tables.Add(New ShelfStackDataTable(ds.Tables("ShelfStack")))
            End If
            If (Not (ds.Tables("DiskShelf")) Is Nothing) Then
                MyBase.Tables.Add(New DiskShelfDataTable(ds.Tables("DiskShelf")))
            End If
            If (Not (ds.Tables("FMClusterSwitch")) Is Nothing) Then
                MyBase.Tables.Add(New FMCLusterSwitchDataTable(ds.Tables("FMClusterSwitch")))
            End If
            If (Not (ds.Tables("Application")) Is Nothing) Then
                MyBase.Tables.Add(New ApplicationDataTable(ds.Tables("Application")))
            End If
            If (Not (ds.Tables("ApplicationStorage")) Is Nothing) Then
                MyBase.Tables.Add(New ApplicationStorageDataTable(ds.Tables("ApplicationStorage")))
            End If
            If (Not (ds.Tables("VSeriesLUN")) Is Nothing) Then
                MyBase.Tables.Add(New VSeriesLUNDataTable(ds.Tables("VSeriesLUN")))
            End If
            If (Not (ds.Tables("RaidGroupDisks")) Is Nothing) Then
                MyBase.Tables.Add(New RaidGroupDisksDataTable(ds.Tables("RaidGroupDisks")))
            End If
            If (Not (ds.Tables("iGroupMappedLUN")) Is Nothing) Then
                MyBase.Tables.Add(New IGroupMappedLUNDataTable(ds.Tables("iGroupMappedLUN")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
