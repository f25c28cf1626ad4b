Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeStorageSystem() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFiler() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeIPSpace() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMultiStore() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAggregate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFlexVol() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeiGroup() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFilerPort() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDiskAllocation() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTradVol() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQtree() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVIF() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeNetworkInterface() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCIFSShare() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeNFSExport() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSnapMirror() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDiskLoop() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVolume() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeShelfModule() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLUN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeHost() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeHBA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePCICards() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRaidGroup() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProject() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeACL() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeOptions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeiGroupMember() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFCSwitch() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFCSwitchModule() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFCSwitchPort() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeZoneSet() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeZone() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeZoneMember() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLicense() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRDS_Questionaire() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSnapVault() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeOSSV() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSnapVaultSnapSchedule() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeShelfStack() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDiskShelf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFMCLusterSwitch() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeApplication() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeApplicationStorage() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVSeriesLUN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRaidGroupDisks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeIGroupMappedLUN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As FilerDataSet = New FilerDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitExpressions()
        Me.IPSpace.expControllerColumn.Expression = "Parent(FK_Filer_IPSpace).Hostname"
        Me.Aggregate.expControllerColumn.Expression = "Parent(FK_Filer_Aggregate).Hostname"
        Me.FlexVol.expControllerColumn.Expression = "Parent(FK_Filer_Flexvol).Hostname"
        Me.FlexVol.expAggregateColumn.Expression = "Parent(FK_Aggregate_Flexvol).name"
        Me.FlexVol.expSizeColumn.Expression = "Size + ' ' + Unit"
        Me.FlexVol.expUsableSizeColumn.Expression = "Size * (1-SnapReserve) + ' ' + Unit"
        Me.FlexVol.expSnapReserveColumn.Expression = "SnapReserve*100"
        Me.iGroup.expControllerColumn.Expression = "Parent(FK_Filer_iGroup).Hostname"
        Me.FilerPort.expControllerColumn.Expression = "Parent(FK_Filer_FilerPort).Hostname"
        Me.DiskAllocation.SparesColumn.Expression = "DisksAssigned - DisksAllocated"
        Me.DiskAllocation.expControllerColumn.Expression = "Parent(FK_Filer_DiskAllocation).Hostname"
        Me.Qtree.expPathColumn.Expression = "'/vol/' + Parent(FK_Flexvol_Qtree).Name + '/' + Name"
        Me.Qtree.expControllerColumn.Expression = "Parent(FK_Filer_Qtree).Hostname"
        Me.Qtree.expVolumeColumn.Expression = "Parent(FK_Flexvol_Qtree).Name"
        Me.VIF.expControllerColumn.Expression = "Parent(FK_Filer_VIF).Hostname"
        Me.NetworkInterface.expControllerColumn.Expression = "Parent(FK_Filer_NetworkInterface).Hostname"
        Me.NetworkInterface.expIPSpaceColumn.Expression = "Parent(FK_IPSpace_NetworkInterface).Name"
        Me.NetworkInterface.expVIFMemberColumn.Expression = "Parent(VIF_NetworkInterface).Name"
        Me.CIFSShare.expControllerColumn.Expression = "Parent(FK_Filer_CIFSShare).Hostname"
        Me.CIFSShare.expVolumeColumn.Expression = "Parent(FK_Flexvol_CIFSShare).Name"
        Me.CIFSShare.expQtreeColumn.Expression = "Parent(Qtree_CIFSShare).Name"
        Me.CIFSShare.expFullPathColumn.Expression = "'/vol/' + expVolume + iif(QtreeID<0, '', '/' + expQtree ) + iif(Path <> '', '/' + Path, '')"
        Me.CIFSShare.expUNCPathColumn.Expression = "'\\' + expController + '\' + Name"
        Me.NFSExport.HostnameColumn.Expression = "Parent(FK_Filer_NFSExport).Hostname"
        Me.NFSExport.expVolumeColumn.Expression = "Parent(Flexvol_NFSExport).Name"
        Me.NFSExport.expQtreeColumn.Expression = "Parent(Qtree_NFSExport).Name"
        Me.NFSExport.expFullPathColumn.Expression = "'/vol/' + expVolume + iif(qtreeID = -1, '', '/' + expQtree ) + iif(Path <> '', '/' + Path, '')"
        Me.SnapMirror.expSrcPathColumn.Expression = "Parent(FK_Filer_SnapMirror).Hostname + ':' + iif(srcqtreeid=-1,Parent(FK_Flexvol_SnapMirror).Name ,'/vol/' + Parent(FK_Flexvol_SnapMirror).Name + '/'+iif(srcqtreeid=-2,'-',Parent(FK_Qtree_SnapMirror).Name ))"
        Me.SnapMirror.expDestPathColumn.Expression = "Parent(FK_Filer_SnapMirror1).Hostname + ':' + iif(destqtree='',Parent(FK_Flexvol_SnapMirror1).Name ,'/vol/' + Parent(FK_Flexvol_SnapMirror1).Name + '/'+DestQtree )"
        Me.SnapMirror.expScheduleColumn.Expression = "iif(Sync=False,SchedMinutes + ' ' + SchedHours + ' ' + SchedDOM + ' ' + SchedDOW,'sync')"
        Me.LUN.CalculatedSizeColumn.Expression = "EffectiveSize * iif(Unit ='GB',1024*1024,iif(unit='MB',1024,1))"
        Me.LUN.expControllerColumn.Expression = "Parent(FK_Filer_LUN).hostname"
        Me.LUN.expFullPathColumn.Expression = "'/vol/' + Parent(FK_Flexvol_LUN).Name + iif(QtreeID < 0, '','/' + Parent(FK_Qtree_LUN).Name) + '/' + Name"
        Me.LUN.expSizeMBColumn.Expression = "iif(Unit = 'GB',Size * 1024,iif(Unit='KB',Size / 1024,iif(Unit = 'TB',Size * 1024 * 1024,Size)))"
        Me.LUN.expSizeColumn.Expression = "Size + ' ' + Unit"
        Me.LUN.expFlexVolColumn.Expression = "Parent(FK_FlexVol_LUN).Name"
        Me.LUN.expQTreeColumn.Expression = "Parent(FK_Qtree_LUN).Name"
        Me.HBA.AliasColumn.Expression = "'SRV_' + Hostname + '_' + HBADescription"
        Me.HBA.HostnameColumn.Expression = "Parent(FK_Host_HBA).Hostname"
        Me.ACL.expCIFSShareColumn.Expression = "Parent(FK_CIFSShare_ACL).name"
        Me.iGroupMember.HBADescriptionColumn.Expression = "Parent(HBA_iGroupMember).HBADescription"
        Me.iGroupMember.expNodeDescriptionColumn.Expression = "Parent(HBA_Igroupmember).hostname + ':' + Parent(HBA_Igroupmember).hbadescription"
        Me.iGroupMember.expIGroupColumn.Expression = "Parent(FK_iGroup_iGroupMember).Name"
        Me.FCSwitch.expPortCountColumn.Expression = "count(child(FK_FCSwitch_FCSwitchPort).Name)"
        Me.Zone.expSwitchColumn.Expression = "Parent(FK_FCSwitch_Zone).Name"
        Me.SnapVault.expSrcPathColumn.Expression = "Parent(FK_Filer_SnapVault).Hostname + ':' + iif(srcqtreeid=-1,'/vol/' +Parent(FK_Flexvol_SnapVault).Name+'/-' ,'/vol/' + Parent(FK_Flexvol_SnapVault).Name + '/'+Parent(FK_Qtree_SnapVault).Name )"
        Me.SnapVault.expDestPathColumn.Expression = "Parent(FK_Filer_SnapVault1).Hostname + ':' + iif(destqtree='',Parent(FK_Flexvol_SnapVault1).Name ,'/vol/' + Parent(FK_Flexvol_SnapVault1).Name + '/'+DestQtree )"
        Me.OSSV.expSrcPathColumn.Expression = "Parent(FK_Host_OSSV).Hostname + ':' + SrcPath"
        Me.OSSV.expDestPathColumn.Expression = "Parent(FK_Filer_OSSV).Hostname + ':/vol/' + Parent(FK_Flexvol_OSSV).Name + '/' + DestQtree"
        Me.SnapVaultSnapSchedule.expControllerColumn.Expression = "Parent(FK_Filer_SnapVaultSnapSchedule).Hostname"
        Me.SnapVaultSnapSchedule.expVolumeColumn.Expression = "Parent(FK_Flexvol_SnapVaultSnapSchedule).Name"
        Me.SnapVaultSnapSchedule.expScheduleColumn.Expression = "SnapCount + '@' + SnapSchedule"
    End Sub
    
    <Global.System.SerializableAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class StorageSystemDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnClusterID As Global.System.Data.DataColumn
        
        Private columnClusterName As Global.System.Data.DataColumn
        
        Private columnClustered As Global.System.Data.DataColumn
        
        Private columnPrimaryFilerID As Global.System.Data.DataColumn
        
        Private columnPartnerFilerID As Global.System.Data.DataColumn
        
        Private columnONTAPVersion As Global.System.Data.DataColumn
        
        Private columnModel As Global.System.Data.DataColumn
        
        Private columnToolTip As Global.System.Data.DataColumn
        
        Private columnFAS2000OnboardDiskType As Global.System.Data.DataColumn
        
        Private columnFAS2000DiskCount As Global.System.Data.DataColumn
        
        Private columnGaldaLorCabinet As Global.System.Data.DataColumn
        
        Private columnFabricMetroCluster As Global.System.Data.DataColumn
        
        Private columnStrechMetroCluster As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "StorageSystem"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClusterIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClusterID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClusterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClusterName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClusteredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClustered
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrimaryFilerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimaryFilerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartnerFilerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnerFilerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ONTAPVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnONTAPVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ToolTipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToolTip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FAS2000OnboardDiskTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFAS2000OnboardDiskType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FAS2000DiskCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFAS2000DiskCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GaldaLorCabinetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGaldaLorCabinet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FabricMetroClusterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFabricMetroCluster
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StrechMetroClusterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStrechMetroCluster
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As StorageSystemRow
            Get
                Return CType(Me.Rows(index),StorageSystemRow)
            End Get
        End Property
        
        Public Event StorageSystemRowChanging As StorageSystemRowChangeEventHandler
        
        Public Event StorageSystemRowChanged As StorageSystemRowChangeEventHandler
        
        Public Event StorageSystemRowDeleting As StorageSystemRowChangeEventHandler
        
        Public Event StorageSystemRowDeleted As StorageSystemRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddStorageSystemRow(ByVal row As StorageSystemRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddStorageSystemRow( _
                    ByVal ClusterName As String,  _
                    ByVal Clustered As Boolean,  _
                    ByVal PrimaryFilerID As Integer,  _
                    ByVal PartnerFilerID As Integer,  _
                    ByVal ONTAPVersion As String,  _
                    ByVal Model As String,  _
                    ByVal ToolTip As String,  _
                    ByVal FAS2000OnboardDiskType As String,  _
                    ByVal FAS2000DiskCount As String,  _
                    ByVal GaldaLorCabinet As Boolean,  _
                    ByVal FabricMetroCluster As Boolean,  _
                    ByVal StrechMetroCluster As Boolean) As StorageSystemRow
            Dim rowStorageSystemRow As StorageSystemRow = CType(Me.NewRow,StorageSystemRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ClusterName, Clustered, PrimaryFilerID, PartnerFilerID, ONTAPVersion, Model, ToolTip, FAS2000OnboardDiskType, FAS2000DiskCount, GaldaLorCabinet, FabricMetroCluster, StrechMetroCluster}
            rowStorageSystemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowStorageSystemRow)
            Return rowStorageSystemRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByClusterID(ByVal ClusterID As Integer) As StorageSystemRow
            Return CType(Me.Rows.Find(New Object() {ClusterID}),StorageSystemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As StorageSystemDataTable = CType(MyBase.Clone,StorageSystemDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New StorageSystemDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnClusterID = MyBase.Columns("ClusterID")
            Me.columnClusterName = MyBase.Columns("ClusterName")
            Me.columnClustered = MyBase.Columns("Clustered")
            Me.columnPrimaryFilerID = MyBase.Columns("PrimaryFilerID")
            Me.columnPartnerFilerID = MyBase.Columns("PartnerFilerID")
            Me.columnONTAPVersion = MyBase.Columns("ONTAPVersion")
            Me.columnModel = MyBase.Columns("Model")
            Me.columnToolTip = MyBase.Columns("ToolTip")
            Me.columnFAS2000OnboardDiskType = MyBase.Columns("FAS2000OnboardDiskType")
            Me.columnFAS2000DiskCount = MyBase.Columns("FAS2000DiskCount")
            Me.columnGaldaLorCabinet = MyBase.Columns("GaldaLorCabinet")
            Me.columnFabricMetroCluster = MyBase.Columns("FabricMetroCluster")
            Me.columnStrechMetroCluster = MyBase.Columns("StrechMetroCluster")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnClusterID = New Global.System.Data.DataColumn("ClusterID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClusterID)
            Me.columnClusterName = New Global.System.Data.DataColumn("ClusterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClusterName)
            Me.columnClustered = New Global.System.Data.DataColumn("Clustered", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClustered)
            Me.columnPrimaryFilerID = New Global.System.Data.DataColumn("PrimaryFilerID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryFilerID)
            Me.columnPartnerFilerID = New Global.System.Data.DataColumn("PartnerFilerID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnerFilerID)
            Me.columnONTAPVersion = New Global.System.Data.DataColumn("ONTAPVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnONTAPVersion)
            Me.columnModel = New Global.System.Data.DataColumn("Model", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModel)
            Me.columnToolTip = New Global.System.Data.DataColumn("ToolTip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToolTip)
            Me.columnFAS2000OnboardDiskType = New Global.System.Data.DataColumn("FAS2000OnboardDiskType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFAS2000OnboardDiskType)
            Me.columnFAS2000DiskCount = New Global.System.Data.DataColumn("FAS2000DiskCount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFAS2000DiskCount)
            Me.columnGaldaLorCabinet = New Global.System.Data.DataColumn("GaldaLorCabinet", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGaldaLorCabinet)
            Me.columnFabricMetroCluster = New Global.System.Data.DataColumn("FabricMetroCluster", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFabricMetroCluster)
            Me.columnStrechMetroCluster = New Global.System.Data.DataColumn("StrechMetroCluster", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStrechMetroCluster)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint2", New Global.System.Data.DataColumn() {Me.columnClusterID}, true))
            Me.columnClusterID.AutoIncrement = true
            Me.columnClusterID.AllowDBNull = false
            Me.columnClusterID.Unique = true
            Me.columnFAS2000OnboardDiskType.DefaultValue = CType("",String)
            Me.columnGaldaLorCabinet.DefaultValue = CType(true,Boolean)
            Me.columnFabricMetroCluster.DefaultValue = CType(false,Boolean)
            Me.columnStrechMetroCluster.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewStorageSystemRow() As StorageSystemRow
            Return CType(Me.NewRow,StorageSystemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New StorageSystemRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(StorageSystemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.StorageSystemRowChangedEvent) Is Nothing) Then
                RaiseEvent StorageSystemRowChanged(Me, New StorageSystemRowChangeEvent(CType(e.Row,StorageSystemRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.StorageSystemRowChangingEvent) Is Nothing) Then
                RaiseEvent StorageSystemRowChanging(Me, New StorageSystemRowChangeEvent(CType(e.Row,StorageSystemRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
