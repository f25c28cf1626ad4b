Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FlexVolDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFlexVolID = New Global.System.Data.DataColumn("FlexVolID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlexVolID)
            Me.columnFilerID = New Global.System.Data.DataColumn("FilerID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilerID)
            Me.columnVolumeID = New Global.System.Data.DataColumn("VolumeID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnAggregateID = New Global.System.Data.DataColumn("AggregateID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAggregateID)
            Me.columnSize = New Global.System.Data.DataColumn("Size", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnSnapReserve = New Global.System.Data.DataColumn("SnapReserve", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSnapReserve)
            Me.columnAutoSize = New Global.System.Data.DataColumn("AutoSize", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoSize)
            Me.columnUsableSpace = New Global.System.Data.DataColumn("UsableSpace", GetType(ULong), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsableSpace)
            Me.columnVolumePreset = New Global.System.Data.DataColumn("VolumePreset", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumePreset)
            Me.columnSecurityStyle = New Global.System.Data.DataColumn("SecurityStyle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecurityStyle)
            Me.columnCIFSShare = New Global.System.Data.DataColumn("CIFSShare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCIFSShare)
            Me.columnvFilerID = New Global.System.Data.DataColumn("vFilerID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvFilerID)
            Me.columnSIS = New Global.System.Data.DataColumn("SIS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIS)
            Me.columnSIS_Schedule = New Global.System.Data.DataColumn("SIS_Schedule", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIS_Schedule)
            Me.columnSpaceAllocated = New Global.System.Data.DataColumn("SpaceAllocated", GetType(ULong), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpaceAllocated)
            Me.columnWeeklySnapshots = New Global.System.Data.DataColumn("WeeklySnapshots", GetType(UShort), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeeklySnapshots)
            Me.columnNightlySnapshots = New Global.System.Data.DataColumn("NightlySnapshots", GetType(UShort), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNightlySnapshots)
            Me.columnHourlySnapshots = New Global.System.Data.DataColumn("HourlySnapshots", GetType(UShort), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHourlySnapshots)
            Me.columnHourlySchedule = New Global.System.Data.DataColumn("HourlySchedule", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHourlySchedule)
            Me.columnFractionalReserve = New Global.System.Data.DataColumn("FractionalReserve", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFractionalReserve)
            Me.columnSnapshotAutoDelete = New Global.System.Data.DataColumn("SnapshotAutoDelete", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSnapshotAutoDelete)
            Me.columnVolumeAutoGrow = New Global.System.Data.DataColumn("VolumeAutoGrow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeAutoGrow)
            Me.columnTryFirst = New Global.System.Data.DataColumn("TryFirst", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTryFirst)
            Me.columnVolumeAutoGrowIncrement = New Global.System.Data.DataColumn("VolumeAutoGrowIncrement", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeAutoGrowIncrement)
            Me.columnVolumeAutoGrowIncrementUnit = New Global.System.Data.DataColumn("VolumeAutoGrowIncrementUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeAutoGrowIncrementUnit)
            Me.columnVolumeAutoGrowMax = New Global.System.Data.DataColumn("VolumeAutoGrowMax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeAutoGrowMax)
            Me.columnVolumeAutoGrowMaxUnit = New Global.System.Data.DataColumn("VolumeAutoGrowMaxUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeAutoGrowMaxUnit)
            Me.columnRootVolume = New Global.System.Data.DataColumn("RootVolume", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRootVolume)
            Me.columnExistingObject = New Global.System.Data.DataColumn("ExistingObject", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExistingObject)
            Me.columnVSMDestination = New Global.System.Data.DataColumn("VSMDestination", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVSMDestination)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnSizeOfContents = New Global.System.Data.DataColumn("SizeOfContents", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSizeOfContents)
            Me.columnexpController = New Global.System.Data.DataColumn("expController", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpController)
            Me.columnexpAggregate = New Global.System.Data.DataColumn("expAggregate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpAggregate)
            Me.columnexpSize = New Global.System.Data.DataColumn("expSize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpSize)
            Me.columnexpUsableSize = New Global.System.Data.DataColumn("expUsableSize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpUsableSize)
            Me.columnexpSnapReserve = New Global.System.Data.DataColumn("expSnapReserve", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpSnapReserve)
            Me.columnNoATimeUpdate = New Global.System.Data.DataColumn("NoATimeUpdate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoATimeUpdate)
            Me.columnTargetFreeSpace = New Global.System.Data.DataColumn("TargetFreeSpace", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTargetFreeSpace)
            Me.columnDeleteOrder = New Global.System.Data.DataColumn("DeleteOrder", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeleteOrder)
            Me.columnCommitment = New Global.System.Data.DataColumn("Commitment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommitment)
            Me.columnTrigger = New Global.System.Data.DataColumn("Trigger", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrigger)
            Me.columnGuarantee = New Global.System.Data.DataColumn("Guarantee", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuarantee)
            Me.columnNoSnap = New Global.System.Data.DataColumn("NoSnap", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoSnap)
            Me.columnNoSnapDir = New Global.System.Data.DataColumn("NoSnapDir", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoSnapDir)
            Me.columnCreateUcode = New Global.System.Data.DataColumn("CreateUcode", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateUcode)
            Me.columnConvertUcode = New Global.System.Data.DataColumn("ConvertUcode", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConvertUcode)
            Me.columnNVFail = New Global.System.Data.DataColumn("NVFail", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNVFail)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnFlexVolID}, true))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("FlexVolKey1", New Global.System.Data.DataColumn() {Me.columnFilerID, Me.columnName}, false))
            Me.columnFlexVolID.AutoIncrement = true
            Me.columnFlexVolID.AllowDBNull = false
            Me.columnFlexVolID.Unique = true
            Me.columnName.AllowDBNull = false
            Me.columnSize.DefaultValue = CType(0,Long)
            Me.columnUnit.DefaultValue = "GB"
            Me.columnSnapReserve.DefaultValue = CType(0.2,Double)
            Me.columnAutoSize.DefaultValue = CType(true,Boolean)
            Me.columnVolumePreset.DefaultValue = "Manual"
            Me.columnSIS.DefaultValue = CType(false,Boolean)
            Me.columnWeeklySnapshots.DefaultValue = CType(0,UShort)
            Me.columnNightlySnapshots.DefaultValue = CType(2,UShort)
            Me.columnHourlySnapshots.DefaultValue = CType(6,UShort)
            Me.columnHourlySchedule.DefaultValue = "8,12,16,20"
            Me.columnFractionalReserve.DefaultValue = CType(100,Double)
            Me.columnSnapshotAutoDelete.DefaultValue = CType(false,Boolean)
            Me.columnVolumeAutoGrow.DefaultValue = CType(false,Boolean)
            Me.columnVolumeAutoGrowIncrementUnit.DefaultValue = "GB"
            Me.columnVolumeAutoGrowMaxUnit.DefaultValue = "GB"
            Me.columnRootVolume.DefaultValue = CType(false,Boolean)
            Me.columnExistingObject.DefaultValue = CType(false,Boolean)
            Me.columnVSMDestination.DefaultValue = CType(false,Boolean)
            Me.columnSizeOfContents.ReadOnly = true
            Me.columnSizeOfContents.DefaultValue = CType(0,Long)
            Me.columnexpController.ReadOnly = true
            Me.columnexpAggregate.ReadOnly = true
            Me.columnexpSize.ReadOnly = true
            Me.columnexpUsableSize.ReadOnly = true
            Me.columnexpSnapReserve.ReadOnly = true
            Me.columnexpSnapReserve.DefaultValue = CType(0,Integer)
            Me.columnNoATimeUpdate.DefaultValue = CType(false,Boolean)
            Me.columnTargetFreeSpace.DefaultValue = CType(20,Short)
            Me.columnGuarantee.DefaultValue = "volume"
            Me.columnNoSnap.DefaultValue = CType(false,Boolean)
            Me.columnNoSnapDir.DefaultValue = CType(false,Boolean)
            Me.columnCreateUcode.DefaultValue = CType(false,Boolean)
            Me.columnConvertUcode.DefaultValue = CType(false,Boolean)
            Me.columnNVFail.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFlexVolRow() As FilerDataSet.FlexVolRow
            Return CType(Me.NewRow,FilerDataSet.FlexVolRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FilerDataSet.FlexVolRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FilerDataSet.FlexVolRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitExpressions()
            Me.expControllerColumn.Expression = "Parent(FK_Filer_Flexvol).Hostname"
            Me.expAggregateColumn.Expression = "Parent(FK_Aggregate_Flexvol).name"
            Me.expSizeColumn.Expression = "Size + ' ' + Unit"
            Me.expUsableSizeColumn.Expression = "Size * (1-SnapReserve) + ' ' + Unit"
            Me.expSnapReserveColumn.Expression = "SnapReserve*100"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FlexVolRowChangedEvent) Is Nothing) Then
                RaiseEvent FlexVolRowChanged(Me, New FilerDataSet.FlexVolRowChangeEvent(CType(e.Row,FilerDataSet.FlexVolRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FlexVolRowChangingEvent) Is Nothing) Then
                RaiseEvent FlexVolRowChanging(Me, New FilerDataSet.FlexVolRowChangeEvent(CType(e.Row,FilerDataSet.FlexVolRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FlexVolRowDeletedEvent) Is Nothing) Then
                RaiseEvent FlexVolRowDeleted(Me, New FilerDataSet.FlexVolRowChangeEvent(CType(e.Row,FilerDataSet.FlexVolRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FlexVolRowDeletingEvent) Is Nothing) Then
                RaiseEvent FlexVolRowDeleting(Me, New FilerDataSet.FlexVolRowChangeEvent(CType(e.Row,FilerDataSet.FlexVolRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFlexVolRow(ByVal row As FilerDataSet.FlexVolRow)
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
            attribute2.FixedValue = "FlexVolDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class iGroupDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columniGroupID As Global.System.Data.DataColumn
        
        Private columnFilerID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnOSType As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnExisting As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnexpController As Global.System.Data.DataColumn
        
        Private columnALUA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "iGroup"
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
        Public ReadOnly Property iGroupIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniGroupID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FilerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFilerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OSTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOSType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExistingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExisting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expControllerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpController
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ALUAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnALUA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As iGroupRow
            Get
                Return CType(Me.Rows(index),iGroupRow)
            End Get
        End Property
        
        Public Event iGroupRowChanging As iGroupRowChangeEventHandler
        
        Public Event iGroupRowChanged As iGroupRowChangeEventHandler
        
        Public Event iGroupRowDeleting As iGroupRowChangeEventHandler
        
        Public Event iGroupRowDeleted As iGroupRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddiGroupRow(ByVal row As iGroupRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddiGroupRow(ByVal parentFilerRowByFK_Filer_iGroup As FilerRow, ByVal Name As String, ByVal OSType As String, ByVal Type As String, ByVal Existing As Boolean, ByVal Notes As String, ByVal expController As String, ByVal ALUA As Boolean) As iGroupRow
            Dim rowiGroupRow As iGroupRow = CType(Me.NewRow,iGroupRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Name, OSType, Type, Existing, Notes, expController, ALUA}
            If (Not (parentFilerRowByFK_Filer_iGroup) Is Nothing) Then
                columnValuesArray(1) = parentFilerRowByFK_Filer_iGroup(0)
            End If
            rowiGroupRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowiGroupRow)
            Return rowiGroupRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddiGroupRow(ByVal parentFilerRowByFK_Filer_iGroup As FilerRow, ByVal Name As String, ByVal OSType As String, ByVal Type As String, ByVal Existing As Boolean, ByVal Notes As String, ByVal ALUA As Boolean) As iGroupRow
            Dim rowiGroupRow As iGroupRow = CType(Me.NewRow,iGroupRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Name, OSType, Type, Existing, Notes, Nothing, ALUA}
            If (Not (parentFilerRowByFK_Filer_iGroup) Is Nothing) Then
                columnValuesArray(1) = parentFilerRowByFK_Filer_iGroup(0)
            End If
            rowiGroupRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowiGroupRow)
            Return rowiGroupRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByiGroupID(ByVal iGroupID As Integer) As iGroupRow
            Return CType(Me.Rows.Find(New Object() {iGroupID}),iGroupRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As iGroupDataTable = CType(MyBase.Clone,iGroupDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New iGroupDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columniGroupID = MyBase.Columns("iGroupID")
            Me.columnFilerID = MyBase.Columns("FilerID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnOSType = MyBase.Columns("OSType")
            Me.columnType = MyBase.Columns("Type")
            Me.columnExisting = MyBase.Columns("Existing")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnexpController = MyBase.Columns("expController")
            Me.columnALUA = MyBase.Columns("ALUA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columniGroupID = New Global.System.Data.DataColumn("iGroupID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGroupID)
            Me.columnFilerID = New Global.System.Data.DataColumn("FilerID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilerID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnOSType = New Global.System.Data.DataColumn("OSType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOSType)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnExisting = New Global.System.Data.DataColumn("Existing", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExisting)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnexpController = New Global.System.Data.DataColumn("expController", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpController)
            Me.columnALUA = New Global.System.Data.DataColumn("ALUA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALUA)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columniGroupID}, true))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("iGroupKey1", New Global.System.Data.DataColumn() {Me.columnFilerID, Me.columnName}, false))
            Me.columniGroupID.AutoIncrement = true
            Me.columniGroupID.AllowDBNull = false
            Me.columniGroupID.Unique = true
            Me.columnExisting.DefaultValue = CType(false,Boolean)
            Me.columnexpController.ReadOnly = true
            Me.columnALUA.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewiGroupRow() As iGroupRow
            Return CType(Me.NewRow,iGroupRow)
        End Function
        
    End Class
    
End Class
