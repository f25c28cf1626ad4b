Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class StorageSystemRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FAS2000OnboardDiskType() As String
            Get
                If Me.IsFAS2000OnboardDiskTypeNull Then
                    Return "(Empty)"
                Else
                    Return CType(Me(Me.tableStorageSystem.FAS2000OnboardDiskTypeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableStorageSystem.FAS2000OnboardDiskTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FAS2000DiskCount() As String
            Get
                Try 
                    Return CType(Me(Me.tableStorageSystem.FAS2000DiskCountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FAS2000DiskCount' in table 'StorageSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStorageSystem.FAS2000DiskCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GaldaLorCabinet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStorageSystem.GaldaLorCabinetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GaldaLorCabinet' in table 'StorageSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStorageSystem.GaldaLorCabinetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FabricMetroCluster() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStorageSystem.FabricMetroClusterColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FabricMetroCluster' in table 'StorageSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStorageSystem.FabricMetroClusterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StrechMetroCluster() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStorageSystem.StrechMetroClusterColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StrechMetroCluster' in table 'StorageSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStorageSystem.StrechMetroClusterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClusterNameNull() As Boolean
            Return Me.IsNull(Me.tableStorageSystem.ClusterNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClusterNameNull()
            Me(Me.tableStorageSystem.ClusterNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClusteredNull() As Boolean
            Return Me.IsNull(Me.tableStorageSystem.ClusteredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClusteredNull()
            Me(Me.tableStorageSystem.ClusteredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrimaryFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableStorageSystem.PrimaryFilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrimaryFilerIDNull()
            Me(Me.tableStorageSystem.PrimaryFilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartnerFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableStorageSystem.PartnerFilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartnerFilerIDNull()
            Me(Me.tableStorageSystem.PartnerFilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsONTAPVersionNull() As Boolean
            Return Me.IsNull(Me.tableStorageSystem.ONTAPVersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetONTAPVersionNull()
            Me(Me.tableStorageSystem.ONTAPVersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModelNull() As Boolean
            Return Me.IsNull(Me.tableStorageSystem.ModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModelNull()
            Me(Me.tableStorageSystem.ModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsToolTipNull() As Boolean
            Return Me.IsNull(Me.tableStorageSystem.ToolTipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetToolTipNull()
            Me(Me.tableStorageSystem.ToolTipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFAS2000OnboardDiskTypeNull() As Boolean
            Return Me.IsNull(Me.tableStorageSystem.FAS2000OnboardDiskTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFAS2000OnboardDiskTypeNull()
            Me(Me.tableStorageSystem.FAS2000OnboardDiskTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFAS2000DiskCountNull() As Boolean
            Return Me.IsNull(Me.tableStorageSystem.FAS2000DiskCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFAS2000DiskCountNull()
            Me(Me.tableStorageSystem.FAS2000DiskCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGaldaLorCabinetNull() As Boolean
            Return Me.IsNull(Me.tableStorageSystem.GaldaLorCabinetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGaldaLorCabinetNull()
            Me(Me.tableStorageSystem.GaldaLorCabinetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFabricMetroClusterNull() As Boolean
            Return Me.IsNull(Me.tableStorageSystem.FabricMetroClusterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFabricMetroClusterNull()
            Me(Me.tableStorageSystem.FabricMetroClusterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStrechMetroClusterNull() As Boolean
            Return Me.IsNull(Me.tableStorageSystem.StrechMetroClusterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStrechMetroClusterNull()
            Me(Me.tableStorageSystem.StrechMetroClusterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetFMCLusterSwitchRows() As FMCLusterSwitchRow()
            If (Me.Table.ChildRelations("FK_StorageSystem_FilerFMCSwitch") Is Nothing) Then
                Return New FMCLusterSwitchRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_StorageSystem_FilerFMCSwitch")),FMCLusterSwitchRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetShelfStackRows() As ShelfStackRow()
            If (Me.Table.ChildRelations("StorageSystem_ShelfStack") Is Nothing) Then
                Return New ShelfStackRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("StorageSystem_ShelfStack")),ShelfStackRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetFilerRows() As FilerRow()
            If (Me.Table.ChildRelations("FK_StorageSystem_Filer") Is Nothing) Then
                Return New FilerRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_StorageSystem_Filer")),FilerRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetDiskShelfRows() As DiskShelfRow()
            If (Me.Table.ChildRelations("StorageSystem_DiskShelf") Is Nothing) Then
                Return New DiskShelfRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("StorageSystem_DiskShelf")),DiskShelfRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FilerRow
        Inherits Global.System.Data.DataRow
        
        Private tableFiler As FilerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFiler = CType(Me.Table,FilerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Return CType(Me(Me.tableFiler.FilerIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFiler.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClusterID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFiler.ClusterIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClusterID' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.ClusterIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hostname() As String
            Get
                Try 
                    Return CType(Me(Me.tableFiler.HostnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hostname' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.HostnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Return CType(Me(Me.tableFiler.ModelColumn),String)
            End Get
            Set
                Me(Me.tableFiler.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ONTAPVersion() As String
            Get
                Try 
                    Return CType(Me(Me.tableFiler.ONTAPVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ONTAPVersion' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.ONTAPVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClusterPartner() As String
            Get
                Try 
                    Return CType(Me(Me.tableFiler.ClusterPartnerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClusterPartner' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.ClusterPartnerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CFMode() As String
            Get
                Try 
                    Return CType(Me(Me.tableFiler.CFModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CFMode' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.CFModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Clustered() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFiler.ClusteredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Clustered' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.ClusteredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SoftwareDiskOwnership() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFiler.SoftwareDiskOwnershipColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SoftwareDiskOwnership' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.SoftwareDiskOwnershipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabinet() As String
            Get
                Try 
                    Return CType(Me(Me.tableFiler.CabinetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabinet' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.CabinetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CabinetSlot() As UShort
            Get
                Try 
                    Return CType(Me(Me.tableFiler.CabinetSlotColumn),UShort)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CabinetSlot' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.CabinetSlotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RackUnits() As UShort
            Get
                Try 
                    Return CType(Me(Me.tableFiler.RackUnitsColumn),UShort)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RackUnits' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.RackUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartnerCabinet() As String
            Get
                If Me.IsPartnerCabinetNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFiler.PartnerCabinetColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFiler.PartnerCabinetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartnerCabinetSlot() As UShort
            Get
                Try 
                    Return CType(Me(Me.tableFiler.PartnerCabinetSlotColumn),UShort)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnerCabinetSlot' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.PartnerCabinetSlotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExistingObject() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFiler.ExistingObjectColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExistingObject' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.ExistingObjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RLMInstalled() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFiler.RLMInstalledColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RLMInstalled' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.RLMInstalledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableFiler.SerialNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNumber' in table 'Filer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiler.SerialNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Notes() As String
            Get
                If Me.IsNotesNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableFiler.NotesColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFiler.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StorageSystemRow() As StorageSystemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_StorageSystem_Filer")),StorageSystemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_StorageSystem_Filer"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClusterIDNull() As Boolean
            Return Me.IsNull(Me.tableFiler.ClusterIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClusterIDNull()
            Me(Me.tableFiler.ClusterIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHostnameNull() As Boolean
            Return Me.IsNull(Me.tableFiler.HostnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHostnameNull()
            Me(Me.tableFiler.HostnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsONTAPVersionNull() As Boolean
            Return Me.IsNull(Me.tableFiler.ONTAPVersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetONTAPVersionNull()
            Me(Me.tableFiler.ONTAPVersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClusterPartnerNull() As Boolean
            Return Me.IsNull(Me.tableFiler.ClusterPartnerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClusterPartnerNull()
            Me(Me.tableFiler.ClusterPartnerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCFModeNull() As Boolean
            Return Me.IsNull(Me.tableFiler.CFModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCFModeNull()
            Me(Me.tableFiler.CFModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClusteredNull() As Boolean
            Return Me.IsNull(Me.tableFiler.ClusteredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClusteredNull()
            Me(Me.tableFiler.ClusteredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSoftwareDiskOwnershipNull() As Boolean
            Return Me.IsNull(Me.tableFiler.SoftwareDiskOwnershipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSoftwareDiskOwnershipNull()
            Me(Me.tableFiler.SoftwareDiskOwnershipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabinetNull() As Boolean
            Return Me.IsNull(Me.tableFiler.CabinetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabinetNull()
            Me(Me.tableFiler.CabinetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabinetSlotNull() As Boolean
            Return Me.IsNull(Me.tableFiler.CabinetSlotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabinetSlotNull()
            Me(Me.tableFiler.CabinetSlotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRackUnitsNull() As Boolean
            Return Me.IsNull(Me.tableFiler.RackUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRackUnitsNull()
            Me(Me.tableFiler.RackUnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartnerCabinetNull() As Boolean
            Return Me.IsNull(Me.tableFiler.PartnerCabinetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartnerCabinetNull()
            Me(Me.tableFiler.PartnerCabinetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartnerCabinetSlotNull() As Boolean
            Return Me.IsNull(Me.tableFiler.PartnerCabinetSlotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartnerCabinetSlotNull()
            Me(Me.tableFiler.PartnerCabinetSlotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExistingObjectNull() As Boolean
            Return Me.IsNull(Me.tableFiler.ExistingObjectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExistingObjectNull()
            Me(Me.tableFiler.ExistingObjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRLMInstalledNull() As Boolean
            Return Me.IsNull(Me.tableFiler.RLMInstalledColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRLMInstalledNull()
            Me(Me.tableFiler.RLMInstalledColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumberNull() As Boolean
            Return Me.IsNull(Me.tableFiler.SerialNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumberNull()
            Me(Me.tableFiler.SerialNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tableFiler.NotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNotesNull()
            Me(Me.tableFiler.NotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetApplicationStorageRows() As ApplicationStorageRow()
            If (Me.Table.ChildRelations("FK_Filer_ApplicationStorage") Is Nothing) Then
                Return New ApplicationStorageRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Filer_ApplicationStorage")),ApplicationStorageRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSnapVaultSnapScheduleRows() As SnapVaultSnapScheduleRow()
            If (Me.Table.ChildRelations("FK_Filer_SnapVaultSnapSchedule") Is Nothing) Then
                Return New SnapVaultSnapScheduleRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Filer_SnapVaultSnapSchedule")),SnapVaultSnapScheduleRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOSSVRows() As OSSVRow()
            If (Me.Table.ChildRelations("FK_Filer_OSSV") Is Nothing) Then
                Return New OSSVRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Filer_OSSV")),OSSVRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSnapVaultRowsByFK_Filer_SnapVault1() As SnapVaultRow()
            If (Me.Table.ChildRelations("FK_Filer_SnapVault1") Is Nothing) Then
                Return New SnapVaultRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Filer_SnapVault1")),SnapVaultRow())
            End If
        End Function
    End Class
    
End Class
