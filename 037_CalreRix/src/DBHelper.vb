Public Class DBHelper
    ''' <summary>
    ''' The project dataset that every lookup, edit and join in this class works on. Only the
    ''' reference is stored, so edits made here show up for every other holder of the same
    ''' FilerDataSet instance. JoinTables also adds a temporary relation to it and removes it
    ''' again.
    ''' </summary>
    Private filerDS As FilerDataSet
    ''' <summary>
    ''' Column names for JoinTables, in the form "Table.Column" or a bare "Column".
    ''' BuildTempTable turns each entry into one output column, and GetTableColumns picks out
    ''' the entries for one table. The list must be filled before JoinTables is called, and it
    ''' is kept between joins until the caller changes it.
    ''' </summary>
    Public ColumnList As New ArrayList

#Region "SECTION 1: Class functions"

    ''' <summary>
    ''' Every later call depends on this dataset reference; the class never replaces it after
    ''' construction.
    ''' </summary>
    Public Sub New(ByVal filerDS As FilerDataSet)
        Me.filerDS = filerDS
    End Sub

    ''' <summary>
    ''' Build a empty temporary data table to perform join
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function BuildTempTable() As DataTable

        ' Makes one output column for each ColumnList entry, in list order. A qualified entry
        ' such as "Filer.Hostname" becomes a column named "Filer_Hostname", with the DataType
        ' and MaxLength of the source column. An entry without a table part becomes an Int32
        ' column under its bare name.
        Dim col As System.Data.DataColumn, dcSrc As System.Data.DataColumn, column As String, colname As String
        Dim tmpTable As New System.Data.DataTable
        Dim tmpTab As String

        For Each column In ColumnList
            tmpTab = ParseNextToLastDot(column)
            colname = ParseLastDot(column)
            ' ParseNextToLastDot returns Nothing when the entry has no dot, and VB's string =
            ' treats Nothing as equal to "", so unqualified entries take this branch.
            If tmpTab = "" Then
                col = New DataColumn(colname)
                col.DataType = GetType(System.Int32)
            Else
                ' The table and column named by the entry must exist in filerDS. Otherwise the
                ' indexer yields Nothing and reading DataType on the next line throws a
                ' NullReferenceException.
                dcSrc = filerDS.Tables(tmpTab).Columns(colname)
                col = New DataColumn(TabColName(tmpTab, colname))
                col.DataType = dcSrc.DataType
                col.MaxLength = dcSrc.MaxLength
            End If

            ' Two ColumnList entries that map to the same output name make this Add throw,
            ' because a DataTable cannot hold two columns with one name.
            tmpTable.Columns.Add(col)
        Next

        Return tmpTable
    End Function

    ''' <summary>
    ''' Build join table
    ''' </summary>
    ''' <param name="LeftTable">left-side table</param>
    ''' <param name="RightTable">right-side table</param>
    ''' <param name="LeftColumn">left-side column</param>
    ''' <param name="RightColumn">right-side column</param>
    ''' <param name="JoinType">JOIN type: INNER, LEFT OUTER, RIGHT OUTER and FULL OUTER</param>
    ''' <returns>return DataTable that holds join tables</returns>
    ''' <remarks>
    ''' Supported type: LEFT JOIN, RIGHT JOIN, FULL JOIN and INNER JOIN
    ''' </remarks>
    Public Function JoinTables(ByVal LeftTable As DataTable, ByVal RightTable As DataTable, ByVal LeftColumn As String, ByVal RightColumn As String, ByVal JoinType As String) As DataTable
        ' The result schema comes from ColumnList, not from the two tables. Only the listed
        ' columns of each side are copied, under their Table_Column names.
        Dim tmpTable As DataTable = BuildTempTable()
        Dim tmpRow As DataRow, ltblRow As DataRow, rtblRow As DataRow, srcRows() As DataRow
        Dim ltbl As DataTable = LeftTable
        Dim rtbl As DataTable = RightTable
        Dim lcol As String = LeftColumn
        Dim rcol As String = RightColumn
        Dim lcols As ArrayList, rcols As ArrayList, colname As String

        ' INNER and LEFT fall through unchanged to the shared loop below. RIGHT swaps tables
        ' and columns and runs as LEFT. FULL is put together from two LEFT joins and returns
        ' early.
        Select Case JoinType
            Case "INNER"
            Case "LEFT"
            Case "RIGHT"
                ltbl = RightTable
                rtbl = LeftTable
                lcol = RightColumn
                rcol = LeftColumn
                JoinType = "LEFT"
            Case "FULL"
                ' The two calls run one after the other, never nested, so each one adds and
                ' removes the shared relation name in turn.
                Dim dt2Left As DataTable = JoinTables(RightTable, LeftTable, RightColumn, LeftColumn, "LEFT")
                Dim tmp As DataTable = JoinTables(LeftTable, RightTable, LeftColumn, RightColumn, "LEFT")
                ' In the right-driven LEFT join, right rows with no left partner leave the
                ' left key column null. This filter needs the left join column to be listed in
                ' ColumnList, or Select cannot find the column. For example, left keys {1,2}
                ' and right keys {2,3}: tmp holds 1 and 2, dt2Left holds 2 and 3, only the row
                ' for 3 has a null left key, and it is appended.
                Dim tmpRows2() As DataRow = dt2Left.Select(TabColName(LeftTable.TableName, LeftColumn) & " is null")

                For Each r As DataRow In tmpRows2
                    ' ImportRow copies values by column name, and both results were built by
                    ' BuildTempTable from the same ColumnList, so their schemas match.
                    tmp.ImportRow(r)
                Next

                Return tmp

            Case Else
                ' Only the exact strings INNER, LEFT, RIGHT and FULL are accepted. Any other
                ' text ends the join with this exception before any relation is added.
                Throw New ApplicationException("SQL syntax error: Unknown Join type '" & JoinType & "'")
        End Select

        ' build relation holding join columns, later removed it
        filerDS.Relations.Add(New DataRelation("__RELATIONSHIP__", rtbl.Columns(rcol), ltbl.Columns(lcol), False))

        ' dummyRow is never added to the table. It only holds the left-side values while one
        ' output row is built for each matching right row.
        Dim dummyRow As DataRow = tmpTable.NewRow

        ' Both column lists are taken after the RIGHT swap, so lcols always belongs to the
        ' table driving the loop. The relation added above makes the right column the parent
        ' and the left column the child, with no constraints. Both tables must therefore
        ' belong to filerDS, and duplicate right keys are allowed.
        lcols = GetTableColumns(ltbl.TableName)
        rcols = GetTableColumns(rtbl.TableName)

        ' Each left row asks the temporary relation for every right row whose key equals its
        ' own key. A null left key finds none.
        For Each ltblRow In ltbl.Rows
            srcRows = ltblRow.GetParentRows("__RELATIONSHIP__")

            'Keep non-matching rows for left join
            If UBound(srcRows) >= 0 Or JoinType <> "INNER" Then
                ' UBound of an empty array is -1. An unmatched left row therefore reaches this
                ' point only when the join is not INNER, and it is emitted with its right-side
                ' columns left as DBNull.
                tmpRow = tmpTable.NewRow

                ' Copies only the ColumnList columns of the driving table into their prefixed
                ' output columns.
                For Each colname In lcols
                    tmpRow(TabColName(ltbl.TableName, colname)) = ltblRow(colname)
                Next

                ' -1 means no match and 0 means exactly one match. Anything higher fans the
                ' left row out: a left row with three matching right rows yields three output
                ' rows that share the same left values.
                Select Case UBound(srcRows)
                    Case -1
                        tmpTable.Rows.Add(tmpRow)
                    Case 0
                        rtblRow = srcRows(0)
                        For Each colname In rcols
                            tmpRow(TabColName(rtbl.TableName, colname)) = rtblRow(colname)
                        Next
                        tmpTable.Rows.Add(tmpRow)

                    Case Else
                        ' The values are saved because tmpRow is replaced on every pass of the
                        ' loop below; each new row starts from this saved copy.
                        dummyRow.ItemArray = tmpRow.ItemArray
                        For Each rtblRow In srcRows
                            tmpRow = tmpTable.NewRow
                            tmpRow.ItemArray = dummyRow.ItemArray

                            For Each colname In rcols
                                tmpRow(TabColName(rtbl.TableName, colname)) = rtblRow(colname)
                            Next
                            tmpTable.Rows.Add(tmpRow)
                        Next
                End Select
            End If

        Next

        ' The fixed relation name is dropped here so that the next JoinTables call, including
        ' the second half of a FULL join, can add it again.
        filerDS.Relations.Remove("__RELATIONSHIP__")

        Return tmpTable
    End Function

    ''' <summary>
    ''' Build column name for temporary table as TableName + "_" + ColumnName
    ''' </summary>
    ''' <param name="TableName"></param>
    ''' <param name="ColumnName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function MakeColumnName(ByVal TableName As String, ByVal ColumnName As String) As String
        ' Spaces become underscores first, and brackets are trimmed from the ends afterwards.
        ' For example "[Disk Shelf]" and "Cabinet" give "Disk_Shelf_Cabinet". The result
        ' matches TabColName for the same input.
        Return TableName.Replace(" ", "_").Trim("[]".ToCharArray) & "_" & ColumnName.Replace(" ", "_").Trim("[]".ToCharArray)
    End Function

    ''' <summary>
    ''' Parse next-to-last segment out
    ''' </summary>
    ''' <param name="buf"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ParseNextToLastDot(ByVal buf As String) As String
        Dim strArray() As String

        ' IndexOf > 0 means a dot in the first position does not count, so ".x" is treated as
        ' unqualified. For "a.b.c" the segment before the last one, "b", is returned.
        If buf.IndexOf(".") > 0 Then
            strArray = buf.Split(".")
            Return strArray(UBound(strArray) - 1)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Parse last segment out
    ''' </summary>
    ''' <param name="buf"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ParseLastDot(ByVal buf As String) As String
        Dim strArray() As String

        ' "a.b.c" yields "c". With no dot after the first character, the whole string is
        ' returned, so bare entries keep their name.
        If buf.IndexOf(".") > 0 Then
            strArray = buf.Split(".")
            Return strArray(UBound(strArray))
        Else
            Return buf
        End If
    End Function

    ''' <summary>
    ''' Retrieve column names on specified table from selected column list
    ''' </summary>
    ''' <param name="Table"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetTableColumns(ByVal Table As String) As ArrayList
        Dim column As String, tab As String, col As String
        Dim colArray As New ArrayList

        ' Keeps the column part of each entry whose table part equals the given name, in
        ' ColumnList order. Unqualified entries have a Nothing table part and are not matched
        ' against a real table name.
        For Each column In ColumnList
            tab = ParseNextToLastDot(column)
            col = ParseLastDot(column)

            If tab = Table Then colArray.Add(col)
        Next

        Return colArray
    End Function

    Private Function TabColName(ByVal TableName As String, ByVal ColumnName As String) As String
        ' Builds the output column name shared by BuildTempTable, JoinTables and the FULL null
        ' filter, so all three must go through this one function to agree.
        Return TableName.Replace(" ", "_").Trim("[]".ToCharArray) & "_" & ColumnName.Replace(" ", "_").Trim("[]".ToCharArray)
    End Function
#End Region

#Region "SECTION 2: Namebuilding functions"
    Public Function IsCiscoSwitch(ByVal SwitchID As Long) As Boolean
        ' FindBySwitchID yields Nothing for an unknown id, so an unknown SwitchID ends in a
        ' NullReferenceException instead of False. The manufacturer text must equal the
        ' literal exactly.
        If filerDS.FCSwitch.FindBySwitchID(SwitchID).Manufacturer = "Cisco" Then Return True
        Return False
    End Function

    Public Function IsBrocadeSwitch(ByVal SwitchID As Long) As Boolean
        ' Same lookup and failure behaviour as IsCiscoSwitch, with a different manufacturer
        ' literal.
        If filerDS.FCSwitch.FindBySwitchID(SwitchID).Manufacturer = "Brocade" Then Return True
        Return False
    End Function

    Public Function MakeSwitchLabel(ByVal SwitchRow As FilerDataSet.FCSwitchRow) As String
        ' For a switch named sw1 whose Manufacturer is M and Model is X, the label is "sw1 (M
        ' X)".
        Return SwitchRow.Name & " (" & SwitchRow.Manufacturer & " " & SwitchRow.Model & ")"
    End Function

    Public Function MakeModuleLabel(ByVal ModuleRow As FilerDataSet.FCSwitchModuleRow) As String
        ' A module in slot 2 named blade gives "Module Slot 2 (blade)".
        Return "Module Slot " & ModuleRow.Slot & " (" & ModuleRow.Name & ")"
    End Function

    Public Sub MakeSwitchPortConnection(ByVal PortID As Long, ByVal ConnectionType As NodeType, ByVal ConnectionID As Long)
        ' The port must exist; a missing PortID makes the edits below fail.
        Dim myport As FilerDataSet.FCSwitchPortRow = filerDS.FCSwitchPort.FindByPortID(PortID)
        ' For every connection type except FCVI, at most one switch port may point at a given
        ' item. The earlier link is therefore released before this port is attached; FCVI
        ' cards may be linked from several ports.
        If ConnectionType <> NodeType.FCVIPort Then
            'Find and disconnect any other switchports connected to this object...
            Dim existingref As FilerDataSet.FCSwitchPortRow()
            Dim strSelect As String
            ' Shelf stacks are matched only among ports of this port's switch, so a stack can
            ' stay attached to one port on each of several switches.
            If ConnectionType = NodeType.ShelfStack Then
                strSelect = "switchid= " & myport.SwitchID & " And ConnectedItemType = " & ConnectionType & " AND ConnectedItemID = " & ConnectionID
            Else
                strSelect = "ConnectedItemType = " & ConnectionType & " AND ConnectedItemID = " & ConnectionID
            End If
            existingref = filerDS.FCSwitchPort.Select(strSelect)
            ' Only the first matching port is released, and its ID and type are both set to
            ' -1. If that port is this same port, it is cleared here and linked again just
            ' below.
            If existingref.Length > 0 Then
                existingref(0).BeginEdit()
                existingref(0).ConnectedItemID = -1
                existingref(0).ConnectedItemType = -1
                existingref(0).EndEdit()
                existingref(0).AcceptChanges()
            End If
        End If
        myport.BeginEdit()
        myport.ConnectedItemID = ConnectionID
        myport.ConnectedItemType = ConnectionType
        myport.EndEdit()
        ' AcceptChanges commits the edit at once, so the row does not stay marked as modified.
        myport.AcceptChanges()

    End Sub

    Public Function MakeConnectedItemName(ByVal PortRow As FilerDataSet.FCSwitchPortRow) As String
        Dim name As String = ""

        ' Returns "" when either link field is null. It also returns "" when the ID is
        ' negative (the -1 written on disconnect) or when the type is not one of the cases
        ' handled below.
        If PortRow.IsConnectedItemIDNull = False AndAlso PortRow.IsConnectedItemTypeNull = False Then
            ' The stored integer is converted to NodeType so the Select Case can match enum
            ' members.
            Dim [cType] As NodeType = PortRow.ConnectedItemType
            If PortRow.ConnectedItemID >= 0 Then
                Select Case [cType]
                    Case NodeType.HBA
                        name = name & MakeHBAFullName(PortRow.ConnectedItemID)
                    Case NodeType.SwitchPort
                        name = name & MakeSwitchPortFullName(PortRow.ConnectedItemID)
                    Case NodeType.FCPort_Initiator : name = name & MakeFCPortFullName(PortRow.ConnectedItemID)
                    Case NodeType.FCPort_Target : name = name & MakeFCPortFullName(PortRow.ConnectedItemID)
                    Case NodeType.FCPort : name = name & MakeFCPortFullName(PortRow.ConnectedItemID)
                    Case NodeType.FCVIPort : name = name & MakeFCVIPortFullName(PortRow.ConnectedItemID) 'note that ConnectedItemID is actually a CARDID, not PortID!
                    Case NodeType.ShelfStack : name = name & MakeShelfPortFullName(PortRow.ConnectedItemID)
                End Select
            End If
        Else
            Return ""
        End If
        Return name
    End Function

    Public Sub MakeZoneMember(ByVal ZoneID As Long, ByVal MemberID As Long, ByVal MemberType As NodeType)
        ' New members are marked with Existing = False.
        Dim newrow As FilerDataSet.ZoneMemberRow = filerDS.ZoneMember.NewZoneMemberRow
        newrow.MemberID = MemberID
        newrow.MemberType = MemberType
        newrow.ZoneID = ZoneID
        newrow.Existing = False
        Try
            ' Any error from adding the row, such as a constraint violation, is swallowed. The
            ' call then returns with no member added and no sign of failure.
            filerDS.ZoneMember.AddZoneMemberRow(newrow)
        Catch ex As Exception
        End Try
    End Sub

    Public Function GetZoneMemberName(ByVal zmrow As FilerDataSet.ZoneMemberRow) As String
        Dim hbr As FilerDataSet.HBARow, fpr As FilerDataSet.FilerPortRow
        ' HBA members are named "host:description" and filer-port members "controller:port"
        ' from the expController column. Other member types, or IDs with no row behind them,
        ' give Nothing.
        Select Case zmrow.MemberType
            Case SDS_Globals.NodeType.HBA
                hbr = filerDS.HBA.FindByHBA_ID(zmrow.MemberID)
                If Not hbr Is Nothing Then
                    Return hbr.Hostname & ":" & hbr.HBADescription
                End If
            Case SDS_Globals.NodeType.FCPort_Target, SDS_Globals.NodeType.FCPort_Initiator
                fpr = filerDS.FilerPort.FindByPortID(zmrow.MemberID)
                If Not fpr Is Nothing Then
                    Return fpr.expController & ":" & fpr.PortName
                End If
        End Select
        Return Nothing
    End Function


    Public Sub AddZoneToZoneSet(ByVal ZoneID As Long, ByVal ZoneSetID As Long)
        'Call this after first adding a ZoneMember/SwitchAlias to this zone.
        Dim zr As FilerDataSet.ZoneRow = filerDS.Zone.FindByZoneID(ZoneID)
        zr.BeginEdit()
        ' The zone must exist. The change is committed at once with AcceptChanges.
        zr.ZoneSetID = ZoneSetID
        zr.EndEdit()
        zr.AcceptChanges()
    End Sub

    Public Function MakeHBAFullName(ByVal HBA_ID As Long) As String
        ' "" for an unknown HBA, otherwise "host - description". MakeConnectedItemName relies
        ' on this "" convention.
        Dim hba As FilerDataSet.HBARow = filerDS.HBA.FindByHBA_ID(HBA_ID)
        If hba Is Nothing Then
            Return ""
        Else
            Return hba.Hostname & " - " & hba.HBADescription
        End If
    End Function

    Public Function MakeSwitchPortFullName(ByVal PortID As Long) As String
        Dim portrow As FilerDataSet.FCSwitchPortRow = filerDS.FCSwitchPort.FindByPortID(PortID)
        If portrow Is Nothing Then
            Return ""
        Else
            ' The port's switch is assumed to exist; only the port row is checked for Nothing.
            Dim switchname As String = filerDS.FCSwitch.FindBySwitchID(portrow.SwitchID).Name
            Return switchname & " - Port " & portrow.Name
        End If

    End Function

    Public Function MakeFCPortFullName(ByVal PortID As Long) As String
        Dim fp As FilerDataSet.FilerPortRow = filerDS.FilerPort.FindByPortID(PortID)
        If fp Is Nothing Then
            Return ""
        Else
            ' The port's controller is assumed to exist. The result has the form "controller -
            ' portname".
            Dim namestr As String = filerDS.Filer.FindByFilerID(fp.FilerID).Hostname
            Return namestr & " - " & fp.PortName
        End If
    End Function

    Public Function MakeFCVIPortFullName(ByVal cardID As Long) As String
        Dim fp As FilerDataSet.PCICardsRow = filerDS.PCICards.FindByCardID(cardID)
        If fp Is Nothing Then
            Return ""
        Else
            ' The controller name comes through the card's parent relation FilerRow, so the
            ' card must have a parent controller row.
            Dim namestr As String = fp.FilerRow.Hostname
            Return namestr & " - FCVI"
        End If
    End Function


    Public Function MakeShelfPortFullName(ByVal stackID As Long) As String
        Dim ssr As FilerDataSet.ShelfStackRow = filerDS.ShelfStack.FindByStackID(stackID)
        If ssr Is Nothing Then
            Return ""
        Else
            ' StackNumber is converted implicitly to text, giving names such as "Stack 3".
            Dim namestr As String = ssr.StackNumber
            Return "Stack " & namestr
        End If
    End Function

    Public Function GetDiskVisioString(ByVal DiskModel As String) As String
        Dim result As String = Nothing
        ' The disk model is looked up in the drive catalog of the shared data manager
        ' singleton, not in filerDS.
        Dim dr As com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.DriveRow = SynergyDataManager.getInstance.getDiskDrive(DiskModel)
        If Not dr Is Nothing Then
            ' The Visio string column is preferred; when it is null the drive name is used. An
            ' unknown model returns Nothing.
            If dr.IsSDS_VisioStringNull = False Then
                result = dr.SDS_VisioString
            Else
                result = dr.SDS_DriveName
            End If
        Else
            Return Nothing
        End If
        Return result
    End Function

    Public Function GetQtreeByQtreeID(ByVal ID As String) As String
        ' ID is placed unquoted in the filter, so it must be numeric text; an empty ID makes
        ' the expression invalid and Select throws. Zero or several matches are passed to
        ' HandleEx, followed by Return Nothing.
        Dim found As FilerDataSet.QtreeRow() = filerDS.Qtree.Select("QtreeID = " & ID)
        If found.Length = 1 Then
            Return found(0).Name
        Else
            HandleEx("Can't find QtreeID: " & ID & " in Qtree DataTable.", True)
            Return Nothing
        End If
    End Function

    Public Function GetVolumeNamebyID(ByVal VolumeID As Long) As String
        Dim volr As FilerDataSet.FlexVolRow = filerDS.FlexVol.FindByFlexVolID(VolumeID)
        ' The volume must exist; FindByFlexVolID gives Nothing for an unknown id, and reading
        ' Name then throws.
        Return volr.Name
    End Function

    ''' <summary>
    ''' Returns megabytes: the qtree quotas plus the effective LUN sizes of the volume.
    ''' FractionalReserve is handed unchanged to CalculateLUNEffectiveSize. The Double total is
    ''' converted to Long on return.
    ''' </summary>
    Public Function GetVolumeSubContainerSize(ByVal VolumeID As Long, Optional ByVal FractionalReserve As Double = 1, Optional ByVal reservedOnly As Boolean = False) As Long
        Dim size As Double = 0, subsize As Double, i As Long
        Dim j As Integer
        Dim alloc As Integer

        'first, get a list of qtrees for this volume.
        Dim qtrees As FilerDataSet.QtreeRow() = filerDS.Qtree.Select("VolumeID = " & VolumeID)
        If qtrees.Length > 0 Then
            For i = 0 To qtrees.Length - 1
                ' Every qtree quota counts, whatever the reservedOnly flag says; that flag
                ' filters LUNs only.
                size = size + WAFL.ConvertSize(qtrees(i).Quota, qtrees(i).QuotaUnit, "MB")
            Next
        End If

        'next, get a list of LUNs.
        Dim i64 As Long
        Dim luns As FilerDataSet.LUNRow() = filerDS.LUN.Select("VolumeID = " & VolumeID)
        If luns.Length > 0 Then
            j = 0
            For i64 = 0 To luns.Length - 1
                ' A null AllocatedPct is treated as 100, that is, fully allocated.
                If Not luns(i64).IsAllocatedPctNull Then alloc = luns(i64).AllocatedPct Else alloc = 100
                ' With reservedOnly set, only LUNs whose Reserved flag is True are added.
                If (reservedOnly = False) Or (reservedOnly And luns(i64).Reserved = True) Then
                    If Not luns(i64).IsChangeRatePerBackupNull AndAlso Not luns(i64).IsBackupsToRetainNull Then
                        If luns(i64).ChangeRatePerBackup >= 0 AndAlso luns(i64).BackupsToRetain >= 0 Then
                            ' The change percentage is ChangeRatePerBackup times
                            ' BackupsToRetain when both are present and not negative, for
                            ' example 5 × 4 = 20. Otherwise SnapForChanges is used.
                            j = luns(i64).ChangeRatePerBackup * luns(i64).BackupsToRetain
                        Else
                            j = luns(i64).SnapForChanges
                        End If
                    Else
                        j = luns(i64).SnapForChanges
                    End If
                    ' j / 100 turns the percentage into a fraction, so 20 becomes 0.2. The
                    ' result is asked for in MB so it can be added to the qtree total.
                    subsize = WAFL.CalculateLUNEffectiveSize(luns(i64).Size, luns(i64).Unit, luns(i64).Reserved, FractionalReserve, j / 100, "MB", alloc)
                    size = size + subsize
                End If
            Next
        End If
        Return size
    End Function

    'Recalc volume and volume-sized items (LUN) based on current Flexvol AutoSize/Used settings.
    Public Sub RecalcVolumeSizes(ByVal volid As Long)
        ' The volume must exist; the overload below reads its fields without checking for
        ' Nothing.
        Dim fdr As FilerDataSet.FlexVolRow = filerDS.FlexVol.FindByFlexVolID(volid)
        RecalcVolumeSizes(fdr)
    End Sub
    Public Sub RecalcVolumeSizes(ByRef fdr As FilerDataSet.FlexVolRow)
        Dim reservesize As Integer = 0
        ' Volumes with AutoSize off are left untouched. For AutoSize volumes UsableSpace and
        ' Size are recomputed from the volume's qtrees and LUNs.
        If fdr.AutoSize() = True Then
            fdr.BeginEdit()
            ' FractionalReserve is stored as a percentage and is divided by 100 here. The MB
            ' total is converted back into the volume's own unit.
            fdr.UsableSpace = WAFL.ConvertSize(GetVolumeSubContainerSize(fdr.FlexVolID, fdr.FractionalReserve / 100), "MB", fdr.Unit)

            ' No content means a zero size and no reserve padding.
            If fdr.UsableSpace = 0D Then
                fdr.Size = 0
            Else
                ' SnapReserve is used as a fraction, and the quotient is rounded up. Usable 90
                ' with SnapReserve 0.1 gives 90 / 0.9 = 100.
                fdr.Size = Math.Ceiling(fdr.UsableSpace / (1 - fdr.SnapReserve))
                ' The padding is one GB for every 500 GB of size, rounded down with integer
                ' division, plus one more GB. A 100 GB volume gets 100 \ 500 = 0, plus 1, so
                ' it grows to 101 GB. A 2 TB volume gets 2048 \ 500 = 4, plus 1, which adds 5
                ' GB converted to TB.
                If fdr.Size > 0 And fdr.SnapReserve > 0 Then
                    Select Case fdr.Unit
                        Case "GB"
                            reservesize = fdr.Size \ 500
                        Case "MB"
                            reservesize = fdr.Size \ 1024 \ 500
                        Case "TB"
                            reservesize = fdr.Size * 1024 \ 500
                    End Select
                    fdr.Size = fdr.Size + WAFL.ConvertSize(reservesize + 1, "GB", fdr.Unit)
                End If
            End If
            ' EndEdit is not followed by AcceptChanges, so the volume row stays marked as
            ' modified.
            fdr.EndEdit()
        End If
    End Sub

    Public Sub UpdateVIFidOnDelete(ByVal DeletedVIFID As Long)
        Dim nifrow As FilerDataSet.NetworkInterfaceRow, nifrows() As FilerDataSet.NetworkInterfaceRow
        Dim vifrow As FilerDataSet.VIFRow, vifrows() As FilerDataSet.VIFRow
        ' Child VIFs and network interfaces that pointed at the deleted VIF are kept and only
        ' detached by setting their link to -1. The rows stay marked as modified.
        vifrows = filerDS.VIF.Select("ParentVIFID = " & DeletedVIFID)
        nifrows = filerDS.NetworkInterface.Select("vifID = " & DeletedVIFID)
        For Each vifrow In vifrows
            vifrow.ParentVIFID = -1
        Next
        For Each nifrow In nifrows
            nifrow.vifID = -1
        Next
    End Sub


