Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DiskShelfRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabinet() As UShort
            Get
                Try 
                    Return CType(Me(Me.tableDiskShelf.CabinetColumn),UShort)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cabinet' in table 'DiskShelf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskShelf.CabinetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CabinetSlot() As UShort
            Get
                Try 
                    Return CType(Me(Me.tableDiskShelf.CabinetSlotColumn),UShort)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CabinetSlot' in table 'DiskShelf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskShelf.CabinetSlotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShelfID() As UShort
            Get
                Try 
                    Return CType(Me(Me.tableDiskShelf.ShelfIDColumn),UShort)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShelfID' in table 'DiskShelf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskShelf.ShelfIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disks() As UShort
            Get
                Try 
                    Return CType(Me(Me.tableDiskShelf.DisksColumn),UShort)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Disks' in table 'DiskShelf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskShelf.DisksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiskType() As String
            Get
                Try 
                    Return CType(Me(Me.tableDiskShelf.DiskTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiskType' in table 'DiskShelf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskShelf.DiskTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutAPort() As String
            Get
                Try 
                    Return CType(Me(Me.tableDiskShelf.OutAPortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutAPort' in table 'DiskShelf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskShelf.OutAPortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutBPort() As String
            Get
                Try 
                    Return CType(Me(Me.tableDiskShelf.OutBPortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutBPort' in table 'DiskShelf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskShelf.OutBPortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShelfModuleType() As String
            Get
                Try 
                    Return CType(Me(Me.tableDiskShelf.ShelfModuleTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShelfModuleType' in table 'DiskShelf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskShelf.ShelfModuleTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Existing() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDiskShelf.ExistingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Existing' in table 'DiskShelf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskShelf.ExistingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StackID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDiskShelf.StackIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StackID' in table 'DiskShelf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskShelf.StackIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClusterID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDiskShelf.ClusterIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClusterID' in table 'DiskShelf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskShelf.ClusterIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StorageSystemRow() As StorageSystemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("StorageSystem_DiskShelf")),StorageSystemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("StorageSystem_DiskShelf"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShelfStackRow() As ShelfStackRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ShelfStack_DiskShelf")),ShelfStackRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ShelfStack_DiskShelf"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShelfModelNull() As Boolean
            Return Me.IsNull(Me.tableDiskShelf.ShelfModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShelfModelNull()
            Me(Me.tableDiskShelf.ShelfModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabinetNull() As Boolean
            Return Me.IsNull(Me.tableDiskShelf.CabinetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabinetNull()
            Me(Me.tableDiskShelf.CabinetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabinetSlotNull() As Boolean
            Return Me.IsNull(Me.tableDiskShelf.CabinetSlotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabinetSlotNull()
            Me(Me.tableDiskShelf.CabinetSlotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShelfIDNull() As Boolean
            Return Me.IsNull(Me.tableDiskShelf.ShelfIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShelfIDNull()
            Me(Me.tableDiskShelf.ShelfIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisksNull() As Boolean
            Return Me.IsNull(Me.tableDiskShelf.DisksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisksNull()
            Me(Me.tableDiskShelf.DisksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiskTypeNull() As Boolean
            Return Me.IsNull(Me.tableDiskShelf.DiskTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiskTypeNull()
            Me(Me.tableDiskShelf.DiskTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutAPortNull() As Boolean
            Return Me.IsNull(Me.tableDiskShelf.OutAPortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutAPortNull()
            Me(Me.tableDiskShelf.OutAPortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutBPortNull() As Boolean
            Return Me.IsNull(Me.tableDiskShelf.OutBPortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutBPortNull()
            Me(Me.tableDiskShelf.OutBPortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShelfModuleTypeNull() As Boolean
            Return Me.IsNull(Me.tableDiskShelf.ShelfModuleTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShelfModuleTypeNull()
            Me(Me.tableDiskShelf.ShelfModuleTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExistingNull() As Boolean
            Return Me.IsNull(Me.tableDiskShelf.ExistingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExistingNull()
            Me(Me.tableDiskShelf.ExistingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStackIDNull() As Boolean
            Return Me.IsNull(Me.tableDiskShelf.StackIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStackIDNull()
            Me(Me.tableDiskShelf.StackIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClusterIDNull() As Boolean
            Return Me.IsNull(Me.tableDiskShelf.ClusterIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClusterIDNull()
            Me(Me.tableDiskShelf.ClusterIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetShelfModuleRows() As ShelfModuleRow()
            If (Me.Table.ChildRelations("FK_DiskShelf_ShelfModule") Is Nothing) Then
                Return New ShelfModuleRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_DiskShelf_ShelfModule")),ShelfModuleRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FMCLusterSwitchRow
        Inherits Global.System.Data.DataRow
        
        Private tableFMCLusterSwitch As FMCLusterSwitchDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFMCLusterSwitch = CType(Me.Table,FMCLusterSwitchDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClusterID() As Integer
            Get
                Return CType(Me(Me.tableFMCLusterSwitch.ClusterIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFMCLusterSwitch.ClusterIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SwitchID() As Integer
            Get
                Return CType(Me(Me.tableFMCLusterSwitch.SwitchIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFMCLusterSwitch.SwitchIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SwitchNumber() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFMCLusterSwitch.SwitchNumberColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SwitchNumber' in table 'FMClusterSwitch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFMCLusterSwitch.SwitchNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationAB() As String
            Get
                If Me.IsLocationABNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFMCLusterSwitch.LocationABColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFMCLusterSwitch.LocationABColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FCSwitchRow() As FCSwitchRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FCSwitch_FilerFMCSwitch")),FCSwitchRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FCSwitch_FilerFMCSwitch"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StorageSystemRow() As StorageSystemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_StorageSystem_FilerFMCSwitch")),StorageSystemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_StorageSystem_FilerFMCSwitch"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSwitchNumberNull() As Boolean
            Return Me.IsNull(Me.tableFMCLusterSwitch.SwitchNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSwitchNumberNull()
            Me(Me.tableFMCLusterSwitch.SwitchNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationABNull() As Boolean
            Return Me.IsNull(Me.tableFMCLusterSwitch.LocationABColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationABNull()
            Me(Me.tableFMCLusterSwitch.LocationABColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ApplicationRow
        Inherits Global.System.Data.DataRow
        
        Private tableApplication As ApplicationDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableApplication = CType(Me.Table,ApplicationDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AppID() As Integer
            Get
                Return CType(Me(Me.tableApplication.AppIDColumn),Integer)
            End Get
            Set
                Me(Me.tableApplication.AppIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AppName() As String
            Get
                Try 
                    Return CType(Me(Me.tableApplication.AppNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AppName' in table 'Application' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApplication.AppNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Protocol() As String
            Get
                If Me.IsProtocolNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableApplication.ProtocolColumn),String)
                End If
            End Get
            Set
                Me(Me.tableApplication.ProtocolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StorageReqSize() As Long
            Get
                Try 
                    Return CType(Me(Me.tableApplication.StorageReqSizeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StorageReqSize' in table 'Application' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApplication.StorageReqSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Unit() As String
            Get
                Try 
                    Return CType(Me(Me.tableApplication.UnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit' in table 'Application' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApplication.UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumOfSnapshot() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableApplication.NumOfSnapshotColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumOfSnapshot' in table 'Application' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApplication.NumOfSnapshotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EstChangeRate() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableApplication.EstChangeRateColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstChangeRate' in table 'Application' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApplication.EstChangeRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAppNameNull() As Boolean
            Return Me.IsNull(Me.tableApplication.AppNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAppNameNull()
            Me(Me.tableApplication.AppNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProtocolNull() As Boolean
            Return Me.IsNull(Me.tableApplication.ProtocolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProtocolNull()
            Me(Me.tableApplication.ProtocolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStorageReqSizeNull() As Boolean
            Return Me.IsNull(Me.tableApplication.StorageReqSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStorageReqSizeNull()
            Me(Me.tableApplication.StorageReqSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableApplication.UnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitNull()
            Me(Me.tableApplication.UnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumOfSnapshotNull() As Boolean
            Return Me.IsNull(Me.tableApplication.NumOfSnapshotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumOfSnapshotNull()
            Me(Me.tableApplication.NumOfSnapshotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEstChangeRateNull() As Boolean
            Return Me.IsNull(Me.tableApplication.EstChangeRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEstChangeRateNull()
            Me(Me.tableApplication.EstChangeRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetApplicationStorageRows() As ApplicationStorageRow()
            If (Me.Table.ChildRelations("FK_Application_ApplicationStorage") Is Nothing) Then
                Return New ApplicationStorageRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Application_ApplicationStorage")),ApplicationStorageRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ApplicationStorageRow
        Inherits Global.System.Data.DataRow
        
        Private tableApplicationStorage As ApplicationStorageDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableApplicationStorage = CType(Me.Table,ApplicationStorageDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AppID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableApplicationStorage.AppIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AppID' in table 'ApplicationStorage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApplicationStorage.AppIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableApplicationStorage.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'ApplicationStorage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApplicationStorage.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContainerType() As String
            Get
                Try 
                    Return CType(Me(Me.tableApplicationStorage.ContainerTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContainerType' in table 'ApplicationStorage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApplicationStorage.ContainerTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContainerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableApplicationStorage.ContainerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContainerID' in table 'ApplicationStorage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApplicationStorage.ContainerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ApplicationRow() As ApplicationRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Application_ApplicationStorage")),ApplicationRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Application_ApplicationStorage"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_ApplicationStorage")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_ApplicationStorage"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAppIDNull() As Boolean
            Return Me.IsNull(Me.tableApplicationStorage.AppIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAppIDNull()
            Me(Me.tableApplicationStorage.AppIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableApplicationStorage.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableApplicationStorage.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContainerTypeNull() As Boolean
            Return Me.IsNull(Me.tableApplicationStorage.ContainerTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContainerTypeNull()
            Me(Me.tableApplicationStorage.ContainerTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContainerIDNull() As Boolean
            Return Me.IsNull(Me.tableApplicationStorage.ContainerIDColumn)
        End Function
        
    End Class
    
End Class
