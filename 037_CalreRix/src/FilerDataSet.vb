Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class StorageSystemDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Runs after a row has been removed from this table. The base call goes first so the
        ''' untyped RowDeleted event still fires. The typed event then follows, and only when a
        ''' handler is attached. The cast of e.Row requires every row in this table to be a
        ''' StorageSystemRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' StorageSystemRowDeletedEvent is the hidden delegate field that Visual Basic keeps
            ' for the event. It is Nothing while no handler is subscribed, so no event argument
            ' object is built when nobody listens.
            If (Not (Me.StorageSystemRowDeletedEvent) Is Nothing) Then
                RaiseEvent StorageSystemRowDeleted(Me, New StorageSystemRowChangeEvent(CType(e.Row,StorageSystemRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before the delete takes effect, so handlers of StorageSystemRowDeleting still see
        ''' the row's current values. The base event fires before the typed one, as in OnRowDeleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.StorageSystemRowDeletingEvent) Is Nothing) Then
                RaiseEvent StorageSystemRowDeleting(Me, New StorageSystemRowChangeEvent(CType(e.Row,StorageSystemRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once instead of only marking it
        ''' Deleted. No Deleted row stays behind for later change tracking. The call fails if the
        ''' row does not belong to this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveStorageSystemRow(ByVal row As StorageSystemRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the XML schema type that describes this table when it is serialized. Its content
        ''' is any number of elements from the XML Schema namespace followed by exactly one diffgram
        ''' element. It also makes sure the whole dataset schema is present in xs once, with no
        ''' duplicate copy added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A fresh FilerDataSet is built on every call only to read its Namespace and its
            ' schema. This makes each call as costly as building the whole dataset.
            Dim ds As FilerDataSet = New FilerDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            ' Elements from the XML Schema namespace may occur zero or more times.
            ' Decimal.MaxValue is how MaxOccurs expresses "unbounded", and Lax processing
            ' validates these elements only when their schema is known.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            ' MinOccurs is 1 and MaxOccurs keeps its default of 1, so exactly one diffgram element
            ' must follow the schema elements.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            ' Fixed attribute values tie any matching XML instance to this dataset's namespace and
            ' to this exact table type name.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            ' The fixed value must match the class name so that readers of the schema can map it
            ' back to this table type.
            attribute2.FixedValue = "StorageSystemDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' This is the schema of the whole dataset, not of this table alone. All the typed
            ' tables in the dataset therefore contribute the same schema to xs.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Comparison is needed only when xs already holds some schema under the dataset's
            ' target namespace. Otherwise the schema is added directly at the end.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' s1 receives the dataset schema once. s2 is reused for each existing schema with
                ' the same target namespace.
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 clears the previous candidate's bytes and moves its
                        ' position back to 0, so Write starts from an empty stream.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different length are skipped without a byte scan.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop body is empty: the condition itself reads one byte from
                            ' each stream per pass and stops at the end of s1 or at the first
                            ' differing pair. For example, with s1 holding A B C and s2 holding A
                            ' X C, the second read finds B and X, and the loop exits with Position
                            ' 2.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 is taken as a match. The method then returns
                            ' without adding the schema again, which leaves xs unchanged.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return inside the loop and any exception thrown by Write.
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
        
        Private Sub StorageSystemDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.ClusteredColumn.ColumnName) Then
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class FilerDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' These column fields are cached references used by the typed properties. InitClass fills
        ''' them for new tables, and InitVars fills them for clones and deserialized tables. A field
        ''' left unset stays Nothing, and code that reads it through the properties then fails.
        ''' </summary>
        Private columnFilerID As Global.System.Data.DataColumn
        
        Private columnClusterID As Global.System.Data.DataColumn
        
        Private columnHostname As Global.System.Data.DataColumn
        
        Private columnModel As Global.System.Data.DataColumn
        
        Private columnONTAPVersion As Global.System.Data.DataColumn
        
        Private columnClusterPartner As Global.System.Data.DataColumn
        
        Private columnCFMode As Global.System.Data.DataColumn
        
        Private columnClustered As Global.System.Data.DataColumn
        
        Private columnSoftwareDiskOwnership As Global.System.Data.DataColumn
        
        Private columnCabinet As Global.System.Data.DataColumn
        
        Private columnCabinetSlot As Global.System.Data.DataColumn
        
        Private columnRackUnits As Global.System.Data.DataColumn
        
        Private columnPartnerCabinet As Global.System.Data.DataColumn
        
        Private columnPartnerCabinetSlot As Global.System.Data.DataColumn
        
        Private columnExistingObject As Global.System.Data.DataColumn
        
        Private columnRLMInstalled As Global.System.Data.DataColumn
        
        Private columnSerialNumber As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The table name "Filer" is set before columns are built. BeginInit and EndInit bracket
        ''' InitClass, so the column and constraint setup is completed as one initialization step.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Filer"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from another table without creating any columns, so the
        ''' column fields stay Nothing until InitVars runs. It dereferences table.DataSet, which
        ''' therefore must not be Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, Locale and Namespace are copied only when they differ from the
            ' owning dataset's values. When they match, this table keeps following the dataset's
            ' settings instead of pinning its own copy.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture name string, not by object identity.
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
        ''' The base constructor restores columns and rows from the serialized data. InitVars then
        ''' rebinds the column fields to those restored columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Like the other column properties below, this returns the cached field and does no
        ''' lookup. It can be Nothing if InitVars found no column with this name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FilerIDColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnFilerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClusterIDColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnClusterID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HostnameColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnHostname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModelColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnModel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ONTAPVersionColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnONTAPVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClusterPartnerColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnClusterPartner
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CFModeColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnCFMode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClusteredColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnClustered
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SoftwareDiskOwnershipColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnSoftwareDiskOwnership
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CabinetColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnCabinet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CabinetSlotColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnCabinetSlot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RackUnitsColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnRackUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartnerCabinetColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnerCabinet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartnerCabinetSlotColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnerCabinetSlot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExistingObjectColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnExistingObject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RLMInstalledColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnRLMInstalled
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNumberColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NotesColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property
        
        ''' <summary>
        ''' Rows.Count also counts rows that are marked Deleted but not yet accepted.
        ''' Browsable(false) hides the property from property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The cast succeeds because NewRowFromBuilder makes every row a FilerRow. An out-of-range
        ''' index throws from the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FilerRow
            Get
                Return CType(Me.Rows(index),FilerRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised by the On overrides below, each after the matching base
        ''' event.
        ''' </summary>
        Public Event FilerRowChanging As FilerRowChangeEventHandler
        
        Public Event FilerRowChanged As FilerRowChangeEventHandler
        
        Public Event FilerRowDeleting As FilerRowChangeEventHandler
        
        Public Event FilerRowDeleted As FilerRowChangeEventHandler
        
        ''' <summary>
        ''' The row must come from NewFilerRow on this table and must not already be attached.
        ''' Adding it enforces the constraints: a duplicate FilerID or Hostname, or a null Model, is
        ''' rejected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFilerRow(ByVal row As FilerRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds a row from field values in column order and adds it. FilerID is left for
        ''' AutoIncrement to fill, and ClusterID is taken from the parent row when one is given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFilerRow(ByVal parentStorageSystemRowByFK_StorageSystem_Filer As StorageSystemRow, ByVal Hostname As String, ByVal Model As String, ByVal ONTAPVersion As String, ByVal ClusterPartner As String, ByVal CFMode As String, ByVal Clustered As Boolean, ByVal SoftwareDiskOwnership As Boolean, ByVal Cabinet As String, ByVal CabinetSlot As UShort, ByVal RackUnits As UShort, ByVal PartnerCabinet As String, ByVal PartnerCabinetSlot As UShort, ByVal ExistingObject As Boolean, ByVal RLMInstalled As Boolean, ByVal SerialNumber As String, ByVal Notes As String) As FilerRow
            Dim rowFilerRow As FilerRow = CType(Me.NewRow,FilerRow)
            ' The array order must match the column order in InitClass exactly; a column added or
            ' moved there must be mirrored here. Slots 0 and 1 start as Nothing, and Nothing in
            ' ItemArray means the column keeps its default or auto-increment value. So passing
            ' Nothing for CFMode yields "single_image", and passing Nothing for Cabinet yields
            ' "1".
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Hostname, Model, ONTAPVersion, ClusterPartner, CFMode, Clustered, SoftwareDiskOwnership, Cabinet, CabinetSlot, RackUnits, PartnerCabinet, PartnerCabinetSlot, ExistingObject, RLMInstalled, SerialNumber, Notes}
            ' With no parent row, ClusterID keeps its default. No default is set for that column,
            ' so it stays DBNull.
            If (Not (parentStorageSystemRowByFK_StorageSystem_Filer) Is Nothing) Then
                ' Reads the parent's first column by position, so the parent table must keep its
                ' key in column 0. For example, a parent row whose first column holds 7 gives
                ' ClusterID 7.
                columnValuesArray(1) = parentStorageSystemRowByFK_StorageSystem_Filer(0)
            End If
            ' Assigning ItemArray converts each value to its column type. A negative or over-large
            ' value for a UShort column fails here, before the row is added.
            rowFilerRow.ItemArray = columnValuesArray
            ' Rows.Add enforces the constraints, sets the row state to Added and raises the
            ' changing and changed events with the Add action.
            Me.Rows.Add(rowFilerRow)
            Return rowFilerRow
        End Function
        
        ''' <summary>
        ''' Rows.Find searches the primary key, which is FilerID because Constraint2 is created as
        ''' the primary key in InitClass. It returns Nothing when no row has that ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByFilerID(ByVal FilerID As Integer) As FilerRow
            Return CType(Me.Rows.Find(New Object() {FilerID}),FilerRow)
        End Function
        
        ''' <summary>
        ''' Lets For Each run directly over the table. Items come back typed as Object but are
        ''' FilerRow instances at runtime.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' InitVars rebinds the column fields to the clone's own Columns collection by name.
        ''' Without it, the typed column properties on the clone would not be bound to the clone's
        ''' columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FilerDataTable = CType(MyBase.Clone,FilerDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Makes base operations that create a copy of the table produce a FilerDataTable, which is
        ''' what allows the cast in Clone to succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FilerDataTable
        End Function
        
        ''' <summary>
        ''' Looks each column up by name, and a name that is not found gives Nothing. Every column
        ''' name used in InitClass must be spelled the same way here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFilerID = MyBase.Columns("FilerID")
            Me.columnClusterID = MyBase.Columns("ClusterID")
            Me.columnHostname = MyBase.Columns("Hostname")
            Me.columnModel = MyBase.Columns("Model")
            Me.columnONTAPVersion = MyBase.Columns("ONTAPVersion")
            Me.columnClusterPartner = MyBase.Columns("ClusterPartner")
            Me.columnCFMode = MyBase.Columns("CFMode")
            Me.columnClustered = MyBase.Columns("Clustered")
            Me.columnSoftwareDiskOwnership = MyBase.Columns("SoftwareDiskOwnership")
            Me.columnCabinet = MyBase.Columns("Cabinet")
            Me.columnCabinetSlot = MyBase.Columns("CabinetSlot")
            Me.columnRackUnits = MyBase.Columns("RackUnits")
            Me.columnPartnerCabinet = MyBase.Columns("PartnerCabinet")
            Me.columnPartnerCabinetSlot = MyBase.Columns("PartnerCabinetSlot")
            Me.columnExistingObject = MyBase.Columns("ExistingObject")
            Me.columnRLMInstalled = MyBase.Columns("RLMInstalled")
            Me.columnSerialNumber = MyBase.Columns("SerialNumber")
            Me.columnNotes = MyBase.Columns("Notes")
        End Sub
        
        ''' <summary>
        ''' Creates the 18 columns in the fixed order that the value array in AddFilerRow relies on.
        ''' It then adds the key and uniqueness rules, the required fields and the default values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' MappingType.Element makes each column serialize as a child element of the row
            ' element in XML.
            Me.columnFilerID = New Global.System.Data.DataColumn("FilerID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilerID)
            Me.columnClusterID = New Global.System.Data.DataColumn("ClusterID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClusterID)
            Me.columnHostname = New Global.System.Data.DataColumn("Hostname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHostname)
            Me.columnModel = New Global.System.Data.DataColumn("Model", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModel)
            Me.columnONTAPVersion = New Global.System.Data.DataColumn("ONTAPVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnONTAPVersion)
            Me.columnClusterPartner = New Global.System.Data.DataColumn("ClusterPartner", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClusterPartner)
            Me.columnCFMode = New Global.System.Data.DataColumn("CFMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCFMode)
            Me.columnClustered = New Global.System.Data.DataColumn("Clustered", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClustered)
            Me.columnSoftwareDiskOwnership = New Global.System.Data.DataColumn("SoftwareDiskOwnership", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoftwareDiskOwnership)
            Me.columnCabinet = New Global.System.Data.DataColumn("Cabinet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabinet)
            ' UShort columns accept only values from 0 to 65535.
            Me.columnCabinetSlot = New Global.System.Data.DataColumn("CabinetSlot", GetType(UShort), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabinetSlot)
            Me.columnRackUnits = New Global.System.Data.DataColumn("RackUnits", GetType(UShort), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRackUnits)
            Me.columnPartnerCabinet = New Global.System.Data.DataColumn("PartnerCabinet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnerCabinet)
            Me.columnPartnerCabinetSlot = New Global.System.Data.DataColumn("PartnerCabinetSlot", GetType(UShort), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnerCabinetSlot)
            Me.columnExistingObject = New Global.System.Data.DataColumn("ExistingObject", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExistingObject)
            Me.columnRLMInstalled = New Global.System.Data.DataColumn("RLMInstalled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRLMInstalled)
            Me.columnSerialNumber = New Global.System.Data.DataColumn("SerialNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNumber)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            ' The final argument true makes this unique constraint the table's primary key, which
            ' FindByFilerID depends on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint2", New Global.System.Data.DataColumn() {Me.columnFilerID}, true))
            ' Hostname must be unique across rows but is not part of the primary key.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("FilerKey1", New Global.System.Data.DataColumn() {Me.columnHostname}, false))
            ' With the default seed of 0 and step of 1, the first three new rows get FilerID
            ' values 0, 1 and 2. A value is taken when a row is created, so a row from NewFilerRow
            ' that is never added still uses up an ID.
            Me.columnFilerID.AutoIncrement = true
            Me.columnFilerID.AllowDBNull = false
            Me.columnFilerID.Unique = true
            ' These Unique flags restate the two constraints just added.
            Me.columnHostname.Unique = true
            ' Model is required, so a row whose Model is null is rejected when added.
            Me.columnModel.AllowDBNull = false
            ' These defaults are applied when a row is created, and also to slots left as Nothing
            ' in AddFilerRow's value array.
            Me.columnCFMode.DefaultValue = CType("single_image",String)
            Me.columnCabinet.DefaultValue = CType("1",String)
            Me.columnExistingObject.DefaultValue = CType(false,Boolean)
            Me.columnRLMInstalled.DefaultValue = CType(false,Boolean)
        End Sub
        
        ''' <summary>
        ''' Returns a detached row that already has its defaults and its auto-increment FilerID. The
        ''' row joins the table only when it is passed to AddFilerRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFilerRow() As FilerRow
            Return CType(Me.NewRow,FilerRow)
        End Function
        
        ''' <summary>
        ''' Makes every row this table creates a FilerRow, which the casts in Item, AddFilerRow,
        ''' NewFilerRow and the event overrides rely on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FilerRow(builder)
        End Function
        
        ''' <summary>
        ''' Lets base methods that build arrays of rows give those arrays the FilerRow element type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FilerRow)
        End Function
        
        ''' <summary>
        ''' Runs after a row change is committed. The base RowChanged event fires first, then the
        ''' typed event if a handler is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FilerRowChangedEvent) Is Nothing) Then
                RaiseEvent FilerRowChanged(Me, New FilerRowChangeEvent(CType(e.Row,FilerRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before a change is applied. The base event fires first, then the typed
        ''' FilerRowChanging event, which is handled within this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FilerRowChangingEvent) Is Nothing) Then
                RaiseEvent FilerRowChanging(Me, New FilerRowChangeEvent(CType(e.Row,FilerRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs after a row is deleted. The typed event is built only when FilerRowDeletedEvent has
        ''' subscribers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FilerRowDeletedEvent) Is Nothing) Then
                RaiseEvent FilerRowDeleted(Me, New FilerRowChangeEvent(CType(e.Row,FilerRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before a delete takes effect, so handlers still see the row's values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FilerRowDeletingEvent) Is Nothing) Then
                RaiseEvent FilerRowDeleting(Me, New FilerRowChangeEvent(CType(e.Row,FilerRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row from the collection at once rather than only marking it Deleted. It
        ''' fails if the row does not belong to this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFilerRow(ByVal row As FilerRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' XmlSchemaProviderAttribute on this class names this method as the source of its XML
        ''' schema type. It works the same way as the StorageSystemDataTable version and adds the
        ''' shared dataset schema to xs at most once.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As FilerDataSet = New FilerDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            ' The fixed type name must stay equal to this class's name.
            attribute2.FixedValue = "FilerDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Comparison is needed only when xs already holds some schema under the dataset's
            ' target namespace.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    ' Each stored schema under the namespace is written into s2 in turn and
                    ' compared with the dataset schema held in s1.
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The empty loop reads one byte from each stream per test and stops at
                            ' the end of s1 or at the first differing pair.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match, so the schema is not added
                            ' again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed on every path out of the Try block, including the
                    ' early Return.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' The dataset schema is added only when no stored schema matched, so the next table's
            ' call will find it already present.
            xs.Add(dsSchema)
            Return type
        End Function
        
        Private Sub FilerDataTable_FilerRowChanging(ByVal sender As System.Object, ByVal e As FilerRowChangeEvent) Handles Me.FilerRowChanging
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class IPSpaceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column fields for the IPSpace table, read through the typed properties below. The Friend
        ''' constructor does not set them.
        ''' </summary>
        Private columnIPSpaceID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnFilerID As Global.System.Data.DataColumn
        
        Private columnDefaultRoute As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnexpController As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Passes false, so InitExpressions is not called for a table created this way.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        ''' <summary>
        ''' InitExpressions runs only when initExpressions is True, and always after InitClass and
        ''' before EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "IPSpace"
            Me.BeginInit
            Me.InitClass
            If initExpressions Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' As in FilerDataTable, this copies only table-level settings and requires table.DataSet
        ''' to be set. CaseSensitive, Locale and Namespace are copied only where they differ from
        ''' the dataset's values.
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
        ''' The base constructor restores the table from serialized data. InitVars then rebinds the
        ''' column fields to the restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the cached field; it is Nothing until the column fields have been set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IPSpaceIDColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnIPSpaceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FilerIDColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnFilerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefaultRouteColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnDefaultRoute
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NotesColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the cached field for the expController column with no lookup.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expControllerColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnexpController
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of the base row events, carrying IPSpaceRow change arguments to their
        ''' handlers.
        ''' </summary>
        Public Event IPSpaceRowChanging As IPSpaceRowChangeEventHandler
        
        Public Event IPSpaceRowChanged As IPSpaceRowChangeEventHandler
        
        Public Event IPSpaceRowDeleting As IPSpaceRowChangeEventHandler
        
        Public Event IPSpaceRowDeleted As IPSpaceRowChangeEventHandler
        
    End Class
    
End Class
