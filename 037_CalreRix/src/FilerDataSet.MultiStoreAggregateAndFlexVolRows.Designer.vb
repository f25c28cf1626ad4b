Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MultiStoreRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprotoCIFSNull()
            Me(Me.tableMultiStore.protoCIFSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprotoNFSNull() As Boolean
            Return Me.IsNull(Me.tableMultiStore.protoNFSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprotoNFSNull()
            Me(Me.tableMultiStore.protoNFSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprotoiSCSINull() As Boolean
            Return Me.IsNull(Me.tableMultiStore.protoiSCSIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprotoiSCSINull()
            Me(Me.tableMultiStore.protoiSCSIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprotoRSHNull() As Boolean
            Return Me.IsNull(Me.tableMultiStore.protoRSHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprotoRSHNull()
            Me(Me.tableMultiStore.protoRSHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprotoFTPNull() As Boolean
            Return Me.IsNull(Me.tableMultiStore.protoFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprotoFTPNull()
            Me(Me.tableMultiStore.protoFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprotoHTTPNull() As Boolean
            Return Me.IsNull(Me.tableMultiStore.protoHTTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprotoHTTPNull()
            Me(Me.tableMultiStore.protoHTTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDRvFilerNull() As Boolean
            Return Me.IsNull(Me.tableMultiStore.DRvFilerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDRvFilerNull()
            Me(Me.tableMultiStore.DRvFilerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSourceVFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableMultiStore.SourceVFilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSourceVFilerIDNull()
            Me(Me.tableMultiStore.SourceVFilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetFlexVolRows() As FlexVolRow()
            If (Me.Table.ChildRelations("MultiStore_FlexVol") Is Nothing) Then
                Return New FlexVolRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("MultiStore_FlexVol")),FlexVolRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetMultiStoreRows() As MultiStoreRow()
            If (Me.Table.ChildRelations("FK_MultiStore_MultiStore") Is Nothing) Then
                Return New MultiStoreRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_MultiStore_MultiStore")),MultiStoreRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AggregateRow
        Inherits Global.System.Data.DataRow
        
        Private tableAggregate As AggregateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAggregate = CType(Me.Table,AggregateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AggregateID() As Integer
            Get
                Return CType(Me(Me.tableAggregate.AggregateIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAggregate.AggregateIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAggregate.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'Aggregate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAggregate.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableAggregate.NameColumn),String)
            End Get
            Set
                Me(Me.tableAggregate.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disks() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAggregate.DisksColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Disks' in table 'Aggregate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAggregate.DisksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiskType() As String
            Get
                If Me.IsDiskTypeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableAggregate.DiskTypeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableAggregate.DiskTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RAIDType() As String
            Get
                Try 
                    Return CType(Me(Me.tableAggregate.RAIDTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RAIDType' in table 'Aggregate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAggregate.RAIDTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RGSize() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAggregate.RGSizeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RGSize' in table 'Aggregate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAggregate.RGSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapReserve() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAggregate.SnapReserveColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnapReserve' in table 'Aggregate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAggregate.SnapReserveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SyncMirrored() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAggregate.SyncMirroredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SyncMirrored' in table 'Aggregate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAggregate.SyncMirroredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsableSize() As String
            Get
                If Me.IsUsableSizeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableAggregate.UsableSizeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableAggregate.UsableSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapLock() As String
            Get
                Try 
                    Return CType(Me(Me.tableAggregate.SnapLockColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnapLock' in table 'Aggregate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAggregate.SnapLockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RootAggr() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAggregate.RootAggrColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RootAggr' in table 'Aggregate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAggregate.RootAggrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExistingObject() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAggregate.ExistingObjectColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExistingObject' in table 'Aggregate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAggregate.ExistingObjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdvRGLayout() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAggregate.AdvRGLayoutColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdvRGLayout' in table 'Aggregate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAggregate.AdvRGLayoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Notes() As String
            Get
                If Me.IsNotesNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableAggregate.NotesColumn),String)
                End If
            End Get
            Set
                Me(Me.tableAggregate.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expController() As String
            Get
                Try 
                    Return CType(Me(Me.tableAggregate.expControllerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expController' in table 'Aggregate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAggregate.expControllerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_Aggregate")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_Aggregate"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableAggregate.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisksNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.DisksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisksNull()
            Me(Me.tableAggregate.DisksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiskTypeNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.DiskTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiskTypeNull()
            Me(Me.tableAggregate.DiskTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRAIDTypeNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.RAIDTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRAIDTypeNull()
            Me(Me.tableAggregate.RAIDTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRGSizeNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.RGSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRGSizeNull()
            Me(Me.tableAggregate.RGSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapReserveNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.SnapReserveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapReserveNull()
            Me(Me.tableAggregate.SnapReserveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSyncMirroredNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.SyncMirroredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSyncMirroredNull()
            Me(Me.tableAggregate.SyncMirroredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsableSizeNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.UsableSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsableSizeNull()
            Me(Me.tableAggregate.UsableSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapLockNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.SnapLockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapLockNull()
            Me(Me.tableAggregate.SnapLockColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRootAggrNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.RootAggrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRootAggrNull()
            Me(Me.tableAggregate.RootAggrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExistingObjectNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.ExistingObjectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExistingObjectNull()
            Me(Me.tableAggregate.ExistingObjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdvRGLayoutNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.AdvRGLayoutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdvRGLayoutNull()
            Me(Me.tableAggregate.AdvRGLayoutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.NotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNotesNull()
            Me(Me.tableAggregate.NotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpControllerNull() As Boolean
            Return Me.IsNull(Me.tableAggregate.expControllerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpControllerNull()
            Me(Me.tableAggregate.expControllerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetRaidGroupRows() As RaidGroupRow()
            If (Me.Table.ChildRelations("FK_Aggregate_RaidGroup") Is Nothing) Then
                Return New RaidGroupRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Aggregate_RaidGroup")),RaidGroupRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetFlexVolRows() As FlexVolRow()
            If (Me.Table.ChildRelations("FK_Aggregate_FlexVol") Is Nothing) Then
                Return New FlexVolRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Aggregate_FlexVol")),FlexVolRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FlexVolRow
        Inherits Global.System.Data.DataRow
        
        Private tableFlexVol As FlexVolDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFlexVol = CType(Me.Table,FlexVolDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlexVolID() As Integer
            Get
                Return CType(Me(Me.tableFlexVol.FlexVolIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFlexVol.FlexVolIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeID() As String
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.VolumeIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolumeID' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.VolumeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableFlexVol.NameColumn),String)
            End Get
            Set
                Me(Me.tableFlexVol.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AggregateID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.AggregateIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AggregateID' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.AggregateIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Size() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.SizeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Size' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.SizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Unit() As String
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.UnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapReserve() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.SnapReserveColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnapReserve' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.SnapReserveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoSize() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.AutoSizeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoSize' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.AutoSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsableSpace() As ULong
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.UsableSpaceColumn),ULong)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsableSpace' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.UsableSpaceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumePreset() As String
            Get
                If Me.IsVolumePresetNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFlexVol.VolumePresetColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFlexVol.VolumePresetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SecurityStyle() As String
            Get
                If Me.IsSecurityStyleNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFlexVol.SecurityStyleColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFlexVol.SecurityStyleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CIFSShare() As String
            Get
                If Me.IsCIFSShareNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFlexVol.CIFSShareColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFlexVol.CIFSShareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vFilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.vFilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vFilerID' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.vFilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SIS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.SISColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SIS' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.SISColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SIS_Schedule() As String
            Get
                If Me.IsSIS_ScheduleNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableFlexVol.SIS_ScheduleColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFlexVol.SIS_ScheduleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SpaceAllocated() As ULong
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.SpaceAllocatedColumn),ULong)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpaceAllocated' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.SpaceAllocatedColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