#End Region

#Region "SECTION 3: Lookup functions"
    Public Function GetFilerIDbyHostname(ByVal Hostname As String) As Integer
        Dim filrow As FilerDataSet.FilerRow()
        ' Nothing and "" are answered with -1 before any filter is built.
        If Hostname Is Nothing Or Hostname = "" Then Return -1
        ' Hostnames are placed between single quotes in the filter. This lookup, like the
        ' other name lookups here, needs names without a single-quote character. Zero or
        ' several matches give -1.
        filrow = filerDS.Filer.Select("Hostname = '" & Hostname & "'")
        If filrow.Length = 1 Then
            Return filrow(0).FilerID
        Else
            Return -1
        End If
    End Function

    Public Function GetFilerRowbyHostname(ByVal Hostname As String) As FilerDataSet.FilerRow
        ' There is no empty check here: a Nothing hostname concatenates as "" and simply finds
        ' no row. Anything other than exactly one match returns Nothing.
        Dim filrow As FilerDataSet.FilerRow() = filerDS.Filer.Select("Hostname = '" & Hostname & "'")
        If filrow.Length = 1 Then
            Return filrow(0)
        Else
            Return Nothing
        End If
    End Function

    Public Function GetHostnamebyFilerID(ByVal ID As String) As String
        ' The ID is placed unquoted in the filter, so it must be numeric text. A missing
        ' controller is passed to HandleEx.
        Dim filrow As FilerDataSet.FilerRow() = filerDS.Filer.Select("FilerID = " & ID)
        If filrow.Length = 1 Then
            Return filrow(0).Hostname
        Else
            HandleEx("Can't find FilerID: " & ID & " in Filer DataTable.", True)
            Return -1
        End If
    End Function

    Public Function GetHostnamebyHostID(ByVal ID As String) As String
        ' The string ID is converted implicitly to the key type, so non-numeric text throws
        ' before the lookup.
        Dim hostrow As FilerDataSet.HostRow = filerDS.Host.FindByHostID(ID)
        If hostrow Is Nothing Then
            HandleEx("Can't find HostID: " & ID & " in Host DataTable.", True)
            Return Nothing
        Else
            Return hostrow.Hostname
        End If
    End Function

    Public Function GetHostRowByHostname(ByVal hostname As String) As FilerDataSet.HostRow
        Dim found As FilerDataSet.HostRow() = filerDS.Host.Select("Hostname = '" & hostname & "'")
        ' No match and several matches go to HandleEx with different messages. Both end in
        ' Return Nothing.
        If found.Length = 1 Then
            Return found(0)
        ElseIf found.Length = 0 Then
            HandleEx("GetHostRowByHostname(" & hostname & "): No hostname by that name", True)
        ElseIf found.Length > 1 Then
            HandleEx("GetHostRowByHostname(" & hostname & "): Too many hosts with that name", True)
        End If
        Return Nothing
    End Function

    Public Function GetSnapDriveServiceAccountByHost(ByVal hostname As String) As String

        Dim retval As String = Nothing
        'Get the account for the current host
        Dim currhostr As FilerDataSet.HostRow = GetHostRowByHostname(hostname)
        If currhostr IsNot Nothing Then
            If Not currhostr.IsSnapDriveSvcAccountNull() Then
                retval = currhostr.SnapDriveSvcAccount
            End If
        End If

        Return retval
    End Function

    Public Function GetSnapDriveServiceAccountByClusterGroup(ByVal ClusterGroup As String) As String
        Dim hostr As FilerDataSet.HostRow()
        Dim validuser As String = Nothing
        hostr = filerDS.Host.Select("ClusterGroup = '" & ClusterGroup & "'")
        ' Returns the account of the first host in the cluster group, in Select order, that
        ' has a non-empty account. Nothing when no host has one.
        If hostr.Length > 0 Then
            For i As Long = 0 To hostr.Length - 1
                If Not hostr(i).IsSnapDriveSvcAccountNull AndAlso hostr(i).SnapDriveSvcAccount <> "" Then
                    Return hostr(i).SnapDriveSvcAccount
                End If
            Next
        End If
        Return Nothing
    End Function

    Public Function GetVSAN(ByVal ID As Long, ByVal myType As NodeType) As Long
        Dim portrow As FilerDataSet.FCSwitchPortRow()
        Dim VSAN As Long
        ' 1 is kept unless exactly one switch port links to this item and its VSAN is set. An
        ' item linked from two ports also gets 1.
        VSAN = 1 'default value
        portrow = filerDS.FCSwitchPort.Select("ConnectedItemType = " & myType & " AND ConnectedItemID = " & ID)
        If portrow.Length = 1 Then
            If Not portrow(0).IsVSANNull Then
                VSAN = portrow(0).VSAN
            End If
        End If
        Return VSAN
    End Function

    Public Function CreateSANAlias(ByVal ID As Long, ByVal Type As NodeType) As String
        Dim fpr As FilerDataSet.FilerPortRow
        Dim fr As FilerDataSet.FilerRow
        Dim hba As FilerDataSet.HBARow
        Dim hr As FilerDataSet.HostRow

        Select Case Type
            ' Filer ports give "STO_<controller>_<port>" and HBAs give
            ' "SRV_<host>_<description>". Initiator ports and other types fall through to the
            ' "Unknown NodeType" text that carries the numeric type.
            Case NodeType.FCPort, NodeType.FCPort_Target
                fpr = filerDS.FilerPort.FindByPortID(ID)
                If Not fpr Is Nothing Then
                    fr = filerDS.Filer.FindByFilerID(fpr.FilerID)
                Else
                    Return Nothing
                End If
                If Not fr Is Nothing Then
                    Return "STO_" & fr.Hostname & "_" & fpr.PortName
                Else
                    Return Nothing
                End If
            Case NodeType.HBA
                ' The HBA and its host are assumed to exist; only the filer-port branch checks
                ' for Nothing.
                hba = filerDS.HBA.FindByHBA_ID(ID)
                hr = filerDS.Host.FindByHostID(hba.HostID)
                Return "SRV_" & hr.Hostname & "_" & hba.HBADescription
        End Select
        Return "Unknown NodeType (" & Type & ")"
    End Function

    Public Function GetSANAddress(ByVal ID As Long, ByVal Type As NodeType) As String
        Dim fpr As FilerDataSet.FilerPortRow
        Dim hba As FilerDataSet.HBARow
        Dim hr As FilerDataSet.HostRow

        Select Case Type
            Case NodeType.FCPort, NodeType.FCPort_Target
                fpr = filerDS.FilerPort.FindByPortID(ID)
                ' A missing port or a null WWPN gives Nothing. The HBA branch returns the
                ' Address column directly.
                If Not fpr Is Nothing AndAlso Not fpr.IsWWPNNull Then
                    Return fpr.WWPN
                Else
                    Return Nothing
                End If
            Case NodeType.HBA
                hba = filerDS.HBA.FindByHBA_ID(ID)
                hr = filerDS.Host.FindByHostID(hba.HostID)
                Return hba.Address
        End Select
        Return "Unknown NodeType (" & Type & ")"

    End Function

    Public Function GetAggregateIDByName(ByVal Controller As String, ByVal AggrName As String) As Long
        Dim filerID As Long
        Dim AggrRows() As FilerDataSet.AggregateRow

        ' An unknown controller yields -1, so the filter matches nothing. The failure then
        ' goes to HandleEx and 0 is returned, not -1.
        filerID = GetFilerIDbyHostname(Controller)
        AggrRows = filerDS.Aggregate.Select("Name = '" & AggrName & "' AND FilerID = " & filerID)
        If AggrRows.Length = 1 Then
            Return AggrRows(0).AggregateID
        Else
            HandleEx("Can't find AggregateName: " & AggrName & " in Aggregate table.", True)
            Return 0
        End If
    End Function

    Public Function GetQtreeNameByID(ByVal QtreeID As Long) As String

        Dim qrow As FilerDataSet.QtreeRow
        ' Nothing after HandleEx when the id is unknown.
        qrow = filerDS.Qtree.FindByQtreeID(QtreeID)
        If qrow IsNot Nothing Then
            Return qrow.Name
        Else
            HandleEx("Can't find QtreeID: " & QtreeID & " in Qtree table.", True)
            Return Nothing
        End If
    End Function

    Public Function GetQtreeIDByName(ByVal ControllerID As Long, ByVal VolumeID As Long, ByVal QtreeName As String) As Long

        ' A Nothing name gives -1 without a lookup. A name that is not found gives 0 after
        ' HandleEx; GetLUNIDbyName depends on this difference.
        If QtreeName Is Nothing Then Return -1
        Dim qrows() As FilerDataSet.QtreeRow
        qrows = filerDS.Qtree.Select("Name = '" & QtreeName & "' AND FilerID = " & ControllerID & " AND VolumeID = " & VolumeID)

        If qrows.Length = 1 Then
            Return qrows(0).QtreeID
        Else
            HandleEx("Can't find QtreeName: " & QtreeName & " in Qtree table.", True)
            Return 0
        End If
    End Function

    Public Function GetStorageSystemRowByFilerID(ByVal id As Long) As FilerDataSet.StorageSystemRow
        ' A controller may be the primary or the partner of a storage system; exactly one
        ' system must contain it.
        Dim cluster() As FilerDataSet.StorageSystemRow = filerDS.StorageSystem.Select("PrimaryFilerID = " & id & " OR PartnerFilerID = " & id)
        If cluster.Length = 1 Then
            Return cluster(0)
        Else
            HandleEx("Can't find FilerID: " & id & " in StorageSystem table.", True)
            Return Nothing
        End If
    End Function

    Public Function GetClusterNameByFilerID(ByVal id As Long) As String

        'In a clustered environment, this should return the generic cluster name. Or if nothing has been set up/set, the concatenated form of the controller names.
        Dim ssr As FilerDataSet.StorageSystemRow
        ' The name is read straight from the row that GetStorageSystemRowByFilerID returns.
        ssr = GetStorageSystemRowByFilerID(id)
        Return ssr.ClusterName
    End Function

    Public Function GetProjectName() As String
        'Note: asp.net modules should not use this function, they should use SynergyDataManage.CurrentProject.ProjectName.
        If filerDS.Project.Rows.Count = 1 Then
            Return CType(filerDS.Project.Rows.Item(0), FilerDataSet.ProjectRow).ProjectName
        End If

        Return Nothing
    End Function

    Public Function GetCustomerName() As String
        'Note: asp.net modules should not use this function, they should use SynergyDataManage.CurrentProject.ProjectName.
        If filerDS.Project.Rows.Count = 1 Then
            Return CType(filerDS.Project.Rows.Item(0), FilerDataSet.ProjectRow).CompanyName
        End If

        Return Nothing
    End Function

    Public Function GetShelfModuleControllerID(ByVal StackID As Long, ByVal ModuleSlot As String) As String
        ' The Long result is converted implicitly to the declared String return type, so an
        ' unmatched slot name gives "-1". The stack must exist.
        Dim filerid As Long = -1 'init to non-existant FilerID
        Dim shelfstackr As FilerDataSet.ShelfStackRow = filerDS.ShelfStack.FindByStackID(StackID)
        Select Case ModuleSlot
            Case "InA", "A"
                filerid = shelfstackr.InAFilerID
            Case "InB", "B"
                filerid = shelfstackr.InBFilerID
            ' The Out slots take the controller of the opposite In column: OutA reads
            ' InBFilerID and OutB reads InAFilerID.
            Case "OutA"
                filerid = shelfstackr.InBFilerID
            Case "OutB"
                filerid = shelfstackr.InAFilerID
        End Select
        Return filerid
    End Function

    Public Function GetShelfModuleController(ByVal StackID As Long, ByVal ModuleSlot As String) As String
        Dim filerid As Long
        filerid = GetShelfModuleControllerID(StackID, ModuleSlot)
        ' The "-1" string from GetShelfModuleControllerID is converted back to a number for
        ' this comparison; any other value must name an existing controller.
        If filerid = -1 Then Return Nothing
        Return filerDS.Filer.FindByFilerID(filerid).Hostname
    End Function

    Public Function GetShelfModuleControllerSlot(ByVal StackID As Long, ByVal ModuleSlot As String) As Long
        Dim portid As Long
        ' Slot is read from the filer port; -1 means the slot name was not matched.
        portid = GetShelfModulePortID(StackID, ModuleSlot)
        If portid = -1 Then Return -1
        Return filerDS.FilerPort.FindByPortID(portid).Slot
    End Function

    Public Function GetShelfModule(ByVal DiskShelfID As Long, ByVal ModuleSlot As String) As FilerDataSet.ShelfModuleRow
        Dim shelfrows As FilerDataSet.ShelfModuleRow()
        shelfrows = filerDS.ShelfModule.Select("DiskShelfID = " & DiskShelfID & " AND ModuleSlot = '" & ModuleSlot & "'")
        ' When several modules share the shelf and slot, the first one returned is used.
        If shelfrows.Length > 0 Then Return shelfrows(0) Else Return Nothing
    End Function

    Public Function GetShelfModulePort(ByVal StackID As Long, ByVal ModuleSlot As String) As String
        Dim portid As Long, port As String
        portid = GetShelfModulePortID(StackID, ModuleSlot)
        If portid = -1 Then Return Nothing
        ' The port must exist whenever the stack column holds an ID other than -1.
        port = filerDS.FilerPort.FindByPortID(portid).PortName
        Return port
    End Function

    Public Function GetShelfModulePortID(ByVal StackID As Long, ByVal ModuleSlot As String) As String
        Dim portid As Long = -1 'init to a non-existing Portid
        Dim shelfstackr As FilerDataSet.ShelfStackRow = filerDS.ShelfStack.FindByStackID(StackID)
        ' Unlike the controller mapping, each Out slot reads its own Out port column. The Long
        ' result is returned as String.
        Select Case ModuleSlot
            Case "InA", "A"
                portid = shelfstackr.InAFilerPortID
            Case "InB", "B"
                portid = shelfstackr.InBFilerPortID
            Case "OutA"
                portid = shelfstackr.OutAFilerPortID
            Case "OutB"
                portid = shelfstackr.OutBFilerPortID
        End Select
        Return portid
    End Function

    Public Function GetPortID(ByVal ControllerID As Long, ByVal PortName As String) As Long
        'Given a controllerid and portname, find the Portid
        Dim frow As FilerDataSet.FilerPortRow()
        frow = filerDS.FilerPort.Select("FilerID = " & ControllerID & " AND PortName = '" & PortName & "'")
        ' -1 when no port, or more than one port, has that name on the controller.
        If frow.Length = 1 Then Return frow(0).PortID Else Return -1
    End Function

    Public Function GetStorageSystemRowByClusterID(ByVal id As Long) As FilerDataSet.StorageSystemRow
        Dim ssr As FilerDataSet.StorageSystemRow()

        ' Exactly one storage system must have the ID. Otherwise HandleEx is called and
        ' Nothing is returned.
        ssr = filerDS.StorageSystem.Select("ClusterID = " & id)

        If ssr.Length = 1 Then
            GetStorageSystemRowByClusterID = ssr(0)
        Else
            HandleEx("Can't find ClusterID: " & id & " in StorageSystem table.", True)
            Return Nothing
        End If
    End Function

    Public Function GetFlexvolRowByFlexVolID(ByVal id As Long) As FilerDataSet.FlexVolRow

        Dim fvr As FilerDataSet.FlexVolRow

        ' An unknown ID is passed to HandleEx, followed by Return Nothing.
        fvr = filerDS.FlexVol.FindByFlexVolID(id)

        If Not fvr Is Nothing Then
            GetFlexvolRowByFlexVolID = fvr
        Else
            HandleEx("Can't find FlexvolID: " & id & " in Flexvol table.", True)
            Return Nothing
        End If
    End Function

    Public Function GetQtreeRowByID(ByVal id As Long) As FilerDataSet.QtreeRow
        Dim qrow As FilerDataSet.QtreeRow

        ' An unknown ID is passed to HandleEx, followed by Return Nothing.
        qrow = filerDS.Qtree.FindByQtreeID(id)
        If Not qrow Is Nothing Then
            Return qrow
        Else
            HandleEx("Can't find QtreeID: " & id & " in Qtree table.", True)
            Return Nothing
        End If

    End Function

    Public Function GetVfiler0ID(ByVal ControllerID As Long) As Long
        Dim msr As FilerDataSet.MultiStoreRow, msrows() As FilerDataSet.MultiStoreRow
        ' Exactly one default MultiStore row must exist for the controller. The Else branch
        ' has no Return, so after HandleEx the function yields 0, the default value of Long.
        ' Building the message also requires the controller row to exist.
        msrows = filerDS.MultiStore.Select("FilerID = " & ControllerID & " AND Name = 'vfiler0'")

        If msrows.Length = 1 Then
            msr = msrows(0)
            Return (msr.vFilerID)
        Else
            HandleEx("Can't find vfiler0 on Filer: " & filerDS.Filer.FindByFilerID(ControllerID).Hostname, True)
        End If
    End Function

    Public Function GetAggregateRowByAggrID(ByVal id As Long) As FilerDataSet.AggregateRow

        Dim aggr As FilerDataSet.AggregateRow

        ' An unknown ID is passed to HandleEx, followed by Return Nothing.
        aggr = filerDS.Aggregate.FindByAggregateID(id)

        If Not aggr Is Nothing Then
            GetAggregateRowByAggrID = aggr
        Else
            HandleEx("Can't find AggregateID: " & id & " in Aggregate table.", True)
            Return Nothing
        End If

    End Function

    Public Function GetVolumeIDbyName(ByVal ControllerID As Long, ByVal VolName As String) As Long
        Dim volrow() As FilerDataSet.FlexVolRow
        ' The first match is returned if several exist; -1 if none.
        volrow = filerDS.FlexVol.Select("Name = '" & VolName & "' AND FilerID = " & ControllerID)
        If volrow.Length > 0 Then Return volrow(0).FlexVolID Else Return -1
    End Function

    Public Function GetSwitchNameBySwitchID(ByVal SwitchID As Long) As String

        Dim switch As FilerDataSet.FCSwitchRow

        ' An unknown ID is passed to HandleEx, followed by Return Nothing.
        switch = filerDS.FCSwitch.FindBySwitchID(SwitchID)

        If Not switch Is Nothing Then
            GetSwitchNameBySwitchID = switch.Name
        Else
            HandleEx("Can't find SwitchID: " & SwitchID & " in FCSwitch table.", True)
            Return Nothing
        End If
    End Function

    Public Function GetSwitchModuleSlotByPortID(ByVal PortID As Long) As Long
        Dim portrow As FilerDataSet.FCSwitchPortRow
        Dim ModuleRow As FilerDataSet.FCSwitchModuleRow
        portrow = filerDS.FCSwitchPort.FindByPortID(PortID)
        ' ModuleID -1 marks a port that is not in a module, which is how CreateSwitchPort
        ' creates it by default; such ports report slot 1. The port must exist.
        If portrow.ModuleID <> -1 Then
            ModuleRow = filerDS.FCSwitchModule.FindByModuleID(portrow.ModuleID)
            Return ModuleRow.Slot
        End If
        Return 1
    End Function

    Public Function GetSwitchIDByConnectedPortID(ByVal PortID As Long, ByVal PortType As NodeType) As Long
        Dim SwitchPortRows() As FilerDataSet.FCSwitchPortRow

        ' -1 unless exactly one switch port links to this item.
        SwitchPortRows = filerDS.FCSwitchPort.Select("ConnectedItemType = " & PortType & " AND ConnectedItemID = " & PortID)

        If SwitchPortRows.Length = 1 Then
            Return SwitchPortRows(0).SwitchID
        Else
            Return -1
        End If
    End Function

    Public Function GetTargetPortCount(ByVal FilerID As Long) As Long
        ' Counts FC ports whose PortMode is exactly 'Target'.
        Return filerDS.FilerPort.Select("FilerID = " & FilerID & " AND PortType = 'FC' AND PortMode = 'Target'").Length
    End Function

    Public Function GetTargetPortIDList(ByVal Filerid As Long) As List(Of Long)
        'Returns a list of target-mode or dual-mode port IDs for the given filer.
        Dim prow As FilerDataSet.FilerPortRow, retval As New List(Of Long), i As Integer
        Dim drows As Data.DataRow()

        ' The filter selects only ports whose PortMode text is exactly 'Target'.
        drows = filerDS.FilerPort.Select("FilerID = " & Filerid & " AND PortType = 'FC' AND PortMode = 'Target'")
        For i = 0 To drows.Length - 1
            prow = CType(drows(i), FilerDataSet.FilerPortRow)
            retval.Add(prow.PortID)
        Next
        Return retval
    End Function

    Public Function FindEveryoneFullControlACL(ByVal ShareID As Long) As Boolean
        Dim retval As Boolean = False

        Dim drows As Data.DataRow()
        ' True when any ACL row on the share gives the literal group the literal right.
        drows = filerDS.ACL.Select("CIFSShareID = " & ShareID & " AND ACLUserGroup = 'Everyone' AND ACLRight = 'Full Control'")
        If drows.Length > 0 Then retval = True

        Return retval
    End Function

    Public Function CreateClusterNamefromClusterID(ByVal id As Long) As String
        Dim cluster As FilerDataSet.StorageSystemRow, clustername As String = Nothing
        cluster = filerDS.StorageSystem.FindByClusterID(id)
        If Not cluster Is Nothing Then

            ' The primary controller must exist. Otherwise GetHostnamebyFilerID calls
            ' HandleEx.
            clustername = GetHostnamebyFilerID(cluster.PrimaryFilerID)

            ' The partner name is appended, as "primary/partner", only for clustered systems
            ' whose partner row exists. Otherwise the primary name stands alone.
            If cluster.Clustered Then
                If filerDS.Filer.FindByFilerID(cluster.PartnerFilerID) IsNot Nothing Then
                    clustername = clustername & "/" & GetHostnamebyFilerID(cluster.PartnerFilerID)
                End If
            End If
        Else
            ' An unknown ID is passed to HandleEx, and Nothing is returned because clustername
            ' is still unset.
            HandleEx("Can't find ClusterID: " & id & " in StorageSystem table.", True)
        End If

        Return clustername
    End Function
