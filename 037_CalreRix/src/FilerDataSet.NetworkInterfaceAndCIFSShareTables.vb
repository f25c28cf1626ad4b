Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits System.Data.DataSet

    Partial Public Class NetworkInterfaceDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Builds the columns in a fixed order. That order sets each column's position in
        ''' ItemArray, so reordering changes which slot a positional row value lands in. The
        ''' constraints and column flags are set after all columns exist.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnIfaceID = New DataColumn("IfaceID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIfaceID)
            Me.columnFilerID = New DataColumn("FilerID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFilerID)
            Me.columnName = New DataColumn("Name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnName)
            Me.columnIPSpaceID = New DataColumn("IPSpaceID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIPSpaceID)
            Me.columnIPAddress = New DataColumn("IPAddress", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIPAddress)
            Me.columnNetmask = New DataColumn("Netmask", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNetmask)
            Me.columnDefaultRoute = New DataColumn("DefaultRoute", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDefaultRoute)
            Me.columnvifID = New DataColumn("vifID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvifID)
            Me.columnPartnerAddress = New DataColumn("PartnerAddress", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPartnerAddress)
            Me.columnVLANTag = New DataColumn("VLANTag", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnVLANTag)
            Me.columnInterfaceType = New DataColumn("InterfaceType", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnInterfaceType)
            Me.columnexpController = New DataColumn("expController", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnexpController)
            Me.columnexpIPSpace = New DataColumn("expIPSpace", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnexpIPSpace)
            Me.columnexpVIFMember = New DataColumn("expVIFMember", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnexpVIFMember)
            ' The True argument makes IfaceID the primary key, which Rows.Find relies on. The
            ' second constraint is a non-primary unique key on the pair FilerID and Name.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnIfaceID}, True))
            Me.Constraints.Add(New UniqueConstraint("NetworkInterfaceKey1", New DataColumn() {Me.columnFilerID, Me.columnName}, False))
            ' With the default seed and step of DataColumn, new rows get 0, 1, 2 and so on. The
            ' value is assigned when the row is created, before it is added.
            Me.columnIfaceID.AutoIncrement = True
            Me.columnIfaceID.AllowDBNull = False
            Me.columnIfaceID.Unique = True
            ' Rows created without a vifID start at -1 instead of DBNull.
            Me.columnvifID.DefaultValue = CType(-1, Int32)
            ' Read-only stops callers from writing these columns once rows are in the table. Their
            ' content is meant to come from the expressions set in InitExpressions.
            Me.columnexpController.ReadOnly = True
            Me.columnexpIPSpace.ReadOnly = True
            Me.columnexpVIFMember.ReadOnly = True
        End Sub

        ''' <summary>
        ''' Returns a detached row that already carries the column defaults. It joins the table only
        ''' when passed to Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewNetworkInterfaceRow() As NetworkInterfaceRow
            Return CType(Me.NewRow, NetworkInterfaceRow)
        End Function

        ''' <summary>
        ''' NewRow calls this override, so every row the table creates is a NetworkInterfaceRow. The
        ''' CType casts elsewhere depend on that.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NetworkInterfaceRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base table which row type to expect, keeping typed row creation consistent
        ''' with NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(NetworkInterfaceRow)
        End Function

        ''' <summary>
        ''' Each expression pulls one field from a parent row through a named relation. Those
        ''' relation names must match relations that link this table in the owning dataset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitExpressions()
            Me.expControllerColumn.Expression = "Parent(FK_Filer_NetworkInterface).Hostname"
            Me.expIPSpaceColumn.Expression = "Parent(FK_IPSpace_NetworkInterface).Name"
            Me.expVIFMemberColumn.Expression = "Parent(VIF_NetworkInterface).Name"
        End Sub

        ''' <summary>
        ''' Base handling runs first, so plain RowChanged subscribers see the change before the
        ''' typed event fires. The typed event args are only built when someone listens.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If Not (Me.NetworkInterfaceRowChangedEvent Is Nothing) Then
                RaiseEvent NetworkInterfaceRowChanged(Me, New NetworkInterfaceRowChangeEvent(CType(e.Row, NetworkInterfaceRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires before a change is committed, with the same base-first order and listener check as
        ''' OnRowChanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If Not (Me.NetworkInterfaceRowChangingEvent Is Nothing) Then
                RaiseEvent NetworkInterfaceRowChanging(Me, New NetworkInterfaceRowChangeEvent(CType(e.Row, NetworkInterfaceRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires after a row is deleted, wrapping the row as a NetworkInterfaceRow for typed
        ''' handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If Not (Me.NetworkInterfaceRowDeletedEvent Is Nothing) Then
                RaiseEvent NetworkInterfaceRowDeleted(Me, New NetworkInterfaceRowChangeEvent(CType(e.Row, NetworkInterfaceRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires before deletion. A handler here still sees the row's current values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If Not (Me.NetworkInterfaceRowDeletingEvent Is Nothing) Then
                RaiseEvent NetworkInterfaceRowDeleting(Me, New NetworkInterfaceRowChangeEvent(CType(e.Row, NetworkInterfaceRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the table at once instead of marking it Deleted. No
        ''' deleted copy is kept for later change tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveNetworkInterfaceRow(ByVal row As NetworkInterfaceRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Produces the XML schema type used when the table is serialized on its own. The type is a
        ''' sequence of any element from the XML Schema namespace (zero to unbounded) followed by at
        ''' least one diffgram element. Two fixed attributes carry the dataset namespace and the
        ''' table type name. The dataset's schema is added to the set unless an identical one is
        ''' already present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As New System.Xml.Schema.XmlSchemaSequence()
            ' A fresh dataset is created only to read its Namespace and its serializable schema.
            Dim ds As New FilerDataSet()
            Dim any1 As New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "NetworkInterfaceDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When the target namespace is already in the set, each schema under it is compared
            ' byte for byte with the dataset schema. This avoids adding a duplicate.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As New System.IO.MemoryStream()
                Dim s2 As New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is written once into s1 and reused for every comparison.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        ' s2 is emptied and refilled for each candidate schema, so one stream
                        ' serves the whole loop.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different serialized length cannot match, so the byte walk is
                        ' skipped for them.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Reads one byte from each stream per pass. The loop stops at the end
                            ' of s1 or when two bytes differ.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' The candidate counts as already present when s1 was read to its end.
                            ' In that case the type is returned without adding the schema again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no byte-identical schema was found. The
            ' dataset schema is added before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class


    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema") _
     > _
    Partial Public Class CIFSShareDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Auto-increment primary key, used by FindByCIFSShareID.
        ''' </summary>
        Private columnCIFSShareID As Global.System.Data.DataColumn

        ''' <summary>
        ''' With Name, this forms the CIFSShareKey1 unique key. It is also the foreign key behind
        ''' the expController lookup.
        ''' </summary>
        Private columnFilerID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Links to the parent row whose Name becomes expVolume, the first segment after /vol/ in
        ''' expFullPath.
        ''' </summary>
        Private columnVolumeID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Defaults to -1. Any negative value makes expFullPath leave out the qtree segment.
        ''' </summary>
        Private columnQtreeID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Optional subfolder. An empty string adds nothing to expFullPath, and any other value is
        ''' appended after a slash.
        ''' </summary>
        Private columnPath As Global.System.Data.DataColumn

        ''' <summary>
        ''' Share name, unique per FilerID, and the last segment of expUNCPath.
        ''' </summary>
        Private columnName As Global.System.Data.DataColumn

        ''' <summary>
        ''' Boolean flag that defaults to False when not set.
        ''' </summary>
        Private columnAccessBasedEnumeration As Global.System.Data.DataColumn

        ''' <summary>
        ''' The user or group and the right are stored as free strings, one pair per row.
        ''' </summary>
        Private columnACLUserGroup As Global.System.Data.DataColumn

        Private columnACLRight As Global.System.Data.DataColumn

        ''' <summary>
        ''' Read-only display column holding the parent filer's Hostname. expUNCPath builds on it.
        ''' </summary>
        Private columnexpController As Global.System.Data.DataColumn

        Private columnexpVolume As Global.System.Data.DataColumn

        ''' <summary>
        ''' Name of the linked qtree parent. expFullPath uses it only when QtreeID is zero or more.
        ''' </summary>
        Private columnexpQtree As Global.System.Data.DataColumn

        ''' <summary>
        ''' Computed path built from expVolume, expQtree and Path. See InitExpressions for the rule.
        ''' </summary>
        Private columnexpFullPath As Global.System.Data.DataColumn

        ''' <summary>
        ''' Computed network path built from expController and Name.
        ''' </summary>
        Private columnexpUNCPath As Global.System.Data.DataColumn

        ''' <summary>
        ''' Builds the table without expressions, so the exp columns stay as plain read-only columns
        ''' with no computed values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            Me.New(False)
        End Sub

        ''' <summary>
        ''' Sets the table name, adds columns and constraints, then adds the expressions only when
        ''' asked. All of this happens between BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New()
            Me.TableName = "CIFSShare"
            Me.BeginInit()
            Me.InitClass()
            If initExpressions Then
                Me.InitExpressions()
            End If
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies only the settings that differ from the source table's dataset, so the rest follow
        ''' whatever dataset this table later joins. No columns are created here. table.DataSet must
        ''' not be Nothing, because its properties are read unconditionally.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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
        ''' Used when deserializing. The columns come from the serialized data, so InitVars must
        ''' rebind the typed fields by name instead of creating columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' The column properties return the fields that InitClass or InitVars set. They return
        ''' Nothing if a named column was not found during InitVars.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CIFSShareIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCIFSShareID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FilerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFilerID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VolumeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property QtreeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtreeID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPath
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property AccessBasedEnumerationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessBasedEnumeration
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ACLUserGroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACLUserGroup
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ACLRightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACLRight
            End Get
        End Property

        ''' <summary>
        ''' The exp column properties return read-only columns whose values come only from
        ''' expressions.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property expControllerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpController
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property expVolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpVolume
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property expQtreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpQtree
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property expFullPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpFullPath
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property expUNCPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpUNCPath
            End Get
        End Property

        ''' <summary>
        ''' Hidden from property browsers. It returns the raw row count, which includes rows marked
        ''' Deleted but not yet accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the indexed row to CIFSShareRow. This works because NewRowFromBuilder creates
        ''' every row as that type. An out-of-range index throws from the underlying collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CIFSShareRow
            Get
                Return CType(Me.Rows(index), CIFSShareRow)
            End Get
        End Property

        ''' <summary>
        ''' The four events mirror the base row events but hand typed rows to handlers.
        ''' </summary>
        Public Event CIFSShareRowChanging As CIFSShareRowChangeEventHandler

        Public Event CIFSShareRowChanged As CIFSShareRowChangeEventHandler

        Public Event CIFSShareRowDeleting As CIFSShareRowChangeEventHandler

        Public Event CIFSShareRowDeleted As CIFSShareRowChangeEventHandler

        ''' <summary>
        ''' Adds a row made by NewCIFSShareRow. A row that already belongs to a table, or a
        ''' duplicate key, makes Rows.Add throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddCIFSShareRow(ByVal row As CIFSShareRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The array slots follow the column order from InitClass: 0 is the ID, 1 to 3 are the
        ''' parent keys, 4 to 8 are the share fields, and 9 to 13 are the computed columns. Nothing
        ''' in a slot leaves that column's current value. So slot 0 keeps the auto-increment ID, and
        ''' an absent qtree parent keeps QtreeID at -1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddCIFSShareRow(ByVal parentFilerRowByFK_Filer_CIFSShare As FilerRow, ByVal parentFlexVolRowByFK_FlexVol_CIFSShare As FlexVolRow, ByVal parentQtreeRowByQtree_CIFSShare As QtreeRow, ByVal Path As String, ByVal Name As String, ByVal AccessBasedEnumeration As Boolean, ByVal ACLUserGroup As String, ByVal ACLRight As String, ByVal expController As String, ByVal expVolume As String, ByVal expQtree As String, ByVal expFullPath As String, ByVal expUNCPath As String) As CIFSShareRow
            Dim rowCIFSShareRow As CIFSShareRow = CType(Me.NewRow, CIFSShareRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, Nothing, Path, Name, AccessBasedEnumeration, ACLUserGroup, ACLRight, expController, expVolume, expQtree, expFullPath, expUNCPath}
            If (Not (parentFilerRowByFK_Filer_CIFSShare) Is Nothing) Then
                ' The foreign key value is taken from column 0 of each given parent row. The same
                ' applies to the volume and qtree parents below.
                columnValuesArray(1) = parentFilerRowByFK_Filer_CIFSShare(0)
            End If
            If (Not (parentFlexVolRowByFK_FlexVol_CIFSShare) Is Nothing) Then
                columnValuesArray(2) = parentFlexVolRowByFK_FlexVol_CIFSShare(0)
            End If
            If (Not (parentQtreeRowByQtree_CIFSShare) Is Nothing) Then
                columnValuesArray(3) = parentQtreeRowByQtree_CIFSShare(0)
            End If
            rowCIFSShareRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCIFSShareRow)
            Return rowCIFSShareRow
        End Function

        ''' <summary>
        ''' Same as the longer overload, but every computed slot is Nothing, so those columns keep
        ''' what their expressions give.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddCIFSShareRow(ByVal parentFilerRowByFK_Filer_CIFSShare As FilerRow, ByVal parentFlexVolRowByFK_FlexVol_CIFSShare As FlexVolRow, ByVal parentQtreeRowByQtree_CIFSShare As QtreeRow, ByVal Path As String, ByVal Name As String, ByVal AccessBasedEnumeration As Boolean, ByVal ACLUserGroup As String, ByVal ACLRight As String) As CIFSShareRow
            Dim rowCIFSShareRow As CIFSShareRow = CType(Me.NewRow, CIFSShareRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, Nothing, Path, Name, AccessBasedEnumeration, ACLUserGroup, ACLRight, Nothing, Nothing, Nothing, Nothing, Nothing}
            If (Not (parentFilerRowByFK_Filer_CIFSShare) Is Nothing) Then
                columnValuesArray(1) = parentFilerRowByFK_Filer_CIFSShare(0)
            End If
            If (Not (parentFlexVolRowByFK_FlexVol_CIFSShare) Is Nothing) Then
                columnValuesArray(2) = parentFlexVolRowByFK_FlexVol_CIFSShare(0)
            End If
            If (Not (parentQtreeRowByQtree_CIFSShare) Is Nothing) Then
                columnValuesArray(3) = parentQtreeRowByQtree_CIFSShare(0)
            End If
            rowCIFSShareRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCIFSShareRow)
            Return rowCIFSShareRow
        End Function

        ''' <summary>
        ''' Rows.Find relies on CIFSShareID being the primary key set by Constraint1. It returns
        ''' Nothing when no row has that ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByCIFSShareID(ByVal CIFSShareID As Integer) As CIFSShareRow
            Return CType(Me.Rows.Find(New Object() {CIFSShareID}), CIFSShareRow)
        End Function

        ''' <summary>
        ''' Enumerates the Rows collection itself, so rows in the Deleted state are included.
        ''' Reading their fields throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the structure. InitVars then points the typed column fields at the
        ''' clone's own columns instead of leaving them unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CIFSShareDataTable = CType(MyBase.Clone, CIFSShareDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone and Copy call this to create an instance of this typed table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CIFSShareDataTable
        End Function

        ''' <summary>
        ''' Looks up each column by name. A missing name leaves the field Nothing instead of
        ''' throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnCIFSShareID = MyBase.Columns("CIFSShareID")
            Me.columnFilerID = MyBase.Columns("FilerID")
            Me.columnVolumeID = MyBase.Columns("VolumeID")
            Me.columnQtreeID = MyBase.Columns("QtreeID")
            Me.columnPath = MyBase.Columns("Path")
            Me.columnName = MyBase.Columns("Name")
            Me.columnAccessBasedEnumeration = MyBase.Columns("AccessBasedEnumeration")
            Me.columnACLUserGroup = MyBase.Columns("ACLUserGroup")
            Me.columnACLRight = MyBase.Columns("ACLRight")
            Me.columnexpController = MyBase.Columns("expController")
            Me.columnexpVolume = MyBase.Columns("expVolume")
            Me.columnexpQtree = MyBase.Columns("expQtree")
            Me.columnexpFullPath = MyBase.Columns("expFullPath")
            Me.columnexpUNCPath = MyBase.Columns("expUNCPath")
        End Sub

        ''' <summary>
        ''' The order of Columns.Add calls here fixes the ItemArray slots that both AddCIFSShareRow
        ''' overloads fill by position.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnCIFSShareID = New Global.System.Data.DataColumn("CIFSShareID", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCIFSShareID)
            Me.columnFilerID = New Global.System.Data.DataColumn("FilerID", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilerID)
            Me.columnVolumeID = New Global.System.Data.DataColumn("VolumeID", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeID)
            Me.columnQtreeID = New Global.System.Data.DataColumn("QtreeID", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtreeID)
            Me.columnPath = New Global.System.Data.DataColumn("Path", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPath)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnAccessBasedEnumeration = New Global.System.Data.DataColumn("AccessBasedEnumeration", GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessBasedEnumeration)
            Me.columnACLUserGroup = New Global.System.Data.DataColumn("ACLUserGroup", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACLUserGroup)
            Me.columnACLRight = New Global.System.Data.DataColumn("ACLRight", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACLRight)
            Me.columnexpController = New Global.System.Data.DataColumn("expController", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpController)
            Me.columnexpVolume = New Global.System.Data.DataColumn("expVolume", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpVolume)
            Me.columnexpQtree = New Global.System.Data.DataColumn("expQtree", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpQtree)
            Me.columnexpFullPath = New Global.System.Data.DataColumn("expFullPath", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpFullPath)
            Me.columnexpUNCPath = New Global.System.Data.DataColumn("expUNCPath", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpUNCPath)
            ' The True argument makes CIFSShareID the primary key. CIFSShareKey1 rejects a second
            ' share with the same Name on the same FilerID when it is added.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCIFSShareID}, True))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("CIFSShareKey1", New Global.System.Data.DataColumn() {Me.columnFilerID, Me.columnName}, False))
            Me.columnCIFSShareID.AutoIncrement = True
            Me.columnCIFSShareID.AllowDBNull = False
            Me.columnCIFSShareID.Unique = True
            ' A share with no qtree starts at -1, which the full-path expression tests with
            ' QtreeID<0.
            Me.columnQtreeID.DefaultValue = CType(-1, Integer)
            ' Access-based enumeration starts as False unless the caller sets it.
            Me.columnAccessBasedEnumeration.DefaultValue = CType(False, Boolean)
            ' All five computed columns are read-only, so callers cannot overwrite values that the
            ' expressions supply.
            Me.columnexpController.ReadOnly = True
            Me.columnexpVolume.ReadOnly = True
            Me.columnexpQtree.ReadOnly = True
            Me.columnexpFullPath.ReadOnly = True
            Me.columnexpUNCPath.ReadOnly = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewCIFSShareRow() As CIFSShareRow
            Return CType(Me.NewRow, CIFSShareRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CIFSShareRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CIFSShareRow)
        End Function

        ''' <summary>
        ''' The first three expressions read parent fields through named relations. The last two
        ''' build on those columns, so expVolume, expQtree and expController feed the paths. For
        ''' example, expVolume "vol1", QtreeID -1 and Path "data" give "/vol/vol1/data". QtreeID 3,
        ''' expQtree "q1" and Path "" give "/vol/vol1/q1".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitExpressions()
            Me.expControllerColumn.Expression = "Parent(FK_Filer_CIFSShare).Hostname"
            Me.expVolumeColumn.Expression = "Parent(FK_Flexvol_CIFSShare).Name"
            Me.expQtreeColumn.Expression = "Parent(Qtree_CIFSShare).Name"
            Me.expFullPathColumn.Expression = "'/vol/' + expVolume + iif(QtreeID<0, '', '/' + expQtree ) + iif(Path <> '', '/' + Path," & _
                " '')"
            ' Joins the literal prefix, the controller host name, a backslash and the share Name.
            ' For example, expController "filer1" and Name "home" give "\\filer1\home".
            Me.expUNCPathColumn.Expression = "'\\' + expController + '\' + Name"
        End Sub

        ''' <summary>
        ''' Base handling runs before the typed event, and the typed args are only created when a
        ''' handler is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CIFSShareRowChangedEvent) Is Nothing) Then
                RaiseEvent CIFSShareRowChanged(Me, New CIFSShareRowChangeEvent(CType(e.Row, CIFSShareRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before a change commits, with the same base-first order as OnRowChanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CIFSShareRowChangingEvent) Is Nothing) Then
                RaiseEvent CIFSShareRowChanging(Me, New CIFSShareRowChangeEvent(CType(e.Row, CIFSShareRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised after deletion, passing the row as a CIFSShareRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CIFSShareRowDeletedEvent) Is Nothing) Then
                RaiseEvent CIFSShareRowDeleted(Me, New CIFSShareRowChangeEvent(CType(e.Row, CIFSShareRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before deletion, while the row's values are still readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CIFSShareRowDeletingEvent) Is Nothing) Then
                RaiseEvent CIFSShareRowDeleting(Me, New CIFSShareRowChangeEvent(CType(e.Row, CIFSShareRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removes the row outright rather than marking it Deleted, so no change record for it
        ''' remains in the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveCIFSShareRow(ByVal row As CIFSShareRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

End Class
