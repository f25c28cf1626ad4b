Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class NFSExportRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hostname() As String
            Get
                Try 
                    Return CType(Me(Me.tableNFSExport.HostnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hostname' in table 'NFSExport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNFSExport.HostnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNFSExport.VolumeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolumeID' in table 'NFSExport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNFSExport.VolumeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expVolume() As String
            Get
                If Me.IsexpVolumeNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableNFSExport.expVolumeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableNFSExport.expVolumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtreeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNFSExport.QtreeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtreeID' in table 'NFSExport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNFSExport.QtreeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expQtree() As String
            Get
                If Me.IsexpQtreeNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableNFSExport.expQtreeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableNFSExport.expQtreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Path() As String
            Get
                If Me.IsPathNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableNFSExport.PathColumn),String)
                End If
            End Get
            Set
                Me(Me.tableNFSExport.PathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExportString() As String
            Get
                Try 
                    Return CType(Me(Me.tableNFSExport.ExportStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExportString' in table 'NFSExport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNFSExport.ExportStringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expFullPath() As String
            Get
                Try 
                    Return CType(Me(Me.tableNFSExport.expFullPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expFullPath' in table 'NFSExport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNFSExport.expFullPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_NFSExport")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_NFSExport"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlexVolRow() As FlexVolRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FlexVol_NFSExport")),FlexVolRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FlexVol_NFSExport"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtreeRow() As QtreeRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Qtree_NFSExport")),QtreeRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Qtree_NFSExport"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableNFSExport.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableNFSExport.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHostnameNull() As Boolean
            Return Me.IsNull(Me.tableNFSExport.HostnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHostnameNull()
            Me(Me.tableNFSExport.HostnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeIDNull() As Boolean
            Return Me.IsNull(Me.tableNFSExport.VolumeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeIDNull()
            Me(Me.tableNFSExport.VolumeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpVolumeNull() As Boolean
            Return Me.IsNull(Me.tableNFSExport.expVolumeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpVolumeNull()
            Me(Me.tableNFSExport.expVolumeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtreeIDNull() As Boolean
            Return Me.IsNull(Me.tableNFSExport.QtreeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtreeIDNull()
            Me(Me.tableNFSExport.QtreeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpQtreeNull() As Boolean
            Return Me.IsNull(Me.tableNFSExport.expQtreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpQtreeNull()
            Me(Me.tableNFSExport.expQtreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPathNull() As Boolean
            Return Me.IsNull(Me.tableNFSExport.PathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPathNull()
            Me(Me.tableNFSExport.PathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExportStringNull() As Boolean
            Return Me.IsNull(Me.tableNFSExport.ExportStringColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExportStringNull()
            Me(Me.tableNFSExport.ExportStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpFullPathNull() As Boolean
            Return Me.IsNull(Me.tableNFSExport.expFullPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpFullPathNull()
            Me(Me.tableNFSExport.expFullPathColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SnapMirrorRow
        Inherits Global.System.Data.DataRow
        
        Private tableSnapMirror As SnapMirrorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSnapMirror = CType(Me.Table,SnapMirrorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapMirrorID() As Integer
            Get
                Return CType(Me(Me.tableSnapMirror.SnapMirrorIDColumn),Integer)
            End Get
            Set
                Me(Me.tableSnapMirror.SnapMirrorIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SrcFilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapMirror.SrcFilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SrcFilerID' in table 'SnapMirror' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapMirror.SrcFilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SrcVolumeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapMirror.SrcVolumeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SrcVolumeID' in table 'SnapMirror' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapMirror.SrcVolumeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SrcQtreeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapMirror.SrcQtreeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SrcQtreeID' in table 'SnapMirror' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapMirror.SrcQtreeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DestFilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapMirror.DestFilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DestFilerID' in table 'SnapMirror' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapMirror.DestFilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DestVolumeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapMirror.DestVolumeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DestVolumeID' in table 'SnapMirror' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapMirror.DestVolumeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DestQtree() As String
            Get
                If Me.IsDestQtreeNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableSnapMirror.DestQtreeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSnapMirror.DestQtreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Options() As String
            Get
                If Me.IsOptionsNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableSnapMirror.OptionsColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSnapMirror.OptionsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Throttle() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapMirror.ThrottleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Throttle' in table 'SnapMirror' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapMirror.ThrottleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sync() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSnapMirror.SyncColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sync' in table 'SnapMirror' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapMirror.SyncColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property wsize() As String
            Get
                If Me.IswsizeNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableSnapMirror.wsizeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSnapMirror.wsizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property outstanding() As String
            Get
                If Me.IsoutstandingNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableSnapMirror.outstandingColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSnapMirror.outstandingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchedMinutes() As String
            Get
                If Me.IsSchedMinutesNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableSnapMirror.SchedMinutesColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSnapMirror.SchedMinutesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchedHours() As String
            Get
                If Me.IsSchedHoursNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableSnapMirror.SchedHoursColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSnapMirror.SchedHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchedDOM() As String
            Get
                If Me.IsSchedDOMNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableSnapMirror.SchedDOMColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSnapMirror.SchedDOMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchedDOW() As String
            Get
                If Me.IsSchedDOWNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableSnapMirror.SchedDOWColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSnapMirror.SchedDOWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expSrcPath() As String
            Get
                Try 
                    Return CType(Me(Me.tableSnapMirror.expSrcPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expSrcPath' in table 'SnapMirror' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapMirror.expSrcPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expDestPath() As String
            Get
                Try 
                    Return CType(Me(Me.tableSnapMirror.expDestPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expDestPath' in table 'SnapMirror' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapMirror.expDestPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expSchedule() As String
            Get
                Try 
                    Return CType(Me(Me.tableSnapMirror.expScheduleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expSchedule' in table 'SnapMirror' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapMirror.expScheduleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRowByFK_Filer_SnapMirror() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_SnapMirror")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_SnapMirror"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRowByFK_Filer_SnapMirror1() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_SnapMirror1")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_SnapMirror1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlexVolRowByFK_FlexVol_SnapMirror() As FlexVolRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FlexVol_SnapMirror")),FlexVolRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FlexVol_SnapMirror"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlexVolRowByFK_FlexVol_SnapMirror1() As FlexVolRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FlexVol_SnapMirror1")),FlexVolRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FlexVol_SnapMirror1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtreeRow() As QtreeRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Qtree_SnapMirror")),QtreeRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Qtree_SnapMirror"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSrcFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.SrcFilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSrcFilerIDNull()
            Me(Me.tableSnapMirror.SrcFilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSrcVolumeIDNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.SrcVolumeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSrcVolumeIDNull()
            Me(Me.tableSnapMirror.SrcVolumeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSrcQtreeIDNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.SrcQtreeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSrcQtreeIDNull()
            Me(Me.tableSnapMirror.SrcQtreeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDestFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.DestFilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDestFilerIDNull()
            Me(Me.tableSnapMirror.DestFilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDestVolumeIDNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.DestVolumeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDestVolumeIDNull()
            Me(Me.tableSnapMirror.DestVolumeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDestQtreeNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.DestQtreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDestQtreeNull()
            Me(Me.tableSnapMirror.DestQtreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOptionsNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.OptionsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOptionsNull()
            Me(Me.tableSnapMirror.OptionsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsThrottleNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.ThrottleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetThrottleNull()
            Me(Me.tableSnapMirror.ThrottleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSyncNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.SyncColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSyncNull()
            Me(Me.tableSnapMirror.SyncColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IswsizeNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.wsizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetwsizeNull()
            Me(Me.tableSnapMirror.wsizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoutstandingNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.outstandingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoutstandingNull()
            Me(Me.tableSnapMirror.outstandingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSchedMinutesNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.SchedMinutesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSchedMinutesNull()
            Me(Me.tableSnapMirror.SchedMinutesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSchedHoursNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.SchedHoursColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSchedHoursNull()
            Me(Me.tableSnapMirror.SchedHoursColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSchedDOMNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.SchedDOMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSchedDOMNull()
            Me(Me.tableSnapMirror.SchedDOMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSchedDOWNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.SchedDOWColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSchedDOWNull()
            Me(Me.tableSnapMirror.SchedDOWColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpSrcPathNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.expSrcPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpSrcPathNull()
            Me(Me.tableSnapMirror.expSrcPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpDestPathNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.expDestPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpDestPathNull()
            Me(Me.tableSnapMirror.expDestPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpScheduleNull() As Boolean
            Return Me.IsNull(Me.tableSnapMirror.expScheduleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpScheduleNull()
            Me(Me.tableSnapMirror.expScheduleColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DiskLoopRow
        Inherits Global.System.Data.DataRow
        
        Private tableDiskLoop As DiskLoopDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDiskLoop = CType(Me.Table,DiskLoopDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LoopID() As Integer
            Get
                Return CType(Me(Me.tableDiskLoop.LoopIDColumn),Integer)
            End Get
            Set
                Me(Me.tableDiskLoop.LoopIDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