#End Region

#Region "Section 4: Check for existing records"
    ' Check Filer-Aggregate combo
    '
    Public Function CheckForExistingFilerAggrCombo(ByVal Controller As String, ByVal AggrName As String, ByVal CurrentRecordID As Long) As Boolean
        ' To check if there is already a filer-aggregate record in
        ' Aggregate table with the same filer and aggregate name

        Dim rows() As FilerDataSet.AggregateRow
        Dim FilerID As Long

        ' Without a controller name the check cannot collide and answers False.
        If Controller = "" Then Return False

        FilerID = GetFilerIDbyHostname(Controller)
        ' The filter already leaves out CurrentRecordID, so any row found belongs to another
        ' aggregate with the same name on that controller. The ID comparison below is then
        ' always False.
        rows = filerDS.Aggregate.Select("FilerID = " & FilerID & " AND Name = '" & AggrName & "' AND AggregateID <> " & CurrentRecordID)

        If rows.Length > 0 Then
            If rows(0).AggregateID = CurrentRecordID Then
                CheckForExistingFilerAggrCombo = False
            Else
                CheckForExistingFilerAggrCombo = True
            End If
        Else
            CheckForExistingFilerAggrCombo = False
        End If
    End Function

    ' Check Filer-Volume-Qtree combo
    '
    Public Function CheckForExistingFilerVolumeQtreeCombo(ByVal Controller As String, ByVal Volname As String, ByVal QtreeName As String, ByVal currentRecordID As Long) As Boolean
        ' To check if there is already a filer-volume-qtree record in
        ' Qtree table with the same filer, volume and qtree name
        Dim frow As FilerDataSet.QtreeRow()
        Dim FilerID As Long, VolumeID As Long

        ' Or evaluates both sides, which is harmless here because both are plain string
        ' comparisons.
        If Controller = "" Or Volname = "" Then Return False

        FilerID = GetFilerIDbyHostname(Controller)
        ' An unknown controller or volume gives -1, so the filter finds nothing and the answer
        ' is False.
        VolumeID = GetVolumeIDbyName(FilerID, Volname)
        frow = filerDS.Qtree.Select("FilerID = " & FilerID & " AND Name = '" & QtreeName & "' AND VolumeID = " & VolumeID)
        If frow.Length > 0 Then
            ' Only the first match is compared with currentRecordID.
            If frow(0).QtreeID = currentRecordID Then
                CheckForExistingFilerVolumeQtreeCombo = False
            Else
                CheckForExistingFilerVolumeQtreeCombo = True
            End If
        Else
            CheckForExistingFilerVolumeQtreeCombo = False
        End If
    End Function

    ' Check Qtree-LUN combo
    '
    Public Function CheckForExistingQtreeLUNCombo(ByVal LUNName As String, ByVal DestQtreeID As Long, Optional ByVal currentRecordID As Long = -1) As Boolean
        ' To check if there is already a LUN record in LUN table
        ' with the same destination qtree and LUN name.
        Dim lrow() As FilerDataSet.LUNRow

        ' The default currentRecordID of -1 stands for a record not yet saved, so any LUN of
        ' that name in the qtree counts as a collision.
        lrow = filerDS.LUN.Select("QtreeID = " & DestQtreeID & " AND Name = '" & LUNName & "'")

        If lrow.Length > 0 Then
            If lrow(0).LUNID = currentRecordID Then
                CheckForExistingQtreeLUNCombo = False
            Else
                CheckForExistingQtreeLUNCombo = True
            End If
        Else
            CheckForExistingQtreeLUNCombo = False
        End If
    End Function

    ' Check Volume-LUN combo
    '
    Public Function CheckForExistingVolumeLUNCombo(ByVal LUNName As String, ByVal DestVolumeID As Long, Optional ByVal currentRecordID As Long = -1) As Boolean
        ' To check if there is already a LUN record in LUN table
        ' with the same destination volume and LUN name.
        Dim lrow() As FilerDataSet.LUNRow

        ' Only LUNs placed directly in the volume, with QtreeID -1, are considered. The
        ' current record is left out by the filter.
        lrow = filerDS.LUN.Select("VolumeID = " & DestVolumeID & " AND Name = '" & LUNName & "' and QtreeID=-1 AND LUNID<>" & currentRecordID)

        If lrow.Length > 0 Then
            If lrow(0).LUNID = currentRecordID Then
                CheckForExistingVolumeLUNCombo = False
            Else
                CheckForExistingVolumeLUNCombo = True
            End If
        Else
            CheckForExistingVolumeLUNCombo = False
        End If
    End Function

    'Check Filer-Volume combo
    '  Prevent FilerID and flexvol name combo from duplicating.
    Public Function CheckForExistingFilerVolumeCombo(ByVal Controller As String, ByVal VolName As String, ByVal CurrentRecordID As Long) As Boolean
        Dim rows() As FilerDataSet.FlexVolRow
        Dim FilerID As Long

        If Controller = "" Then Return False

        FilerID = GetFilerIDbyHostname(Controller)
        ' Only the first match is compared with CurrentRecordID.
        rows = filerDS.FlexVol.Select("FilerID = " & FilerID & " AND Name = '" & VolName & "'")

        If rows.Length > 0 Then
            If rows(0).FlexVolID = CurrentRecordID Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    'Check whether a controller name is already used by another storage system.
    Public Function CheckForExistingFilerName(ByVal Controller As String, ByVal CurrentRecordID As Long) As Boolean
        Dim FilerID As Long

        If Controller = "" Then
            Return False
        End If

        ' CurrentRecordID is compared with the controller's ClusterID, so here it is a
        ' storage-system ID, not a controller ID.
        FilerID = GetFilerIDbyHostname(Controller)
        If FilerID >= 0 Then
            Dim filr As FilerDataSet.FilerRow = filerDS.Filer.FindByFilerID(FilerID)
            ' A name already used by a controller of the same storage system is not a
            ' collision. A name used in any other storage system is.
            If filr.ClusterID = CurrentRecordID Then
                Return False ' This is a existing node name belonging to the same SS
            End If
            Return True ' This is a existing node name belonging to other SS
        End If

        Return False
    End Function


    Public Function CheckForNameCollision(ByVal ParentID As Long, ByVal ParentType As NodeType, ByVal NameToCheck As String, ByVal CheckType As NodeType, ByVal CurrentRecordID As Long) As Boolean
        'Check for existing name collisions, so that qtree and LUN names must be unique within their parent volume,
        'Volume names must be unique within the parent filer, etc.
        Select Case ParentType
            Case NodeType.FlexVolume
                Select Case CheckType
                    Case NodeType.LUN
                        ' The record being edited is left out of the filter, so renaming a row
                        ' to its own name is not a collision.
                        If filerDS.LUN.Select("Name = '" & NameToCheck & "' AND VolumeID = " & ParentID & " AND LUNID <> " & CurrentRecordID).Length > 0 Then
                            Return True
                        End If
                    Case NodeType.Qtree
                        If filerDS.Qtree.Select("Name = '" & NameToCheck & "' AND VolumeID = " & ParentID & " AND QtreeID <> " & CurrentRecordID).Length > 0 Then
                            Return True
                        End If
                End Select
        End Select
        Return False
    End Function

    Public Function CheckForCabinetSlotCollisions2(ByVal clusterid As Long, ByVal cabinet As String, ByVal slot As Long, ByVal diskShelfID As Long, Optional ByVal RU As Long = 3) As Boolean

        ' Note: this function should be phase outed. It is still used inside ScannerImporter.vb. Please use CalreRix.ASPEN_Util.CheckForCabinetSlotCollisions(clusterid, rackid, slot, diskShelfID, RU)
        'First, find the filers associated with this clusterid
        Dim diskshelf As FilerDataSet.DiskShelfRow() _
                    = filerDS.DiskShelf.Select("clusterid =" & clusterid)

        ' And binds tighter than Or, so the test is (not the checked model And slot > 39) Or
        ' (checked model And slot > 38). With a first shelf of that model, slot 39 counts as a
        ' collision; with another model it does not.
        If diskshelf.Length > 0 AndAlso ((Not diskshelf(0).ShelfModel.Contains("DS4243")) And (slot > 39) Or (diskshelf(0).ShelfModel.Contains("DS4243") And slot > 38)) Then
            Return True
        End If
        ' The shelf being placed, when found at the same cabinet and slot, is skipped and
        ' the remaining shelves and controllers are still compared.
        For Each ds As FilerDataSet.DiskShelfRow In diskshelf
            If ds.DiskShelfID = diskShelfID AndAlso ds.Cabinet = cabinet AndAlso ds.CabinetSlot = slot Then
                ' Dont check against myself
                Continue For
            End If
            ' Once a shelf of the checked model has been seen, RU stays at 4 for every later
            ' comparison in the loop and for the controller checks below.
            If ds.ShelfModel.Contains("DS4243") Then
                RU = 4
            End If
            ' The existing shelf's own height is 4 units for the checked model and 3 for any
            ' other.
            If ASPEN_Util.CabinetCollision(cabinet, slot, RU, ds.Cabinet, ds.CabinetSlot, IIf(ds.ShelfModel.Contains("DS4243"), 4, 3)) Then
                Return True
            End If
        Next

        Dim ssr As FilerDataSet.StorageSystemRow
        Dim filr1, filr2 As FilerDataSet.FilerRow
        ssr = filerDS.StorageSystem.FindByClusterID(clusterid)
        ' The partner is compared using the primary controller's rack units.
        Dim filerRU1 As Long = 3

        If Not ssr Is Nothing Then

            'this check is not complete. What's missing is Non-FAS controllers...

            filr1 = filerDS.Filer.FindByFilerID(ssr.PrimaryFilerID)
            ' The primary controller must exist; its rack units come from the platform
            ' catalog.
            filerRU1 = GetRackUnits(filr1.Model, NodeType.Controller)
            If ASPEN_Util.CabinetCollision(cabinet, slot, RU, filr1.Cabinet, filr1.CabinetSlot, filerRU1) = True Then
                Return True
            End If

            If ssr.Clustered = True Then
                filr2 = filerDS.Filer.FindByFilerID(ssr.PartnerFilerID)
                ' A partner that shares the enclosure of a single-enclosure model is not
                ' compared separately.
                If Not ASPEN_Util.isSingleEnclosure(filr2.Model) Then
                    If ASPEN_Util.CabinetCollision(cabinet, slot, RU, filr2.Cabinet, filr2.CabinetSlot, filerRU1) = True Then
                        Return True
                    End If
                End If
            End If
        End If

        Return False
    End Function

    Public Function GetRackUnits(ByVal ModelName As String, ByVal ModelType As NodeType) As Long

        ' Controllers read their rack units from the platform catalog and shelves always use
        ' 3. Any other type reaches End Function and returns 0, the default value of Long.
        Select Case ModelType
            Case NodeType.Controller
                Return System.Convert.ToInt64(SynergyDataManager.getInstance.getGaldaLorPlatform(ModelName).RackUnits)
            Case NodeType.Shelf
                Return 3
        End Select
    End Function

    Public Function FindDiskShelfByControllerPortShelfID(ByVal ControllerID As Long, ByVal PortID As Long, ByVal ShelfID As Long) As FilerDataSet.DiskShelfRow

        ' Only A-slot modules cabled to the given controller port are considered.
        Dim smrows() As FilerDataSet.ShelfModuleRow = _
            filerDS.ShelfModule.Select("FilerID = " & ControllerID & _
            " AND ModuleSlot = 'A'" & _
            " AND PortID = " & PortID)

        Dim shelves() As FilerDataSet.DiskShelfRow

        For i As Long = 0 To smrows.Length - 1
            shelves = filerDS.DiskShelf.Select("ShelfID = " & ShelfID & _
                " AND DiskShelfID = " & smrows(i).DiskShelfID)
            ' The first A-slot module whose shelf has this ShelfID decides the result; Nothing
            ' when none matches.
            If shelves.Length = 1 Then
                Return shelves(0)
            End If
        Next

        Return Nothing
    End Function

    Public Function FindDiskShelfByStackAndShelfID(ByVal StackID As Long, ByVal ShelfID As Long) As FilerDataSet.DiskShelfRow
        Dim drows() As FilerDataSet.DiskShelfRow
        drows = filerDS.DiskShelf.Select("StackID= " & StackID & " And ShelfID = " & ShelfID)
        ' Nothing unless exactly one shelf in the stack has that ShelfID.
        If drows.Length = 1 Then
            Return drows(0)
        End If
        Return Nothing
    End Function

    Public Function getNextStackNumberInCluster(ByVal ClusterID As Long) As Integer
        Dim drows() As FilerDataSet.ShelfStackRow
        ' Sorted ascending by StackNumber, so the last row holds the highest number. Stacks 1,
        ' 2 and 5 give 6, and an empty cluster gives 1.
        drows = filerDS.ShelfStack.Select("ClusterID=" & ClusterID, "StackNumber")
        If drows.Length > 0 Then
            Return drows(drows.Length - 1).StackNumber + 1
        End If
        Return 1
    End Function

    Public Function GetAggrUsedSpace(ByVal AggrID As Long) As Long

        ' Adds up the megabytes taken by every volume in the aggregate.
        Dim VolRows() As FilerDataSet.FlexVolRow = filerDS.FlexVol.Select("AggregateID = " & AggrID)

        Dim i As Long, volunit As String
        Dim size As Long = 0

        For i = 0 To VolRows.Length - 1
            volunit = VolRows(i).Unit

            If VolRows(i).AutoSize = False And (VolRows(i).IsGuaranteeNull OrElse VolRows(i).Guarantee = "volume") Then
                ' A fixed-size volume with volume guarantee counts at its full size.
                ' Other volumes count only the qtrees and LUNs they contain.
                size = size + WAFL.ConvertSize(VolRows(i).Size, VolRows(i).Unit, "MB")
            Else
                ' The sub-container total is divided by (1 - SnapReserve) to include the
                ' snapshot reserve: 90 MB with SnapReserve 0.1 counts as 100 MB. The Double is
                ' converted when it is added to the Long total.
                size = size + GetVolumeSubContainerSize(VolRows(i).FlexVolID, VolRows(i).FractionalReserve / 100) / (1 - VolRows(i).SnapReserve)
            End If
        Next
        Return size
    End Function

    Public Function GetMaxCabinetCount_V2(ByVal ssid As Long) As Long
        ' The result is never below 1, and it is raised by the controllers' cabinet numbers
        ' and by the estimate or shelf scan below.
        Dim cabcount As Long = 1
        Dim ssr As FilerDataSet.StorageSystemRow = filerDS.StorageSystem.FindByClusterID(ssid)
        Dim fr1 As FilerDataSet.FilerRow = filerDS.Filer.FindByFilerID(ssr.PrimaryFilerID)
        Dim filcount As Long = 0

        If SDS_Globals.Feature_Advanced = False Then

            ' These Object variables make the arithmetic below late-bound.
            Dim shelfcount As Object = filerDS.DiskShelf.Select("clusterID = " & ssid).Length
            Dim filerRU As Object = SynergyDataManager.getInstance.getGaldaLorPlatform(fr1.Model).RackUnits
            If fr1.Cabinet > cabcount Then cabcount = fr1.Cabinet
            If ssr.Clustered Then
                Dim fr2 As FilerDataSet.FilerRow = filerDS.Filer.FindByFilerID(ssr.PartnerFilerID)
                If fr2.Cabinet > cabcount Then cabcount = fr2.Cabinet
                ' A clustered pair counts the controller rack units twice.
                filerRU = filerRU * 2
            End If
            ' Estimates cabinets from rack units: shelves times 3 plus controller units,
            ' divided by 42, plus 1, rounded when stored in the Long. For example, 20 shelves
            ' and two 6-unit controllers give (60 + 12) / 42 + 1 ≈ 2.71, which becomes 3.
            filcount = (shelfcount * 3 + filerRU) / 42 + 1
            If filcount > cabcount Then cabcount = filcount
        Else
            If fr1.Cabinet > cabcount Then cabcount = fr1.Cabinet
            ' In advanced mode the cabinet numbers actually assigned to shelves are used
            ' instead of an estimate.
            filcount = GetMaxCabinetByShelves_V2(ssr.PrimaryFilerID)
            If filcount > cabcount Then cabcount = filcount
            Dim pmr As com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.PlatformModelRow = SynergyDataManager.getInstance.getGaldaLorPlatform(ssr.Model)
            ' For single-enclosure models the partner's cabinet is not looked at.
            Dim isSingleEnclosure As Boolean = pmr.SDS_SingleEnclosureCluster <> 0
            If ssr.Clustered And Not isSingleEnclosure Then
                Dim fr2 As FilerDataSet.FilerRow = filerDS.Filer.FindByFilerID(ssr.PartnerFilerID)
                filcount = 0
                If fr2.Cabinet > cabcount Then cabcount = fr2.Cabinet
                ' GetMaxCabinetByShelves_V2 already covers every stack of the controller's
                ' cluster, so this repeat gives the same value as the call above.
                filcount = GetMaxCabinetByShelves_V2(ssr.PrimaryFilerID)
                If filcount > cabcount Then cabcount = filcount
            End If
        End If

        Return cabcount
    End Function

    Private Function GetMaxCabinetByShelves(ByVal ControllerID As Long) As Long
        Dim retval As Long = 0
        Dim shelfrow As FilerDataSet.DiskShelfRow
        ' Reaches shelves through the shelf modules cabled to this controller and keeps the
        ' highest cabinet number, or 0 when there are none. Every module's DiskShelfID must
        ' resolve to a shelf.
        Dim smrows() As FilerDataSet.ShelfModuleRow = filerDS.ShelfModule.Select("FilerID = " & ControllerID)
        For Each smr As FilerDataSet.ShelfModuleRow In smrows
            shelfrow = filerDS.DiskShelf.FindByDiskShelfID(smr.DiskShelfID)
            If shelfrow.Cabinet > retval Then retval = shelfrow.Cabinet
        Next
        Return retval
    End Function

    Private Function GetMaxCabinetByShelves_V2(ByVal ControllerID As Long) As Long
        Dim retval As Long = 0
        ' Scans every shelf in every stack of the controller's cluster, not only shelves
        ' cabled to this controller.
        Dim clusterid As Long = filerDS.Filer.FindByFilerID(ControllerID).ClusterID
        Dim srows() As FilerDataSet.ShelfStackRow = filerDS.ShelfStack.Select("ClusterID = " & clusterid)
        For Each sr As FilerDataSet.ShelfStackRow In srows
            Dim shelfrows() As FilerDataSet.DiskShelfRow = filerDS.DiskShelf.Select("StackID = " & sr.StackID)
            For Each shelfrow As FilerDataSet.DiskShelfRow In shelfrows
                If shelfrow.Cabinet > retval Then retval = shelfrow.Cabinet

            Next
        Next
        Return retval
    End Function

    Public Function GetDefaultIPSpaceID(ByVal ControllerID As Long) As Long
        Dim ip As FilerDataSet.IPSpaceRow, ipr As FilerDataSet.IPSpaceRow()
        ' Like GetVfiler0ID, a missing default IP space is passed to HandleEx and the function
        ' then returns 0.
        ipr = filerDS.IPSpace.Select("FilerID = " & ControllerID & " AND Name = 'default-ipspace'")

        If ipr.Length = 1 Then
            ip = ipr(0)
            Return ip.IPSpaceID
        Else
            HandleEx("Can't find default-ipspace on Filer: " & filerDS.Filer.FindByFilerID(ControllerID).Hostname, True)
        End If
    End Function

    Public Sub AddDiskAllocationRow(ByVal DiskModel As String, ByVal ControllerID As Long)
        Dim drow As FilerDataSet.DiskAllocationRow
        ' Adds at most one allocation row per controller and disk type, with both counters
        ' starting at 0. Calling it again does nothing.
        If filerDS.DiskAllocation.Select("FilerID = " & ControllerID & " AND DiskType = '" & DiskModel & "'").Length = 0 Then
            drow = filerDS.DiskAllocation.NewDiskAllocationRow
            drow.FilerID = ControllerID
            drow.DiskType = DiskModel
            drow.DisksAllocated = 0
            drow.DisksAssigned = 0
            filerDS.DiskAllocation.AddDiskAllocationRow(drow)
        End If
    End Sub

    Public Sub RemoveDiskAllocationRow(ByVal DiskModel As String, ByVal clusterID As Long)
        Dim drow As FilerDataSet.DiskAllocationRow
        Dim diskr() As FilerDataSet.DiskAllocationRow
        Dim primaryFilerID As Long
        Dim partnerFilerID As Long
        Dim stR As FilerDataSet.StorageSystemRow


        ' Check if the disk type presents in disk shelf
        If filerDS.DiskShelf.Select("Clusterid=" & clusterID & " And DiskType ='" & DiskModel & "'").Length = 0 Then
            ' Not found
            stR = filerDS.StorageSystem.FindByClusterID(clusterID)
            primaryFilerID = stR.PrimaryFilerID
            ' -1 marks a system with no partner, so the partner pass below is skipped.
            partnerFilerID = -1
            If Not stR.IsPartnerFilerIDNull Then
                partnerFilerID = stR.PartnerFilerID
            End If



            diskr = filerDS.DiskAllocation.Select("FilerID = " & primaryFilerID & " AND DiskType = '" & DiskModel & "'")
            If diskr.Length > 0 Then
                For Each drow In diskr
                    drow.Delete()
                Next
            End If
            If partnerFilerID > -1 Then
                diskr = filerDS.DiskAllocation.Select("FilerID = " & partnerFilerID & " AND DiskType = '" & DiskModel & "'")
                If diskr.Length > 0 Then
                    For Each drow In diskr
                        drow.Delete()
                    Next
                End If
            End If

            ' AcceptChanges makes the deletions final and removes the deleted rows from the
            ' table.
            filerDS.DiskAllocation.AcceptChanges()
        End If
    End Sub

    Public Sub UpdateDiskAllocations(ByVal ControllerID As Long)
        Dim drows() As FilerDataSet.DiskAllocationRow
        drows = filerDS.DiskAllocation.Select("FilerID = " & ControllerID)
        For Each d As FilerDataSet.DiskAllocationRow In drows
            ' DisksAllocated is rebuilt from the raid-group disk counts, and the new values
            ' are committed just after the loop.
            d.DisksAllocated = GetDisksAllocated(ControllerID, d.DiskType)
        Next
        filerDS.DiskAllocation.AcceptChanges()
    End Sub

    Public Sub CreateSwitchPort(ByVal PortName As String, ByVal SwitchId As Long, Optional ByVal ModuleID As Long = -1, Optional ByVal PortSpeed As FCPortSpeed = FCPortSpeed.Auto, Optional ByVal PortType As FCPortType = FCPortType.Auto)
        Dim sp As FilerDataSet.FCSwitchPortRow
        sp = filerDS.FCSwitchPort.NewFCSwitchPortRow
        sp.Name = PortName
        sp.SwitchID = SwitchId
        ' ModuleID -1 means the port is not in a module, and GetSwitchModuleSlotByPortID
        ' reports slot 1 for it. The new port starts with no connected item.
        sp.ModuleID = ModuleID
        sp.Speed = PortSpeed
        sp.PortType = PortType
        filerDS.FCSwitchPort.AddFCSwitchPortRow(sp)
    End Sub

    Public Function GetDisksAllocated(ByVal ControllerID As Long, ByVal DiskType As String) As Long
        Dim a As FilerDataSet.AggregateRow, ar() As FilerDataSet.AggregateRow
        Dim rg As FilerDataSet.RaidGroupRow
        Dim rd As FilerDataSet.RaidGroupDisksRow
        Dim count As Long = 0

        ar = filerDS.Aggregate.Select("FilerID = " & ControllerID)
        For Each a In ar
            For Each rg In a.GetRaidGroupRows
                For Each rd In rg.GetRaidGroupDisksRows
                    ' The DiskSize column of the raid-group disk rows is compared with the
                    ' disk-type string. Counts are added without the sync-mirror doubling that
                    ' getNumberOfdisksInRaidGroup applies.
                    If rd.DiskSize = DiskType Then
                        count = count + rd.Disks
                    End If
                Next
            Next
        Next
        Return count
    End Function

    Public Function getNumberOfDisk(ByVal primaryFilerID As Integer, ByVal diskType As String) As Integer
        Dim drows() As FilerDataSet.DiskShelfRow
        Dim drow As FilerDataSet.DiskShelfRow
        Dim count As Integer = 0
        drows = filerDS.DiskShelf.Select("DiskType='" & diskType & "'")
        For Each drow In drows
            ' A shelf counts once if any of its modules is cabled to the controller, even when
            ' several modules are.
            If filerDS.ShelfModule.Select("DiskShelfID=" & drow.DiskShelfID & " and FilerID= " & primaryFilerID).Length > 0 Then
                count += drow.Disks
            End If
        Next

        Return count
    End Function

    Public Function isVolumeSnapMirrored(ByVal volumeID As Integer, ByRef sourceVol As String) As Boolean
        Dim drows() As FilerDataSet.SnapMirrorRow
        Dim retValue As Boolean = False
        drows = filerDS.SnapMirror.Select("DestVolumeID=" & volumeID)

        ' Only the first relationship with this volume as destination is used. sourceVol is
        ' written only when True is returned, and the source volume must exist.
        If drows.Length > 0 Then
            If Not drows(0).IsSrcVolumeIDNull Then
                sourceVol = GetVolumeNamebyID(drows(0).SrcVolumeID)
                retValue = True
            End If
        End If

        Return retValue
    End Function

    Public Function GetiGroupIDbyName(ByVal FilerID As Long, ByVal iGroupName As String) As Long
        Dim igroups() As FilerDataSet.iGroupRow
        Dim igroupid As Long = -1

        ' -1 when no igroup, or more than one, has that name on the controller.
        igroups = filerDS.iGroup.Select("Name = '" & iGroupName & "' AND FilerID = " & FilerID)
        If igroups.Length = 1 Then
            Return igroups(0).iGroupID
        Else
            Return -1
        End If
    End Function

    Public Function DoesiGroupExist(ByVal FilerID As Long, ByVal iGroupName As String) As Boolean
        Dim igroups() As FilerDataSet.iGroupRow
        igroups = filerDS.iGroup.Select("Name = '" & iGroupName & "' AND FilerID = " & FilerID)
        ' True for one or more igroups of that name on the controller.
        If igroups.Length > 0 Then Return True Else Return False
    End Function

    Public Function GetHostIDbyName(ByVal Hostname As String) As Long
        Dim hostr() As FilerDataSet.HostRow
        Dim hostid As Long = -1

        ' -1 unless exactly one host has the name.
        hostr = filerDS.Host.Select("Hostname = '" & Hostname & "'")
        If hostr.Length = 1 Then
            hostid = hostr(0).HostID
        End If
        Return hostid
    End Function

    Public Function GetLUNIDbyPath(ByVal FilerID As Long, ByVal LUNPath As String) As Long
        'LUNPath may be in 3 formats:
        ' a) long form "/vol/volname/qtreename/objname",
        ' b) medium form "/vol/volname/objname", or 
        ' c) short form "objname"
        'FilerID is always required, volumeid/qtreeid may or may not be present depending on how deep the LUNPath is.

        Dim lunid As Long = -1, volumename As String, qtreename As String, objname As String
        ' re3 is tried first because re, which is not anchored, would also match the first two
        ' segments of a long path. "/vol/v1/q1/lun0" gives volume v1, qtree q1 and object
        ' lun0, and "/vol/v1/lun0" gives volume v1 and object lun0. A bare name matches
        ' neither pattern and gives -1.
        Dim re As New System.Text.RegularExpressions.Regex("/vol/([a-zA-Z0-9_]+)/([a-zA-Z0-9_\.]+)")
        Dim re3 As New System.Text.RegularExpressions.Regex("/vol/([a-zA-Z0-9_]+)/([a-zA-Z0-9_\.]+)/([a-zA-Z0-9_\.]+)")

        volumename = Nothing
        qtreename = Nothing
        objname = Nothing

        If re3.IsMatch(LUNPath) Then
            volumename = re3.Match(LUNPath).Groups(1).ToString
            qtreename = re3.Match(LUNPath).Groups(2).ToString
            objname = re3.Match(LUNPath).Groups(3).ToString
            lunid = GetLUNIDbyName(FilerID, objname, volumename, qtreename)
        ElseIf re.IsMatch(LUNPath) Then
            volumename = re.Match(LUNPath).Groups(1).ToString
            objname = re.Match(LUNPath).Groups(2).ToString
            lunid = GetLUNIDbyName(FilerID, objname, volumename, Nothing)
        End If

        Return lunid
    End Function

    Public Function GetLUNIDbyName(ByVal Filerid As Long, ByVal LUNName As String, ByVal VolumeName As String, Optional ByVal QtreeName As String = Nothing) As Long

        Dim lunr() As FilerDataSet.LUNRow
        Dim lunid As Long = -1
        ' An unknown volume gives VolumeID -1, and the LUN filter then finds nothing.
        Dim VolumeID As Long = GetVolumeIDbyName(Filerid, VolumeName)
        If LUNName = "" Then Return -1
        If VolumeName = "" Then Return -1
        If QtreeName IsNot Nothing Then
            ' lunid temporarily holds the qtree ID. A Nothing qtree name leaves it at -1 and
            ' drops the qtree condition. A qtree name that is not found returns 0, which is
            ' not below zero, so the filter then asks for QtreeID = 0.
            lunid = GetQtreeIDByName(Filerid, VolumeID, QtreeName)
        End If
        lunr = filerDS.LUN.Select("FilerID = " & Filerid & " AND VolumeID = " & VolumeID & " AND Name = '" & LUNName & IIf(lunid < 0, "'", "' AND QtreeID = " & lunid))
        If lunr.Length = 1 Then
            Return lunr(0).LUNID
        Else
            Return -1
        End If
    End Function

    Public Function GetHBAIDbyName(ByVal Hostname As String, ByVal HBA_Name As String) As Long
        Dim HBA_ID As Long = -1
        Dim Hostid As Long

        ' An unknown host gives -1 for HostID, so no HBA matches and -1 is returned.
        Hostid = GetHostIDbyName(Hostname)
        Dim hbrs() As FilerDataSet.HBARow = filerDS.HBA.Select("HBADescription = '" & HBA_Name & "' AND HostID=" & Hostid)
        If hbrs.Length = 1 Then
            HBA_ID = hbrs(0).HBA_ID
        End If

        Return HBA_ID
    End Function

    ' Return the port use state
    Public Function isPortused(ByVal portid As Integer)
        Dim portrow As FilerDataSet.FilerPortRow
        ' The port must exist. The function has no return type, so it returns Object holding a
        ' Boolean.
        portrow = filerDS.FilerPort.FindByPortID(portid)
        If portrow.Used Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function getNextShelfNumber(ByVal stackid As Integer)
        Dim shelfrows() As FilerDataSet.DiskShelfRow
        Dim i As Integer
        ' Shelves come back sorted by ShelfID. The first position i whose ShelfID is not i is
        ' the lowest free number in 1 to 6. IDs 1, 2 and 4 give 3, an empty stack gives 1, and
        ' a stack of six gives -1.
        shelfrows = filerDS.DiskShelf.Select("stackid=" & stackid, "ShelfID")
        If shelfrows.Length = 0 Then
            Return 1
        End If
        If shelfrows.Length = 6 Then
            Return -1
        End If
        For i = 1 To 6
            If shelfrows.Length >= i Then
                If shelfrows(i - 1).ShelfID <> i Then
                    Return i
                End If
            Else
                Return i
            End If
        Next
        Return -1
    End Function

    Public Function isShelfStackEmpty(ByVal stackid As Integer)
        Dim shelfrows() As FilerDataSet.DiskShelfRow
        ' The sort order has no effect on the result; only the count matters.
        shelfrows = filerDS.DiskShelf.Select("stackid=" & stackid, "ShelfID")
        If shelfrows.Length = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function ControllerHasRootVolume(ByVal AggrID As Long) As Boolean
        Dim ar As FilerDataSet.AggregateRow = filerDS.Aggregate.FindByAggregateID(AggrID)
        ' An unknown aggregate is treated as already having a root volume.
        If ar Is Nothing Then Return True
        ' Every volume of the aggregate's controller is checked, not only volumes in this
        ' aggregate.
        Dim vr() As FilerDataSet.FlexVolRow = filerDS.FlexVol.Select("FilerID = " & ar.FilerID)
        Dim flxvol As FilerDataSet.FlexVolRow
        For Each flxvol In vr
            ' A volume counts as root either by its root preset or by the literal name vol0.
            If flxvol.VolumePreset = "root" Then
                'found root volume
                Return True
            ElseIf flxvol.Name = "vol0" Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Sub setFilerPortStatus(ByVal portid As Integer, ByVal isUsed As Boolean)
        Dim portrow As FilerDataSet.FilerPortRow
        portrow = filerDS.FilerPort.FindByPortID(portid)
        ' The port must exist. The flag is committed at once with AcceptChanges.
        portrow.Used = isUsed
        portrow.AcceptChanges()
    End Sub

    Public Function getClusterRAWSpaceInGB(ByVal clusterid As Integer) As Long
        Dim shelfdr As FilerDataSet.DiskShelfRow
        Dim shelfdrs() As FilerDataSet.DiskShelfRow
        Dim size As Long = 0
        Dim ssr As FilerDataSet.StorageSystemRow

        ' The storage system must exist, because its onboard disk fields are read below.
        ssr = filerDS.StorageSystem.FindByClusterID(clusterid)

        shelfdrs = filerDS.DiskShelf.Select("clusterid = " & clusterid)
        For Each shelfdr In shelfdrs
            ' Raw GB for each shelf comes from its disk count and disk type.
            size = size + WAFL.CalculateRAWGBSize(shelfdr.Disks, shelfdr.DiskType, filerDS)
        Next

        ' Onboard disks are added only when both fields are set, the count is above 0 and the
        ' type is not empty.
        If Not ssr.IsFAS2000OnboardDiskTypeNull AndAlso Not ssr.IsFAS2000DiskCountNull AndAlso ssr.FAS2000DiskCount > 0 AndAlso ssr.FAS2000OnboardDiskType <> "" Then
            size = size + WAFL.CalculateRAWGBSize(ssr.FAS2000DiskCount, ssr.FAS2000OnboardDiskType, filerDS)
        End If

        Return size
    End Function


    Public Function getClusterRAWSpaceInFormattedStr(ByVal clusterid As Integer) As String
        Dim bytesize As Long
        'raw size is always in GB
        bytesize = getClusterRAWSpaceInGB(clusterid)

        ' The "#.###" pattern shows at most three decimals and drops a leading zero, so a
        ' total of 0 is formatted as " TB".
        Return String.Format("{0:#.###} TB", WAFL.ConvertSize(bytesize, "GB", "TB"))
    End Function

    Public Function isShelfFirstInStack(ByVal ShelfID As Long) As Boolean
        Dim retval As Boolean = False
        ' 7 starts above any possible shelf number, so the first shelf in the stack always
        ' lowers it.
        Dim lowestShelfNumber As Long = 7
        Dim dsr As FilerDataSet.DiskShelfRow
        Dim shelfrov As FilerDataSet.DiskShelfRow = filerDS.DiskShelf.FindByDiskShelfID(ShelfID)

        For Each dsr In filerDS.DiskShelf.Select("StackID = " & shelfrov.StackID)
            If dsr.ShelfID < lowestShelfNumber Then
                lowestShelfNumber = dsr.ShelfID
            End If
        Next
        ' True when the shelf's ShelfID is the lowest in its stack. The shelf row must exist.
        If shelfrov.ShelfID <= lowestShelfNumber Then
            retval = True
        End If
        Return retval
    End Function

    Public Function isShelfLastInStack(ByVal ShelfID As Long) As Boolean
        Dim retval As Boolean = False
        ' Starts at 0, so the loop leaves the highest ShelfID in the stack.
        Dim lowestShelfNumber As Long = 0
        Dim dsr As FilerDataSet.DiskShelfRow
        Dim shelfrov As FilerDataSet.DiskShelfRow = filerDS.DiskShelf.FindByDiskShelfID(ShelfID)

        For Each dsr In filerDS.DiskShelf.Select("StackID = " & shelfrov.StackID)
            If dsr.ShelfID > lowestShelfNumber Then
                lowestShelfNumber = dsr.ShelfID
            End If
        Next
        ' True when the shelf's ShelfID is the highest in its stack.
        If shelfrov.ShelfID >= lowestShelfNumber Then
            retval = True
        End If
        Return retval
    End Function

    Public Sub unMapShelfStack(ByVal stackid As Integer, Optional ByVal outPortOnly As Boolean = False)
        'outPortOnly only unmap the outport connection. Similar to the GUI when stack is resized down.
        Dim shelfstackrow As FilerDataSet.ShelfStackRow = filerDS.ShelfStack.FindByStackID(stackid)
        Dim unMapFilerPort As Boolean
        ' An unknown stack returns before anything is touched.
        If shelfstackrow Is Nothing Then Exit Sub
        ' Shelf stack in a fabric metro cluster will not set the port usage flag
        ' Because of the structure of a fabric metro cluster
        ' Shelf stack connects to the same port number of both controller.
        unMapFilerPort = False
        ' The stack's parent storage system must exist. In a fabric metro cluster the filer
        ' ports stay marked as used, while the stack's own port links are still cleared below.
        If Not shelfstackrow.StorageSystemRow.IsFabricMetroClusterNull Then
            If shelfstackrow.StorageSystemRow.FabricMetroCluster Then
                unMapFilerPort = True
            End If
        End If

        If shelfstackrow IsNot Nothing Then
            ' With outPortOnly set, the In links and In controllers are kept and only the Out
            ' ports are released.
            If Not outPortOnly Then
                ' -1 marks an unlinked port column, so only linked columns free their filer
                ' port and are reset.
                If shelfstackrow.InAFilerPortID >= 0 Then
                    If Not unMapFilerPort Then
                        setFilerPortStatus(shelfstackrow.InAFilerPortID, False)
                    End If
                    shelfstackrow.InAFilerPortID = -1
                    shelfstackrow.InAFilerID = -1
                End If
                If shelfstackrow.InBFilerPortID >= 0 Then
                    If Not unMapFilerPort Then
                        setFilerPortStatus(shelfstackrow.InBFilerPortID, False)
                    End If

                    shelfstackrow.InBFilerPortID = -1
                    shelfstackrow.InBFilerID = -1
                End If
            End If
            If shelfstackrow.OutAFilerPortID >= 0 Then
                If Not unMapFilerPort Then
                    setFilerPortStatus(shelfstackrow.OutAFilerPortID, False)
                End If
                shelfstackrow.OutAFilerPortID = -1
            End If

            If shelfstackrow.OutBFilerPortID >= 0 Then
                If Not unMapFilerPort Then
                    setFilerPortStatus(shelfstackrow.OutBFilerPortID, False)
                End If
                shelfstackrow.OutBFilerPortID = -1
            End If
        End If
        ' AcceptChanges runs on the whole ShelfStack table, so it also commits other pending
        ' edits in that table.
        filerDS.ShelfStack.AcceptChanges()
    End Sub


    Public Function GetSnapDriveVersionByHost(ByVal hostname As String) As String
        Dim currhostr As FilerDataSet.HostRow
        Dim ver As String = Nothing
        ' A missing or duplicated host also calls HandleEx inside GetHostRowByHostname.
        currhostr = GetHostRowByHostname(hostname)
        If currhostr IsNot Nothing Then
            ' Only hosts whose OS text contains "Windows" get a result. A null version column
            ' falls back to a fixed literal; every other case gives Nothing.
            If Not currhostr.IsOSNull AndAlso currhostr.OS.Contains("Windows") Then  'check OS is windows
                If currhostr.IsSnapDriveNull Then  'if no snapdrive version, set as current version
                    ver = "SnapDrive for Windows 5"
                Else
                    ver = currhostr.SnapDrive
                End If

            End If
        End If
        Return ver
    End Function
    Public Sub ClearFCSwitchPortConnection(ByVal portid As Long)
        ' The port must exist.
        Dim fpr As FilerDataSet.FCSwitchPortRow = filerDS.FCSwitchPort.FindByPortID(portid)
        Dim connectedswitch As FilerDataSet.FCSwitchPortRow
        ' For this connection type, ConnectedItemID is read as the ID of another switch port,
        ' and that port is cleared as well.
        If fpr.ConnectedItemType = 205 Then
            'When removing a switch port connection to a FCVI card,
            'the far side (i.e. the switchport we're connected to) is most likely a Partner CATFabric Switch.
            'In all other cases, we also clear out the remove switch port.
            connectedswitch = filerDS.FCSwitchPort.FindByPortID(fpr.ConnectedItemID)
            If Not connectedswitch Is Nothing Then
                connectedswitch.BeginEdit()
                connectedswitch.ConnectedItemID = -1
                ' Cleared ports get ID -1 and type 999 here, while MakeSwitchPortConnection
                ' writes -1 to both fields, so either type value can mark an unconnected port.
                connectedswitch.ConnectedItemType = 999
                connectedswitch.EndEdit()
                connectedswitch.AcceptChanges()
            End If
        End If
        fpr.BeginEdit()
        fpr.ConnectedItemID = -1
        fpr.ConnectedItemType = 999
        fpr.EndEdit()
        fpr.AcceptChanges()
    End Sub

    Public Sub CloneStorageContainer(ByVal srow As DataRow, ByVal ntype As Integer, ByVal pid As Long)
        Dim swToClone As New Stopwatch()
        swToClone.Start()

        ' The name is made unique against the destination parent before the row is copied.
        ' ntype is the parent's type in the numbering listed in createUniqueContainerName.
        Dim newname As Object = createUniqueContainerName(srow, ntype, pid)
        ' Column overrides applied to the copy. ExistingObject is set to False on every clone
        ' so it is treated as a new object.
        Dim parentidcol As System.Collections.Generic.Dictionary(Of String, Object) = New System.Collections.Generic.Dictionary(Of String, Object)
        parentidcol.Add("ExistingObject", False)

        Dim tab As DataTable

        tab = srow.Table
        Select Case tab.TableName
            Case filerDS.Aggregate.TableName
                parentidcol.Add("filerid", pid)
                ' The copy returned here supplies the new AggregateID for the volume clones
                ' below. If the copy fails, cloneStorageContainerRow passes the exception on
                ' to the caller.
                Dim naggr As FilerDataSet.AggregateRow = cloneStorageContainerRow(srow, newname, parentidcol)
                Dim dr1() As DataRow = srow.GetChildRows("FK_Aggregate_Flexvol")
                For Each drow As DataRow In dr1
                    ' The children of the source aggregate are cloned recursively under the
                    ' new aggregate, with parent type 3.
                    CloneStorageContainer(drow, 3, naggr.AggregateID)
                Next
            Case filerDS.FlexVol.TableName
                parentidcol.Add("aggregateid", pid)
                ' The destination aggregate must exist. Both filerid and vfilerID take its
                ' FilerID.
                parentidcol.Add("filerid", filerDS.Aggregate.FindByAggregateID(pid).FilerID)
                parentidcol.Add("vfilerID", filerDS.Aggregate.FindByAggregateID(pid).FilerID)
                Dim nflx As FilerDataSet.FlexVolRow = cloneStorageContainerRow(srow, newname, parentidcol)

                Dim dr1() As DataRow = srow.GetChildRows("FK_Flexvol_Qtree")
                For Each drow As DataRow In dr1
                    ' Qtrees are cloned under the new volume with parent type 4, and each one
                    ' then clones its own LUNs.
                    CloneStorageContainer(drow, 4, nflx.FlexVolID)
                Next
                Dim dr2() As DataRow = srow.GetChildRows("FK_Flexvol_LUN")
                For Each drow As DataRow In dr2
                    ' Only LUNs placed directly in the volume, with QtreeID -1, are cloned
                    ' here. LUNs inside qtrees are copied once, through their qtree.
                    If drow("QtreeID") = -1 Then
                        CloneStorageContainer(drow, 4, nflx.FlexVolID)
                    End If
                Next
            Case filerDS.Qtree.TableName
                parentidcol.Add("volumeid", pid)
                parentidcol.Add("filerid", filerDS.FlexVol.FindByFlexVolID(pid).FilerID)
                Dim nflx As FilerDataSet.QtreeRow = cloneStorageContainerRow(srow, newname, parentidcol)
                Dim dr1() As DataRow = srow.GetChildRows("FK_Qtree_LUN")
                For Each drow As DataRow In dr1
                    ' LUNs are cloned with parent type 5, so they land in the new qtree.
                    CloneStorageContainer(drow, 5, nflx.QtreeID)

                Next
            Case filerDS.LUN.TableName
                Dim igrouprows() As FilerDataSet.iGroupRow = Nothing
                Dim parentfilerid As Long = -1
                'parentid is either a flexvol or a qtree... set appropriate items here.
                If ntype = 4 Then
                    parentfilerid = filerDS.FlexVol.FindByFlexVolID(pid).FilerID
                    parentidcol.Add("filerid", parentfilerid)
                    parentidcol.Add("volumeid", pid)
                    parentidcol.Add("qtreeid", -1)
                ElseIf ntype = 5 Then
                    parentfilerid = filerDS.Qtree.FindByQtreeID(pid).FilerID
                    parentidcol.Add("filerid", parentfilerid)
                    parentidcol.Add("qtreeid", pid)
                    parentidcol.Add("volumeid", filerDS.Qtree.FindByQtreeID(pid).VolumeID)
                End If

                If srow.Table.Columns.Contains("PresetValue") Then
                    ' When the source LUN is mapped by igroup and the destination controller
                    ' has no igroup of that name, MappedTo is cleared on the copy.
                    If srow("PresetValue") = "iGroup" Then
                        igrouprows = filerDS.iGroup.Select("Name='" & srow("MappedTo") & "' And FilerId=" & parentfilerid)
                        If igrouprows.Length = 0 Then
                            parentidcol.Add("MappedTo", "")
                        End If
                    End If
                End If


                cloneStorageContainerRow(srow, newname, parentidcol)
        End Select

        swToClone.Stop()
    End Sub


    Private Function createUniqueContainerName(ByVal srow As DataRow, ByVal pntype As Integer, ByVal parentid As Long) As Object
        'pntype = NodeType of the parent that srow is being cloned to.
        'The name is taken from srow and may end in a sequential increment.
        'parentid new parent id for row that srow is being cloned to
        Dim whereclause As String, woutnumb As String, sufix As String, cutpos As Integer, sufixnum As Integer, parentidname As String
        ' The name column is read as a string, so the source row must have a non-empty name
        ' for the suffix parsing below.
        Dim newname As String = srow("name")

        sufix = newname.Substring(newname.Length - 1)
        sufixnum = 0
        cutpos = newname.Length
        ' Only the last character is parsed at first. "vol12" yields suffix 2 with cutpos
        ' before it, and "data" yields suffix 0 with cutpos at its end.
        If IsNumeric(newname.Substring(cutpos - 1)) Then
            cutpos = cutpos - 1
            sufixnum = newname.Substring(cutpos)
        End If

        woutnumb = newname
        ' Aggregates are unique per controller and qtrees per volume, so the parent ID given
        ' for those cases is turned into the controller or volume ID the source row can be
        ' compared with.
        Select Case pntype
            Case 2 'controller
                parentidname = "FilerID"
            Case 3 'aggregate
                parentidname = "FilerID"
                parentid = filerDS.Aggregate.FindByAggregateID(parentid).FilerID
            Case 4 'volume
                parentidname = "VolumeID"
            Case 5 'qtree
                parentidname = "VolumeID"
                parentid = filerDS.Qtree.FindByQtreeID(parentid).VolumeID
            ' Any other parent type returns Nothing, and the clone then uses a Nothing name.
            Case Else
                Return Nothing
        End Select

        ' Cloning into the source's own parent always bumps the suffix. "data1" becomes
        ' "data2" and "data" becomes "data1". When the suffix is 9, 99 or 999 and the
        ' character before it is a digit, the number is widened first, so "vol19" reads as 19
        ' and becomes "vol20".
        If srow(parentidname) = parentid Then ' cloning to exist parent. so add number to name to make them different.
            If (sufixnum = 9 Or sufixnum = 99 Or sufixnum = 999) And IsNumeric((woutnumb.Substring(cutpos - 1))) Then
                cutpos = cutpos - 1
                sufixnum = woutnumb.Substring(cutpos)
            End If
            sufixnum = sufixnum + 1
            woutnumb = woutnumb.Substring(0, cutpos) & sufixnum
        End If

        whereclause = parentidname & "=" & parentid & " And name='" & woutnumb & "'"
        ' Keeps incrementing until no row in the table has this name under the same parent.
        ' With "data2" taken, the next try is "data3". A name bumped from "vol9" becomes
        ' "vol10", and later tries go on from 10 as one number.
        While srow.Table.Select(whereclause).Length > 0
            If (sufixnum = 9 Or sufixnum = 99 Or sufixnum = 999) And IsNumeric((woutnumb.Substring(cutpos - 1))) Then
                cutpos = cutpos - 1
                sufixnum = woutnumb.Substring(cutpos)
            End If
            sufixnum = sufixnum + 1
            woutnumb = woutnumb.Substring(0, cutpos) & sufixnum
            whereclause = parentidname & "=" & parentid & " And name='" & woutnumb & "'"
        End While

        Return woutnumb
    End Function


    Private Function cloneStorageContainerRow(ByVal srow As DataRow, ByVal newName As String, ByVal pdict As Dictionary(Of String, Object)) As DataRow
        Dim nrow As DataRow = Nothing
        Dim itags() As Object, key As String
        Dim tab As DataTable = srow.Table

        ' The copy starts as every value of the source row. Column 0 is set to Nothing, so
        ' Rows.Add uses that column's default; the callers then read the new ID from it.
        itags = srow.ItemArray
        itags(0) = Nothing
        Try
            Select Case tab.TableName

                Case filerDS.Aggregate.TableName
                    itags(filerDS.Aggregate.Columns("Name").Ordinal) = newName
                    For Each key In pdict.Keys
                        ' Each key must be a column of the table. Otherwise Columns(key) is
                        ' Nothing, and the exception is passed on to the caller.
                        itags(filerDS.Aggregate.Columns(key).Ordinal) = pdict.Item(key)
                    Next
                    nrow = filerDS.Aggregate.Rows.Add(itags)
                    nrow.AcceptChanges()

                    ' take care of diskType and raidgroups. If the targeted Filer does not contain the particular disktype or raidgroup
                    ' that is required in the srcaggr, do not copy the raidgroup spec and clear the diskType
                    ' record a message to the log
                    Dim srcaggr As FilerDataSet.AggregateRow = srow
                    Dim dstaggr As FilerDataSet.AggregateRow = nrow
                    Dim dstrg As FilerDataSet.RaidGroupRow = Nothing
                    ' The disk check runs only when the copy lands in another storage system.
                    ' Within the same system the raid groups are always copied.
                    If srcaggr.FilerRow.ClusterID <> dstaggr.FilerRow.ClusterID Then
                        If dstaggr.AdvRGLayout = False Then
                            ' In a simple layout, a destination controller without the
                            ' aggregate's disk type shows a message, clears DiskType, and
                            ' returns before any raid group is copied.
                            If filerDS.DiskAllocation.Select("Filerid=" & dstaggr.FilerID & " and diskType='" & dstaggr.DiskType & "'").Length = 0 Then
                                Dim msg = dstaggr.DiskType & " is not installed in " & dstaggr.FilerRow.Hostname & ". DiskType information is not copied with " & newName
                                MsgBox(msg)
                                dstaggr.DiskType = ""
                                dstaggr.AcceptChanges()
                                nrow = dstaggr
                                Return nrow
                            End If
                        Else
                            Dim msg
                            ' In an advanced layout, the first raid-group disk size missing on
                            ' the destination shows a message. It then clears DiskType, turns
                            ' the advanced layout off, and returns without copying raid
                            ' groups.
                            For Each rg As FilerDataSet.RaidGroupRow In srcaggr.GetRaidGroupRows
                                For Each drg As FilerDataSet.RaidGroupDisksRow In rg.GetRaidGroupDisksRows
                                    If filerDS.DiskAllocation.Select("Filerid=" & dstaggr.FilerID & " and diskType='" & drg.DiskSize & "'").Length = 0 Then
                                        msg = drg.DiskSize & " is not installed in " & dstaggr.FilerRow.Hostname & ". DiskType information is not copied with " & newName
                                        MsgBox(msg)
                                        dstaggr.DiskType = ""
                                        dstaggr.AdvRGLayout = False
                                        dstaggr.AcceptChanges()
                                        nrow = dstaggr
                                        Return nrow
                                    End If
                                Next
                            Next
                        End If
                    End If


                    For Each rowrg As FilerDataSet.RaidGroupRow In srcaggr.GetRaidGroupRows
                        itags = rowrg.ItemArray
                        itags(0) = Nothing
                        ' Column 0 of each copied raid group is left to its default, and
                        ' column 1 receives the new aggregate's ID. Disk rows likewise get the
                        ' new raid group's ID in column 1.
                        itags(1) = dstaggr.AggregateID
                        dstrg = filerDS.RaidGroup.Rows.Add(itags)
                        For Each rowdisks As FilerDataSet.RaidGroupDisksRow In rowrg.GetRaidGroupDisksRows
                            itags = rowdisks.ItemArray
                            itags(0) = Nothing
                            itags(1) = dstrg.RAIDGroupID
                            filerDS.RaidGroupDisks.Rows.Add(itags)
                        Next
                    Next

                Case filerDS.FlexVol.TableName
                    itags(filerDS.FlexVol.Columns("Name").Ordinal) = newName
                    For Each key In pdict.Keys
                        itags(filerDS.FlexVol.Columns(key).Ordinal) = pdict.Item(key)
                    Next
                    nrow = filerDS.FlexVol.Rows.Add(itags)
                    nrow.AcceptChanges()

                Case filerDS.Qtree.TableName
                    itags(filerDS.Qtree.Columns("Name").Ordinal) = newName
                    For Each key In pdict.Keys
                        itags(filerDS.Qtree.Columns(key).Ordinal) = pdict.Item(key)
                    Next
                    nrow = filerDS.Qtree.Rows.Add(itags)
                    nrow.AcceptChanges()

                Case filerDS.LUN.TableName
                    itags(filerDS.LUN.Columns("Name").Ordinal) = newName
                    For Each key In pdict.Keys
                        itags(filerDS.LUN.Columns(key).Ordinal) = pdict.Item(key)
                    Next
                    ' The LUN copy keeps the source's other settings, such as size,
                    ' reservation and mapping. Only the name, the parent columns,
                    ' ExistingObject and MappedTo may change.
                    nrow = filerDS.LUN.Rows.Add(itags)
                    nrow.AcceptChanges()

            End Select
        Catch ex As Exception
            Throw
        End Try

        Return nrow
    End Function

    Public Function getNumberOfdisksInRaidGroup(ByVal rgid As Long) As Integer
        Dim count As Integer
        Dim rr As FilerDataSet.RaidGroupRow
        ' The raid group must exist; the overload below reads its parent aggregate.
        rr = filerDS.RaidGroup.FindByRAIDGroupID(rgid)
        count = getNumberOfdisksInRaidGroup(rr)
        Return count
    End Function

    Public Function getNumberOfdisksInRaidGroup(ByVal rr As FilerDataSet.RaidGroupRow) As Integer
        Dim count As Integer = 0
        Dim syncMirrorFactor As Integer
        Dim rdr As FilerDataSet.RaidGroupDisksRow

        syncMirrorFactor = 1
        ' Disks are doubled for sync-mirrored aggregates. Disk rows of 5 and 2 give 14 when
        ' mirrored and 7 when not.
        If rr.AggregateRow.SyncMirrored Then syncMirrorFactor = 2
        For Each rdr In rr.GetRaidGroupDisksRows
            count = count + rdr.Disks * syncMirrorFactor
        Next
        Return count
    End Function

    Public Function getNumberOfdisksInAggregate(ByVal aggrid As Long, Optional ByVal excludeExistingObject As Boolean = False) As Integer
        Dim ar As FilerDataSet.AggregateRow = filerDS.Aggregate.FindByAggregateID(aggrid)
        Dim rr As FilerDataSet.RaidGroupRow
        Dim count As Integer = 0
        For Each rr In ar.GetRaidGroupRows
            ' With excludeExistingObject set, raid groups flagged ExistingObject are skipped,
            ' so only newly planned disks are counted.
            If excludeExistingObject AndAlso rr.ExistingObject Then
                Continue For
            End If
            count += getNumberOfdisksInRaidGroup(rr)
        Next
        Return count
    End Function

    Public Sub MakeVfiler0(ByVal fdr As FilerDataSet.FilerRow)
        ' Adds at most one default MultiStore row per controller.
        If filerDS.MultiStore.Select("FilerID = " & fdr.FilerID & " AND Name = 'vfiler0'").Length > 0 Then Exit Sub
        Dim msr As FilerDataSet.MultiStoreRow
        msr = filerDS.MultiStore.NewMultiStoreRow
        msr.FilerID = fdr.FilerID
        msr.Name = "vfiler0"
        ' The default IP space should already exist, which MakeDefaultIPSpace ensures.
        ' Otherwise GetDefaultIPSpaceID calls HandleEx and the row gets IPSpaceID 0.
        msr.IPSpaceID = GetDefaultIPSpaceID(fdr.FilerID)
        filerDS.MultiStore.AddMultiStoreRow(msr)
    End Sub

    Public Sub MakeDefaultIPSpace(ByVal fdr As FilerDataSet.FilerRow)
        Dim mspr As FilerDataSet.IPSpaceRow
        ' Adds the default IP space once per controller. It should run before MakeVfiler0,
        ' which reads its ID.
        If filerDS.IPSpace.Select("Name = 'default-ipspace' AND FilerID = " & fdr.FilerID).Length = 0 Then
            mspr = filerDS.IPSpace.NewIPSpaceRow
            mspr.FilerID = fdr.FilerID
            mspr.Name = "default-ipspace"
            filerDS.IPSpace.AddIPSpaceRow(mspr)
        End If
    End Sub

#End Region
End Class
