Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class HostRow
        Inherits Global.System.Data.DataRow
        
        Private tableHost As HostDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHostnameNull() As Boolean
            Return Me.IsNull(Me.tableHost.HostnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHostnameNull()
            Me(Me.tableHost.HostnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOSNull() As Boolean
            Return Me.IsNull(Me.tableHost.OSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOSNull()
            Me(Me.tableHost.OSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClusterGroupNull() As Boolean
            Return Me.IsNull(Me.tableHost.ClusterGroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClusterGroupNull()
            Me(Me.tableHost.ClusterGroupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIPAddressNull() As Boolean
            Return Me.IsNull(Me.tableHost.IPAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIPAddressNull()
            Me(Me.tableHost.IPAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tableHost.NotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNotesNull()
            Me(Me.tableHost.NotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapDriveSvcAccountNull() As Boolean
            Return Me.IsNull(Me.tableHost.SnapDriveSvcAccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapDriveSvcAccountNull()
            Me(Me.tableHost.SnapDriveSvcAccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapDriveNull() As Boolean
            Return Me.IsNull(Me.tableHost.SnapDriveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapDriveNull()
            Me(Me.tableHost.SnapDriveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOSSVRows() As OSSVRow()
            If (Me.Table.ChildRelations("FK_Host_OSSV") Is Nothing) Then
                Return New OSSVRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Host_OSSV")),OSSVRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetHBARows() As HBARow()
            If (Me.Table.ChildRelations("FK_Host_HBA") Is Nothing) Then
                Return New HBARow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Host_HBA")),HBARow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLUNRows() As LUNRow()
            If (Me.Table.ChildRelations("Host_LUN") Is Nothing) Then
                Return New LUNRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Host_LUN")),LUNRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class HBARow
        Inherits Global.System.Data.DataRow
        
        Private tableHBA As HBADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHBA = CType(Me.Table,HBADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HBA_ID() As Integer
            Get
                Return CType(Me(Me.tableHBA.HBA_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableHBA.HBA_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HostID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableHBA.HostIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HostID' in table 'HBA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHBA.HostIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HBADescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableHBA.HBADescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HBADescription' in table 'HBA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHBA.HBADescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Transport() As String
            Get
                If Me.IsTransportNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableHBA.TransportColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHBA.TransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Manufacturer() As String
            Get
                If Me.IsManufacturerNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableHBA.ManufacturerColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHBA.ManufacturerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                If Me.IsModelNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableHBA.ModelColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHBA.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Firmware() As String
            Get
                If Me.IsFirmwareNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableHBA.FirmwareColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHBA.FirmwareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Driver() As String
            Get
                If Me.IsDriverNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableHBA.DriverColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHBA.DriverColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MultipathDriver() As String
            Get
                If Me.IsMultipathDriverNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableHBA.MultipathDriverColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHBA.MultipathDriverColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address() As String
            Get
                If Me.IsAddressNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableHBA.AddressColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHBA.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Alias() As String
            Get
                If Me.Is_AliasNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableHBA.AliasColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHBA.AliasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hostname() As String
            Get
                Try 
                    Return CType(Me(Me.tableHBA.HostnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hostname' in table 'HBA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHBA.HostnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tableHBA.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'HBA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHBA.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HostRow() As HostRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Host_HBA")),HostRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Host_HBA"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHostIDNull() As Boolean
            Return Me.IsNull(Me.tableHBA.HostIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHostIDNull()
            Me(Me.tableHBA.HostIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHBADescriptionNull() As Boolean
            Return Me.IsNull(Me.tableHBA.HBADescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHBADescriptionNull()
            Me(Me.tableHBA.HBADescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTransportNull() As Boolean
            Return Me.IsNull(Me.tableHBA.TransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTransportNull()
            Me(Me.tableHBA.TransportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManufacturerNull() As Boolean
            Return Me.IsNull(Me.tableHBA.ManufacturerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManufacturerNull()
            Me(Me.tableHBA.ManufacturerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModelNull() As Boolean
            Return Me.IsNull(Me.tableHBA.ModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModelNull()
            Me(Me.tableHBA.ModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmwareNull() As Boolean
            Return Me.IsNull(Me.tableHBA.FirmwareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmwareNull()
            Me(Me.tableHBA.FirmwareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDriverNull() As Boolean
            Return Me.IsNull(Me.tableHBA.DriverColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDriverNull()
            Me(Me.tableHBA.DriverColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMultipathDriverNull() As Boolean
            Return Me.IsNull(Me.tableHBA.MultipathDriverColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMultipathDriverNull()
            Me(Me.tableHBA.MultipathDriverColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableHBA.AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressNull()
            Me(Me.tableHBA.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_AliasNull() As Boolean
            Return Me.IsNull(Me.tableHBA.AliasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_AliasNull()
            Me(Me.tableHBA.AliasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHostnameNull() As Boolean
            Return Me.IsNull(Me.tableHBA.HostnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHostnameNull()
            Me(Me.tableHBA.HostnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tableHBA.NotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNotesNull()
            Me(Me.tableHBA.NotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetiGroupMemberRows() As iGroupMemberRow()
            If (Me.Table.ChildRelations("HBA_iGroupMember") Is Nothing) Then
                Return New iGroupMemberRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("HBA_iGroupMember")),iGroupMemberRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PCICardsRow
        Inherits Global.System.Data.DataRow
        
        Private tablePCICards As PCICardsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePCICards = CType(Me.Table,PCICardsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CardID() As Integer
            Get
                Return CType(Me(Me.tablePCICards.CardIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePCICards.CardIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCICards.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'PCICards' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePCICards.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Slot() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCICards.SlotColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Slot' in table 'PCICards' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePCICards.SlotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CardModel() As String
            Get
                Try 
                    Return CType(Me(Me.tablePCICards.CardModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CardModel' in table 'PCICards' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePCICards.CardModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CardDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tablePCICards.CardDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CardDescription' in table 'PCICards' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePCICards.CardDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CardType() As String
            Get
                Try 
                    Return CType(Me(Me.tablePCICards.CardTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CardType' in table 'PCICards' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePCICards.CardTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EthernetPorts() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCICards.EthernetPortsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EthernetPorts' in table 'PCICards' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePCICards.EthernetPortsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FibreChannelPorts() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCICards.FibreChannelPortsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FibreChannelPorts' in table 'PCICards' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePCICards.FibreChannelPortsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_PCICards")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_PCICards"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tablePCICards.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tablePCICards.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlotNull() As Boolean
            Return Me.IsNull(Me.tablePCICards.SlotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlotNull()
            Me(Me.tablePCICards.SlotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCardModelNull() As Boolean
            Return Me.IsNull(Me.tablePCICards.CardModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCardModelNull()
            Me(Me.tablePCICards.CardModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCardDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablePCICards.CardDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCardDescriptionNull()
            Me(Me.tablePCICards.CardDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCardTypeNull() As Boolean
            Return Me.IsNull(Me.tablePCICards.CardTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCardTypeNull()
            Me(Me.tablePCICards.CardTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEthernetPortsNull() As Boolean
            Return Me.IsNull(Me.tablePCICards.EthernetPortsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEthernetPortsNull()
            Me(Me.tablePCICards.EthernetPortsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFibreChannelPortsNull() As Boolean
            Return Me.IsNull(Me.tablePCICards.FibreChannelPortsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFibreChannelPortsNull()
            Me(Me.tablePCICards.FibreChannelPortsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class RaidGroupRow
        Inherits Global.System.Data.DataRow
        
        Private tableRaidGroup As RaidGroupDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRaidGroup = CType(Me.Table,RaidGroupDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RAIDGroupID() As Integer
            Get
                Return CType(Me(Me.tableRaidGroup.RAIDGroupIDColumn),Integer)
            End Get
            Set
                Me(Me.tableRaidGroup.RAIDGroupIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AggregateID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRaidGroup.AggregateIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AggregateID' in table 'RaidGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRaidGroup.AggregateIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RGSize() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRaidGroup.RGSizeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RGSize' in table 'RaidGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRaidGroup.RGSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ONTAPSizeGB() As Long
            Get
                Try 
                    Return CType(Me(Me.tableRaidGroup.ONTAPSizeGBColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ONTAPSizeGB' in table 'RaidGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRaidGroup.ONTAPSizeGBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExistingObject() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRaidGroup.ExistingObjectColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExistingObject' in table 'RaidGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRaidGroup.ExistingObjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AggregateRow() As AggregateRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Aggregate_RaidGroup")),AggregateRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Aggregate_RaidGroup"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAggregateIDNull() As Boolean
            Return Me.IsNull(Me.tableRaidGroup.AggregateIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAggregateIDNull()
            Me(Me.tableRaidGroup.AggregateIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRGSizeNull() As Boolean
            Return Me.IsNull(Me.tableRaidGroup.RGSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRGSizeNull()
            Me(Me.tableRaidGroup.RGSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsONTAPSizeGBNull() As Boolean
            Return Me.IsNull(Me.tableRaidGroup.ONTAPSizeGBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetONTAPSizeGBNull()
            Me(Me.tableRaidGroup.ONTAPSizeGBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExistingObjectNull() As Boolean
            Return Me.IsNull(Me.tableRaidGroup.ExistingObjectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExistingObjectNull()
            Me(Me.tableRaidGroup.ExistingObjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetRaidGroupDisksRows() As RaidGroupDisksRow()
            If (Me.Table.ChildRelations("FK_RaidGroup_RaidGroupDisks") Is Nothing) Then
                Return New RaidGroupDisksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_RaidGroup_RaidGroupDisks")),RaidGroupDisksRow())
            End If
        End Function
    End Class
    
End Class
