Partial Class FilerDataSet
    Inherits DataSet
    
    Partial Public Class LUNRow
        Inherits DataRow
        
        ''' <summary>
        ''' Reads a non-nullable Short. There is no default value, so a DBNull in the column raises
        ''' StrongTypingException. Callers that may meet an unset row should check
        ''' IsChangeRatePerBackupNull first and use SetChangeRatePerBackupNull to clear the value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChangeRatePerBackup() As Short
            Get
                Try 
                    ' CType from Object runs the VB conversion. DBNull.Value has no conversion to
                    ' Short, so it throws InvalidCastException. A stored 5 comes back as 5.
                    Return CType(Me(Me.tableLUN.ChangeRatePerBackupColumn),Short)
                Catch e As InvalidCastException
                    ' Any InvalidCastException from the conversion is reported with this DBNull
                    ' message. The original exception is kept as InnerException, so the real cause
                    ' stays visible when debugging.
                    Throw New StrongTypingException("The value for column 'ChangeRatePerBackup' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                ' The boxed Short is handed to the DataRow indexer. The column's DataType and
                ' constraints decide whether it is accepted, and the assignment raises the table's
                ' ColumnChanging and ColumnChanged events.
                Me(Me.tableLUN.ChangeRatePerBackupColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double counterpart of the pattern above. An unset column throws StrongTypingException
        ''' instead of returning 0, so 0 always means a stored zero.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapForChanges() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLUN.SnapForChangesColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SnapForChanges' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.SnapForChangesColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer size value with no default. The only way to test it before reading is
        ''' IsEffectiveSizeNull, because reading it while it is DBNull throws.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EffectiveSize() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLUN.EffectiveSizeColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EffectiveSize' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.EffectiveSizeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Row identifier read through a Try/Catch. Unlike HostRow.HostID, a DBNull here surfaces
        ''' as StrongTypingException rather than a bare InvalidCastException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLUN.IDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ID' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Null-tolerant getter: DBNull is returned as String.Empty. A stored empty string and an
        ''' unset column therefore look the same, and only IsTypeNull can tell them apart.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                If Me.IsTypeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableLUN.TypeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableLUN.TypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same defaulting as Type. Reading then writing back a DBNull Comment stores an actual
        ''' empty string, which flips IsCommentNull from True to False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comment() As String
            Get
                If Me.IsCommentNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableLUN.CommentColumn),String)
                End If
            End Get
            Set
                Me(Me.tableLUN.CommentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns String.Empty when unset, so string operations on the result never hit a null
        ''' reference. Use IsMappedToNull to tell an unmapped row from one mapped to an empty name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MappedTo() As String
            Get
                If Me.IsMappedToNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableLUN.MappedToColumn),String)
                End If
            End Get
            Set
                Me(Me.tableLUN.MappedToColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the other string getters, a DBNull here is reported as the literal "(Empty)". For
        ''' example, on an unset row, ResourceGroup = ResourceGroup stores the text "(Empty)", and
        ''' IsResourceGroupNull then returns False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourceGroup() As String
            Get
                If Me.IsResourceGroupNull Then
                    Return "(Empty)"
                Else
                    Return CType(Me(Me.tableLUN.ResourceGroupColumn),String)
                End If
            End Get
            Set
                Me(Me.tableLUN.ResourceGroupColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to String.Empty when unset. The setter stores whatever string is passed, with
        ''' no path checks in this class.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MountPoint() As String
            Get
                If Me.IsMountPointNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableLUN.MountPointColumn),String)
                End If
            End Get
            Set
                Me(Me.tableLUN.MountPointColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean with no default. Reading it on an unset row throws, so it cannot be treated as
        ''' False without first checking IsExistingObjectNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExistingObject() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLUN.ExistingObjectColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ExistingObject' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.ExistingObjectColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Although this is a String, this getter throws on DBNull instead of returning
        ''' String.Empty as Type or Notes do. Guard reads with IsPresetValueNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PresetValue() As String
            Get
                Try 
                    Return CType(Me(Me.tableLUN.PresetValueColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PresetValue' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.PresetValueColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long, unlike the Integer used by EffectiveSize and expSizeMB. Values beyond the Integer
        ''' range fit here, but copying them into those properties would overflow.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CalculatedSize() As Long
            Get
                Try 
                    Return CType(Me(Me.tableLUN.CalculatedSizeColumn),Long)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CalculatedSize' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.CalculatedSizeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns String.Empty when unset, matching HostRow.Notes, so both kinds of row display
        ''' blank notes in the same way.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Notes() As String
            Get
                If Me.IsNotesNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableLUN.NotesColumn),String)
                End If
            End Get
            Set
                Me(Me.tableLUN.NotesColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A separate column from ExistingObject, with its own null flag. Setting one never changes
        ''' the other.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Existing() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLUN.ExistingColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Existing' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.ExistingColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String that throws on DBNull. Callers filling the export fields must set it, or check
        ''' IsexpControllerNull before reading it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expController() As String
            Get
                Try 
                    Return CType(Me(Me.tableLUN.expControllerColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'expController' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.expControllerColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns Nothing, not String.Empty, when unset. Code such as expFullPath.Length throws
        ''' NullReferenceException on a row where IsexpFullPathNull is True.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expFullPath() As String
            Get
                If Me.IsexpFullPathNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableLUN.expFullPathColumn),String)
                End If
            End Get
            Set
                Me(Me.tableLUN.expFullPathColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer megabyte figure, held independently of the string expSize. Nothing in this class
        ''' keeps the two consistent.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expSizeMB() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLUN.expSizeMBColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'expSizeMB' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.expSizeMBColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free-form string with no default. Reading it while it is DBNull throws
        ''' StrongTypingException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expSize() As String
            Get
                Try 
                    Return CType(Me(Me.tableLUN.expSizeColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'expSize' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.expSizeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The percentage is stored as a String, not a number. Arithmetic on it needs an explicit
        ''' parse, and whatever text was assigned comes back unchanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AllocatedPct() As String
            Get
                Try 
                    Return CType(Me(Me.tableLUN.AllocatedPctColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AllocatedPct' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.AllocatedPctColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Export field that throws on DBNull, like expQTree below. Neither is derived from the
        ''' FlexVolRow or QtreeRow parent links.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expFlexVol() As String
            Get
                Try 
                    Return CType(Me(Me.tableLUN.expFlexVolColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'expFlexVol' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.expFlexVolColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String read with no default. IsexpQTreeNull is the guard before reading it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expQTree() As String
            Get
                Try 
                    Return CType(Me(Me.tableLUN.expQTreeColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'expQTree' in table 'LUN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLUN.expQTreeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Navigates to the parent row by looking up the relation by name. A parent key that
        ''' matches nothing yields Nothing, and CType of Nothing stays Nothing, so check the result
        ''' before using it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_LUN")),FilerRow)
            End Get
            Set
                ' SetParentRow copies the parent's key values into this row's child-key columns of
                ' the relation. Assigning a row from another dataset or table is rejected by
                ' DataRow.
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_LUN"))
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlexVolRow() As FlexVolRow
            Get
                ' Same lookup through "FK_FlexVol_LUN". The relation name is matched only at run
                ' time, so renaming the relation in the schema breaks this property without a
                ' compile error.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FlexVol_LUN")),FlexVolRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FlexVol_LUN"))
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtreeRow() As QtreeRow
            Get
                ' Parent lookup through "FK_Qtree_LUN". A LUN can point at a FlexVol and a Qtree
                ' parent at the same time, because each relation is resolved separately.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Qtree_LUN")),QtreeRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Qtree_LUN"))
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property iGroupRow() As iGroupRow
            Get
                ' This relation name has no "FK_" prefix, unlike the three above. The string must
                ' match the dataset's relation name exactly, or ParentRelations finds nothing.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("iGroup_LUN")),iGroupRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("iGroup_LUN"))
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HostRow() As HostRow
            Get
                ' Links this LUN to the HostRow type defined below through the "Host_LUN"
                ' relation. Writing to it changes only this row's key columns, not the host row.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Host_LUN")),HostRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Host_LUN"))
            End Set
        End Property
        
        ''' <summary>
        ''' Is*Null and Set*Null pairs test for DBNull and write DBNull in the current row version.
        ''' They are the only null guard for the getters that throw, and the only way to see past
        ''' the getters that supply defaults.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableLUN.NameColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            ' Writes DBNull directly. A column whose AllowDBNull is False rejects this value
            ' through the DataRow and DataColumn checks.
            Me(Me.tableLUN.NameColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            ' Tests the column in the row's current version. A row that has been deleted has no
            ' current version, so DataRow raises an exception instead of returning a result.
            Return Me.IsNull(Me.tableLUN.FilerIDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            ' Clears the stored key value. If this column takes part in a relation's key, parent
            ' navigation that relies on it then finds no matching row.
            Me(Me.tableLUN.FilerIDColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeIDNull() As Boolean
            ' Part of the same Is/Set pattern; no typed property for this column appears in this
            ' class.
            Return Me.IsNull(Me.tableLUN.VolumeIDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeIDNull()
            Me(Me.tableLUN.VolumeIDColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtreeIDNull() As Boolean
            ' Same null test for QtreeID, kept separate from the QtreeRow navigation property
            ' above.
            Return Me.IsNull(Me.tableLUN.QtreeIDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtreeIDNull()
            Me(Me.tableLUN.QtreeIDColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsiGroupIDNull() As Boolean
            ' Null test for the iGroupID column. It says nothing about whether a matching parent
            ' row exists.
            Return Me.IsNull(Me.tableLUN.iGroupIDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetiGroupIDNull()
            Me(Me.tableLUN.iGroupIDColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapDriveHostIDNull() As Boolean
            ' Null test for the SnapDriveHostID column. It only reports DBNull, not whether the ID
            ' refers to a HostRow.
            Return Me.IsNull(Me.tableLUN.SnapDriveHostIDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapDriveHostIDNull()
            Me(Me.tableLUN.SnapDriveHostIDColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReservedNull() As Boolean
            ' Checks the Reserved column for DBNull before any code reads it.
            Return Me.IsNull(Me.tableLUN.ReservedColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReservedNull()
            Me(Me.tableLUN.ReservedColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSizeNull() As Boolean
            ' Checks Size for DBNull. Size is stored apart from CalculatedSize, EffectiveSize and
            ' expSizeMB, and this class sets none of them from the others.
            Return Me.IsNull(Me.tableLUN.SizeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSizeNull()
            Me(Me.tableLUN.SizeColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitNull() As Boolean
            ' Checks the Unit column for DBNull.
            Return Me.IsNull(Me.tableLUN.UnitColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitNull()
            Me(Me.tableLUN.UnitColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBackupsToRetainNull() As Boolean
            ' Checks BackupsToRetain for DBNull.
            Return Me.IsNull(Me.tableLUN.BackupsToRetainColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBackupsToRetainNull()
            Me(Me.tableLUN.BackupsToRetainColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChangeRatePerBackupNull() As Boolean
            ' Guard for ChangeRatePerBackup. Reading that property while this returns True throws
            ' StrongTypingException.
            Return Me.IsNull(Me.tableLUN.ChangeRatePerBackupColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChangeRatePerBackupNull()
            Me(Me.tableLUN.ChangeRatePerBackupColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapForChangesNull() As Boolean
            ' Guard for SnapForChanges, whose getter has no default for DBNull.
            Return Me.IsNull(Me.tableLUN.SnapForChangesColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapForChangesNull()
            Me(Me.tableLUN.SnapForChangesColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEffectiveSizeNull() As Boolean
            ' Guard for EffectiveSize, whose getter throws when the column is DBNull.
            Return Me.IsNull(Me.tableLUN.EffectiveSizeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEffectiveSizeNull()
            Me(Me.tableLUN.EffectiveSizeColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            ' Guard for ID. It lets callers spot a row that has no identifier assigned yet before
            ' they read ID.
            Return Me.IsNull(Me.tableLUN.IDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            ' Clears ID to DBNull. If the column is a key or has AllowDBNull False, the table
            ' rejects the change.
            Me(Me.tableLUN.IDColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            ' Needed because the Type getter hides DBNull behind String.Empty.
            Return Me.IsNull(Me.tableLUN.TypeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableLUN.TypeColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentNull() As Boolean
            ' Distinguishes an unset Comment from an empty one, which the getter reports
            ' identically.
            Return Me.IsNull(Me.tableLUN.CommentColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentNull()
            Me(Me.tableLUN.CommentColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMappedToNull() As Boolean
            ' Distinguishes an unmapped row from one whose MappedTo is an empty string.
            Return Me.IsNull(Me.tableLUN.MappedToColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMappedToNull()
            Me(Me.tableLUN.MappedToColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResourceGroupNull() As Boolean
            ' The only reliable null test for ResourceGroup. A stored "(Empty)" string and DBNull
            ' read the same through the getter.
            Return Me.IsNull(Me.tableLUN.ResourceGroupColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResourceGroupNull()
            Me(Me.tableLUN.ResourceGroupColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMountPointNull() As Boolean
            Return Me.IsNull(Me.tableLUN.MountPointColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMountPointNull()
            ' Resets MountPoint to DBNull. The getter then returns String.Empty again.
            Me(Me.tableLUN.MountPointColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExistingObjectNull() As Boolean
            ' Guard for ExistingObject, whose getter throws when the column is DBNull.
            Return Me.IsNull(Me.tableLUN.ExistingObjectColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExistingObjectNull()
            Me(Me.tableLUN.ExistingObjectColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPresetValueNull() As Boolean
            ' Guard for PresetValue, which throws when unset even though it is a String.
            Return Me.IsNull(Me.tableLUN.PresetValueColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPresetValueNull()
            ' After this call, reading PresetValue throws until a new value is assigned.
            Me(Me.tableLUN.PresetValueColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalculatedSizeNull() As Boolean
            ' Guard for CalculatedSize, whose getter throws when the column is DBNull.
            Return Me.IsNull(Me.tableLUN.CalculatedSizeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalculatedSizeNull()
            Me(Me.tableLUN.CalculatedSizeColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNotesNull() As Boolean
            ' Distinguishes unset Notes from an empty string.
            Return Me.IsNull(Me.tableLUN.NotesColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNotesNull()
            Me(Me.tableLUN.NotesColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExistingNull() As Boolean
            ' Guard for the Existing flag, independent of IsExistingObjectNull.
            Return Me.IsNull(Me.tableLUN.ExistingColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExistingNull()
            Me(Me.tableLUN.ExistingColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpControllerNull() As Boolean
            ' Guard for expController, whose getter throws when the column is DBNull.
            Return Me.IsNull(Me.tableLUN.expControllerColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpControllerNull()
            Me(Me.tableLUN.expControllerColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpFullPathNull() As Boolean
            ' True exactly when the expFullPath getter would return Nothing.
            Return Me.IsNull(Me.tableLUN.expFullPathColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpFullPathNull()
            Me(Me.tableLUN.expFullPathColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpSizeMBNull() As Boolean
            ' Guard for expSizeMB, whose getter throws when the column is DBNull.
            Return Me.IsNull(Me.tableLUN.expSizeMBColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpSizeMBNull()
            Me(Me.tableLUN.expSizeMBColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpSizeNull() As Boolean
            ' Guard for expSize. It is checked separately from expSizeMB.
            Return Me.IsNull(Me.tableLUN.expSizeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpSizeNull()
            Me(Me.tableLUN.expSizeColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAllocatedPctNull() As Boolean
            ' Guard for AllocatedPct, whose getter throws when the column is DBNull.
            Return Me.IsNull(Me.tableLUN.AllocatedPctColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAllocatedPctNull()
            Me(Me.tableLUN.AllocatedPctColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpFlexVolNull() As Boolean
            ' Guard for expFlexVol, whose getter throws when the column is DBNull.
            Return Me.IsNull(Me.tableLUN.expFlexVolColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpFlexVolNull()
            Me(Me.tableLUN.expFlexVolColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpQTreeNull() As Boolean
            ' Guard for expQTree, whose getter throws when the column is DBNull.
            Return Me.IsNull(Me.tableLUN.expQTreeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpQTreeNull()
            Me(Me.tableLUN.expQTreeColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns the child rows linked to this LUN through "FK_LUN_iGroupMappedLUN". It returns
        ''' an empty array when that relation is not registered, so a For Each over the result runs
        ''' zero times instead of failing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetiGroupMappedLUNRows() As IGroupMappedLUNRow()
            If (Me.Table.ChildRelations("FK_LUN_iGroupMappedLUN") Is Nothing) Then
                ' An upper bound of -1 gives a zero-length array. Length is 0 and there are no
                ' elements to index.
                Return New IGroupMappedLUNRow(-1) {}
            Else
                ' GetChildRows builds its array using the child table's row type, which lets this
                ' CType to IGroupMappedLUNRow() succeed. It yields only rows in their default
                ' version and skips rows that have been deleted.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_LUN_iGroupMappedLUN")),IGroupMappedLUNRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class HostRow
        Inherits DataRow
        
        ''' <summary>
        ''' Friend, so only code in this assembly, normally the table's row factory through
        ''' DataRowBuilder, can create rows. The base constructor binds the row to its table before
        ''' the cast below reads Me.Table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The cast must follow MyBase.New, because Me.Table is only set by the base
            ' constructor. A table that is not a HostDataTable makes this cast throw.
            Me.tableHost = CType(Me.Table,HostDataTable)
        End Sub
        
        ''' <summary>
        ''' No Try and no null branch. A DBNull HostID raises a bare InvalidCastException rather
        ''' than StrongTypingException, so callers should not rely on catching StrongTypingException
        ''' here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HostID() As Integer
            Get
                Return CType(Me(Me.tableHost.HostIDColumn),Integer)
            End Get
            Set
                Me(Me.tableHost.HostIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Throws StrongTypingException when Hostname is DBNull. No default name is supplied.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hostname() As String
            Get
                Try 
                    Return CType(Me(Me.tableHost.HostnameColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Hostname' in table 'Host' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHost.HostnameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns Nothing when unset, while ClusterGroup and Notes return String.Empty.
        ''' Comparisons such as OS.StartsWith need a null check first.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OS() As String
            Get
                If Me.IsOSNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableHost.OSColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHost.OSColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClusterGroup() As String
            Get
                ' A DBNull ClusterGroup reads as String.Empty, so a host with no cluster group and
                ' one with an empty group name look the same here.
                If Me.IsClusterGroupNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableHost.ClusterGroupColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHost.ClusterGroupColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns Nothing when unset. The value is a plain String, and this class does no address
        ''' parsing or validation.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IPAddress() As String
            Get
                If Me.IsIPAddressNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableHost.IPAddressColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHost.IPAddressColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Notes() As String
            Get
                ' Unset notes read as String.Empty, consistent with LUNRow.Notes.
                If Me.IsNotesNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableHost.NotesColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHost.NotesColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapDriveSvcAccount() As String
            Get
                ' DBNull reads as String.Empty, so an empty result does not show whether the
                ' account was ever set.
                If Me.IsSnapDriveSvcAccountNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableHost.SnapDriveSvcAccountColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHost.SnapDriveSvcAccountColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String with no default. Reading it while it is DBNull throws StrongTypingException with
        ''' the message below.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapDrive() As String
            Get
                Try 
                    Return CType(Me(Me.tableHost.SnapDriveColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SnapDrive' in table 'Host' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHost.SnapDriveColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
