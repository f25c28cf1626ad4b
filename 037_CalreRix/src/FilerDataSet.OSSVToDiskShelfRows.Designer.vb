Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OSSVRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expDestPath() As String
            Get
                If Me.IsexpDestPathNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableOSSV.expDestPathColumn),String)
                End If
            End Get
            Set
                Me(Me.tableOSSV.expDestPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_OSSV")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_OSSV"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlexVolRow() As FlexVolRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FlexVol_OSSV")),FlexVolRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FlexVol_OSSV"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HostRow() As HostRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Host_OSSV")),HostRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Host_OSSV"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSrcHostIDNull() As Boolean
            Return Me.IsNull(Me.tableOSSV.SrcHostIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSrcHostIDNull()
            Me(Me.tableOSSV.SrcHostIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSrcPathNull() As Boolean
            Return Me.IsNull(Me.tableOSSV.SrcPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSrcPathNull()
            Me(Me.tableOSSV.SrcPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDestFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableOSSV.DestFilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDestFilerIDNull()
            Me(Me.tableOSSV.DestFilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDestVolumeIDNull() As Boolean
            Return Me.IsNull(Me.tableOSSV.DestVolumeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDestVolumeIDNull()
            Me(Me.tableOSSV.DestVolumeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDestQtreeNull() As Boolean
            Return Me.IsNull(Me.tableOSSV.DestQtreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDestQtreeNull()
            Me(Me.tableOSSV.DestQtreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpSrcPathNull() As Boolean
            Return Me.IsNull(Me.tableOSSV.expSrcPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpSrcPathNull()
            Me(Me.tableOSSV.expSrcPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpDestPathNull() As Boolean
            Return Me.IsNull(Me.tableOSSV.expDestPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpDestPathNull()
            Me(Me.tableOSSV.expDestPathColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SnapVaultSnapScheduleRow
        Inherits Global.System.Data.DataRow
        
        Private tableSnapVaultSnapSchedule As SnapVaultSnapScheduleDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSnapVaultSnapSchedule = CType(Me.Table,SnapVaultSnapScheduleDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapVaultSnapID() As Integer
            Get
                Return CType(Me(Me.tableSnapVaultSnapSchedule.SnapVaultSnapIDColumn),Integer)
            End Get
            Set
                Me(Me.tableSnapVaultSnapSchedule.SnapVaultSnapIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapVaultSnapSchedule.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'SnapVaultSnapSchedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVaultSnapSchedule.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapVaultSnapSchedule.VolumeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolumeID' in table 'SnapVaultSnapSchedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVaultSnapSchedule.VolumeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSnapVaultSnapSchedule.SnapNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnapName' in table 'SnapVaultSnapSchedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVaultSnapSchedule.SnapNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapCount() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSnapVaultSnapSchedule.SnapCountColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnapCount' in table 'SnapVaultSnapSchedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVaultSnapSchedule.SnapCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapSchedule() As String
            Get
                If Me.IsSnapScheduleNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableSnapVaultSnapSchedule.SnapScheduleColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSnapVaultSnapSchedule.SnapScheduleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Transfer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSnapVaultSnapSchedule.TransferColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transfer' in table 'SnapVaultSnapSchedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVaultSnapSchedule.TransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expController() As String
            Get
                Try 
                    Return CType(Me(Me.tableSnapVaultSnapSchedule.expControllerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expController' in table 'SnapVaultSnapSchedule' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVaultSnapSchedule.expControllerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expVolume() As String
            Get
                Try 
                    Return CType(Me(Me.tableSnapVaultSnapSchedule.expVolumeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expVolume' in table 'SnapVaultSnapSchedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVaultSnapSchedule.expVolumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expSchedule() As String
            Get
                Try 
                    Return CType(Me(Me.tableSnapVaultSnapSchedule.expScheduleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expSchedule' in table 'SnapVaultSnapSchedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVaultSnapSchedule.expScheduleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_SnapVaultSnapSchedule")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_SnapVaultSnapSchedule"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlexVolRow() As FlexVolRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FlexVol_SnapVaultSnapSchedule")),FlexVolRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FlexVol_SnapVaultSnapSchedule"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableSnapVaultSnapSchedule.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableSnapVaultSnapSchedule.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeIDNull() As Boolean
            Return Me.IsNull(Me.tableSnapVaultSnapSchedule.VolumeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeIDNull()
            Me(Me.tableSnapVaultSnapSchedule.VolumeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapNameNull() As Boolean
            Return Me.IsNull(Me.tableSnapVaultSnapSchedule.SnapNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapNameNull()
            Me(Me.tableSnapVaultSnapSchedule.SnapNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapCountNull() As Boolean
            Return Me.IsNull(Me.tableSnapVaultSnapSchedule.SnapCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapCountNull()
            Me(Me.tableSnapVaultSnapSchedule.SnapCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapScheduleNull() As Boolean
            Return Me.IsNull(Me.tableSnapVaultSnapSchedule.SnapScheduleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapScheduleNull()
            Me(Me.tableSnapVaultSnapSchedule.SnapScheduleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTransferNull() As Boolean
            Return Me.IsNull(Me.tableSnapVaultSnapSchedule.TransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTransferNull()
            Me(Me.tableSnapVaultSnapSchedule.TransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpControllerNull() As Boolean
            Return Me.IsNull(Me.tableSnapVaultSnapSchedule.expControllerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpControllerNull()
            Me(Me.tableSnapVaultSnapSchedule.expControllerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpVolumeNull() As Boolean
            Return Me.IsNull(Me.tableSnapVaultSnapSchedule.expVolumeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpVolumeNull()
            Me(Me.tableSnapVaultSnapSchedule.expVolumeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpScheduleNull() As Boolean
            Return Me.IsNull(Me.tableSnapVaultSnapSchedule.expScheduleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpScheduleNull()
            Me(Me.tableSnapVaultSnapSchedule.expScheduleColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ShelfStackRow
        Inherits Global.System.Data.DataRow
        
        Private tableShelfStack As ShelfStackDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableShelfStack = CType(Me.Table,ShelfStackDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StackID() As Integer
            Get
                Return CType(Me(Me.tableShelfStack.StackIDColumn),Integer)
            End Get
            Set
                Me(Me.tableShelfStack.StackIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClusterID() As Integer
            Get
                Return CType(Me(Me.tableShelfStack.ClusterIDColumn),Integer)
            End Get
            Set
                Me(Me.tableShelfStack.ClusterIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StackNumber() As Short
            Get
                Return CType(Me(Me.tableShelfStack.StackNumberColumn),Short)
            End Get
            Set
                Me(Me.tableShelfStack.StackNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StackType() As String
            Get
                Return CType(Me(Me.tableShelfStack.StackTypeColumn),String)
            End Get
            Set
                Me(Me.tableShelfStack.StackTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InAFilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableShelfStack.InAFilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InAFilerID' in table 'ShelfStack' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShelfStack.InAFilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InAFilerPortID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableShelfStack.InAFilerPortIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InAFilerPortID' in table 'ShelfStack' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShelfStack.InAFilerPortIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InBFilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableShelfStack.InBFilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InBFilerID' in table 'ShelfStack' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShelfStack.InBFilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InBFilerPortID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableShelfStack.InBFilerPortIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InBFilerPortID' in table 'ShelfStack' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShelfStack.InBFilerPortIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutAFilerPortID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableShelfStack.OutAFilerPortIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutAFilerPortID' in table 'ShelfStack' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShelfStack.OutAFilerPortIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutBFilerPortID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableShelfStack.OutBFilerPortIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutBFilerPortID' in table 'ShelfStack' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShelfStack.OutBFilerPortIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existing() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableShelfStack.existingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existing' in table 'ShelfStack' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShelfStack.existingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationAB() As String
            Get
                If Me.IsLocationABNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableShelfStack.LocationABColumn),String)
                End If
            End Get
            Set
                Me(Me.tableShelfStack.LocationABColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SwitchPortName() As String
            Get
                If Me.IsSwitchPortNameNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableShelfStack.SwitchPortNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableShelfStack.SwitchPortNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StorageSystemRow() As StorageSystemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("StorageSystem_ShelfStack")),StorageSystemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("StorageSystem_ShelfStack"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInAFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableShelfStack.InAFilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInAFilerIDNull()
            Me(Me.tableShelfStack.InAFilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInAFilerPortIDNull() As Boolean
            Return Me.IsNull(Me.tableShelfStack.InAFilerPortIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInAFilerPortIDNull()
            Me(Me.tableShelfStack.InAFilerPortIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInBFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableShelfStack.InBFilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInBFilerIDNull()
            Me(Me.tableShelfStack.InBFilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInBFilerPortIDNull() As Boolean
            Return Me.IsNull(Me.tableShelfStack.InBFilerPortIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInBFilerPortIDNull()
            Me(Me.tableShelfStack.InBFilerPortIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutAFilerPortIDNull() As Boolean
            Return Me.IsNull(Me.tableShelfStack.OutAFilerPortIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutAFilerPortIDNull()
            Me(Me.tableShelfStack.OutAFilerPortIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutBFilerPortIDNull() As Boolean
            Return Me.IsNull(Me.tableShelfStack.OutBFilerPortIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutBFilerPortIDNull()
            Me(Me.tableShelfStack.OutBFilerPortIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistingNull() As Boolean
            Return Me.IsNull(Me.tableShelfStack.existingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistingNull()
            Me(Me.tableShelfStack.existingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationABNull() As Boolean
            Return Me.IsNull(Me.tableShelfStack.LocationABColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationABNull()
            Me(Me.tableShelfStack.LocationABColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSwitchPortNameNull() As Boolean
            Return Me.IsNull(Me.tableShelfStack.SwitchPortNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSwitchPortNameNull()
            Me(Me.tableShelfStack.SwitchPortNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetDiskShelfRows() As DiskShelfRow()
            If (Me.Table.ChildRelations("ShelfStack_DiskShelf") Is Nothing) Then
                Return New DiskShelfRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ShelfStack_DiskShelf")),DiskShelfRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DiskShelfRow
        Inherits Global.System.Data.DataRow
        
        Private tableDiskShelf As DiskShelfDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDiskShelf = CType(Me.Table,DiskShelfDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiskShelfID() As Integer
            Get
                Return CType(Me(Me.tableDiskShelf.DiskShelfIDColumn),Integer)
            End Get
            Set
                Me(Me.tableDiskShelf.DiskShelfIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShelfModel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDiskShelf.ShelfModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShelfModel' in table 'DiskShelf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiskShelf.ShelfModelColumn) = value
            End Set
        End Property
        
    End Class
    
    
End Class
