Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ShelfModuleDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ShelfModuleDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnModuleID = MyBase.Columns("ModuleID")
            Me.columnDiskShelfID = MyBase.Columns("DiskShelfID")
            Me.columnFilerID = MyBase.Columns("FilerID")
            Me.columnPortID = MyBase.Columns("PortID")
            Me.columnModuleSlot = MyBase.Columns("ModuleSlot")
            Me.columnModuleType = MyBase.Columns("ModuleType")
            Me.columnExisting = MyBase.Columns("Existing")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnModuleID = New Global.System.Data.DataColumn("ModuleID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModuleID)
            Me.columnDiskShelfID = New Global.System.Data.DataColumn("DiskShelfID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiskShelfID)
            Me.columnFilerID = New Global.System.Data.DataColumn("FilerID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilerID)
            Me.columnPortID = New Global.System.Data.DataColumn("PortID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortID)
            Me.columnModuleSlot = New Global.System.Data.DataColumn("ModuleSlot", GetType(Char), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModuleSlot)
            Me.columnModuleType = New Global.System.Data.DataColumn("ModuleType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModuleType)
            Me.columnExisting = New Global.System.Data.DataColumn("Existing", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExisting)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("ShelfModuleKey1", New Global.System.Data.DataColumn() {Me.columnDiskShelfID, Me.columnFilerID, Me.columnModuleSlot}, false))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnModuleID}, true))
            Me.columnModuleID.AutoIncrement = true
            Me.columnModuleID.AllowDBNull = false
            Me.columnModuleID.Unique = true
            Me.columnExisting.DefaultValue = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewShelfModuleRow() As ShelfModuleRow
            Return CType(Me.NewRow,ShelfModuleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ShelfModuleRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ShelfModuleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ShelfModuleRowChangedEvent) Is Nothing) Then
                RaiseEvent ShelfModuleRowChanged(Me, New ShelfModuleRowChangeEvent(CType(e.Row,ShelfModuleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ShelfModuleRowChangingEvent) Is Nothing) Then
                RaiseEvent ShelfModuleRowChanging(Me, New ShelfModuleRowChangeEvent(CType(e.Row,ShelfModuleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ShelfModuleRowDeletedEvent) Is Nothing) Then
                RaiseEvent ShelfModuleRowDeleted(Me, New ShelfModuleRowChangeEvent(CType(e.Row,ShelfModuleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ShelfModuleRowDeletingEvent) Is Nothing) Then
                RaiseEvent ShelfModuleRowDeleting(Me, New ShelfModuleRowChangeEvent(CType(e.Row,ShelfModuleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveShelfModuleRow(ByVal row As ShelfModuleRow)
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
            attribute2.FixedValue = "ShelfModuleDataTable"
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
    Partial Public Class LUNDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLUNID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnFilerID As Global.System.Data.DataColumn
        
        Private columnVolumeID As Global.System.Data.DataColumn
        
        Private columnQtreeID As Global.System.Data.DataColumn
        
        Private columniGroupID As Global.System.Data.DataColumn
        
        Private columnSnapDriveHostID As Global.System.Data.DataColumn
        
        Private columnReserved As Global.System.Data.DataColumn
        
        Private columnSize As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnBackupsToRetain As Global.System.Data.DataColumn
        
        Private columnChangeRatePerBackup As Global.System.Data.DataColumn
        
        Private columnSnapForChanges As Global.System.Data.DataColumn
        
        Private columnEffectiveSize As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnComment As Global.System.Data.DataColumn
        
        Private columnMappedTo As Global.System.Data.DataColumn
        
        Private columnResourceGroup As Global.System.Data.DataColumn
        
        Private columnMountPoint As Global.System.Data.DataColumn
        
        Private columnExistingObject As Global.System.Data.DataColumn
        
        Private columnPresetValue As Global.System.Data.DataColumn
        
        Private columnCalculatedSize As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnExisting As Global.System.Data.DataColumn
        
        Private columnexpController As Global.System.Data.DataColumn
        
        Private columnexpFullPath As Global.System.Data.DataColumn
        
        Private columnexpSizeMB As Global.System.Data.DataColumn
        
        Private columnexpSize As Global.System.Data.DataColumn
        
        Private columnAllocatedPct As Global.System.Data.DataColumn
        
        Private columnexpFlexVol As Global.System.Data.DataColumn
        
        Private columnexpQTree As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "LUN"
            Me.BeginInit
            Me.InitClass
            If initExpressions Then
                Me.InitExpressions
            End If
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
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FilerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFilerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtreeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtreeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property iGroupIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniGroupID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnapDriveHostIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSnapDriveHostID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReservedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReserved
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BackupsToRetainColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackupsToRetain
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChangeRatePerBackupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChangeRatePerBackup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnapForChangesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSnapForChanges
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EffectiveSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEffectiveSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MappedToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMappedTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ResourceGroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResourceGroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MountPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMountPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExistingObjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExistingObject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PresetValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPresetValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CalculatedSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalculatedSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExistingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExisting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expControllerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpController
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expFullPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpFullPath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expSizeMBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpSizeMB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AllocatedPctColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllocatedPct
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expFlexVolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpFlexVol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expQTreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpQTree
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LUNRow
            Get
                Return CType(Me.Rows(index),LUNRow)
            End Get
        End Property
        
        Public Event LUNRowChanging As LUNRowChangeEventHandler
        
        Public Event LUNRowChanged As LUNRowChangeEventHandler
        
        Public Event LUNRowDeleting As LUNRowChangeEventHandler
        
        Public Event LUNRowDeleted As LUNRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLUNRow(ByVal row As LUNRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLUNRow(ByVal Name As String, ByVal parentFilerRowByFK_Filer_LUN As FilerRow, ByVal parentFlexVolRowByFK_FlexVol_LUN As FlexVolRow, ByVal parentQtreeRowByFK_Qtree_LUN As QtreeRow, ByVal parentiGroupRowByiGroup_LUN As iGroupRow, ByVal parentHostRowByHost_LUN As HostRow, ByVal Reserved As Boolean, ByVal Size As Integer, ByVal Unit As String, ByVal BackupsToRetain As Short, ByVal ChangeRatePerBackup As Short, ByVal SnapForChanges As Double, ByVal EffectiveSize As Integer, ByVal ID As Integer, ByVal Type As String, ByVal Comment As String, ByVal MappedTo As String, ByVal ResourceGroup As String, ByVal MountPoint As String, ByVal ExistingObject As Boolean, ByVal PresetValue As String, ByVal CalculatedSize As Long, ByVal Notes As String, ByVal Existing As Boolean, ByVal expController As String, ByVal expFullPath As String, ByVal expSizeMB As Integer, ByVal expSize As String, ByVal AllocatedPct As String, ByVal expFlexVol As String, ByVal expQTree As String) As LUNRow
            Dim rowLUNRow As LUNRow = CType(Me.NewRow,LUNRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Name, Nothing, Nothing, Nothing, Nothing, Nothing, Reserved, Size, Unit, BackupsToRetain, ChangeRatePerBackup, SnapForChanges, EffectiveSize, ID, Type, Comment, MappedTo, ResourceGroup, MountPoint, ExistingObject, PresetValue, CalculatedSize, Notes, Existing, expController, expFullPath, expSizeMB, expSize, AllocatedPct, expFlexVol, expQTree}
            If (Not (parentFilerRowByFK_Filer_LUN) Is Nothing) Then
                columnValuesArray(2) = parentFilerRowByFK_Filer_LUN(0)
            End If
            If (Not (parentFlexVolRowByFK_FlexVol_LUN) Is Nothing) Then
                columnValuesArray(3) = parentFlexVolRowByFK_FlexVol_LUN(0)
            End If
            If (Not (parentQtreeRowByFK_Qtree_LUN) Is Nothing) Then
                columnValuesArray(4) = parentQtreeRowByFK_Qtree_LUN(0)
            End If
            If (Not (parentiGroupRowByiGroup_LUN) Is Nothing) Then
                columnValuesArray(5) = parentiGroupRowByiGroup_LUN(0)
            End If
            If (Not (parentHostRowByHost_LUN) Is Nothing) Then
                columnValuesArray(6) = parentHostRowByHost_LUN(0)
            End If
            rowLUNRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLUNRow)
            Return rowLUNRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLUNRow(ByVal Name As String, ByVal parentFilerRowByFK_Filer_LUN As FilerRow, ByVal parentFlexVolRowByFK_FlexVol_LUN As FlexVolRow, ByVal parentQtreeRowByFK_Qtree_LUN As QtreeRow, ByVal parentiGroupRowByiGroup_LUN As iGroupRow, ByVal parentHostRowByHost_LUN As HostRow, ByVal Reserved As Boolean, ByVal Size As Integer, ByVal Unit As String, ByVal BackupsToRetain As Short, ByVal ChangeRatePerBackup As Short, ByVal SnapForChanges As Double, ByVal EffectiveSize As Integer, ByVal ID As Integer, ByVal Type As String, ByVal Comment As String, ByVal MappedTo As String, ByVal ResourceGroup As String, ByVal MountPoint As String, ByVal ExistingObject As Boolean, ByVal PresetValue As String, ByVal Notes As String, ByVal Existing As Boolean, ByVal AllocatedPct As String) As LUNRow
            Dim rowLUNRow As LUNRow = CType(Me.NewRow,LUNRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Name, Nothing, Nothing, Nothing, Nothing, Nothing, Reserved, Size, Unit, BackupsToRetain, ChangeRatePerBackup, SnapForChanges, EffectiveSize, ID, Type, Comment, MappedTo, ResourceGroup, MountPoint, ExistingObject, PresetValue, Nothing, Notes, Existing, Nothing, Nothing, Nothing, Nothing, AllocatedPct, Nothing, Nothing}
            If (Not (parentFilerRowByFK_Filer_LUN) Is Nothing) Then
                columnValuesArray(2) = parentFilerRowByFK_Filer_LUN(0)
            End If
            If (Not (parentFlexVolRowByFK_FlexVol_LUN) Is Nothing) Then
                columnValuesArray(3) = parentFlexVolRowByFK_FlexVol_LUN(0)
            End If
            If (Not (parentQtreeRowByFK_Qtree_LUN) Is Nothing) Then
                columnValuesArray(4) = parentQtreeRowByFK_Qtree_LUN(0)
            End If
            If (Not (parentiGroupRowByiGroup_LUN) Is Nothing) Then
                columnValuesArray(5) = parentiGroupRowByiGroup_LUN(0)
            End If
            If (Not (parentHostRowByHost_LUN) Is Nothing) Then
                columnValuesArray(6) = parentHostRowByHost_LUN(0)
            End If
            rowLUNRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLUNRow)
            Return rowLUNRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByLUNID(ByVal LUNID As Integer) As LUNRow
            Return CType(Me.Rows.Find(New Object() {LUNID}),LUNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LUNDataTable = CType(MyBase.Clone,LUNDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LUNDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLUNID = MyBase.Columns("LUNID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnFilerID = MyBase.Columns("FilerID")
            Me.columnVolumeID = MyBase.Columns("VolumeID")
            Me.columnQtreeID = MyBase.Columns("QtreeID")
            Me.columniGroupID = MyBase.Columns("iGroupID")
            Me.columnSnapDriveHostID = MyBase.Columns("SnapDriveHostID")
            Me.columnReserved = MyBase.Columns("Reserved")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnBackupsToRetain = MyBase.Columns("BackupsToRetain")
            Me.columnChangeRatePerBackup = MyBase.Columns("ChangeRatePerBackup")
            Me.columnSnapForChanges = MyBase.Columns("SnapForChanges")
            Me.columnEffectiveSize = MyBase.Columns("EffectiveSize")
            Me.columnID = MyBase.Columns("ID")
            Me.columnType = MyBase.Columns("Type")
            Me.columnComment = MyBase.Columns("Comment")
            Me.columnMappedTo = MyBase.Columns("MappedTo")
            Me.columnResourceGroup = MyBase.Columns("ResourceGroup")
            Me.columnMountPoint = MyBase.Columns("MountPoint")
            Me.columnExistingObject = MyBase.Columns("ExistingObject")
            Me.columnPresetValue = MyBase.Columns("PresetValue")
            Me.columnCalculatedSize = MyBase.Columns("CalculatedSize")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnExisting = MyBase.Columns("Existing")
            Me.columnexpController = MyBase.Columns("expController")
            Me.columnexpFullPath = MyBase.Columns("expFullPath")
            Me.columnexpSizeMB = MyBase.Columns("expSizeMB")
            Me.columnexpSize = MyBase.Columns("expSize")
            Me.columnAllocatedPct = MyBase.Columns("AllocatedPct")
            Me.columnexpFlexVol = MyBase.Columns("expFlexVol")
            Me.columnexpQTree = MyBase.Columns("expQTree")
        End Sub
        
    End Class
    
End Class
