Imports CalreRix
Module CLI_iGroups

    ''' <summary>
    ''' Groups are created before ALUA is set and before members are added, because the later lines
    ''' name the group. An exception in one step skips the steps after it.
    ''' </summary>
    Public Sub Output_iGroups(ByVal FilerDS As FilerDataSet)
        Try
            Dim helper As New DBHelper(FilerDS)
            iGroup_Create(FilerDS, helper)
            iGroup_setALUA(FilerDS, helper)
            iGroup_Add(FilerDS, helper)

        Catch ex As Exception
            CalreRix.ASPEN_Util.HandleEx(ex, True)
        End Try
    End Sub

    Private Sub iGroup_Create(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim MyOutputString As String = ""
        Dim MyFileName As String = ""
        Dim MyHostname As String
        Dim iGroupDataView As DataView
        iGroupDataView = New DataView(FilerDS.iGroup)

        If ASPEN_Settings("OptionSortCLIOutput") Then iGroupDataView.Sort = "Name"

        Dim iGroupRow As FilerDataSet.iGroupRow
        Dim MyRow As DataRow
        Dim iGroupDataTable As FilerDataSet.iGroupDataTable

        For Each MyRow In iGroupDataView.ToTable.Rows
            iGroupDataTable = New FilerDataSet.iGroupDataTable()
            iGroupRow = iGroupDataTable.NewRow
            iGroupRow.ItemArray = MyRow.ItemArray
            ' Output goes to the same per-host file that the volume commands use.
            MyHostname = helper.GetHostnamebyFilerID(iGroupRow.FilerID)
            MyFileName = MyHostname & "_cmds.txt"

            With iGroupRow

                ' Groups flagged Existing get no create line, but they still get ALUA and member
                ' lines from the later steps.
                If Not .Existing Then
                    ' Type "fcp" selects -f and any other type selects -i. Example: Type "iscsi",
                    ' OSType "windows" and Name "ig1" give "igroup create -i -t windows ig1".
                    MyOutputString = "igroup create " & IIf(.Type = "fcp", "-f ", "-i ") & "-t " & .OSType & " " & .Name

                    CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
                End If
            End With

        Next

    End Sub

    Private Sub iGroup_Add(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim MyOutputString As String = ""
        Dim MyFileName As String = ""
        Dim MyHostname As String
        Dim iGroupMemberDataView As DataView
        iGroupMemberDataView = New DataView(FilerDS.iGroupMember)

        ' When sorting is on, members are ordered by expIGroup, so each group's add lines sit
        ' together.
        If ASPEN_Settings("OptionSortCLIOutput") Then iGroupMemberDataView.Sort = "expIGroup"

        Dim iGroupMemberDataTable As FilerDataSet.iGroupMemberDataTable
        Dim iGroupMemberRow As FilerDataSet.iGroupMemberRow
        Dim iGroupRow As FilerDataSet.iGroupRow
        Dim HBARow As FilerDataSet.HBARow
        Dim MyRow As DataRow


        For Each MyRow In iGroupMemberDataView.ToTable.Rows
            iGroupMemberDataTable = New FilerDataSet.iGroupMemberDataTable()
            iGroupMemberRow = iGroupMemberDataTable.NewRow
            iGroupMemberRow.ItemArray = MyRow.ItemArray
            ' Each member is resolved to its group and its HBA through the full data set's tables.
            ' If no row matches, the lookup returns Nothing, and reading its fields then raises an
            ' exception that goes to the handler in Output_iGroups.
            iGroupRow = FilerDS.iGroup.FindByiGroupID(iGroupMemberRow.iGroupID)
            HBARow = FilerDS.HBA.FindByHBA_ID(iGroupMemberRow.HBA_ID)

            ' The host comes from the group's FilerID, so each member line lands in the file of
            ' the host that owns the group.
            MyHostname = helper.GetHostnamebyFilerID(iGroupRow.FilerID)
            MyFileName = MyHostname & "_cmds.txt"
            ' One line is written per membership, e.g. "igroup add ig1 " followed by the HBA's
            ' Address.
            MyOutputString = "igroup add " & iGroupRow.Name & " " & HBARow.Address

            CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
        Next
    End Sub

    ''' <summary>
    ''' Writes "alua yes" for qualifying groups. Groups that don't qualify get no line, so no
    ''' command here ever turns ALUA off.
    ''' </summary>
    Private Sub iGroup_setALUA(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim MyOutputString As String = ""
        Dim MyFileName As String = ""
        Dim MyHostname As String
        Dim iGroupDataView As DataView
        iGroupDataView = New DataView(FilerDS.iGroup)

        If ASPEN_Settings("OptionSortCLIOutput") Then iGroupDataView.Sort = "Name"

        Dim iGroupRow As FilerDataSet.iGroupRow
        Dim MyRow As DataRow
        Dim iGroupDataTable As FilerDataSet.iGroupDataTable

        For Each MyRow In iGroupDataView.ToTable.Rows
            iGroupDataTable = New FilerDataSet.iGroupDataTable()
            iGroupRow = iGroupDataTable.NewRow
            iGroupRow.ItemArray = MyRow.ItemArray
            MyHostname = helper.GetHostnamebyFilerID(iGroupRow.FilerID)
            MyFileName = MyHostname & "_cmds.txt"

            ' ALUA is set only for fcp groups with the flag on; groups of any other type are
            ' skipped even when ALUA is True.
            If iGroupRow.ALUA AndAlso iGroupRow.Type = "fcp" Then
                MyOutputString = "igroup set " & iGroupRow.Name & " alua yes"
                CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
            End If
        Next
    End Sub
End Module
