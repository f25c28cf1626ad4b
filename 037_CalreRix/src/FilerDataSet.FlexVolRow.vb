Partial Public Class FilerDataSet
    Inherits DataSet
    
    Partial Public Class FlexVolRow
        Inherits DataRow
        
        ''' <summary>
        ''' Every getter and setter here is marked so the debugger steps over it under Just My Code.
        ''' An exception raised inside still surfaces at the caller's line.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeeklySnapshots() As UShort
            Get
                Try 
                    ' The VB conversion of a DBNull cell to UShort raises InvalidCastException,
                    ' which the Catch rewraps. A stored 4 reads back as 4; call
                    ' IsWeeklySnapshotsNull first when the cell may be empty.
                    Return CType(Me(Me.tableFlexVol.WeeklySnapshotsColumn),UShort)
                Catch e As InvalidCastException
                    ' Any InvalidCastException becomes a StrongTypingException with the DBNull
                    ' message, and the original is kept as the inner exception for diagnosis.
                    Throw New StrongTypingException("The value for column 'WeeklySnapshots' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the row indexer raises the table's column-changing events, and
                ' an Unchanged row becomes Modified, so the edit is picked up when changes are
                ' accepted or saved.
                Me(Me.tableFlexVol.WeeklySnapshotsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern as WeeklySnapshots: UShort holds 0 to 65535, so the typed setter cannot
        ''' store a negative count. After SetNightlySnapshotsNull, reading this throws until a value
        ''' is written again.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NightlySnapshots() As UShort
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.NightlySnapshotsColumn),UShort)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NightlySnapshots' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.NightlySnapshotsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pairs with IsHourlySnapshotsNull and SetHourlySnapshotsNull further down. Reading an
        ''' empty cell throws rather than returning 0, so zero and unset stay distinct.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HourlySnapshots() As UShort
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.HourlySnapshotsColumn),UShort)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'HourlySnapshots' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.HourlySnapshotsColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HourlySchedule() As String
            Get
                ' Unlike the snapshot counts, this getter checks for DBNull up front instead of
                ' catching a cast failure, so reading it never throws for an empty cell.
                If Me.IsHourlyScheduleNull Then
                    ' An empty cell reads as the literal text "(Empty)", not Nothing. A stored
                    ' "(Empty)" and a DBNull cell therefore look the same here; only
                    ' IsHourlyScheduleNull tells them apart. Writing "(Empty)" back stores that
                    ' text, not DBNull.
                    Return "(Empty)"
                Else
                    Return CType(Me(Me.tableFlexVol.HourlyScheduleColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFlexVol.HourlyScheduleColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read as Double through the VB conversion. An empty cell throws StrongTypingException, so
        ''' check IsFractionalReserveNull before reading.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FractionalReserve() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.FractionalReserveColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'FractionalReserve' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.FractionalReserveColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean flag with no default in the getter: a DBNull cell throws instead of reading as
        ''' False. IsSnapshotAutoDeleteNull and SetSnapshotAutoDeleteNull at the end of the class
        ''' pair with it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapshotAutoDelete() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.SnapshotAutoDeleteColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SnapshotAutoDelete' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.SnapshotAutoDeleteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same throw-on-DBNull rule as the other Boolean flags. Rows that never had this column
        ''' written cannot be read as False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeAutoGrow() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.VolumeAutoGrowColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VolumeAutoGrow' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.VolumeAutoGrowColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String column that still uses the throwing pattern, so an empty cell raises
        ''' StrongTypingException instead of giving Nothing. Compare with VolumeAutoGrowIncrement,
        ''' which returns Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TryFirst() As String
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.TryFirstColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TryFirst' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.TryFirstColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeAutoGrowIncrement() As String
            Get
                ' Checked before the cast, so an empty cell yields Nothing and callers must be
                ' ready for a null string rather than an exception.
                If Me.IsVolumeAutoGrowIncrementNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFlexVol.VolumeAutoGrowIncrementColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFlexVol.VolumeAutoGrowIncrementColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This unit string uses the throwing pattern while its companion increment returns Nothing
        ''' when empty. Reading the pair together can therefore throw here even though the increment
        ''' read succeeded.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeAutoGrowIncrementUnit() As String
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.VolumeAutoGrowIncrementUnitColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VolumeAutoGrowIncrementUnit' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.VolumeAutoGrowIncrementUnitColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns Nothing for an empty cell, like VolumeAutoGrowIncrement. Its unit column below
        ''' instead throws when empty.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeAutoGrowMax() As String
            Get
                If Me.IsVolumeAutoGrowMaxNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFlexVol.VolumeAutoGrowMaxColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFlexVol.VolumeAutoGrowMaxColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Throws StrongTypingException on DBNull. Code that reads VolumeAutoGrowMax and this unit
        ''' as a pair must handle the two null behaviours differently.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeAutoGrowMaxUnit() As String
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.VolumeAutoGrowMaxUnitColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VolumeAutoGrowMaxUnit' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.VolumeAutoGrowMaxUnitColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean flag read with the throw-on-DBNull rule. The row exposes no null-check helper
        ''' for this column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RootVolume() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.RootVolumeColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RootVolume' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.RootVolumeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same rule: a DBNull cell throws, so the column must hold True or False before this is
        ''' read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExistingObject() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.ExistingObjectColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ExistingObject' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.ExistingObjectColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading a row whose cell was never set raises StrongTypingException, not a default of
        ''' False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VSMDestination() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.VSMDestinationColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VSMDestination' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.VSMDestinationColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free-text column that reads as Nothing when empty, so it is safe to read on any row
        ''' without a prior null check.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Notes() As String
            Get
                If Me.IsNotesNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFlexVol.NotesColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFlexVol.NotesColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long holds up to 9,223,372,036,854,775,807. An empty cell throws instead of reading as
        ''' 0.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SizeOfContents() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.SizeOfContentsColumn),Long)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SizeOfContents' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.SizeOfContentsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The exp-prefixed columns are plain strings that throw on DBNull, so each must be filled
        ''' before it is read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expController() As String
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.expControllerColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'expController' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.expControllerColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same throwing String pattern as expController.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expAggregate() As String
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.expAggregateColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'expAggregate' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.expAggregateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as a String, not a number, so any parsing or unit handling falls to the caller. An
        ''' empty cell throws.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expSize() As String
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.expSizeColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'expSize' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.expSizeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same throwing String pattern; the value is returned as stored, with no conversion.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expUsableSize() As String
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.expUsableSizeColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'expUsableSize' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.expUsableSizeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer here, while FractionalReserve is Double and the snapshot counts are UShort. An
        ''' empty cell throws StrongTypingException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expSnapReserve() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.expSnapReserveColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'expSnapReserve' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.expSnapReserveColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean flag with the throw-on-DBNull rule, like the other option flags in this class.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoATimeUpdate() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.NoATimeUpdateColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NoATimeUpdate' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.NoATimeUpdateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Short holds -32768 to 32767, so the setter accepts negative values; nothing here limits
        ''' the range. An empty cell throws.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TargetFreeSpace() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.TargetFreeSpaceColumn),Short)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TargetFreeSpace' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.TargetFreeSpaceColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeleteOrder() As String
            Get
                ' Checked before the cast, so an empty cell gives Nothing. This and the next three
                ' string properties follow this non-throwing pattern.
                If Me.IsDeleteOrderNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFlexVol.DeleteOrderColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFlexVol.DeleteOrderColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns Nothing for DBNull via IsCommitmentNull, so it can be read on a freshly added
        ''' row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Commitment() As String
            Get
                If Me.IsCommitmentNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFlexVol.CommitmentColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFlexVol.CommitmentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Non-throwing string read: an empty cell yields Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Trigger() As String
            Get
                If Me.IsTriggerNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFlexVol.TriggerColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFlexVol.TriggerColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Non-throwing string read: an empty cell yields Nothing. Only the Nothing check separates
        ''' an unset value from a stored one.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Guarantee() As String
            Get
                If Me.IsGuaranteeNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFlexVol.GuaranteeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFlexVol.GuaranteeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Option flag read with the throwing pattern; a DBNull cell raises StrongTypingException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoSnap() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.NoSnapColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NoSnap' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.NoSnapColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same throwing Boolean pattern as NoSnap.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoSnapDir() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.NoSnapDirColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NoSnapDir' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.NoSnapDirColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean flag, throwing on DBNull like the other flags.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreateUcode() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.CreateUcodeColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CreateUcode' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.CreateUcodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same throwing Boolean pattern as CreateUcode.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConvertUcode() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.ConvertUcodeColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ConvertUcode' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.ConvertUcodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean flag with the same DBNull rule. It is the last column accessor before the
        ''' parent-row links.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NVFail() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlexVol.NVFailColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NVFail' in table 'FlexVol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlexVol.NVFailColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Navigates the FK_Filer_FlexVol relation by name. The getter returns Nothing when the
        ''' row's key columns match no parent row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                ' The relation is looked up by its string name on each access, so renaming the
                ' relation in the schema breaks all three parent accessors at run time.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_FlexVol")),FilerRow)
            End Get
            Set
                ' SetParentRow copies the parent's key values into this row's child-key columns of
                ' the named relation. Changing the parent therefore rewrites those columns rather
                ' than storing a reference.
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_FlexVol"))
            End Set
        End Property
        
        ''' <summary>
        ''' Same mechanism over FK_Aggregate_FlexVol: a row can have a filer parent and an aggregate
        ''' parent at once, each held in its own key columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AggregateRow() As AggregateRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Aggregate_FlexVol")),AggregateRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Aggregate_FlexVol"))
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the MultiStore_FlexVol relation, whose name lacks the FK_ prefix of the other two;
        ''' the string must match the schema exactly.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MultiStoreRow() As MultiStoreRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("MultiStore_FlexVol")),MultiStoreRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("MultiStore_FlexVol"))
            End Set
        End Property
        
        ''' <summary>
        ''' IsNull is true only for DBNull. Pairs with SetFilerIDNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.FilerIDColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull, the same value as DBNull.Value, so IsFilerIDNull then returns True.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableFlexVol.FilerIDColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for VolumeID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeIDNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.VolumeIDColumn)
        End Function
        
        ''' <summary>
        ''' Clears VolumeID to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeIDNull()
            Me(Me.tableFlexVol.VolumeIDColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for AggregateID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAggregateIDNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.AggregateIDColumn)
        End Function
        
        ''' <summary>
        ''' Clears AggregateID to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAggregateIDNull()
            Me(Me.tableFlexVol.AggregateIDColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Size; the row exposes no typed Size property, so callers use this before
        ''' reading the raw cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSizeNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.SizeColumn)
        End Function
        
        ''' <summary>
        ''' Clears Size to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSizeNull()
            Me(Me.tableFlexVol.SizeColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Unit.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.UnitColumn)
        End Function
        
        ''' <summary>
        ''' Clears Unit to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitNull()
            Me(Me.tableFlexVol.UnitColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for SnapReserve. It covers only the SnapReserve column, not expSnapReserve.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapReserveNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.SnapReserveColumn)
        End Function
        
        ''' <summary>
        ''' Clears SnapReserve; expSnapReserve is left unchanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapReserveNull()
            Me(Me.tableFlexVol.SnapReserveColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for AutoSize.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutoSizeNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.AutoSizeColumn)
        End Function
        
        ''' <summary>
        ''' Clears AutoSize to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutoSizeNull()
            Me(Me.tableFlexVol.AutoSizeColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for UsableSpace.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsableSpaceNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.UsableSpaceColumn)
        End Function
        
        ''' <summary>
        ''' Clears UsableSpace to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsableSpaceNull()
            Me(Me.tableFlexVol.UsableSpaceColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for VolumePreset.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumePresetNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.VolumePresetColumn)
        End Function
        
        ''' <summary>
        ''' Clears VolumePreset to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumePresetNull()
            Me(Me.tableFlexVol.VolumePresetColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for SecurityStyle.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSecurityStyleNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.SecurityStyleColumn)
        End Function
        
        ''' <summary>
        ''' Clears SecurityStyle to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSecurityStyleNull()
            Me(Me.tableFlexVol.SecurityStyleColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for CIFSShare.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCIFSShareNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.CIFSShareColumn)
        End Function
        
        ''' <summary>
        ''' Clears CIFSShare to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCIFSShareNull()
            Me(Me.tableFlexVol.CIFSShareColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for vFilerID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.vFilerIDColumn)
        End Function
        
        ''' <summary>
        ''' Clears vFilerID to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvFilerIDNull()
            Me(Me.tableFlexVol.vFilerIDColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for SIS.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSISNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.SISColumn)
        End Function
        
        ''' <summary>
        ''' Clears SIS to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSISNull()
            Me(Me.tableFlexVol.SISColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for SIS_Schedule.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSIS_ScheduleNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.SIS_ScheduleColumn)
        End Function
        
        ''' <summary>
        ''' Clears SIS_Schedule to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSIS_ScheduleNull()
            Me(Me.tableFlexVol.SIS_ScheduleColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for SpaceAllocated.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpaceAllocatedNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.SpaceAllocatedColumn)
        End Function
        
        ''' <summary>
        ''' Clears SpaceAllocated to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpaceAllocatedNull()
            Me(Me.tableFlexVol.SpaceAllocatedColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for WeeklySnapshots: when it returns True, reading that property throws
        ''' StrongTypingException, so test here first.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeeklySnapshotsNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.WeeklySnapshotsColumn)
        End Function
        
        ''' <summary>
        ''' After this call, WeeklySnapshots throws on read until a UShort is assigned again.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeeklySnapshotsNull()
            Me(Me.tableFlexVol.WeeklySnapshotsColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for NightlySnapshots, which throws on an empty cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNightlySnapshotsNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.NightlySnapshotsColumn)
        End Function
        
        ''' <summary>
        ''' Leaves NightlySnapshots unreadable until it is reassigned.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNightlySnapshotsNull()
            Me(Me.tableFlexVol.NightlySnapshotsColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for HourlySnapshots, which throws on an empty cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHourlySnapshotsNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.HourlySnapshotsColumn)
        End Function
        
        ''' <summary>
        ''' Leaves HourlySnapshots unreadable until it is reassigned.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHourlySnapshotsNull()
            Me(Me.tableFlexVol.HourlySnapshotsColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The only way to tell an empty HourlySchedule from a stored "(Empty)" string, since the
        ''' property returns that text in both cases.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHourlyScheduleNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.HourlyScheduleColumn)
        End Function
        
        ''' <summary>
        ''' Afterwards HourlySchedule reads as "(Empty)" instead of throwing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHourlyScheduleNull()
            Me(Me.tableFlexVol.HourlyScheduleColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for FractionalReserve, which throws on an empty cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFractionalReserveNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.FractionalReserveColumn)
        End Function
        
        ''' <summary>
        ''' Leaves FractionalReserve unreadable until it is reassigned.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFractionalReserveNull()
            Me(Me.tableFlexVol.FractionalReserveColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for SnapshotAutoDelete, so an empty cell is not read as an exception.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapshotAutoDeleteNull() As Boolean
            Return Me.IsNull(Me.tableFlexVol.SnapshotAutoDeleteColumn)
        End Function
        
        ''' <summary>
        ''' Clears the flag to DBNull. Reading SnapshotAutoDelete afterwards throws rather than
        ''' returning False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapshotAutoDeleteNull()
            Me(Me.tableFlexVol.SnapshotAutoDeleteColumn) = System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
