Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FCSwitchRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CabinetSlot() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitch.CabinetSlotColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CabinetSlot' in table 'FCSwitch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitch.CabinetSlotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitch.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableFCSwitch.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIPAddressNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitch.IPAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIPAddressNull()
            Me(Me.tableFCSwitch.IPAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModelNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitch.ModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModelNull()
            Me(Me.tableFCSwitch.ModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManufacturerNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitch.ManufacturerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManufacturerNull()
            Me(Me.tableFCSwitch.ManufacturerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpPortCountNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitch.expPortCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpPortCountNull()
            Me(Me.tableFCSwitch.expPortCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabinetNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitch.CabinetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabinetNull()
            Me(Me.tableFCSwitch.CabinetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCabinetSlotNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitch.CabinetSlotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCabinetSlotNull()
            Me(Me.tableFCSwitch.CabinetSlotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetFMCLusterSwitchRows() As FMCLusterSwitchRow()
            If (Me.Table.ChildRelations("FK_FCSwitch_FilerFMCSwitch") Is Nothing) Then
                Return New FMCLusterSwitchRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FCSwitch_FilerFMCSwitch")),FMCLusterSwitchRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetZoneRows() As ZoneRow()
            If (Me.Table.ChildRelations("FK_FCSwitch_Zone") Is Nothing) Then
                Return New ZoneRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FCSwitch_Zone")),ZoneRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetFCSwitchPortRows() As FCSwitchPortRow()
            If (Me.Table.ChildRelations("FK_FCSwitch_FCSwitchPort") Is Nothing) Then
                Return New FCSwitchPortRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FCSwitch_FCSwitchPort")),FCSwitchPortRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetFCSwitchModuleRows() As FCSwitchModuleRow()
            If (Me.Table.ChildRelations("FK_FCSwitch_FCSwitchModule") Is Nothing) Then
                Return New FCSwitchModuleRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FCSwitch_FCSwitchModule")),FCSwitchModuleRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FCSwitchModuleRow
        Inherits Global.System.Data.DataRow
        
        Private tableFCSwitchModule As FCSwitchModuleDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFCSwitchModule = CType(Me.Table,FCSwitchModuleDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ModuleID() As Integer
            Get
                Return CType(Me(Me.tableFCSwitchModule.ModuleIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFCSwitchModule.ModuleIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitchModule.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'FCSwitchModule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitchModule.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Slot() As String
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitchModule.SlotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Slot' in table 'FCSwitchModule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitchModule.SlotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SwitchID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitchModule.SwitchIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SwitchID' in table 'FCSwitchModule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitchModule.SwitchIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FCSwitchRow() As FCSwitchRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FCSwitch_FCSwitchModule")),FCSwitchRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FCSwitch_FCSwitchModule"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitchModule.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableFCSwitchModule.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlotNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitchModule.SlotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlotNull()
            Me(Me.tableFCSwitchModule.SlotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSwitchIDNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitchModule.SwitchIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSwitchIDNull()
            Me(Me.tableFCSwitchModule.SwitchIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetFCSwitchPortRows() As FCSwitchPortRow()
            If (Me.Table.ChildRelations("FCSwitchModule_FCSwitchPort") Is Nothing) Then
                Return New FCSwitchPortRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FCSwitchModule_FCSwitchPort")),FCSwitchPortRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FCSwitchPortRow
        Inherits Global.System.Data.DataRow
        
        Private tableFCSwitchPort As FCSwitchPortDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFCSwitchPort = CType(Me.Table,FCSwitchPortDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PortID() As Integer
            Get
                Return CType(Me(Me.tableFCSwitchPort.PortIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFCSwitchPort.PortIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitchPort.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'FCSwitchPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitchPort.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitchPort.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address' in table 'FCSwitchPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitchPort.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Speed() As String
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitchPort.SpeedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Speed' in table 'FCSwitchPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitchPort.SpeedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PortType() As String
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitchPort.PortTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PortType' in table 'FCSwitchPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitchPort.PortTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SwitchID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitchPort.SwitchIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SwitchID' in table 'FCSwitchPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitchPort.SwitchIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ModuleID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitchPort.ModuleIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModuleID' in table 'FCSwitchPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitchPort.ModuleIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConnectedItemType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitchPort.ConnectedItemTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConnectedItemType' in table 'FCSwitchPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitchPort.ConnectedItemTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConnectedItemID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitchPort.ConnectedItemIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConnectedItemID' in table 'FCSwitchPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitchPort.ConnectedItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VSAN() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitchPort.VSANColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VSAN' in table 'FCSwitchPort' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitchPort.VSANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FCSwitchRow() As FCSwitchRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FCSwitch_FCSwitchPort")),FCSwitchRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FCSwitch_FCSwitchPort"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FCSwitchModuleRow() As FCSwitchModuleRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FCSwitchModule_FCSwitchPort")),FCSwitchModuleRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FCSwitchModule_FCSwitchPort"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitchPort.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableFCSwitchPort.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitchPort.AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressNull()
            Me(Me.tableFCSwitchPort.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpeedNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitchPort.SpeedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpeedNull()
            Me(Me.tableFCSwitchPort.SpeedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPortTypeNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitchPort.PortTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPortTypeNull()
            Me(Me.tableFCSwitchPort.PortTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSwitchIDNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitchPort.SwitchIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSwitchIDNull()
            Me(Me.tableFCSwitchPort.SwitchIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModuleIDNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitchPort.ModuleIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModuleIDNull()
            Me(Me.tableFCSwitchPort.ModuleIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConnectedItemTypeNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitchPort.ConnectedItemTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConnectedItemTypeNull()
            Me(Me.tableFCSwitchPort.ConnectedItemTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConnectedItemIDNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitchPort.ConnectedItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConnectedItemIDNull()
            Me(Me.tableFCSwitchPort.ConnectedItemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVSANNull() As Boolean
            Return Me.IsNull(Me.tableFCSwitchPort.VSANColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVSANNull()
            Me(Me.tableFCSwitchPort.VSANColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ZoneSetRow
        Inherits Global.System.Data.DataRow
        
        Private tableZoneSet As ZoneSetDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZoneSet = CType(Me.Table,ZoneSetDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZoneSetID() As Integer
            Get
                Return CType(Me(Me.tableZoneSet.ZoneSetIDColumn),Integer)
            End Get
            Set
                Me(Me.tableZoneSet.ZoneSetIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableZoneSet.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'ZoneSet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZoneSet.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SwitchID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableZoneSet.SwitchIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SwitchID' in table 'ZoneSet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZoneSet.SwitchIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableZoneSet.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableZoneSet.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSwitchIDNull() As Boolean
            Return Me.IsNull(Me.tableZoneSet.SwitchIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSwitchIDNull()
            Me(Me.tableZoneSet.SwitchIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetZoneRows() As ZoneRow()
            If (Me.Table.ChildRelations("FK_ZoneSet_Zone") Is Nothing) Then
                Return New ZoneRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ZoneSet_Zone")),ZoneRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ZoneRow
        Inherits Global.System.Data.DataRow
        
        Private tableZone As ZoneDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZone = CType(Me.Table,ZoneDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZoneID() As Integer
            Get
                Return CType(Me(Me.tableZone.ZoneIDColumn),Integer)
            End Get
            Set
                Me(Me.tableZone.ZoneIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableZone.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'Zone' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZone.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SwitchID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableZone.SwitchIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SwitchID' in table 'Zone' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZone.SwitchIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Existing() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZone.ExistingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Existing' in table 'Zone' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZone.ExistingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZoneSetID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableZone.ZoneSetIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZoneSetID' in table 'Zone' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZone.ZoneSetIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expSwitch() As String
            Get
                Try 
                    Return CType(Me(Me.tableZone.expSwitchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expSwitch' in table 'Zone' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZone.expSwitchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FCSwitchRow() As FCSwitchRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FCSwitch_Zone")),FCSwitchRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FCSwitch_Zone"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZoneSetRow() As ZoneSetRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_ZoneSet_Zone")),ZoneSetRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_ZoneSet_Zone"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableZone.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableZone.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
