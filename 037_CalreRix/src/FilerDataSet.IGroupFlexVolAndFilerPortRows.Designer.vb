Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class iGroupRow
        Inherits Global.System.Data.DataRow
        
        Private tableiGroup As iGroupDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableiGroup = CType(Me.Table,iGroupDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property iGroupID() As Integer
            Get
                Return CType(Me(Me.tableiGroup.iGroupIDColumn),Integer)
            End Get
            Set
                Me(Me.tableiGroup.iGroupIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableiGroup.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'iGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroup.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableiGroup.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'iGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroup.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OSType() As String
            Get
                Try 
                    Return CType(Me(Me.tableiGroup.OSTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OSType' in table 'iGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroup.OSTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableiGroup.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'iGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroup.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Existing() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableiGroup.ExistingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Existing' in table 'iGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroup.ExistingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Notes() As String
            Get
                If Me.IsNotesNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableiGroup.NotesColumn),String)
                End If
            End Get
            Set
                Me(Me.tableiGroup.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expController() As String
            Get
                Try 
                    Return CType(Me(Me.tableiGroup.expControllerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expController' in table 'iGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroup.expControllerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ALUA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableiGroup.ALUAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ALUA' in table 'iGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroup.ALUAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_iGroup")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_iGroup"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableiGroup.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableiGroup.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableiGroup.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableiGroup.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOSTypeNull() As Boolean
            Return Me.IsNull(Me.tableiGroup.OSTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOSTypeNull()
            Me(Me.tableiGroup.OSTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableiGroup.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableiGroup.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExistingNull() As Boolean
            Return Me.IsNull(Me.tableiGroup.ExistingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExistingNull()
            Me(Me.tableiGroup.ExistingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tableiGroup.NotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNotesNull()
            Me(Me.tableiGroup.NotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpControllerNull() As Boolean
            Return Me.IsNull(Me.tableiGroup.expControllerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpControllerNull()
            Me(Me.tableiGroup.expControllerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsALUANull() As Boolean
            Return Me.IsNull(Me.tableiGroup.ALUAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetALUANull()
            Me(Me.tableiGroup.ALUAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetiGroupMappedLUNRows() As IGroupMappedLUNRow()
            If (Me.Table.ChildRelations("FK_iGroup_iGroupMappedLUN") Is Nothing) Then
                Return New IGroupMappedLUNRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_iGroup_iGroupMappedLUN")),IGroupMappedLUNRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetiGroupMemberRows() As iGroupMemberRow()
            If (Me.Table.ChildRelations("FK_iGroup_iGroupMember") Is Nothing) Then
                Return New iGroupMemberRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_iGroup_iGroupMember")),iGroupMemberRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLUNRows() As LUNRow()
            If (Me.Table.ChildRelations("iGroup_LUN") Is Nothing) Then
                Return New LUNRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("iGroup_LUN")),LUNRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FlexVolRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeAutoGrowNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.VolumeAutoGrowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeAutoGrowNull()
            Me(Me.tableFlexVol.VolumeAutoGrowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTryFirstNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.TryFirstColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTryFirstNull()
            Me(Me.tableFlexVol.TryFirstColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeAutoGrowIncrementNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.VolumeAutoGrowIncrementColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeAutoGrowIncrementNull()
            Me(Me.tableFlexVol.VolumeAutoGrowIncrementColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeAutoGrowIncrementUnitNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.VolumeAutoGrowIncrementUnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeAutoGrowIncrementUnitNull()
            Me(Me.tableFlexVol.VolumeAutoGrowIncrementUnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeAutoGrowMaxNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.VolumeAutoGrowMaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeAutoGrowMaxNull()
            Me(Me.tableFlexVol.VolumeAutoGrowMaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeAutoGrowMaxUnitNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.VolumeAutoGrowMaxUnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeAutoGrowMaxUnitNull()
            Me(Me.tableFlexVol.VolumeAutoGrowMaxUnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRootVolumeNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.RootVolumeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRootVolumeNull()
            Me(Me.tableFlexVol.RootVolumeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExistingObjectNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.ExistingObjectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExistingObjectNull()
            Me(Me.tableFlexVol.ExistingObjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVSMDestinationNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.VSMDestinationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVSMDestinationNull()
            Me(Me.tableFlexVol.VSMDestinationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.NotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNotesNull()
            Me(Me.tableFlexVol.NotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSizeOfContentsNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.SizeOfContentsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSizeOfContentsNull()
            Me(Me.tableFlexVol.SizeOfContentsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpControllerNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.expControllerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpControllerNull()
            Me(Me.tableFlexVol.expControllerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpAggregateNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.expAggregateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpAggregateNull()
            Me(Me.tableFlexVol.expAggregateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpSizeNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.expSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpSizeNull()
            Me(Me.tableFlexVol.expSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpUsableSizeNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.expUsableSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpUsableSizeNull()
            Me(Me.tableFlexVol.expUsableSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpSnapReserveNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.expSnapReserveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpSnapReserveNull()
            Me(Me.tableFlexVol.expSnapReserveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoATimeUpdateNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.NoATimeUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoATimeUpdateNull()
            Me(Me.tableFlexVol.NoATimeUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTargetFreeSpaceNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.TargetFreeSpaceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTargetFreeSpaceNull()
            Me(Me.tableFlexVol.TargetFreeSpaceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeleteOrderNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.DeleteOrderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeleteOrderNull()
            Me(Me.tableFlexVol.DeleteOrderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommitmentNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.CommitmentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommitmentNull()
            Me(Me.tableFlexVol.CommitmentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTriggerNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.TriggerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTriggerNull()
            Me(Me.tableFlexVol.TriggerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGuaranteeNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.GuaranteeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGuaranteeNull()
            Me(Me.tableFlexVol.GuaranteeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoSnapNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.NoSnapColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoSnapNull()
            Me(Me.tableFlexVol.NoSnapColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoSnapDirNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.NoSnapDirColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoSnapDirNull()
            Me(Me.tableFlexVol.NoSnapDirColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreateUcodeNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.CreateUcodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreateUcodeNull()
            Me(Me.tableFlexVol.CreateUcodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConvertUcodeNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.ConvertUcodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConvertUcodeNull()
            Me(Me.tableFlexVol.ConvertUcodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNVFailNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.NVFailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNVFailNull()
            Me(Me.tableFlexVol.NVFailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSnapVaultSnapScheduleRows() As SnapVaultSnapScheduleRow()
            If (Me.Table.ChildRelations("FK_FlexVol_SnapVaultSnapSchedule") Is Nothing) Then
                Return New SnapVaultSnapScheduleRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FlexVol_SnapVaultSnapSchedule")),SnapVaultSnapScheduleRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOSSVRows() As OSSVRow()
            If (Me.Table.ChildRelations("FK_FlexVol_OSSV") Is Nothing) Then
                Return New OSSVRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FlexVol_OSSV")),OSSVRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSnapVaultRowsByFK_FlexVol_SnapVault1() As SnapVaultRow()
            If (Me.Table.ChildRelations("FK_FlexVol_SnapVault1") Is Nothing) Then
                Return New SnapVaultRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FlexVol_SnapVault1")),SnapVaultRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSnapVaultRowsByFK_FlexVol_SnapVault() As SnapVaultRow()
            If (Me.Table.ChildRelations("FK_FlexVol_SnapVault") Is Nothing) Then
                Return New SnapVaultRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FlexVol_SnapVault")),SnapVaultRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLUNRows() As LUNRow()
            If (Me.Table.ChildRelations("FK_FlexVol_LUN") Is Nothing) Then
                Return New LUNRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FlexVol_LUN")),LUNRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSnapMirrorRowsByFK_FlexVol_SnapMirror() As SnapMirrorRow()
            If (Me.Table.ChildRelations("FK_FlexVol_SnapMirror") Is Nothing) Then
                Return New SnapMirrorRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FlexVol_SnapMirror")),SnapMirrorRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSnapMirrorRowsByFK_FlexVol_SnapMirror1() As SnapMirrorRow()
            If (Me.Table.ChildRelations("FK_FlexVol_SnapMirror1") Is Nothing) Then
                Return New SnapMirrorRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FlexVol_SnapMirror1")),SnapMirrorRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetNFSExportRows() As NFSExportRow()
            If (Me.Table.ChildRelations("FlexVol_NFSExport") Is Nothing) Then
                Return New NFSExportRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FlexVol_NFSExport")),NFSExportRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCIFSShareRows() As CIFSShareRow()
            If (Me.Table.ChildRelations("FK_FlexVol_CIFSShare") Is Nothing) Then
                Return New CIFSShareRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FlexVol_CIFSShare")),CIFSShareRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetQtreeRows() As QtreeRow()
            If (Me.Table.ChildRelations("FK_FlexVol_Qtree") Is Nothing) Then
                Return New QtreeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FlexVol_Qtree")),QtreeRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetMultiStoreRows() As MultiStoreRow()
            If (Me.Table.ChildRelations("FlexVol_MultiStore") Is Nothing) Then
                Return New MultiStoreRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FlexVol_MultiStore")),MultiStoreRow())
            End If
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FilerPortRow
        Inherits Global.System.Data.DataRow
        
        Private tableFilerPort As FilerPortDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFilerPort = CType(Me.Table,FilerPortDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PortID() As Integer
            Get
                Return CType(Me(Me.tableFilerPort.PortIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFilerPort.PortIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFilerPort.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'FilerPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilerPort.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PortName() As String
            Get
                Try 
                    Return CType(Me(Me.tableFilerPort.PortNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PortName' in table 'FilerPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilerPort.PortNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PortType() As String
            Get
                Try 
                    Return CType(Me(Me.tableFilerPort.PortTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PortType' in table 'FilerPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFilerPort.PortTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WWPN() As String
            Get
                If Me.IsWWPNNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFilerPort.WWPNColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFilerPort.WWPNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PortMode() As String
            Get
                If Me.IsPortModeNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFilerPort.PortModeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFilerPort.PortModeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
