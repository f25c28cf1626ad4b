Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DocsDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DocsDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed handles to the three tables held in MyBase.Tables. InitClass creates them, and
    ''' InitVars looks them up again by name after deserialization, XML loading, cloning or a
    ''' removal. A field is therefore Nothing whenever the collection has no table of that name.
    ''' </summary>
    Private tableDocList As DocListDataTable
    
    Private tablePresetMembers As PresetMembersDataTable
    
    Private tablePresets As PresetsDataTable
    
    ''' <summary>
    ''' Handle to the relation from DocList.DocName (parent) to PresetMembers.DocName (child), named
    ''' "Reference". DocListRow.GetPresetMembersRows and PresetMembersRow.DocListRow look it up by
    ''' that name through the table, so renaming it in InitClass breaks them.
    ''' </summary>
    Private relationReference As Global.System.Data.DataRelation
    
    ''' <summary>
    ''' Handle to the relation from Presets.Preset (parent) to PresetMembers.Preset (child), named
    ''' "Reference1". PresetsRow.GetPresetMembersRows and PresetMembersRow.PresetsRow find it by
    ''' that name.
    ''' </summary>
    Private relationReference1 As Global.System.Data.DataRelation
    
    ''' <summary>
    ''' Backing store for the SchemaSerializationMode override. With IncludeSchema, the
    ''' deserialization constructor and ReadXmlSerializable rebuild the typed tables from the schema
    ''' carried with the data. With ExcludeSchema, they read the schema or data straight into this
    ''' instance.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds the empty three-table schema between BeginInit and EndInit, then attaches
    ''' SchemaChanged to the table and relation collections only after InitClass has run, so the
    ''' handler sees only later changes. From then on, removing a table or relation makes InitVars
    ''' re-bind the typed fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Deserialization constructor. It passes False to the base so the base builds no schema of its
    ''' own, and then takes one of three paths: binary payload, payload with its own schema, or
    ''' payload without one.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' In the binary case the tables arrive already typed, and their own serialization
        ' constructors have bound their columns. So InitVars(False) only re-binds this set's table
        ' and relation fields, and the method returns before the schema and data reading below.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The "XmlSchema" entry holds the schema text written when the set was serialized; both
        ' remaining paths parse it.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' The schema is loaded into a plain DataSet first. Each table name this class knows is
        ' then wrapped in its typed table through the copy constructor, which copies table-level
        ' settings but no columns. A name missing from the schema is skipped, and its field stays
        ' Nothing after InitVars.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("DocList")) Is Nothing) Then
                MyBase.Tables.Add(New DocListDataTable(ds.Tables("DocList")))
            End If
            If (Not (ds.Tables("PresetMembers")) Is Nothing) Then
                MyBase.Tables.Add(New PresetMembersDataTable(ds.Tables("PresetMembers")))
            End If
            If (Not (ds.Tables("Presets")) Is Nothing) Then
                MyBase.Tables.Add(New PresetsDataTable(ds.Tables("Presets")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add supplies the columns, constraints and relations
            ' that the typed shells still lack. InitVars must come after it, because before the
            ' merge the typed tables have no columns to bind.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an embedded schema mode, the schema text is read directly into this
            ' instance.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Rows are read only now, once the schema is in place on either path.
        Me.GetSerializationData(info, context)
        ' The handlers are attached last, so the tables and relations added while rebuilding do
        ' not reach SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed access to the document table. It returns Nothing if a loaded schema held no "DocList"
    ''' table. Browsable(False) hides it from the property grid, and Content makes a designer
    ''' persist its contents rather than the reference.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DocList() As DocListDataTable
        Get
            Return Me.tableDocList
        End Get
    End Property
    
    ''' <summary>
    ''' Typed access to the preset membership table. It returns Nothing when no "PresetMembers"
    ''' table is present.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PresetMembers() As PresetMembersDataTable
        Get
            Return Me.tablePresetMembers
        End Get
    End Property
    
    ''' <summary>
    ''' Typed access to the preset table. It returns Nothing when no "Presets" table is present.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Presets() As PresetsDataTable
        Get
            Return Me.tablePresets
        End Get
    End Property
    
    ''' <summary>
    ''' The override keeps its own field, so Clone copies the value explicitly. The deserialization
    ''' paths read the mode from the stream through DetermineSchemaSerializationMode rather than
    ''' from this field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the same collection as the base, redeclared only so the designer is told not to
    ''' persist it (Hidden). Code should prefer the typed table properties.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Same collection as the base, hidden from designer persistence; the two named relations are
    ''' reached through InitClass and InitVars.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Rebuilds the same tables and relations as the public constructor, inside BeginInit and
    ''' EndInit, but without attaching SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The copy made by the base Clone holds tables that this instance's fields do not point to.
    ''' InitVars binds the copy's fields to its own tables, and the serialization mode is copied
    ''' because it lives in a private field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DocsDataSet = CType(MyBase.Clone,DocsDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps the designer from writing code for the Tables collection; the schema
    ''' comes from InitClass instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Likewise keeps the Relations collection out of designer-written code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads this set from an XmlReader during XML serialization, choosing the path from the mode
    ''' recorded in the incoming XML rather than from this instance's field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset removes all existing tables and relations. Each removal raises SchemaChanged,
            ' so the typed fields stay Nothing until InitVars runs at the end.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ' ReadXml loads schema and rows together into the plain set, so the Merge below
            ' carries both into the typed tables built from it.
            ds.ReadXml(reader)
            If (Not (ds.Tables("DocList")) Is Nothing) Then
                MyBase.Tables.Add(New DocListDataTable(ds.Tables("DocList")))
            End If
            If (Not (ds.Tables("PresetMembers")) Is Nothing) Then
                MyBase.Tables.Add(New PresetMembersDataTable(ds.Tables("PresetMembers")))
            End If
            If (Not (ds.Tables("Presets")) Is Nothing) Then
                MyBase.Tables.Add(New PresetsDataTable(ds.Tables("Presets")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an embedded schema, the XML is read into the existing typed tables, and
            ' InitVars then refreshes the fields in case reading changed the collections.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces this set's schema as an XmlSchema object by writing it to memory and parsing it
    ''' back. The schema providers below use it to compare with and register in a schema set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream positioned at its end, so it must be rewound or
        ' XmlSchema.Read would see no input.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Shorthand that also re-binds each table's column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Re-binds every typed field by name. A missing table or relation leaves its field Nothing. A
    ''' table with a matching name but a different class throws InvalidCastException at the CType.
    ''' Pass False only when the tables have already bound their own columns, as in the binary
    ''' deserialization path.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDocList = CType(MyBase.Tables("DocList"),DocListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDocList) Is Nothing) Then
                Me.tableDocList.InitVars
            End If
        End If
        Me.tablePresetMembers = CType(MyBase.Tables("PresetMembers"),PresetMembersDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePresetMembers) Is Nothing) Then
                Me.tablePresetMembers.InitVars
            End If
        End If
        Me.tablePresets = CType(MyBase.Tables("Presets"),PresetsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePresets) Is Nothing) Then
                Me.tablePresets.InitVars
            End If
        End If
        ' Looked up after the tables, so a schema that lacks a relation leaves its field Nothing
        ' rather than failing.
        Me.relationReference = Me.Relations("Reference")
        Me.relationReference1 = Me.Relations("Reference1")
    End Sub
    
    ''' <summary>
    ''' Defines the whole schema in code. Tables must be added before the relations, because a
    ''' DataRelation can only join columns whose tables already belong to this set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DocsDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DocsDataSet.xsd"
        ' With EnforceConstraints on, the primary keys of DocList, PresetMembers and Presets are
        ' checked on every add or change, and a duplicate key throws ConstraintException.
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDocList = New DocListDataTable
        MyBase.Tables.Add(Me.tableDocList)
        Me.tablePresetMembers = New PresetMembersDataTable
        MyBase.Tables.Add(Me.tablePresetMembers)
        Me.tablePresets = New PresetsDataTable
        MyBase.Tables.Add(Me.tablePresets)
        ' The final False creates no foreign-key constraint. A member row may therefore name a
        ' document or preset that is not in the parent table, and deleting or renaming a parent
        ' does not cascade to its members.
        Me.relationReference = New Global.System.Data.DataRelation("Reference", New Global.System.Data.DataColumn() {Me.tableDocList.DocNameColumn}, New Global.System.Data.DataColumn() {Me.tablePresetMembers.DocNameColumn}, false)
        Me.Relations.Add(Me.relationReference)
        ' Also built without constraints. A member with Preset "A" finds its parent only while a
        ' Presets row "A" exists; otherwise PresetMembersRow.PresetsRow returns Nothing.
        Me.relationReference1 = New Global.System.Data.DataRelation("Reference1", New Global.System.Data.DataColumn() {Me.tablePresets.PresetColumn}, New Global.System.Data.DataColumn() {Me.tablePresetMembers.PresetColumn}, false)
        Me.Relations.Add(Me.relationReference1)
    End Sub
    
    ''' <summary>
    ''' Private ShouldSerialize methods tell the designer not to persist the matching typed
    ''' property; the three return False because InitClass already recreates each table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDocList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePresetMembers() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePresets() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Only removals matter here. Adding a table or relation cannot invalidate a field, but
    ''' removing one could leave a field pointing at an object no longer in the set, so InitVars
    ''' re-reads every handle.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Schema provider named by the class's XmlSchemaProvider attribute; the method name must match
    ''' that attribute's text. It returns a complex type holding one wildcard element in this set's
    ''' namespace, and makes sure the full schema is present in xs.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DocsDataSet = New DocsDataSet
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        ' The wildcard lets any element of the set's namespace appear, so the content itself is
        ' described by the full schema registered below.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' When xs already has schemas for the same target namespace, each is written out and
        ' compared with this one, so the same schema is not added twice.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Streams of unequal length are skipped at once. For example, 1,200 bytes
                    ' against 1,180 moves straight to the next schema.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Each pass reads one byte from both streams. The loop stops at the first
                        ' unequal pair or at the end of s1, and reaching the end is taken as a
                        ' match, which returns the type without adding the schema.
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
        ' Reached when no existing schema in the namespace matched, or when the namespace was
        ' absent altogether.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Handler shapes for the typed row events; each receives the table as sender and a row-change
    ''' argument holding the typed row and its DataRowAction.
    ''' </summary>
    Public Delegate Sub DocListRowChangeEventHandler(ByVal sender As Object, ByVal e As DocListRowChangeEvent)
    
    Public Delegate Sub PresetMembersRowChangeEventHandler(ByVal sender As Object, ByVal e As PresetMembersRowChangeEvent)
    
    Public Delegate Sub PresetsRowChangeEventHandler(ByVal sender As Object, ByVal e As PresetsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DocListDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Table of documents: each row pairs a unique DocName with an optional Directory.
        ''' PresetMembers rows refer to documents by DocName through the "Reference" relation.
        ''' </summary>
        Private columnDocName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column handles are bound by InitClass when the table is built and by InitVars when the
        ''' columns came from elsewhere, such as a merge, deserialization or Clone.
        ''' </summary>
        Private columnDirectory As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds the table with its two columns and key. The table name must be set because the
        ''' set's InitVars and the relations find it as "DocList".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DocList"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Makes an empty typed shell that copies table-level settings from a table read from a
        ''' schema. The source table must belong to a DataSet, since table.DataSet is dereferenced.
        ''' Columns are not copied; the set's Merge adds them afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' A setting is copied only when it differs from the source set's value, so a table
            ' that merely inherited it keeps inheriting from this set.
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
        ''' The base restores the columns and rows from the stream, so only the field bindings need
        ''' refreshing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DocNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DirectoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDirectory
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every row in the Rows collection, including rows marked Deleted that remain until
        ''' AcceptChanges.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the row at a zero-based position; an index outside 0 to Count - 1 throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DocListRow
            Get
                Return CType(Me.Rows(index),DocListRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed events raised from the overridden On methods below, after the base class has
        ''' raised its untyped RowChanged and RowDeleting events.
        ''' </summary>
        Public Event DocListRowChanging As DocListRowChangeEventHandler
        
        Public Event DocListRowChanged As DocListRowChangeEventHandler
        
        Public Event DocListRowDeleting As DocListRowChangeEventHandler
        
        Public Event DocListRowDeleted As DocListRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row made by NewDocListRow. A duplicate or null DocName, or a row that already
        ''' belongs to a table, makes Rows.Add throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDocListRow(ByVal row As DocListRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' The array order must follow the column order from InitClass. For example, ("Intro",
        ''' "Templates") puts "Intro" in DocName and "Templates" in Directory, and the row is then
        ''' added and checked against the key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDocListRow(ByVal DocName As String, ByVal Directory As String) As DocListRow
            Dim rowDocListRow As DocListRow = CType(Me.NewRow,DocListRow)
            Dim columnValuesArray() As Object = New Object() {DocName, Directory}
            rowDocListRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDocListRow)
            Return rowDocListRow
        End Function
        
        ''' <summary>
        ''' Searches by the primary key set up by the unique constraint in InitClass, and returns
        ''' Nothing when no row matches. With the set's default case-insensitive comparison, "intro"
        ''' finds a row stored as "Intro".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByDocName(ByVal DocName As String) As DocListRow
            Return CType(Me.Rows.Find(New Object() {DocName}),DocListRow)
        End Function
        
        ''' <summary>
        ''' Lets For Each walk the table directly; items are DataRow objects that can be cast to
        ''' DocListRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base copies the columns, but this copy's fields are still unset, so InitVars binds
        ''' them to the copy's own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DocListDataTable = CType(MyBase.Clone,DocListDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base calls this when it needs a new instance of the table, so copies keep the typed
        ''' class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DocListDataTable
        End Function
        
        ''' <summary>
        ''' Binds the handles by column name. A missing column leaves its handle Nothing, and the
        ''' typed row properties then fail.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnDocName = MyBase.Columns("DocName")
            Me.columnDirectory = MyBase.Columns("Directory")
        End Sub
        
        ''' <summary>
        ''' Defines the two text columns and makes DocName the primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnDocName = New Global.System.Data.DataColumn("DocName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocName)
            Me.columnDirectory = New Global.System.Data.DataColumn("Directory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDirectory)
            ' The True argument makes this constraint the primary key, which FindByDocName and the
            ' "Reference" relation's parent side depend on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDocName}, true))
            Me.columnDocName.AllowDBNull = false
            Me.columnDocName.Unique = true
            ' Strings longer than 50 characters are rejected on assignment with an exception, in
            ' both columns.
            Me.columnDocName.MaxLength = 50
            Me.columnDirectory.MaxLength = 50
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with DocName still DBNull; set DocName before AddDocListRow,
        ''' because the column does not allow nulls.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDocListRow() As DocListRow
            Return CType(Me.NewRow,DocListRow)
        End Function
        
        ''' <summary>
        ''' The base builds every row through this, so every row in the table is a DocListRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DocListRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocListRow)
        End Function
        
        ''' <summary>
        ''' The base raises its untyped event first; the typed event then follows only if a handler
        ''' is attached, wrapping the same row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DocListRowChangedEvent) Is Nothing) Then
                RaiseEvent DocListRowChanged(Me, New DocListRowChangeEvent(CType(e.Row,DocListRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before a change is applied, so a handler that throws stops the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DocListRowChangingEvent) Is Nothing) Then
                RaiseEvent DocListRowChanging(Me, New DocListRowChangeEvent(CType(e.Row,DocListRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised after a row is marked Deleted; the row's current values can no longer be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DocListRowDeletedEvent) Is Nothing) Then
                RaiseEvent DocListRowDeleted(Me, New DocListRowChangeEvent(CType(e.Row,DocListRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before a row is deleted, while its values can still be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DocListRowDeletingEvent) Is Nothing) Then
                RaiseEvent DocListRowDeleting(Me, New DocListRowChangeEvent(CType(e.Row,DocListRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove deletes the row and drops it from the table at once, with no Deleted state
        ''' to undo. Member rows naming this DocName stay, because the relation has no constraint.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDocListRow(ByVal row As DocListRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for serializing this table alone. The type allows any number of XML
        ''' Schema elements followed by one DiffGram element, both processed laxly. It also fixes
        ''' the "namespace" and "tableTypeName" attributes so a reader can rebuild DocListDataTable,
        ''' and registers the set's schema in xs unless an equal one is already there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DocsDataSet = New DocsDataSet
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
            ' Pins the namespace attribute to the set's namespace, taken from a freshly built set.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DocListDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' The registration check works as in the set's own provider: equal
                        ' lengths, then a byte-by-byte scan until the end of s1.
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
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PresetMembersDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Join table: each row places one document, by DocName, in one preset, by Preset, at
        ''' position Order. DocID is an auto-numbered key, so the same pair may appear more than
        ''' once and nothing makes Order values distinct.
        ''' </summary>
        Private columnDocID As Global.System.Data.DataColumn
        
        Private columnDocName As Global.System.Data.DataColumn
        
        Private columnPreset As Global.System.Data.DataColumn
        
        Private columnOrder As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds the table with its four columns; the name "PresetMembers" is what the relations
        ''' and the set's InitVars look up.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PresetMembers"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Empty typed shell used when rebuilding from a schema. Its source must belong to a
        ''' DataSet, and its columns arrive later through Merge.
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
        ''' Columns and rows are restored by the base constructor before the column handles are
        ''' bound.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DocIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DocNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PresetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreset
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder
            End Get
        End Property
        
        ''' <summary>
        ''' Includes rows marked Deleted until AcceptChanges removes them from Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Positional typed access; the position follows insertion order, not Order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PresetMembersRow
            Get
                Return CType(Me.Rows(index),PresetMembersRow)
            End Get
        End Property
        
        Public Event PresetMembersRowChanging As PresetMembersRowChangeEventHandler
        
        Public Event PresetMembersRowChanged As PresetMembersRowChangeEventHandler
        
        Public Event PresetMembersRowDeleting As PresetMembersRowChangeEventHandler
        
        Public Event PresetMembersRowDeleted As PresetMembersRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a prepared row. Its DocID was assigned when NewRow created it, and a clash with an
        ''' existing DocID throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPresetMembersRow(ByVal row As PresetMembersRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Takes parent rows rather than key text, and copies column 0 of each: the DocName of the
        ''' DocListRow and the Preset of the PresetsRow. Passing Nothing for a parent leaves that
        ''' column DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPresetMembersRow(ByVal parentDocListRowByReference As DocListRow, ByVal parentPresetsRowByReference1 As PresetsRow, ByVal Order As Integer) As PresetMembersRow
            Dim rowPresetMembersRow As PresetMembersRow = CType(Me.NewRow,PresetMembersRow)
            ' Nothing entries leave a column at its initial value: DocID keeps the number given
            ' when the row was created, and DocName and Preset stay DBNull unless a parent fills
            ' them. For example, ("Intro" row, "Standard" row, 2) gives {next DocID, "Intro",
            ' "Standard", 2}; on a new table DocIDs run 0, 1, 2.
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, Order}
            If (Not (parentDocListRowByReference) Is Nothing) Then
                columnValuesArray(1) = parentDocListRowByReference(0)
            End If
            If (Not (parentPresetsRowByReference1) Is Nothing) Then
                columnValuesArray(2) = parentPresetsRowByReference1(0)
            End If
            rowPresetMembersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPresetMembersRow)
            Return rowPresetMembersRow
        End Function
        
        ''' <summary>
        ''' Finds by the primary key DocID and returns Nothing when no row has that number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByDocID(ByVal DocID As Integer) As PresetMembersRow
            Return CType(Me.Rows.Find(New Object() {DocID}),PresetMembersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' InitVars makes the copy's handles point to its own columns rather than this table's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PresetMembersDataTable = CType(MyBase.Clone,PresetMembersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Keeps copies made by the base as PresetMembersDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PresetMembersDataTable
        End Function
        
        ''' <summary>
        ''' A name that is not found leaves its handle Nothing; the column names must match those
        ''' created in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnDocID = MyBase.Columns("DocID")
            Me.columnDocName = MyBase.Columns("DocName")
            Me.columnPreset = MyBase.Columns("Preset")
            Me.columnOrder = MyBase.Columns("Order")
        End Sub
        
        ''' <summary>
        ''' Column order here fixes the ItemArray positions used by AddPresetMembersRow: 0 DocID, 1
        ''' DocName, 2 Preset, 3 Order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnDocID = New Global.System.Data.DataColumn("DocID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocID)
            Me.columnDocName = New Global.System.Data.DataColumn("DocName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocName)
            Me.columnPreset = New Global.System.Data.DataColumn("Preset", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreset)
            Me.columnOrder = New Global.System.Data.DataColumn("Order", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder)
            ' Makes DocID the primary key, which FindByDocID relies on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDocID}, true))
            ' Numbers come from the table's seed and step, which are left at their defaults here,
            ' so they start at 0 and rise by 1. A number is taken even if the row is never added.
            Me.columnDocID.AutoIncrement = true
            Me.columnDocID.AllowDBNull = false
            Me.columnDocID.Unique = true
            ' These match the 50-character limits of the parent key columns, so any valid parent
            ' key fits. DocName, Preset and Order allow DBNull.
            Me.columnDocName.MaxLength = 50
            Me.columnPreset.MaxLength = 50
        End Sub
        
        ''' <summary>
        ''' Returns a detached row that already holds its DocID; the other columns are DBNull until
        ''' set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPresetMembersRow() As PresetMembersRow
            Return CType(Me.NewRow,PresetMembersRow)
        End Function
        
        ''' <summary>
        ''' Makes every row of this table a PresetMembersRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PresetMembersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PresetMembersRow)
        End Function
        
        ''' <summary>
        ''' Typed event raised after the base event, and only when handlers exist.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PresetMembersRowChangedEvent) Is Nothing) Then
                RaiseEvent PresetMembersRowChanged(Me, New PresetMembersRowChangeEvent(CType(e.Row,PresetMembersRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before a change is committed; an exception from a handler cancels it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PresetMembersRowChangingEvent) Is Nothing) Then
                RaiseEvent PresetMembersRowChanging(Me, New PresetMembersRowChangeEvent(CType(e.Row,PresetMembersRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised after deletion; reading current values from the row then throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PresetMembersRowDeletedEvent) Is Nothing) Then
                RaiseEvent PresetMembersRowDeleted(Me, New PresetMembersRowChangeEvent(CType(e.Row,PresetMembersRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before deletion, while the row's values are still readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PresetMembersRowDeletingEvent) Is Nothing) Then
                RaiseEvent PresetMembersRowDeleting(Me, New PresetMembersRowChangeEvent(CType(e.Row,PresetMembersRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row outright; its DocID is not reused, because AutoIncrement keeps counting
        ''' upward.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePresetMembersRow(ByVal row As PresetMembersRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Same schema provider shape as the document table's, but tableTypeName is fixed to
        ''' "PresetMembersDataTable" so readers restore this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DocsDataSet = New DocsDataSet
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
            attribute2.FixedValue = "PresetMembersDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PresetsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Table of preset names; Preset is the primary key and the parent of PresetMembers.Preset
        ''' through "Reference1".
        ''' </summary>
        Private columnPreset As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds the one-column table under the name "Presets", which the relation and InitVars
        ''' look up.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Presets"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings only. The source must sit in a DataSet, and its columns come
        ''' later from Merge.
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
        ''' The base restores the column before InitVars binds the handle.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PresetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreset
            End Get
        End Property
        
        ''' <summary>
        ''' Rows marked Deleted are still counted until AcceptChanges.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PresetsRow
            Get
                Return CType(Me.Rows(index),PresetsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed change and delete events for preset rows, each raised after the matching base
        ''' event.
        ''' </summary>
        Public Event PresetsRowChanging As PresetsRowChangeEventHandler
        
        Public Event PresetsRowChanged As PresetsRowChangeEventHandler
        
        Public Event PresetsRowDeleting As PresetsRowChangeEventHandler
        
        Public Event PresetsRowDeleted As PresetsRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a prepared row; an empty or duplicate Preset throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPresetsRow(ByVal row As PresetsRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and adds a preset in one call. Adding "Standard" twice throws
        ''' ConstraintException, and with the default case-insensitive setting "STANDARD" counts as
        ''' a duplicate too.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPresetsRow(ByVal Preset As String) As PresetsRow
            Dim rowPresetsRow As PresetsRow = CType(Me.NewRow,PresetsRow)
            Dim columnValuesArray() As Object = New Object() {Preset}
            rowPresetsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPresetsRow)
            Return rowPresetsRow
        End Function
        
        ''' <summary>
        ''' Key lookup on Preset; it returns Nothing when the name is absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByPreset(ByVal Preset As String) As PresetsRow
            Return CType(Me.Rows.Find(New Object() {Preset}),PresetsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Re-binds the copy's column handle after the base copies the schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PresetsDataTable = CType(MyBase.Clone,PresetsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PresetsDataTable
        End Function
        
        ''' <summary>
        ''' Re-binds the single column handle by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPreset = MyBase.Columns("Preset")
        End Sub
        
        ''' <summary>
        ''' One text column that is both unique and the primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPreset = New Global.System.Data.DataColumn("Preset", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreset)
            ' The True argument makes Preset the primary key that FindByPreset searches.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPreset}, true))
            Me.columnPreset.AllowDBNull = false
            Me.columnPreset.Unique = true
            ' A preset name longer than 50 characters is rejected on assignment.
            Me.columnPreset.MaxLength = 50
        End Sub
        
        ''' <summary>
        ''' Returns a detached row whose Preset is DBNull until set; AddPresetsRow then adds it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPresetsRow() As PresetsRow
            Return CType(Me.NewRow,PresetsRow)
        End Function
        
        ''' <summary>
        ''' Every row the base creates here is a PresetsRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PresetsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PresetsRow)
        End Function
        
        ''' <summary>
        ''' The typed event follows the base event and fires only when someone is listening.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PresetsRowChangedEvent) Is Nothing) Then
                RaiseEvent PresetsRowChanged(Me, New PresetsRowChangeEvent(CType(e.Row,PresetsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' A handler can veto a pending change by throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PresetsRowChangingEvent) Is Nothing) Then
                RaiseEvent PresetsRowChanging(Me, New PresetsRowChangeEvent(CType(e.Row,PresetsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' By this point the row's current values are gone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PresetsRowDeletedEvent) Is Nothing) Then
                RaiseEvent PresetsRowDeleted(Me, New PresetsRowChangeEvent(CType(e.Row,PresetsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Last point at which the row's values can be read before deletion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PresetsRowDeletingEvent) Is Nothing) Then
                RaiseEvent PresetsRowDeleting(Me, New PresetsRowChangeEvent(CType(e.Row,PresetsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the preset at once; its member rows keep the old Preset text, with no parent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePresetsRow(ByVal row As PresetsRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for this table on its own, marked with tableTypeName "PresetsDataTable".
        ''' The set's schema is added to xs unless the byte comparison finds it already there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DocsDataSet = New DocsDataSet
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
            attribute2.FixedValue = "PresetsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Public Class DocListRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table is cached at construction, so each property reaches its column handle
        ''' without casting again.
        ''' </summary>
        Private tableDocList As DocListDataTable
        
        ''' <summary>
        ''' Called only through NewRowFromBuilder. The Table property already refers to the owning
        ''' DocListDataTable here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDocList = CType(Me.Table,DocListDataTable)
        End Sub
        
        ''' <summary>
        ''' No DBNull guard is needed on a row inside the table, because the column forbids nulls.
        ''' On a detached new row, though, the getter fails until DocName is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DocName() As String
            Get
                Return CType(Me(Me.tableDocList.DocNameColumn),String)
            End Get
            Set
                Me(Me.tableDocList.DocNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Directory is optional, so check IsDirectoryNull before reading it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Directory() As String
            Get
                Try 
                    Return CType(Me(Me.tableDocList.DirectoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' Casting DBNull to String raises InvalidCastException, which is rethrown with
                    ' the column and table named.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Directory' in table 'DocList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDocList.DirectoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDirectoryNull() As Boolean
            Return Me.IsNull(Me.tableDocList.DirectoryColumn)
        End Function
        
        ''' <summary>
        ''' Clears Directory; IsDirectoryNull then returns True and the getter throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDirectoryNull()
            Me(Me.tableDocList.DirectoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns the member rows whose DocName equals this row's, in the child table's row order.
        ''' An empty array is returned when the "Reference" relation is absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetPresetMembersRows() As PresetMembersRow()
            If (Me.Table.ChildRelations("Reference") Is Nothing) Then
                ' An upper bound of -1 makes a zero-length array, so callers can loop without a
                ' null check.
                Return New PresetMembersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Reference")),PresetMembersRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PresetMembersRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table cached for fast access to its column handles.
        ''' </summary>
        Private tablePresetMembers As PresetMembersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePresetMembers = CType(Me.Table,PresetMembersDataTable)
        End Sub
        
        ''' <summary>
        ''' Always set, because AutoIncrement fills it when the row is created; assigning a number
        ''' already in use throws ConstraintException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DocID() As Integer
            Get
                Return CType(Me(Me.tablePresetMembers.DocIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePresetMembers.DocIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBNull when the row was added with no document parent; use IsDocNameNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DocName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePresetMembers.DocNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DocName' in table 'PresetMembers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePresetMembers.DocNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBNull when no preset parent was given; use IsPresetNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Preset() As String
            Get
                Try 
                    Return CType(Me(Me.tablePresetMembers.PresetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preset' in table 'PresetMembers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePresetMembers.PresetColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable, unlike the AddPresetMembersRow argument. A row built by NewPresetMembersRow
        ''' keeps DBNull until Order is set, and the getter then throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Order() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePresetMembers.OrderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order' in table 'PresetMembers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePresetMembers.OrderColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Matches DocName against DocList through "Reference". The getter returns Nothing when no
        ''' document has that name. The setter copies the parent's DocName into this row, for
        ''' example "Intro".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DocListRow() As DocListRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Reference")),DocListRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Reference"))
            End Set
        End Property
        
        ''' <summary>
        ''' Same through "Reference1" on Preset. Assigning a PresetsRow "Standard" writes "Standard"
        ''' into this row's Preset column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PresetsRow() As PresetsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Reference1")),PresetsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Reference1"))
            End Set
        End Property
        
        ''' <summary>
        ''' Test these before reading the optional columns; the matching getters throw on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDocNameNull() As Boolean
            Return Me.IsNull(Me.tablePresetMembers.DocNameColumn)
        End Function
        
        ''' <summary>
        ''' Clears DocName, which also leaves the row with no document parent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDocNameNull()
            Me(Me.tablePresetMembers.DocNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPresetNull() As Boolean
            Return Me.IsNull(Me.tablePresetMembers.PresetColumn)
        End Function
        
        ''' <summary>
        ''' Clears Preset, which detaches the row from any preset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPresetNull()
            Me(Me.tablePresetMembers.PresetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrderNull() As Boolean
            Return Me.IsNull(Me.tablePresetMembers.OrderColumn)
        End Function
        
        ''' <summary>
        ''' Clears Order; the Order getter then throws until a new number is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrderNull()
            Me(Me.tablePresetMembers.OrderColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PresetsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table cached so Preset reads its column handle directly.
        ''' </summary>
        Private tablePresets As PresetsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePresets = CType(Me.Table,PresetsDataTable)
        End Sub
        
        ''' <summary>
        ''' No null guard, because the column forbids DBNull once the row is in the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Preset() As String
            Get
                Return CType(Me(Me.tablePresets.PresetColumn),String)
            End Get
            Set
                Me(Me.tablePresets.PresetColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns every member row whose Preset equals this row's name, in table order and not
        ''' sorted by Order. The array is empty when the relation is missing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetPresetMembersRows() As PresetMembersRow()
            If (Me.Table.ChildRelations("Reference1") Is Nothing) Then
                ' A zero-length array stands for "no relation", the same result as a preset with
                ' no members.
                Return New PresetMembersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Reference1")),PresetMembersRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DocListRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Event data passed with the typed DocList events: the row involved and the DataRowAction
        ''' reported by the base event, such as Add, Change or Delete.
        ''' </summary>
        Private eventRow As DocListRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DocListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DocListRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PresetMembersRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Event data for PresetMembers events, carrying the typed row and the action taken on it.
        ''' </summary>
        Private eventRow As PresetMembersRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PresetMembersRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PresetMembersRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PresetsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Event data for Presets events, carrying the typed row and its DataRowAction.
        ''' </summary>
        Private eventRow As PresetsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PresetsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PresetsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
