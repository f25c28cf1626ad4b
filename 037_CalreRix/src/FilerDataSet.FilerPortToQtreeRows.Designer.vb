Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FilerPortRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Used() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFilerPort.UsedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Used' in table 'FilerPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilerPort.UsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Slot() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFilerPort.SlotColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Slot' in table 'FilerPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilerPort.SlotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expController() As String
            Get
                Try 
                    Return CType(Me(Me.tableFilerPort.expControllerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expController' in table 'FilerPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilerPort.expControllerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_FilerPort")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_FilerPort"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableFilerPort.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableFilerPort.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPortNameNull() As Boolean
            Return Me.IsNull(Me.tableFilerPort.PortNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPortNameNull()
            Me(Me.tableFilerPort.PortNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPortTypeNull() As Boolean
            Return Me.IsNull(Me.tableFilerPort.PortTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPortTypeNull()
            Me(Me.tableFilerPort.PortTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWWPNNull() As Boolean
            Return Me.IsNull(Me.tableFilerPort.WWPNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWWPNNull()
            Me(Me.tableFilerPort.WWPNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPortModeNull() As Boolean
            Return Me.IsNull(Me.tableFilerPort.PortModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPortModeNull()
            Me(Me.tableFilerPort.PortModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsedNull() As Boolean
            Return Me.IsNull(Me.tableFilerPort.UsedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsedNull()
            Me(Me.tableFilerPort.UsedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlotNull() As Boolean
            Return Me.IsNull(Me.tableFilerPort.SlotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlotNull()
            Me(Me.tableFilerPort.SlotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpControllerNull() As Boolean
            Return Me.IsNull(Me.tableFilerPort.expControllerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpControllerNull()
            Me(Me.tableFilerPort.expControllerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetShelfModuleRows() As ShelfModuleRow()
            If (Me.Table.ChildRelations("FK_FilerPort_ShelfModule") Is Nothing) Then
                Return New ShelfModuleRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FilerPort_ShelfModule")),ShelfModuleRow())
            End If
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DiskAllocationRow
        Inherits Global.System.Data.DataRow
        
        Private tableDiskAllocation As DiskAllocationDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDiskAllocation = CType(Me.Table,DiskAllocationDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DisksID() As Integer
            Get
                Return CType(Me(Me.tableDiskAllocation.DisksIDColumn),Integer)
            End Get
            Set
                Me(Me.tableDiskAllocation.DisksIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDiskAllocation.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'DiskAllocation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskAllocation.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DisksAllocated() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDiskAllocation.DisksAllocatedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisksAllocated' in table 'DiskAllocation' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskAllocation.DisksAllocatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiskType() As String
            Get
                Try 
                    Return CType(Me(Me.tableDiskAllocation.DiskTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiskType' in table 'DiskAllocation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskAllocation.DiskTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RawSize() As String
            Get
                Try 
                    Return CType(Me(Me.tableDiskAllocation.RawSizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawSize' in table 'DiskAllocation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskAllocation.RawSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DisksAssigned() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDiskAllocation.DisksAssignedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisksAssigned' in table 'DiskAllocation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskAllocation.DisksAssignedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Spares() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDiskAllocation.SparesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spares' in table 'DiskAllocation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskAllocation.SparesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expController() As String
            Get
                Try 
                    Return CType(Me(Me.tableDiskAllocation.expControllerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expController' in table 'DiskAllocation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskAllocation.expControllerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_DiskAllocation")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_DiskAllocation"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableDiskAllocation.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableDiskAllocation.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisksAllocatedNull() As Boolean
            Return Me.IsNull(Me.tableDiskAllocation.DisksAllocatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisksAllocatedNull()
            Me(Me.tableDiskAllocation.DisksAllocatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiskTypeNull() As Boolean
            Return Me.IsNull(Me.tableDiskAllocation.DiskTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiskTypeNull()
            Me(Me.tableDiskAllocation.DiskTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRawSizeNull() As Boolean
            Return Me.IsNull(Me.tableDiskAllocation.RawSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRawSizeNull()
            Me(Me.tableDiskAllocation.RawSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisksAssignedNull() As Boolean
            Return Me.IsNull(Me.tableDiskAllocation.DisksAssignedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisksAssignedNull()
            Me(Me.tableDiskAllocation.DisksAssignedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSparesNull() As Boolean
            Return Me.IsNull(Me.tableDiskAllocation.SparesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSparesNull()
            Me(Me.tableDiskAllocation.SparesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpControllerNull() As Boolean
            Return Me.IsNull(Me.tableDiskAllocation.expControllerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpControllerNull()
            Me(Me.tableDiskAllocation.expControllerColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TradVolRow
        Inherits Global.System.Data.DataRow
        
        Private tableTradVol As TradVolDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTradVol = CType(Me.Table,TradVolDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TradVolID() As Integer
            Get
                Return CType(Me(Me.tableTradVol.TradVolIDColumn),Integer)
            End Get
            Set
                Me(Me.tableTradVol.TradVolIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTradVol.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'TradVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTradVol.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTradVol.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TradVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTradVol.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disks() As String
            Get
                Try 
                    Return CType(Me(Me.tableTradVol.DisksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Disks' in table 'TradVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTradVol.DisksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiskType() As String
            Get
                Try 
                    Return CType(Me(Me.tableTradVol.DiskTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiskType' in table 'TradVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTradVol.DiskTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RAIDType() As String
            Get
                Try 
                    Return CType(Me(Me.tableTradVol.RAIDTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RAIDType' in table 'TradVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTradVol.RAIDTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RGSize() As String
            Get
                Try 
                    Return CType(Me(Me.tableTradVol.RGSizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RGSize' in table 'TradVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTradVol.RGSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapReserve() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTradVol.SnapReserveColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnapReserve' in table 'TradVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTradVol.SnapReserveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SyncMirrored() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTradVol.SyncMirroredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SyncMirrored' in table 'TradVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTradVol.SyncMirroredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapLock() As String
            Get
                Try 
                    Return CType(Me(Me.tableTradVol.SnapLockColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnapLock' in table 'TradVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTradVol.SnapLockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsableSize() As ULong
            Get
                Try 
                    Return CType(Me(Me.tableTradVol.UsableSizeColumn),ULong)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsableSize' in table 'TradVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTradVol.UsableSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_TradVol")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_TradVol"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableTradVol.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableTradVol.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTradVol.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTradVol.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisksNull() As Boolean
            Return Me.IsNull(Me.tableTradVol.DisksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisksNull()
            Me(Me.tableTradVol.DisksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiskTypeNull() As Boolean
            Return Me.IsNull(Me.tableTradVol.DiskTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiskTypeNull()
            Me(Me.tableTradVol.DiskTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRAIDTypeNull() As Boolean
            Return Me.IsNull(Me.tableTradVol.RAIDTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRAIDTypeNull()
            Me(Me.tableTradVol.RAIDTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRGSizeNull() As Boolean
            Return Me.IsNull(Me.tableTradVol.RGSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRGSizeNull()
            Me(Me.tableTradVol.RGSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapReserveNull() As Boolean
            Return Me.IsNull(Me.tableTradVol.SnapReserveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapReserveNull()
            Me(Me.tableTradVol.SnapReserveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSyncMirroredNull() As Boolean
            Return Me.IsNull(Me.tableTradVol.SyncMirroredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSyncMirroredNull()
            Me(Me.tableTradVol.SyncMirroredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapLockNull() As Boolean
            Return Me.IsNull(Me.tableTradVol.SnapLockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapLockNull()
            Me(Me.tableTradVol.SnapLockColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsableSizeNull() As Boolean
            Return Me.IsNull(Me.tableTradVol.UsableSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsableSizeNull()
            Me(Me.tableTradVol.UsableSizeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QtreeRow
        Inherits Global.System.Data.DataRow
        
        Private tableQtree As QtreeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQtree = CType(Me.Table,QtreeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtreeID() As Integer
            Get
                Return CType(Me(Me.tableQtree.QtreeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableQtree.QtreeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQtree.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'Qtree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQtree.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQtree.VolumeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolumeID' in table 'Qtree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQtree.VolumeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableQtree.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'Qtree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQtree.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SecurityStyle() As String
            Get
                If Me.IsSecurityStyleNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableQtree.SecurityStyleColumn),String)
                End If
            End Get
            Set
                Me(Me.tableQtree.SecurityStyleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Quota() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQtree.QuotaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quota' in table 'Qtree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQtree.QuotaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
