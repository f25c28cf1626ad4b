Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FlexVolDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFlexVolID As Global.System.Data.DataColumn
        
        Private columnFilerID As Global.System.Data.DataColumn
        
        Private columnVolumeID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnAggregateID As Global.System.Data.DataColumn
        
        Private columnSize As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnSnapReserve As Global.System.Data.DataColumn
        
        Private columnAutoSize As Global.System.Data.DataColumn
        
        Private columnUsableSpace As Global.System.Data.DataColumn
        
        Private columnVolumePreset As Global.System.Data.DataColumn
        
        Private columnSecurityStyle As Global.System.Data.DataColumn
        
        Private columnCIFSShare As Global.System.Data.DataColumn
        
        Private columnvFilerID As Global.System.Data.DataColumn
        
        Private columnSIS As Global.System.Data.DataColumn
        
        Private columnSIS_Schedule As Global.System.Data.DataColumn
        
        Private columnSpaceAllocated As Global.System.Data.DataColumn
        
        Private columnWeeklySnapshots As Global.System.Data.DataColumn
        
        Private columnNightlySnapshots As Global.System.Data.DataColumn
        
        Private columnHourlySnapshots As Global.System.Data.DataColumn
        
        Private columnHourlySchedule As Global.System.Data.DataColumn
        
        Private columnFractionalReserve As Global.System.Data.DataColumn
        
        Private columnSnapshotAutoDelete As Global.System.Data.DataColumn
        
        Private columnVolumeAutoGrow As Global.System.Data.DataColumn
        
        Private columnTryFirst As Global.System.Data.DataColumn
        
        Private columnVolumeAutoGrowIncrement As Global.System.Data.DataColumn
        
        Private columnVolumeAutoGrowIncrementUnit As Global.System.Data.DataColumn
        
        Private columnVolumeAutoGrowMax As Global.System.Data.DataColumn
        
        Private columnVolumeAutoGrowMaxUnit As Global.System.Data.DataColumn
        
        Private columnRootVolume As Global.System.Data.DataColumn
        
        Private columnExistingObject As Global.System.Data.DataColumn
        
        Private columnVSMDestination As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnSizeOfContents As Global.System.Data.DataColumn
        
        Private columnexpController As Global.System.Data.DataColumn
        
        Private columnexpAggregate As Global.System.Data.DataColumn
        
        Private columnexpSize As Global.System.Data.DataColumn
        
        Private columnexpUsableSize As Global.System.Data.DataColumn
        
        Private columnexpSnapReserve As Global.System.Data.DataColumn
        
        Private columnNoATimeUpdate As Global.System.Data.DataColumn
        
        Private columnTargetFreeSpace As Global.System.Data.DataColumn
        
        Private columnDeleteOrder As Global.System.Data.DataColumn
        
        Private columnCommitment As Global.System.Data.DataColumn
        
        Private columnTrigger As Global.System.Data.DataColumn
        
        Private columnGuarantee As Global.System.Data.DataColumn
        
        Private columnNoSnap As Global.System.Data.DataColumn
        
        Private columnNoSnapDir As Global.System.Data.DataColumn
        
        Private columnCreateUcode As Global.System.Data.DataColumn
        
        Private columnConvertUcode As Global.System.Data.DataColumn
        
        Private columnNVFail As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "FlexVol"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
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
        Public ReadOnly Property FlexVolIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlexVolID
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
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AggregateIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAggregateID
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
        Public ReadOnly Property SnapReserveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSnapReserve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AutoSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsableSpaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsableSpace
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumePresetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumePreset
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SecurityStyleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSecurityStyle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CIFSShareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCIFSShare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vFilerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvFilerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SISColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SIS_ScheduleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIS_Schedule
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SpaceAllocatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpaceAllocated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeeklySnapshotsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeeklySnapshots
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NightlySnapshotsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNightlySnapshots
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HourlySnapshotsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHourlySnapshots
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HourlyScheduleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHourlySchedule
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FractionalReserveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFractionalReserve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnapshotAutoDeleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSnapshotAutoDelete
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumeAutoGrowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeAutoGrow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TryFirstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTryFirst
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumeAutoGrowIncrementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeAutoGrowIncrement
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumeAutoGrowIncrementUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeAutoGrowIncrementUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumeAutoGrowMaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeAutoGrowMax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumeAutoGrowMaxUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeAutoGrowMaxUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RootVolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRootVolume
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExistingObjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExistingObject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VSMDestinationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVSMDestination
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SizeOfContentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSizeOfContents
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expControllerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpController
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expAggregateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpAggregate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expUsableSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpUsableSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expSnapReserveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpSnapReserve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoATimeUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoATimeUpdate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TargetFreeSpaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTargetFreeSpace
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DeleteOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeleteOrder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommitmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommitment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TriggerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrigger
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GuaranteeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuarantee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoSnapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoSnap
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoSnapDirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoSnapDir
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreateUcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateUcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConvertUcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConvertUcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NVFailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNVFail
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FlexVolRow
            Get
                Return CType(Me.Rows(index),FlexVolRow)
            End Get
        End Property
        
        Public Event FlexVolRowChanging As FlexVolRowChangeEventHandler
        
        Public Event FlexVolRowChanged As FlexVolRowChangeEventHandler
        
        Public Event FlexVolRowDeleting As FlexVolRowChangeEventHandler
        
        Public Event FlexVolRowDeleted As FlexVolRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFlexVolRow(ByVal row As FlexVolRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFlexVolRow( _
                    ByVal parentFilerRowByFK_Filer_FlexVol As FilerRow,  _
                    ByVal VolumeID As String,  _
                    ByVal Name As String,  _
                    ByVal parentAggregateRowByFK_Aggregate_FlexVol As AggregateRow,  _
                    ByVal Size As Long,  _
                    ByVal Unit As String,  _
                    ByVal SnapReserve As Double,  _
                    ByVal AutoSize As Boolean,  _
                    ByVal UsableSpace As ULong,  _
                    ByVal VolumePreset As String,  _
                    ByVal SecurityStyle As String,  _
                    ByVal CIFSShare As String,  _
                    ByVal parentMultiStoreRowByMultiStore_FlexVol As MultiStoreRow,  _
                    ByVal SIS As Boolean,  _
                    ByVal SIS_Schedule As String,  _
                    ByVal SpaceAllocated As ULong,  _
                    ByVal WeeklySnapshots As UShort,  _
                    ByVal NightlySnapshots As UShort,  _
                    ByVal HourlySnapshots As UShort, _
                    ByVal HourlySchedule As String, _
                    ByVal FractionalReserve As Double,  _
                    ByVal SnapshotAutoDelete As Boolean,  _
                    ByVal VolumeAutoGrow As Boolean,  _
                    ByVal TryFirst As String,  _
                    ByVal VolumeAutoGrowIncrement As String,  _
                    ByVal VolumeAutoGrowIncrementUnit As String,  _
                    ByVal VolumeAutoGrowMax As String,  _
                    ByVal VolumeAutoGrowMaxUnit As String,  _
                    ByVal RootVolume As Boolean,  _
                    ByVal ExistingObject As Boolean,  _
                    ByVal VSMDestination As Boolean,  _
                    ByVal Notes As String, _
                    ByVal SizeOfContents As Long, _
                    ByVal expController As String, _
                    ByVal expAggregate As String, _
                    ByVal expSize As String, _
                    ByVal expUsableSize As String, _
                    ByVal expSnapReserve As Integer, _
                    ByVal NoATimeUpdate As Boolean, _
                    ByVal TargetFreeSpace As Short, _
                    ByVal DeleteOrder As String, _
                    ByVal Commitment As String, _
                    ByVal Trigger As String, _
                    ByVal Guarantee As String, _
                    ByVal NoSnap As Boolean, _
                    ByVal NoSnapDir As Boolean, _
                    ByVal CreateUcode As Boolean, _
                    ByVal ConvertUcode As Boolean, _
                    ByVal NVFail As Boolean) As FlexVolRow
            Dim rowFlexVolRow As FlexVolRow = CType(Me.NewRow,FlexVolRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, VolumeID, Name, Nothing, Size, Unit, SnapReserve, AutoSize, UsableSpace, VolumePreset, SecurityStyle, CIFSShare, Nothing, SIS, SIS_Schedule, SpaceAllocated, WeeklySnapshots, NightlySnapshots, HourlySnapshots, HourlySchedule, FractionalReserve, SnapshotAutoDelete, VolumeAutoGrow, TryFirst, VolumeAutoGrowIncrement, VolumeAutoGrowIncrementUnit, VolumeAutoGrowMax, VolumeAutoGrowMaxUnit, RootVolume, ExistingObject, VSMDestination, Notes, SizeOfContents, expController, expAggregate, expSize, expUsableSize, expSnapReserve, NoATimeUpdate, TargetFreeSpace, DeleteOrder, Commitment, Trigger, Guarantee, NoSnap, NoSnapDir, CreateUcode, ConvertUcode, NVFail}
            If (Not (parentFilerRowByFK_Filer_FlexVol) Is Nothing) Then
                columnValuesArray(1) = parentFilerRowByFK_Filer_FlexVol(0)
            End If
            If (Not (parentAggregateRowByFK_Aggregate_FlexVol) Is Nothing) Then
                columnValuesArray(4) = parentAggregateRowByFK_Aggregate_FlexVol(0)
            End If
            If (Not (parentMultiStoreRowByMultiStore_FlexVol) Is Nothing) Then
                columnValuesArray(13) = parentMultiStoreRowByMultiStore_FlexVol(0)
            End If
            rowFlexVolRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFlexVolRow)
            Return rowFlexVolRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFlexVolRow( _
                    ByVal parentFilerRowByFK_Filer_FlexVol As FilerRow,  _
                    ByVal VolumeID As String,  _
                    ByVal Name As String,  _
                    ByVal parentAggregateRowByFK_Aggregate_FlexVol As AggregateRow,  _
                    ByVal Size As Long,  _
                    ByVal Unit As String,  _
                    ByVal SnapReserve As Double,  _
                    ByVal AutoSize As Boolean,  _
                    ByVal UsableSpace As ULong,  _
                    ByVal VolumePreset As String,  _
                    ByVal SecurityStyle As String,  _
                    ByVal CIFSShare As String,  _
                    ByVal parentMultiStoreRowByMultiStore_FlexVol As MultiStoreRow,  _
                    ByVal SIS As Boolean,  _
                    ByVal SIS_Schedule As String,  _
                    ByVal SpaceAllocated As ULong,  _
                    ByVal WeeklySnapshots As UShort,  _
                    ByVal NightlySnapshots As UShort,  _
                    ByVal HourlySnapshots As UShort,  _
                    ByVal HourlySchedule As String,  _
                    ByVal FractionalReserve As Double,  _
                    ByVal SnapshotAutoDelete As Boolean,  _
                    ByVal VolumeAutoGrow As Boolean,  _
                    ByVal TryFirst As String,  _
                    ByVal VolumeAutoGrowIncrement As String,  _
                    ByVal VolumeAutoGrowIncrementUnit As String,  _
                    ByVal VolumeAutoGrowMax As String,  _
                    ByVal VolumeAutoGrowMaxUnit As String,  _
                    ByVal RootVolume As Boolean,  _
                    ByVal ExistingObject As Boolean,  _
                    ByVal VSMDestination As Boolean,  _
                    ByVal Notes As String, _
                    ByVal SizeOfContents As Long, _
                    ByVal NoATimeUpdate As Boolean, _
                    ByVal TargetFreeSpace As Short, _
                    ByVal DeleteOrder As String, _
                    ByVal Commitment As String, _
                    ByVal Trigger As String, _
                    ByVal Guarantee As String, _
                    ByVal NoSnap As Boolean, _
                    ByVal NoSnapDir As Boolean, _
                    ByVal CreateUcode As Boolean, _
                    ByVal ConvertUcode As Boolean, _
                    ByVal NVFail As Boolean) As FlexVolRow
            Dim rowFlexVolRow As FlexVolRow = CType(Me.NewRow,FlexVolRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, VolumeID, Name, Nothing, Size, Unit, SnapReserve, AutoSize, UsableSpace, VolumePreset, SecurityStyle, CIFSShare, Nothing, SIS, SIS_Schedule, SpaceAllocated, WeeklySnapshots, NightlySnapshots, HourlySnapshots, HourlySchedule, FractionalReserve, SnapshotAutoDelete, VolumeAutoGrow, TryFirst, VolumeAutoGrowIncrement, VolumeAutoGrowIncrementUnit, VolumeAutoGrowMax, VolumeAutoGrowMaxUnit, RootVolume, ExistingObject, VSMDestination, Notes, SizeOfContents, Nothing, Nothing, Nothing, Nothing, Nothing, NoATimeUpdate, TargetFreeSpace, DeleteOrder, Commitment, Trigger, Guarantee, NoSnap, NoSnapDir, CreateUcode, ConvertUcode, NVFail}
            If (Not (parentFilerRowByFK_Filer_FlexVol) Is Nothing) Then
                columnValuesArray(1) = parentFilerRowByFK_Filer_FlexVol(0)
            End If
            If (Not (parentAggregateRowByFK_Aggregate_FlexVol) Is Nothing) Then
                columnValuesArray(4) = parentAggregateRowByFK_Aggregate_FlexVol(0)
            End If
            If (Not (parentMultiStoreRowByMultiStore_FlexVol) Is Nothing) Then
                columnValuesArray(13) = parentMultiStoreRowByMultiStore_FlexVol(0)
            End If
            rowFlexVolRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFlexVolRow)
            Return rowFlexVolRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByFlexVolID(ByVal FlexVolID As Integer) As FlexVolRow
            Return CType(Me.Rows.Find(New Object() {FlexVolID}),FlexVolRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FlexVolDataTable = CType(MyBase.Clone,FlexVolDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FlexVolDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFlexVolID = MyBase.Columns("FlexVolID")
            Me.columnFilerID = MyBase.Columns("FilerID")
            Me.columnVolumeID = MyBase.Columns("VolumeID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnAggregateID = MyBase.Columns("AggregateID")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnSnapReserve = MyBase.Columns("SnapReserve")
            Me.columnAutoSize = MyBase.Columns("AutoSize")
            Me.columnUsableSpace = MyBase.Columns("UsableSpace")
            Me.columnVolumePreset = MyBase.Columns("VolumePreset")
            Me.columnSecurityStyle = MyBase.Columns("SecurityStyle")
            Me.columnCIFSShare = MyBase.Columns("CIFSShare")
            Me.columnvFilerID = MyBase.Columns("vFilerID")
            Me.columnSIS = MyBase.Columns("SIS")
            Me.columnSIS_Schedule = MyBase.Columns("SIS_Schedule")
            Me.columnSpaceAllocated = MyBase.Columns("SpaceAllocated")
            Me.columnWeeklySnapshots = MyBase.Columns("WeeklySnapshots")
            Me.columnNightlySnapshots = MyBase.Columns("NightlySnapshots")
            Me.columnHourlySnapshots = MyBase.Columns("HourlySnapshots")
            Me.columnHourlySchedule = MyBase.Columns("HourlySchedule")
            Me.columnFractionalReserve = MyBase.Columns("FractionalReserve")
            Me.columnSnapshotAutoDelete = MyBase.Columns("SnapshotAutoDelete")
            Me.columnVolumeAutoGrow = MyBase.Columns("VolumeAutoGrow")
            Me.columnTryFirst = MyBase.Columns("TryFirst")
            Me.columnVolumeAutoGrowIncrement = MyBase.Columns("VolumeAutoGrowIncrement")
            Me.columnVolumeAutoGrowIncrementUnit = MyBase.Columns("VolumeAutoGrowIncrementUnit")
            Me.columnVolumeAutoGrowMax = MyBase.Columns("VolumeAutoGrowMax")
            Me.columnVolumeAutoGrowMaxUnit = MyBase.Columns("VolumeAutoGrowMaxUnit")
            Me.columnRootVolume = MyBase.Columns("RootVolume")
            Me.columnExistingObject = MyBase.Columns("ExistingObject")
            Me.columnVSMDestination = MyBase.Columns("VSMDestination")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnSizeOfContents = MyBase.Columns("SizeOfContents")
            Me.columnexpController = MyBase.Columns("expController")
            Me.columnexpAggregate = MyBase.Columns("expAggregate")
            Me.columnexpSize = MyBase.Columns("expSize")
            Me.columnexpUsableSize = MyBase.Columns("expUsableSize")
            Me.columnexpSnapReserve = MyBase.Columns("expSnapReserve")
            Me.columnNoATimeUpdate = MyBase.Columns("NoATimeUpdate")
            Me.columnTargetFreeSpace = MyBase.Columns("TargetFreeSpace")
            Me.columnDeleteOrder = MyBase.Columns("DeleteOrder")
            Me.columnCommitment = MyBase.Columns("Commitment")
            Me.columnTrigger = MyBase.Columns("Trigger")
            Me.columnGuarantee = MyBase.Columns("Guarantee")
            Me.columnNoSnap = MyBase.Columns("NoSnap")
            Me.columnNoSnapDir = MyBase.Columns("NoSnapDir")
            Me.columnCreateUcode = MyBase.Columns("CreateUcode")
            Me.columnConvertUcode = MyBase.Columns("ConvertUcode")
            Me.columnNVFail = MyBase.Columns("NVFail")
        End Sub
        
    End Class
    
End Class
