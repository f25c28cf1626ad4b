Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Schema


Partial Public Class FilerDataSet
    Inherits DataSet
    
    Partial Public Class IPSpaceDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        
        ''' <summary>
        ''' Browsable(false) keeps this out of Windows Forms property grids. The value equals
        ''' Rows.Count, which still includes rows marked Deleted until their changes are accepted.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Indexes into Rows and casts the result. An index outside 0 to Count-1 throws from Rows.
        ''' The cast succeeds because NewRowFromBuilder creates every row as an IPSpaceRow.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As IPSpaceRow
            Get
                Return CType(Me.Rows(index),IPSpaceRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The row should come from NewIPSpaceRow on this table. Rows.Add checks the constraints,
        ''' so a duplicate Name and FilerID pair throws and the row is not added.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddIPSpaceRow(ByVal row As IPSpaceRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and adds a row in one call, taking the filer key from the parent row
        ''' instead of a raw ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddIPSpaceRow(ByVal Name As String, ByVal parentFilerRowByFK_Filer_IPSpace As FilerRow, ByVal DefaultRoute As String, ByVal Notes As String, ByVal expController As String) As IPSpaceRow
            Dim rowIPSpaceRow As IPSpaceRow = CType(Me.NewRow,IPSpaceRow)
            ' The slots follow the column order set in InitClass: IPSpaceID, Name, FilerID,
            ' DefaultRoute, Notes, expController. Slot 0 is Nothing so the auto-increment value
            ' from NewRow is kept.
            Dim columnValuesArray() As Object = New Object() {Nothing, Name, Nothing, DefaultRoute, Notes, expController}
            If (Not (parentFilerRowByFK_Filer_IPSpace) Is Nothing) Then
                ' The parent row's first column becomes FilerID. For example, a parent whose first
                ' value is 7 gives this row FilerID 7.
                columnValuesArray(2) = parentFilerRowByFK_Filer_IPSpace(0)
            End If
            ' ItemArray does not overwrite a column whose entry is Nothing, so those columns keep
            ' the values NewRow gave them (defaults and the auto-increment ID).
            rowIPSpaceRow.ItemArray = columnValuesArray
            ' The row is added only after it is fully filled, so the unique constraints are
            ' checked against its final values.
            Me.Rows.Add(rowIPSpaceRow)
            Return rowIPSpaceRow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddIPSpaceRow(ByVal Name As String, ByVal parentFilerRowByFK_Filer_IPSpace As FilerRow, ByVal DefaultRoute As String, ByVal Notes As String) As IPSpaceRow
            Dim rowIPSpaceRow As IPSpaceRow = CType(Me.NewRow,IPSpaceRow)
            ' expController is passed as Nothing, so the column keeps the value that its
            ' expression derives.
            Dim columnValuesArray() As Object = New Object() {Nothing, Name, Nothing, DefaultRoute, Notes, Nothing}
            If (Not (parentFilerRowByFK_Filer_IPSpace) Is Nothing) Then
                columnValuesArray(2) = parentFilerRowByFK_Filer_IPSpace(0)
            End If
            rowIPSpaceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowIPSpaceRow)
            Return rowIPSpaceRow
        End Function
        
        ''' <summary>
        ''' Rows.Find needs the primary key that Constraint1 declares. It returns Nothing when no
        ''' row has this ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIPSpaceID(ByVal IPSpaceID As Integer) As IPSpaceRow
            Return CType(Me.Rows.Find(New Object() {IPSpaceID}),IPSpaceRow)
        End Function
        
        ''' <summary>
        ''' Enumerates the underlying row collection. Each item is an IPSpaceRow boxed as Object.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As DataTable
            Dim cln As IPSpaceDataTable = CType(MyBase.Clone, IPSpaceDataTable)
            ' The base Clone creates the copy through CreateInstance and copies the columns, but
            ' this copy's column fields are still unset. InitVars looks them up by name so the
            ' typed accessors work on the clone.
            cln.InitVars()
            Return cln
        End Function
        
        ''' <summary>
        ''' Base methods such as Clone and Copy call this, so their copies are IPSpaceDataTable
        ''' rather than a plain DataTable, and the cast in Clone succeeds.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As DataTable
            Return New IPSpaceDataTable
        End Function

        ''' <summary>
        ''' Binds each field to the existing column of the same name. If a name is missing from
        ''' Columns, the lookup returns Nothing and that field stays Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnIPSpaceID = MyBase.Columns("IPSpaceID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnFilerID = MyBase.Columns("FilerID")
            Me.columnDefaultRoute = MyBase.Columns("DefaultRoute")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnexpController = MyBase.Columns("expController")
        End Sub
        
        ''' <summary>
        ''' Creates the columns in the fixed order that the value arrays in AddIPSpaceRow depend on.
        ''' If you reorder them here, update those arrays too.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIPSpaceID = New DataColumn("IPSpaceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPSpaceID)
            Me.columnName = New DataColumn("Name", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnFilerID = New DataColumn("FilerID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilerID)
            Me.columnDefaultRoute = New DataColumn("DefaultRoute", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultRoute)
            Me.columnNotes = New DataColumn("Notes", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnexpController = New DataColumn("expController", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpController)
            ' The True argument makes Constraint1 the table's primary key, which FindByIPSpaceID
            ' and Rows.Find rely on.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnIPSpaceID}, true))
            ' False makes this key unique without making it primary. Adding a second row with the
            ' same Name under the same FilerID throws a ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("IPSpaceKey1", New DataColumn() {Me.columnName, Me.columnFilerID}, false))
            ' The seed and step keep their defaults of 0 and 1, so the first row gets IPSpaceID 0,
            ' the next 1, and so on.
            Me.columnIPSpaceID.AutoIncrement = true
            Me.columnIPSpaceID.AllowDBNull = false
            Me.columnIPSpaceID.Unique = true
            ' Read-only so callers cannot overwrite the value that the expression set in
            ' InitExpressions derives.
            Me.columnexpController.ReadOnly = true
        End Sub
        
        ''' <summary>
        ''' The new row is detached until it is added with AddIPSpaceRow or Rows.Add, but it already
        ''' carries its default values.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewIPSpaceRow() As IPSpaceRow
            Return CType(Me.NewRow,IPSpaceRow)
        End Function
        
        ''' <summary>
        ''' NewRow calls this, so every row this table creates is an IPSpaceRow.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New IPSpaceRow(builder)
        End Function
        
        ''' <summary>
        ''' Gives the base DataTable the typed row class for the rows it builds internally.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(IPSpaceRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitExpressions()
            ' Parent(FK_Filer_IPSpace) follows the relation of that name to the filer row and
            ' reads its Hostname. The value is recomputed when that Hostname changes and is DBNull
            ' when the row has no parent.
            Me.expControllerColumn.Expression = "Parent(FK_Filer_IPSpace).Hostname"
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base call runs first, so untyped RowChanged handlers see the change before the
            ' typed ones do. The typed event arguments are built only when a handler is attached.
            MyBase.OnRowChanged(e)
            If (Not (Me.IPSpaceRowChangedEvent) Is Nothing) Then
                RaiseEvent IPSpaceRowChanged(Me, New IPSpaceRowChangeEvent(CType(e.Row,IPSpaceRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' Changing handlers run before the change is committed, so an exception thrown by a
            ' handler stops the change.
            MyBase.OnRowChanging(e)
            If (Not (Me.IPSpaceRowChangingEvent) Is Nothing) Then
                RaiseEvent IPSpaceRowChanging(Me, New IPSpaceRowChangeEvent(CType(e.Row,IPSpaceRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' The row is already in the Deleted state here, so handlers that read its current
            ' values get a DeletedRowInaccessibleException.
            MyBase.OnRowDeleted(e)
            If (Not (Me.IPSpaceRowDeletedEvent) Is Nothing) Then
                RaiseEvent IPSpaceRowDeleted(Me, New IPSpaceRowChangeEvent(CType(e.Row,IPSpaceRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Raised while the row can still be read, before it is marked Deleted.
            MyBase.OnRowDeleting(e)
            If (Not (Me.IPSpaceRowDeletingEvent) Is Nothing) Then
                RaiseEvent IPSpaceRowDeleting(Me, New IPSpaceRowChangeEvent(CType(e.Row,IPSpaceRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveIPSpaceRow(ByVal row As IPSpaceRow)
            ' Rows.Remove takes the row out of the collection instead of only marking it Deleted,
            ' so no pending deletion is left for AcceptChanges or an adapter update to act on.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Supplies the XML schema type for this table. It builds a complex type describing the
        ''' table's serialized form, then makes sure the FilerDataSet schema is in the given set
        ''' exactly once.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As XmlSchemaSet) As XmlSchemaComplexType
            Dim type As XmlSchemaComplexType = New XmlSchemaComplexType
            Dim sequence As XmlSchemaSequence = New XmlSchemaSequence
            Dim ds As FilerDataSet = New FilerDataSet
            ' First wildcard: zero to unbounded elements from the XML Schema namespace, validated
            ' laxly. This is where an inline schema can appear.
            Dim any1 As XmlSchemaAny = New XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' Second wildcard: MaxOccurs keeps its default of 1, so with MinOccurs 1 exactly one
            ' element from the diffgram namespace must appear.
            Dim any2 As XmlSchemaAny = New XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' These fixed attributes link the serialized table to the dataset's namespace and to
            ' the IPSpaceDataTable type name.
            Dim attribute1 As XmlSchemaAttribute = New XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As XmlSchemaAttribute = New XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "IPSpaceDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' Takes the schema of a fresh FilerDataSet and compares it by its target namespace
            ' with what the set already holds.
            Dim dsSchema As XmlSchema = ds.GetSchemaSerializable
            ' The set is searched only when it already has schemas for that namespace. Otherwise
            ' the schema is added directly below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                Try
                    Dim schema As XmlSchema = Nothing
                    ' The dataset schema is written once into s1, and each candidate schema is
                    ' compared against those bytes.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,XmlSchema)
                        ' s2 is emptied before each candidate so it holds only that candidate's
                        ' bytes.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas whose serialized lengths differ cannot be identical, so the byte
                        ' comparison is skipped for them.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Stops at the first byte that differs or at the end of s1. For two
                            ' 500-byte schemas that first differ at byte 120, s1.Position ends at
                            ' 120, which is below 500, so the next candidate is tried.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means an identical schema is already in the
                            ' set. The method returns without adding another copy.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Runs on every path, including the early return and any exception, so both
                    ' streams are always closed.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' No byte-identical schema was found, so this one is added. A different schema with
            ' the same target namespace stays in the set alongside it.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MultiStoreDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        
        ''' <summary>
        ''' Primary-key column. InitClass makes it auto-increment and non-null.
        ''' </summary>
        Private columnvFilerID As DataColumn
        
        ''' <summary>
        ''' Forms the MultiStoreKey1 unique pair with columnName. AddMultiStoreRow fills it from the
        ''' first column of the parent filer row.
        ''' </summary>
        Private columnFilerID As DataColumn
        
        Private columnName As DataColumn
        
        ''' <summary>
        ''' Holds the IPSpaceID of an IPSpace row. The default of -1 applies when no IP space row is
        ''' given.
        ''' </summary>
        Private columnIPSpaceID As DataColumn
        
        Private columnIPAddress As DataColumn
        
        Private columnInterface As DataColumn
        
        ''' <summary>
        ''' AddMultiStoreRow fills this from the first column of a FlexVol row. The default is -1
        ''' when none is given.
        ''' </summary>
        Private columnRootStorageUnitID As DataColumn
        
        ''' <summary>
        ''' The six proto* flags below each default to True. AddMultiStoreRow sets all of them
        ''' explicitly.
        ''' </summary>
        Private columnprotoCIFS As DataColumn
        
        Private columnprotoNFS As DataColumn
        
        Private columnprotoiSCSI As DataColumn
        
        Private columnprotoRSH As DataColumn
        
        Private columnprotoFTP As DataColumn
        
        Private columnprotoHTTP As DataColumn
        
        ''' <summary>
        ''' Defaults to False.
        ''' </summary>
        Private columnDRvFiler As DataColumn
        
        ''' <summary>
        ''' Holds the vFilerID of another row in this same table, taken from a parent MultiStoreRow.
        ''' The default is -1.
        ''' </summary>
        Private columnSourceVFilerID As DataColumn
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MultiStore"
            ' BeginInit and EndInit enclose InitClass, so the columns and constraints are set up
            ' as one initialization step.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only the table-level settings from another table. Each setting is taken only
        ''' where it differs from the owning DataSet's value, so inherited settings keep following
        ''' the dataset. The table must belong to a DataSet, because its DataSet's settings are
        ''' read. Columns are not created here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' The locales are compared by their ToString names, not by object identity.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied without any comparison.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' The base constructor restores the columns from the serialized data, and InitVars
            ' then binds the typed fields to them.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' This accessor and the ones below return the fields that InitClass or InitVars assigned.
        ''' They are Nothing until one of those has run.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vFilerIDColumn() As DataColumn
            Get
                Return Me.columnvFilerID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FilerIDColumn() As DataColumn
            Get
                Return Me.columnFilerID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IPSpaceIDColumn() As DataColumn
            Get
                Return Me.columnIPSpaceID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IPAddressColumn() As DataColumn
            Get
                Return Me.columnIPAddress
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InterfaceColumn() As DataColumn
            Get
                Return Me.columnInterface
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RootStorageUnitIDColumn() As DataColumn
            Get
                Return Me.columnRootStorageUnitID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property protoCIFSColumn() As DataColumn
            Get
                Return Me.columnprotoCIFS
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property protoNFSColumn() As DataColumn
            Get
                Return Me.columnprotoNFS
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property protoiSCSIColumn() As DataColumn
            Get
                Return Me.columnprotoiSCSI
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property protoRSHColumn() As DataColumn
            Get
                Return Me.columnprotoRSH
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property protoFTPColumn() As DataColumn
            Get
                Return Me.columnprotoFTP
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property protoHTTPColumn() As DataColumn
            Get
                Return Me.columnprotoHTTP
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DRvFilerColumn() As DataColumn
            Get
                Return Me.columnDRvFiler
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SourceVFilerIDColumn() As DataColumn
            Get
                Return Me.columnSourceVFilerID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Equals Rows.Count, which includes rows marked Deleted until their changes are
                ' accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MultiStoreRow
            Get
                ' The cast succeeds because NewRowFromBuilder creates every row as a
                ' MultiStoreRow. An index outside 0 to Count-1 throws from Rows.
                Return CType(Me.Rows(index),MultiStoreRow)
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMultiStoreRow(ByVal row As MultiStoreRow)
            ' The row should come from NewMultiStoreRow. A duplicate FilerID and Name pair throws
            ' a ConstraintException on add.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Each parent row supplies its own first column as a foreign-key value. This lets callers
        ''' link a virtual server to its filer, IP space, FlexVol and source row without handling
        ''' raw IDs.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMultiStoreRow(ByVal parentFilerRowByFK_Filer_MultiStore As FilerRow, ByVal Name As String, ByVal parentIPSpaceRowByIPSpace_MultiStore As IPSpaceRow, ByVal IPAddress As String, ByVal _Interface As String, ByVal parentFlexVolRowByFlexVol_MultiStore As FlexVolRow, ByVal protoCIFS As Boolean, ByVal protoNFS As Boolean, ByVal protoiSCSI As Boolean, ByVal protoRSH As Boolean, ByVal protoFTP As Boolean, ByVal protoHTTP As Boolean, ByVal DRvFiler As Boolean, ByVal parentMultiStoreRowByFK_MultiStore_MultiStore As MultiStoreRow) As MultiStoreRow
            Dim rowMultiStoreRow As MultiStoreRow = CType(Me.NewRow,MultiStoreRow)
            ' The slot order matches InitClass: 0 vFilerID, 1 FilerID, 2 Name, 3 IPSpaceID, 4
            ' IPAddress, 5 Interface, 6 RootStorageUnitID, 7 to 12 the proto flags, 13 DRvFiler,
            ' 14 SourceVFilerID. Because the Booleans are always passed, the column defaults never
            ' apply to them here.
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Name, Nothing, IPAddress, _Interface, Nothing, protoCIFS, protoNFS, protoiSCSI, protoRSH, protoFTP, protoHTTP, DRvFiler, Nothing}
            If (Not (parentFilerRowByFK_Filer_MultiStore) Is Nothing) Then
                columnValuesArray(1) = parentFilerRowByFK_Filer_MultiStore(0)
            End If
            If (Not (parentIPSpaceRowByIPSpace_MultiStore) Is Nothing) Then
                ' An IPSpaceRow's first column is IPSpaceID. When no IP space row is passed, slot
                ' 3 stays Nothing and the row keeps the default of -1.
                columnValuesArray(3) = parentIPSpaceRowByIPSpace_MultiStore(0)
            End If
            If (Not (parentFlexVolRowByFlexVol_MultiStore) Is Nothing) Then
                ' The FlexVol row's first column value becomes RootStorageUnitID. Without that row
                ' the column stays at -1.
                columnValuesArray(6) = parentFlexVolRowByFlexVol_MultiStore(0)
            End If
            If (Not (parentMultiStoreRowByFK_MultiStore_MultiStore) Is Nothing) Then
                ' The parent row's first column is its vFilerID. A parent whose vFilerID is 4
                ' gives SourceVFilerID 4, and without a parent the value stays -1.
                columnValuesArray(14) = parentMultiStoreRowByFK_MultiStore_MultiStore(0)
            End If
            ' Entries left as Nothing are skipped, so the auto-increment vFilerID and the -1
            ' defaults set by NewRow stay in place.
            rowMultiStoreRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMultiStoreRow)
            Return rowMultiStoreRow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByvFilerID(ByVal vFilerID As Integer) As MultiStoreRow
            ' Relies on the primary key from Constraint1. It returns Nothing when no row has this
            ' vFilerID.
            Return CType(Me.Rows.Find(New Object() {vFilerID}),MultiStoreRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' Enumerates the underlying row collection. Each item is a MultiStoreRow.
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As DataTable
            Dim cln As MultiStoreDataTable = CType(MyBase.Clone, MultiStoreDataTable)
            ' Rebinds the column fields on the copy. Without this, the copy's typed column
            ' accessors would return Nothing.
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As DataTable
            ' Lets base Clone and Copy create a MultiStoreDataTable, so the cast in Clone
            ' succeeds.
            Return New MultiStoreDataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            ' Each lookup is by column name. A name missing from Columns leaves that field
            ' Nothing.
            Me.columnvFilerID = MyBase.Columns("vFilerID")
            Me.columnFilerID = MyBase.Columns("FilerID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnIPSpaceID = MyBase.Columns("IPSpaceID")
            Me.columnIPAddress = MyBase.Columns("IPAddress")
            Me.columnInterface = MyBase.Columns("Interface")
            Me.columnRootStorageUnitID = MyBase.Columns("RootStorageUnitID")
            Me.columnprotoCIFS = MyBase.Columns("protoCIFS")
            Me.columnprotoNFS = MyBase.Columns("protoNFS")
            Me.columnprotoiSCSI = MyBase.Columns("protoiSCSI")
            Me.columnprotoRSH = MyBase.Columns("protoRSH")
            Me.columnprotoFTP = MyBase.Columns("protoFTP")
            Me.columnprotoHTTP = MyBase.Columns("protoHTTP")
            Me.columnDRvFiler = MyBase.Columns("DRvFiler")
            Me.columnSourceVFilerID = MyBase.Columns("SourceVFilerID")
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' The creation order sets the slot positions that AddMultiStoreRow's value array
            ' depends on.
            Me.columnvFilerID = New DataColumn("vFilerID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvFilerID)
            Me.columnFilerID = New DataColumn("FilerID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilerID)
            Me.columnName = New DataColumn("Name", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnIPSpaceID = New DataColumn("IPSpaceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPSpaceID)
            Me.columnIPAddress = New DataColumn("IPAddress", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPAddress)
            Me.columnInterface = New DataColumn("Interface", GetType(String), Nothing, System.Data.MappingType.Element)
            ' These entries only store naming metadata on the column: the property and field names
            ' used for Interface, which is a reserved word in Visual Basic (hence the _Interface
            ' parameter). They do not affect row values.
            Me.columnInterface.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "InterfaceColumn")
            Me.columnInterface.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnInterface")
            Me.columnInterface.ExtendedProperties.Add("Generator_UserColumnName", "Interface")
            MyBase.Columns.Add(Me.columnInterface)
            Me.columnRootStorageUnitID = New DataColumn("RootStorageUnitID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRootStorageUnitID)
            Me.columnprotoCIFS = New DataColumn("protoCIFS", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprotoCIFS)
            Me.columnprotoNFS = New DataColumn("protoNFS", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprotoNFS)
            Me.columnprotoiSCSI = New DataColumn("protoiSCSI", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprotoiSCSI)
            Me.columnprotoRSH = New DataColumn("protoRSH", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprotoRSH)
            Me.columnprotoFTP = New DataColumn("protoFTP", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprotoFTP)
            Me.columnprotoHTTP = New DataColumn("protoHTTP", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprotoHTTP)
            Me.columnDRvFiler = New DataColumn("DRvFiler", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDRvFiler)
            Me.columnSourceVFilerID = New DataColumn("SourceVFilerID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSourceVFilerID)
            ' True makes vFilerID the primary key that FindByvFilerID uses.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnvFilerID}, true))
            ' Rejects a second virtual server with the same Name on the same FilerID.
            Me.Constraints.Add(New UniqueConstraint("MultiStoreKey1", New DataColumn() {Me.columnFilerID, Me.columnName}, false))
            ' The seed and step keep their defaults of 0 and 1, so the first row gets vFilerID 0.
            Me.columnvFilerID.AutoIncrement = true
            Me.columnvFilerID.AllowDBNull = false
            Me.columnvFilerID.Unique = true
            ' A row built by NewMultiStoreRow, or by AddMultiStoreRow without the matching parent
            ' row, gets -1 in this column and in RootStorageUnitID and SourceVFilerID, rather than
            ' DBNull.
            Me.columnIPSpaceID.DefaultValue = CType(-1,Integer)
            Me.columnRootStorageUnitID.DefaultValue = CType(-1,Integer)
            ' A row from NewMultiStoreRow starts with all six protocols enabled and DRvFiler
            ' False, until the caller changes them.
            Me.columnprotoCIFS.DefaultValue = CType(true,Boolean)
            Me.columnprotoNFS.DefaultValue = CType(true,Boolean)
            Me.columnprotoiSCSI.DefaultValue = CType(true,Boolean)
            Me.columnprotoRSH.DefaultValue = CType(true,Boolean)
            Me.columnprotoFTP.DefaultValue = CType(true,Boolean)
            Me.columnprotoHTTP.DefaultValue = CType(true,Boolean)
            Me.columnDRvFiler.DefaultValue = CType(false,Boolean)
            Me.columnSourceVFilerID.DefaultValue = CType(-1,Integer)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMultiStoreRow() As MultiStoreRow
            ' The row is detached until it is added, but it already holds its auto-increment ID
            ' and column defaults.
            Return CType(Me.NewRow,MultiStoreRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow calls this, so every row this table creates is a MultiStoreRow.
            Return New MultiStoreRow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            ' Gives the base DataTable the typed row class for the rows it builds internally.
            Return GetType(MultiStoreRow)
        End Function
        
    End Class
    
End Class
