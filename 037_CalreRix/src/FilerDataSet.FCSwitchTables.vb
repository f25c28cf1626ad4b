Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed table of switches keyed by SwitchID. Each instance holds its columns in private fields
    ''' so callers can reach them without string lookups. Rows come back as FCSwitchRow through
    ''' NewRowFromBuilder, and the base row events are forwarded as typed events. Whenever the
    ''' table's columns are rebuilt (deserialisation, Clone), InitVars must run again so the fields
    ''' match the columns actually held.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class FCSwitchDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Key column. InitClass makes it the primary key, auto-incrementing and non-null, which
        ''' FindBySwitchID depends on.
        ''' </summary>
        Private columnSwitchID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnIPAddress As Global.System.Data.DataColumn
        
        Private columnModel As Global.System.Data.DataColumn
        
        Private columnManufacturer As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Read-only column holding a child count when InitExpressions has set its expression;
        ''' otherwise it is an ordinary read-only string column.
        ''' </summary>
        Private columnexpPortCount As Global.System.Data.DataColumn
        
        Private columnCabinet As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Short column that defaults to -1 when a row is added without a value for it.
        ''' </summary>
        Private columnCabinetSlot As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds the table without the expPortCount expression, so expPortCount stays a plain
        ''' column until InitExpressions runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        ''' <summary>
        ''' Passing True also sets the expPortCount expression; that expression refers to a relation
        ''' by name, so the count only has meaning once the table sits in a DataSet that holds that
        ''' relation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "FCSwitch"
            ' BeginInit and EndInit bracket the column and expression setup so the table is
            ' treated as being initialised until it is complete.
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only table-level settings from an existing table: case sensitivity, locale and
        ''' namespace are copied only when they differ from the owning DataSet's, so otherwise this
        ''' table keeps its own defaults. No columns are created and the column fields stay Nothing,
        ''' so InitVars must run before the typed accessors are used. The source table must belong
        ''' to a DataSet, because table.DataSet is read without a check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their string names rather than by object identity.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base constructor restores the columns from the serialised data, and InitVars then
        ''' binds the private fields to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SwitchIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSwitchID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IPAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManufacturerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManufacturer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expPortCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpPortCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CabinetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabinet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CabinetSlotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabinetSlot
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(False) keeps this property out of designer property grids; the value is just
        ''' the live row count, including rows marked as deleted but not yet accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Throws IndexOutOfRangeException for an index outside 0 to Count - 1, because the lookup
        ''' goes straight to the row collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FCSwitchRow
            Get
                Return CType(Me.Rows(index),FCSwitchRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These four typed events are raised right after the matching base DataTable event, from
        ''' the OnRow overrides below.
        ''' </summary>
        Public Event FCSwitchRowChanging As FCSwitchRowChangeEventHandler
        
        Public Event FCSwitchRowChanged As FCSwitchRowChangeEventHandler
        
        Public Event FCSwitchRowDeleting As FCSwitchRowChangeEventHandler
        
        Public Event FCSwitchRowDeleted As FCSwitchRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row made by NewFCSwitchRow; a row that already belongs to a table is rejected by
        ''' the row collection with an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFCSwitchRow(ByVal row As FCSwitchRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values go into ItemArray in column order: SwitchID, Name, IPAddress, Model,
        ''' Manufacturer, expPortCount, Cabinet, CabinetSlot. Nothing in the SwitchID slot lets
        ''' auto-increment assign the key; with the default seed 0 and step 1, the first row added
        ''' gets 0 and the next gets 1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFCSwitchRow(ByVal Name As String, ByVal IPAddress As String, ByVal Model As String, ByVal Manufacturer As String, ByVal expPortCount As String, ByVal Cabinet As String, ByVal CabinetSlot As Short) As FCSwitchRow
            Dim rowFCSwitchRow As FCSwitchRow = CType(Me.NewRow,FCSwitchRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Name, IPAddress, Model, Manufacturer, expPortCount, Cabinet, CabinetSlot}
            rowFCSwitchRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFCSwitchRow)
            Return rowFCSwitchRow
        End Function
        
        ''' <summary>
        ''' Same as the overload above, but passes Nothing for expPortCount so that column keeps its
        ''' default or computed value instead of taking a caller value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFCSwitchRow(ByVal Name As String, ByVal IPAddress As String, ByVal Model As String, ByVal Manufacturer As String, ByVal Cabinet As String, ByVal CabinetSlot As Short) As FCSwitchRow
            Dim rowFCSwitchRow As FCSwitchRow = CType(Me.NewRow,FCSwitchRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Name, IPAddress, Model, Manufacturer, Nothing, Cabinet, CabinetSlot}
            rowFCSwitchRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFCSwitchRow)
            Return rowFCSwitchRow
        End Function
        
        ''' <summary>
        ''' Rows.Find searches on the primary key set in InitClass and returns Nothing when no row
        ''' has that SwitchID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBySwitchID(ByVal SwitchID As Integer) As FCSwitchRow
            Return CType(Me.Rows.Find(New Object() {SwitchID}),FCSwitchRow)
        End Function
        
        ''' <summary>
        ''' Enumerates the underlying DataRow collection, so a For Each loop receives objects that
        ''' must be cast to FCSwitchRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema but no rows into a table from CreateInstance. InitVars
        ''' then binds the clone's fields to the clone's own columns, so its typed accessors never
        ''' point back at this table's columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FCSwitchDataTable = CType(MyBase.Clone,FCSwitchDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets the base Clone and Copy create an FCSwitchDataTable rather than a plain DataTable.
        ''' This uses the parameterless constructor, so the new instance starts without the
        ''' expPortCount expression.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FCSwitchDataTable
        End Function
        
        ''' <summary>
        ''' Looks up each column by its name, so a renamed column leaves its field Nothing instead
        ''' of raising an error here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSwitchID = MyBase.Columns("SwitchID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnIPAddress = MyBase.Columns("IPAddress")
            Me.columnModel = MyBase.Columns("Model")
            Me.columnManufacturer = MyBase.Columns("Manufacturer")
            Me.columnexpPortCount = MyBase.Columns("expPortCount")
            Me.columnCabinet = MyBase.Columns("Cabinet")
            Me.columnCabinetSlot = MyBase.Columns("CabinetSlot")
        End Sub
        
        ''' <summary>
        ''' Creates the columns in the fixed order that the ItemArray-based Add overloads rely on,
        ''' then applies keys and defaults.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSwitchID = New Global.System.Data.DataColumn("SwitchID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSwitchID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnIPAddress = New Global.System.Data.DataColumn("IPAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPAddress)
            Me.columnModel = New Global.System.Data.DataColumn("Model", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModel)
            Me.columnManufacturer = New Global.System.Data.DataColumn("Manufacturer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManufacturer)
            Me.columnexpPortCount = New Global.System.Data.DataColumn("expPortCount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpPortCount)
            Me.columnCabinet = New Global.System.Data.DataColumn("Cabinet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabinet)
            Me.columnCabinetSlot = New Global.System.Data.DataColumn("CabinetSlot", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabinetSlot)
            ' The final True makes this unique constraint the table's primary key, which Rows.Find
            ' requires.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSwitchID}, true))
            Me.columnSwitchID.AutoIncrement = true
            Me.columnSwitchID.AllowDBNull = false
            Me.columnSwitchID.Unique = true
            ' Once a row is in the table, writing expPortCount raises ReadOnlyException.
            Me.columnexpPortCount.ReadOnly = true
            Me.columnCabinetSlot.DefaultValue = CType(-1,Short)
        End Sub
        
        ''' <summary>
        ''' Builds a detached row with column defaults, such as -1 for CabinetSlot and the next
        ''' auto-increment SwitchID. It must then be passed to AddFCSwitchRow to join the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFCSwitchRow() As FCSwitchRow
            Return CType(Me.NewRow,FCSwitchRow)
        End Function
        
        ''' <summary>
        ''' Called by the base NewRow, so every row this table creates, whether by NewRow,
        ''' deserialisation or cloning, is an FCSwitchRow. The casts elsewhere depend on this.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FCSwitchRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table which row type to expect, for example when it allocates row arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FCSwitchRow)
        End Function
        
        ''' <summary>
        ''' count(child(...).Name) counts the Name values of the child rows reached through the
        ''' named relation. For a switch with three child rows, each with a Name, expPortCount reads
        ''' 3. Because the column is typed String, the count is stored as text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitExpressions()
            Me.expPortCountColumn.Expression = "count(child(FK_FCSwitch_FCSwitchPort).Name)"
        End Sub
        
        ''' <summary>
        ''' The base handler runs first, so plain DataTable.RowChanged subscribers are notified
        ''' before the typed FCSwitchRowChanged subscribers. The row is cast to FCSwitchRow, which
        ''' holds because NewRowFromBuilder builds every row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FCSwitchRowChanged(Me, New FCSwitchRowChangeEvent(CType(e.Row,FCSwitchRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before a change is committed; an exception thrown by a subscriber propagates out
        ''' of the change that triggered it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FCSwitchRowChanging(Me, New FCSwitchRowChangeEvent(CType(e.Row,FCSwitchRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised after the row has been marked deleted, so handlers should not read its current
        ''' values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FCSwitchRowDeleted(Me, New FCSwitchRowChangeEvent(CType(e.Row,FCSwitchRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before deletion, while the row's values can still be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FCSwitchRowDeleting(Me, New FCSwitchRowChangeEvent(CType(e.Row,FCSwitchRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the table immediately rather than leaving it marked as
        ''' deleted, so no pending delete remains in the change tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFCSwitchRow(ByVal row As FCSwitchRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Describes this table for XML serialisation as a complex type. Its content allows any
        ''' elements from the XML Schema namespace followed by at least one DiffGram element, and it
        ''' carries fixed namespace and tableTypeName attributes. Before returning, it makes sure
        ''' the DataSet schema is present in xs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A throwaway DataSet instance is made only to read its namespace and its serialisable
            ' schema.
            Dim ds As FilerDataSet = New FilerDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue as MaxOccurs means the schema elements may repeat without limit.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 requires the DiffGram part to be present, while the schema part above
            ' may be absent.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FCSwitchDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Schemas already in xs under the same target namespace are compared with this
            ' DataSet's schema by writing both to memory streams, so that a duplicate is not
            ' added.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is reused for each candidate schema and is truncated first, so bytes
                        ' from the previous candidate don't remain in it.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Only streams of equal length are compared, and each starts from position
                        ' 0.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Both streams advance one byte per test. For example, with two
                            ' 500-byte streams that differ at byte 120, the loop stops with s1 at
                            ' position 121, short of 500, and the search moves on to the next
                            ' candidate.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' s1 has been read to its end, so this candidate counts as the same
                            ' schema and the method returns without adding anything to xs.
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
            ' Reached when xs has no schema for the target namespace or no candidate matched; the
            ' DataSet schema is then added.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FCSwitchModuleDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Key column; InitClass makes it the primary key and auto-increments it, and
        ''' FindByModuleID depends on it.
        ''' </summary>
        Private columnModuleID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Slot is stored as a string in this table.
        ''' </summary>
        Private columnSlot As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' SwitchID of the owning switch row. It is filled from the parent row's first column in
        ''' AddFCSwitchModuleRow and stays null when no parent is given.
        ''' </summary>
        Private columnSwitchID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds the module table with all its columns and its key in one step; unlike
        ''' FCSwitchDataTable it has no optional expression setup.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FCSwitchModule"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only table-level settings, and only those that differ from the owning DataSet. No
        ''' columns are created, so InitVars must run before the column accessors are used. The
        ''' source table must belong to a DataSet.
        ''' </summary>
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
        
        ''' <summary>
        ''' The base constructor restores the columns from the serialised data, and InitVars rebinds
        ''' the fields to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModuleIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModuleID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SlotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSlot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SwitchIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSwitchID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' An index outside 0 to Count - 1 raises IndexOutOfRangeException from the row collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FCSwitchModuleRow
            Get
                Return CType(Me.Rows(index),FCSwitchModuleRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Each typed event fires right after its base DataTable counterpart, from the OnRow
        ''' overrides below.
        ''' </summary>
        Public Event FCSwitchModuleRowChanging As FCSwitchModuleRowChangeEventHandler
        
        Public Event FCSwitchModuleRowChanged As FCSwitchModuleRowChangeEventHandler
        
        Public Event FCSwitchModuleRowDeleting As FCSwitchModuleRowChangeEventHandler
        
        Public Event FCSwitchModuleRowDeleted As FCSwitchModuleRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row made by NewFCSwitchModuleRow; a row already in a table is rejected with an
        ''' exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFCSwitchModuleRow(ByVal row As FCSwitchModuleRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Column order for ItemArray is ModuleID, Name, Slot, SwitchID. Nothing for ModuleID lets
        ''' auto-increment assign it. The parent argument supplies SwitchID through its first
        ''' column, which is SwitchID in the switch table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFCSwitchModuleRow(ByVal Name As String, ByVal Slot As String, ByVal parentFCSwitchRowByFK_FCSwitch_FCSwitchModule As FCSwitchRow) As FCSwitchModuleRow
            Dim rowFCSwitchModuleRow As FCSwitchModuleRow = CType(Me.NewRow,FCSwitchModuleRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Name, Slot, Nothing}
            ' Without a parent row, SwitchID stays Nothing, so the module is added with a null
            ' SwitchID.
            If (Not (parentFCSwitchRowByFK_FCSwitch_FCSwitchModule) Is Nothing) Then
                ' The parent value is read by position, so this line depends on SwitchID remaining
                ' column 0 of the switch table. For example, a parent with SwitchID 4 makes the
                ' new module's SwitchID 4.
                columnValuesArray(3) = parentFCSwitchRowByFK_FCSwitch_FCSwitchModule(0)
            End If
            rowFCSwitchModuleRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFCSwitchModuleRow)
            Return rowFCSwitchModuleRow
        End Function
        
        ''' <summary>
        ''' Uses the ModuleID primary key and returns Nothing when no row matches.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByModuleID(ByVal ModuleID As Integer) As FCSwitchModuleRow
            Return CType(Me.Rows.Find(New Object() {ModuleID}),FCSwitchModuleRow)
        End Function
        
        ''' <summary>
        ''' Yields untyped DataRow objects, so a For Each loop must cast them to FCSwitchModuleRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' InitVars rebinds the cloned table's fields to its own columns after the base copies the
        ''' schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FCSwitchModuleDataTable = CType(MyBase.Clone,FCSwitchModuleDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Ensures that the base Clone and Copy produce this typed table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FCSwitchModuleDataTable
        End Function
        
        ''' <summary>
        ''' Binds the fields by column name; a column that is missing leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnModuleID = MyBase.Columns("ModuleID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnSlot = MyBase.Columns("Slot")
            Me.columnSwitchID = MyBase.Columns("SwitchID")
        End Sub
        
        ''' <summary>
        ''' The column order set here is the one AddFCSwitchModuleRow writes through ItemArray.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnModuleID = New Global.System.Data.DataColumn("ModuleID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModuleID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnSlot = New Global.System.Data.DataColumn("Slot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlot)
            Me.columnSwitchID = New Global.System.Data.DataColumn("SwitchID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSwitchID)
            ' True makes ModuleID the primary key, which Rows.Find needs.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnModuleID}, true))
            Me.columnModuleID.AutoIncrement = true
            Me.columnModuleID.AllowDBNull = false
            Me.columnModuleID.Unique = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with the next ModuleID already assigned; it joins the table only
        ''' through AddFCSwitchModuleRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFCSwitchModuleRow() As FCSwitchModuleRow
            Return CType(Me.NewRow,FCSwitchModuleRow)
        End Function
        
        ''' <summary>
        ''' Makes every row this table creates a FCSwitchModuleRow, which the casts in the event
        ''' overrides rely on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FCSwitchModuleRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FCSwitchModuleRow)
        End Function
        
        ''' <summary>
        ''' The base notification runs before the typed event, so plain RowChanged subscribers see
        ''' the change first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FCSwitchModuleRowChanged(Me, New FCSwitchModuleRowChangeEvent(CType(e.Row,FCSwitchModuleRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' An exception from a subscriber here propagates out of the change that triggered it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FCSwitchModuleRowChanging(Me, New FCSwitchModuleRowChangeEvent(CType(e.Row,FCSwitchModuleRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised after the row is marked deleted, so its current values should not be read in
        ''' handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FCSwitchModuleRowDeleted(Me, New FCSwitchModuleRowChangeEvent(CType(e.Row,FCSwitchModuleRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised while the row can still be read, before deletion takes effect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FCSwitchModuleRowDeleting(Me, New FCSwitchModuleRowChangeEvent(CType(e.Row,FCSwitchModuleRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Removes the row from the collection outright instead of marking it deleted, so no
        ''' pending delete is left in the change tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFCSwitchModuleRow(ByVal row As FCSwitchModuleRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
