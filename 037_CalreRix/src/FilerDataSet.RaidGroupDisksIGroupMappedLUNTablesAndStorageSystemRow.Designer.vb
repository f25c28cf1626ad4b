Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RaidGroupDisksDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RaidGroupDisksDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnDisksID = MyBase.Columns("DisksID")
            Me.columnRAIDGroupID = MyBase.Columns("RAIDGroupID")
            Me.columnDiskSize = MyBase.Columns("DiskSize")
            Me.columnDisks = MyBase.Columns("Disks")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnDisksID = New Global.System.Data.DataColumn("DisksID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisksID)
            Me.columnRAIDGroupID = New Global.System.Data.DataColumn("RAIDGroupID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRAIDGroupID)
            Me.columnDiskSize = New Global.System.Data.DataColumn("DiskSize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiskSize)
            Me.columnDisks = New Global.System.Data.DataColumn("Disks", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisks)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("RaidGroupDisksKey1", New Global.System.Data.DataColumn() {Me.columnRAIDGroupID, Me.columnDiskSize}, false))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("RaidGroupDisksKey2", New Global.System.Data.DataColumn() {Me.columnDisksID}, true))
            Me.columnDisksID.AutoIncrement = true
            Me.columnDisksID.AllowDBNull = false
            Me.columnDisksID.Unique = true
            Me.columnRAIDGroupID.AllowDBNull = false
            Me.columnDiskSize.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewRaidGroupDisksRow() As RaidGroupDisksRow
            Return CType(Me.NewRow,RaidGroupDisksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RaidGroupDisksRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RaidGroupDisksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RaidGroupDisksRowChangedEvent) Is Nothing) Then
                RaiseEvent RaidGroupDisksRowChanged(Me, New RaidGroupDisksRowChangeEvent(CType(e.Row,RaidGroupDisksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RaidGroupDisksRowChangingEvent) Is Nothing) Then
                RaiseEvent RaidGroupDisksRowChanging(Me, New RaidGroupDisksRowChangeEvent(CType(e.Row,RaidGroupDisksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RaidGroupDisksRowDeletedEvent) Is Nothing) Then
                RaiseEvent RaidGroupDisksRowDeleted(Me, New RaidGroupDisksRowChangeEvent(CType(e.Row,RaidGroupDisksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RaidGroupDisksRowDeletingEvent) Is Nothing) Then
                RaiseEvent RaidGroupDisksRowDeleting(Me, New RaidGroupDisksRowChangeEvent(CType(e.Row,RaidGroupDisksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRaidGroupDisksRow(ByVal row As RaidGroupDisksRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FilerDataSet = New FilerDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "RaidGroupDisksDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class IGroupMappedLUNDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLUNID As Global.System.Data.DataColumn
        
        Private columniGroupID As Global.System.Data.DataColumn
        
        Private columnRefID As Global.System.Data.DataColumn
        
        Private columnMappedTo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "iGroupMappedLUN"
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
        Public ReadOnly Property LUNIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLUNID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property iGroupIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniGroupID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RefIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MappedToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMappedTo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As IGroupMappedLUNRow
            Get
                Return CType(Me.Rows(index),IGroupMappedLUNRow)
            End Get
        End Property
        
        Public Event IGroupMappedLUNRowChanging As IGroupMappedLUNRowChangeEventHandler
        
        Public Event IGroupMappedLUNRowChanged As IGroupMappedLUNRowChangeEventHandler
        
        Public Event IGroupMappedLUNRowDeleting As IGroupMappedLUNRowChangeEventHandler
        
        Public Event IGroupMappedLUNRowDeleted As IGroupMappedLUNRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddIGroupMappedLUNRow(ByVal row As IGroupMappedLUNRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddIGroupMappedLUNRow(ByVal parentLUNRowByFK_LUN_iGroupMappedLUN As LUNRow, ByVal parentiGroupRowByFK_iGroup_iGroupMappedLUN As iGroupRow, ByVal RefID As Short, ByVal MappedTo As String) As IGroupMappedLUNRow
            Dim rowIGroupMappedLUNRow As IGroupMappedLUNRow = CType(Me.NewRow,IGroupMappedLUNRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, RefID, MappedTo}
            If (Not (parentLUNRowByFK_LUN_iGroupMappedLUN) Is Nothing) Then
                columnValuesArray(0) = parentLUNRowByFK_LUN_iGroupMappedLUN(0)
            End If
            If (Not (parentiGroupRowByFK_iGroup_iGroupMappedLUN) Is Nothing) Then
                columnValuesArray(1) = parentiGroupRowByFK_iGroup_iGroupMappedLUN(0)
            End If
            rowIGroupMappedLUNRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowIGroupMappedLUNRow)
            Return rowIGroupMappedLUNRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByLUNIDiGroupID(ByVal LUNID As Integer, ByVal iGroupID As Integer) As IGroupMappedLUNRow
            Return CType(Me.Rows.Find(New Object() {LUNID, iGroupID}),IGroupMappedLUNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As IGroupMappedLUNDataTable = CType(MyBase.Clone,IGroupMappedLUNDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New IGroupMappedLUNDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLUNID = MyBase.Columns("LUNID")
            Me.columniGroupID = MyBase.Columns("iGroupID")
            Me.columnRefID = MyBase.Columns("RefID")
            Me.columnMappedTo = MyBase.Columns("MappedTo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLUNID = New Global.System.Data.DataColumn("LUNID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLUNID)
            Me.columniGroupID = New Global.System.Data.DataColumn("iGroupID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGroupID)
            Me.columnRefID = New Global.System.Data.DataColumn("RefID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefID)
            Me.columnMappedTo = New Global.System.Data.DataColumn("MappedTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMappedTo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("iGroupMappedLUNKey1", New Global.System.Data.DataColumn() {Me.columnLUNID, Me.columniGroupID}, true))
            Me.columnLUNID.AllowDBNull = false
            Me.columniGroupID.AllowDBNull = false
            Me.ExtendedProperties.Add("Generator_RowClassName", "IGroupMappedLUNRow")
            Me.ExtendedProperties.Add("Generator_RowEvArgName", "IGroupMappedLUNRowChangeEvent")
            Me.ExtendedProperties.Add("Generator_RowEvHandlerName", "IGroupMappedLUNRowChangeEventHandler")
            Me.ExtendedProperties.Add("Generator_TableClassName", "IGroupMappedLUNDataTable")
            Me.ExtendedProperties.Add("Generator_TablePropName", "IGroupMappedLUN")
            Me.ExtendedProperties.Add("Generator_TableVarName", "tableIGroupMappedLUN")
            Me.ExtendedProperties.Add("Generator_UserTableName", "iGroupMappedLUN")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewIGroupMappedLUNRow() As IGroupMappedLUNRow
            Return CType(Me.NewRow,IGroupMappedLUNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IGroupMappedLUNRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IGroupMappedLUNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.IGroupMappedLUNRowChangedEvent) Is Nothing) Then
                RaiseEvent IGroupMappedLUNRowChanged(Me, New IGroupMappedLUNRowChangeEvent(CType(e.Row,IGroupMappedLUNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.IGroupMappedLUNRowChangingEvent) Is Nothing) Then
                RaiseEvent IGroupMappedLUNRowChanging(Me, New IGroupMappedLUNRowChangeEvent(CType(e.Row,IGroupMappedLUNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.IGroupMappedLUNRowDeletedEvent) Is Nothing) Then
                RaiseEvent IGroupMappedLUNRowDeleted(Me, New IGroupMappedLUNRowChangeEvent(CType(e.Row,IGroupMappedLUNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.IGroupMappedLUNRowDeletingEvent) Is Nothing) Then
                RaiseEvent IGroupMappedLUNRowDeleting(Me, New IGroupMappedLUNRowChangeEvent(CType(e.Row,IGroupMappedLUNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveIGroupMappedLUNRow(ByVal row As IGroupMappedLUNRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FilerDataSet = New FilerDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "IGroupMappedLUNDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class StorageSystemRow
        Inherits Global.System.Data.DataRow
        
        Private tableStorageSystem As StorageSystemDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStorageSystem = CType(Me.Table,StorageSystemDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClusterID() As Integer
            Get
                Return CType(Me(Me.tableStorageSystem.ClusterIDColumn),Integer)
            End Get
            Set
                Me(Me.tableStorageSystem.ClusterIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClusterName() As String
            Get
                Try 
                    Return CType(Me(Me.tableStorageSystem.ClusterNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClusterName' in table 'StorageSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStorageSystem.ClusterNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Clustered() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStorageSystem.ClusteredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Clustered' in table 'StorageSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStorageSystem.ClusteredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrimaryFilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableStorageSystem.PrimaryFilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrimaryFilerID' in table 'StorageSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStorageSystem.PrimaryFilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartnerFilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableStorageSystem.PartnerFilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnerFilerID' in table 'StorageSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStorageSystem.PartnerFilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ONTAPVersion() As String
            Get
                Try 
                    Return CType(Me(Me.tableStorageSystem.ONTAPVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ONTAPVersion' in table 'StorageSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStorageSystem.ONTAPVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Try 
                    Return CType(Me(Me.tableStorageSystem.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'StorageSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStorageSystem.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ToolTip() As String
            Get
                Try 
                    Return CType(Me(Me.tableStorageSystem.ToolTipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToolTip' in table 'StorageSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStorageSystem.ToolTipColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
