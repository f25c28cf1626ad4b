Imports CalreRix

Module CLI_FlexVols
    ''' <summary>
    ''' Runs the volume steps in a fixed order. Each step loops over every FlexVol row and writes
    ''' its own group of lines, so for a host all create and resize lines come before any snap
    ''' reserve line, and so on down to the dedup schedule. Later lines name volumes that the first
    ''' step creates, so Output_FlexvolCreate has to stay first.
    ''' </summary>
    Public Sub Output_Flexvols(ByVal FilerDS As FilerDataSet)
        Try
            Dim helper As DBHelper
            ' One helper is shared by all steps. Each step uses it only to map a row's FilerID to
            ' the host name that selects the output file.
            helper = New DBHelper(FilerDS)

            Output_FlexvolCreate(FilerDS, helper)
            Output_VolumeSnapReserve(FilerDS, helper)
            Output_VolumeSnapAutoDelete(FilerDS, helper)
            Output_VolumeAutoGrow(FilerDS, helper)
            Output_VolumeOptions(FilerDS, helper)
            Output_VolumeSecurityStyle(FilerDS, helper)
            Output_SnapshotSchedule(FilerDS, helper)
            Output_SIS(FilerDS, helper)
            Output_SIS_Schedule(FilerDS, helper)

        Catch ex As Exception
            ' An exception in any step skips every step after it.
            CalreRix.ASPEN_Util.HandleEx(ex, True)
        End Try


    End Sub

    ''' <summary>
    ''' Writes one create-or-resize line for each sized volume. The form of the line depends on
    ''' RootVolume, ExistingObject and Guarantee.
    ''' </summary>
    Private Sub Output_FlexvolCreate(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim MyOutputString As String
        Dim MyHostname As String
        Dim MyFileName As String
        Dim FlexVolDataView As DataView
        Dim FlexVolRow As FilerDataSet.FlexVolRow
        Dim MyRow As DataRow
        Dim FlexVolDataTable As FilerDataSet.FlexVolDataTable


        ' A DataView over the FlexVol table. When the sort setting is on, ToTable returns the rows
        ' ordered by Name; otherwise they come in table order.
        FlexVolDataView = New DataView(FilerDS.FlexVol)

        If ASPEN_Settings("OptionSortCLIOutput") Then
            FlexVolDataView.Sort = "Name"
        End If

        ' ToTable yields an untyped snapshot, so each row's values are copied into a new typed row
        ' to reach the named column properties. The fresh table made for each row is never added
        ' to the data set.
        For Each MyRow In FlexVolDataView.ToTable.Rows
            FlexVolDataTable = New FilerDataSet.FlexVolDataTable
            FlexVolRow = FlexVolDataTable.NewRow
            FlexVolRow.ItemArray = MyRow.ItemArray

            MyHostname = helper.GetHostnamebyFilerID(FlexVolRow.FilerID)
            ' There is one command file per host: a volume on host "fas01" goes to
            ' "fas01_cmds.txt". Every step below and the iGroup output write to that same file.
            MyFileName = MyHostname & "_cmds.txt"

            ' A Size of zero means this step writes no line for the volume. Most of the steps
            ' below use the same gate.
            If FlexVolRow.Size <> 0 Then

                'if we are dealing with a root volume all we do is resize it
                If FlexVolRow.RootVolume Then
                    ' The short form of Unit is appended with no space, so Size 500 gives "vol
                    ' size vol0 500" followed directly by the unit. No guarantee flag or aggregate
                    ' is written for a root volume.
                    MyOutputString = "vol size " & FlexVolRow.Name & " " & FlexVolRow.Size & ASPEN_Util.ConvertToShortUnit(FlexVolRow.Unit)
                Else


                    ' Holds the text between the name and the aggregate. It is a single space
                    ' normally, or " -s none " when the guarantee is exactly "none"; a null or any
                    ' other guarantee keeps the single space.
                    Dim defaultReserve As String
                    defaultReserve = " "

                    If Not FlexVolRow.IsGuaranteeNull Then

                        If FlexVolRow.Guarantee = "none" Then

                            defaultReserve = " -s none "
                        End If
                    End If
                    ' Volumes marked as already existing get a vol size line instead of vol
                    ' create, with only the name and the size.
                    If FlexVolRow.ExistingObject Then
                        MyOutputString = "vol size " & FlexVolRow.Name & " " & FlexVolRow.Size & ASPEN_Util.ConvertToShortUnit(FlexVolRow.Unit)
                    Else
                        ' Example: name "data1", Guarantee "none", expAggregate "aggr1" and Size
                        ' 200 give "vol create data1 -s none aggr1 200" plus the short unit.
                        MyOutputString = "vol create " & FlexVolRow.Name & defaultReserve & FlexVolRow.expAggregate & " " & FlexVolRow.Size & ASPEN_Util.ConvertToShortUnit(FlexVolRow.Unit)
                    End If
                End If

                CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)

            End If
        Next

        Exit Sub

    End Sub

    ''' <summary>
    ''' Writes the snapshot reserve for every sized volume, root volumes included.
    ''' </summary>
    Private Sub Output_VolumeSnapReserve(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim MyOutputString As String
        Dim MyHostname As String
        Dim MyFileName As String
        Dim FlexVolDataView As DataView
        Dim FlexVolRow As FilerDataSet.FlexVolRow
        Dim MyRow As DataRow
        Dim FlexVolDataTable As FilerDataSet.FlexVolDataTable

        FlexVolDataView = New DataView(FilerDS.FlexVol)

        If ASPEN_Settings("OptionSortCLIOutput") Then
            FlexVolDataView.Sort = "Name"
        End If

        For Each MyRow In FlexVolDataView.ToTable.Rows
            FlexVolDataTable = New FilerDataSet.FlexVolDataTable
            FlexVolRow = FlexVolDataTable.NewRow
            FlexVolRow.ItemArray = MyRow.ItemArray
            MyHostname = helper.GetHostnamebyFilerID(FlexVolRow.FilerID)
            MyFileName = MyHostname & "_cmds.txt"

            If FlexVolRow.Size <> 0 Then

                ' SnapReserve is held as a fraction and written as a percent figure: 0.2 becomes
                ' "snap reserve data1 20".
                MyOutputString = "snap reserve " & FlexVolRow.Name & " " & FlexVolRow.SnapReserve * 100

                CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)

            End If
        Next


    End Sub


    ''' <summary>
    ''' Writes the auto-delete state and its settings for each sized volume.
    ''' </summary>
    Private Sub Output_VolumeSnapAutoDelete(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim MyOutputString As String
        Dim MyHostname As String
        Dim MyFileName As String
        Dim FlexVolDataView As DataView
        Dim FlexVolRow As FilerDataSet.FlexVolRow
        Dim MyRow As DataRow
        Dim FlexVolDataTable As FilerDataSet.FlexVolDataTable

        Dim MyFirstOption As Boolean

        FlexVolDataView = New DataView(FilerDS.FlexVol)

        If ASPEN_Settings("OptionSortCLIOutput") Then
            FlexVolDataView.Sort = "Name"
        End If

        For Each MyRow In FlexVolDataView.ToTable.Rows
            FlexVolDataTable = New FilerDataSet.FlexVolDataTable
            FlexVolRow = FlexVolDataTable.NewRow
            FlexVolRow.ItemArray = MyRow.ItemArray
            MyHostname = helper.GetHostnamebyFilerID(FlexVolRow.FilerID)
            MyFileName = MyHostname & "_cmds.txt"

            If FlexVolRow.Size <> 0 Then

                ' When auto-delete is on, up to two lines are written: the bare "on" line, then a
                ' second line with the same prefix that carries only the options that are set.
                If FlexVolRow.SnapshotAutoDelete Then

                    MyOutputString = "snap autodelete " & FlexVolRow.Name

                    ' The trailing space after "on" is part of the written line.
                    CLI_Output_Engine.print_to_file(MyFileName, MyOutputString & " on ")

                    ' Despite its name, this flag records whether any option at all was appended,
                    ' and it alone decides whether the second line is written.
                    MyFirstOption = False

                    ' Each option is skipped when its column is null or empty, so a volume with
                    ' none of them set gets only the "on" line. Example: Commitment "try" and
                    ' Trigger "volume" give "snap autodelete data1 commitment try trigger volume".
                    If Not FlexVolRow.IsCommitmentNull Then
                        If FlexVolRow.Commitment <> "" Then
                            MyOutputString = MyOutputString & " commitment " & FlexVolRow.Commitment
                            MyFirstOption = True
                        End If
                    End If

                    If Not FlexVolRow.IsTriggerNull Then
                        If FlexVolRow.Trigger <> "" Then
                            MyOutputString = MyOutputString & " trigger " & FlexVolRow.Trigger
                            MyFirstOption = True
                        End If
                    End If

                    If Not FlexVolRow.IsTargetFreeSpaceNull Then
                        ' Only positive values are written, and CInt rounds them to whole numbers,
                        ' so 20.6 becomes 21. A zero or negative value leaves the option out.
                        If FlexVolRow.TargetFreeSpace > 0 Then
                            MyOutputString = MyOutputString & " target_free_space " & CInt(FlexVolRow.TargetFreeSpace)
                            MyFirstOption = True
                        End If
                    End If

                    If Not FlexVolRow.IsDeleteOrderNull Then
                        If FlexVolRow.DeleteOrder <> "" Then
                            MyOutputString = MyOutputString & " delete_order " & FlexVolRow.DeleteOrder
                            MyFirstOption = True
                        End If
                    End If

                    If MyFirstOption Then
                        CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
                    End If

                Else
                    ' For a sized volume, a disabled auto-delete is always written explicitly as
                    ' "off".
                    MyOutputString = "snap autodelete " & FlexVolRow.Name & " off"
                    CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes exactly one vol autosize line for each sized volume: either on, with optional limits,
    ''' or off.
    ''' </summary>
    Private Sub Output_VolumeAutoGrow(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim MyOutputString As String
        Dim MyInc As String
        Dim MyMax As String
        Dim MyHostname As String
        Dim MyFileName As String
        Dim FlexVolDataView As DataView
        Dim FlexVolRow As FilerDataSet.FlexVolRow
        Dim MyRow As DataRow
        Dim FlexVolDataTable As FilerDataSet.FlexVolDataTable

        MyOutputString = ""

        FlexVolDataView = New DataView(FilerDS.FlexVol)

        If ASPEN_Settings("OptionSortCLIOutput") Then
            FlexVolDataView.Sort = "Name"
        End If

        For Each MyRow In FlexVolDataView.ToTable.Rows
            FlexVolDataTable = New FilerDataSet.FlexVolDataTable
            FlexVolRow = FlexVolDataTable.NewRow
            FlexVolRow.ItemArray = MyRow.ItemArray
            MyHostname = helper.GetHostnamebyFilerID(FlexVolRow.FilerID)
            MyFileName = MyHostname & "_cmds.txt"

            If FlexVolRow.Size <> 0 Then
                If FlexVolRow.VolumeAutoGrow Then
                    MyOutputString = "vol autosize " & FlexVolRow.Name

                    ' The test parses as (Increment = 0) = False, so -i is written only when the
                    ' increment is nonzero and its unit is non-empty. A nonzero value with an
                    ' empty unit is dropped.
                    If FlexVolRow.VolumeAutoGrowIncrement = 0 = False And FlexVolRow.VolumeAutoGrowIncrementUnit <> "" Then
                        MyInc = FlexVolRow.VolumeAutoGrowIncrement & CalreRix.ASPEN_Util.ConvertToShortUnit(FlexVolRow.VolumeAutoGrowIncrementUnit)
                        MyOutputString = MyOutputString & " -i " & MyInc
                    End If

                    ' The maximum follows the same rule. Example: increment 10 and max 0 give "vol
                    ' autosize data1 -i 10" plus the increment's short unit, then " on", with no
                    ' -m.
                    If FlexVolRow.VolumeAutoGrowMax = 0 = False And FlexVolRow.VolumeAutoGrowMaxUnit <> "" Then
                        MyMax = FlexVolRow.VolumeAutoGrowMax & CalreRix.ASPEN_Util.ConvertToShortUnit(FlexVolRow.VolumeAutoGrowMaxUnit)
                        MyOutputString = MyOutputString & " -m " & MyMax
                    End If

                    ' The "on" keyword always comes last, after any -i and -m.
                    MyOutputString = MyOutputString & " on"
                Else
                    MyOutputString = "vol autosize " & FlexVolRow.Name & " off"
                End If

                CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
            End If

        Next

        Exit Sub

    End Sub

    ''' <summary>
    ''' Writes the snapshot schedule for each volume.
    ''' </summary>
    Private Sub Output_SnapshotSchedule(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim MyOutputString As String
        Dim MyHostname As String
        Dim MyFileName As String
        Dim FlexVolDataView As DataView
        Dim FlexVolRow As FilerDataSet.FlexVolRow
        Dim MyRow As DataRow
        Dim FlexVolDataTable As FilerDataSet.FlexVolDataTable

        FlexVolDataView = New DataView(FilerDS.FlexVol)

        If ASPEN_Settings("OptionSortCLIOutput") Then
            FlexVolDataView.Sort = "Name"
        End If

        For Each MyRow In FlexVolDataView.ToTable.Rows
            FlexVolDataTable = New FilerDataSet.FlexVolDataTable
            FlexVolRow = FlexVolDataTable.NewRow
            FlexVolRow.ItemArray = MyRow.ItemArray
            MyHostname = helper.GetHostnamebyFilerID(FlexVolRow.FilerID)
            MyFileName = MyHostname & "_cmds.txt"

            If FlexVolRow.Size <> 0 Then
                ' Counts are written in the order weekly, nightly, hourly, and a non-empty
                ' HourlySchedule is appended after "@". Example: 0, 2, 6 and "8,12,16,20" give
                ' "snap sched data1 0 2 6@8,12,16,20". IIf evaluates both branches, which is
                ' harmless here because both are plain strings.
                MyOutputString = "snap sched " & FlexVolRow.Name & " " & FlexVolRow.WeeklySnapshots & " " & FlexVolRow.NightlySnapshots & " " & FlexVolRow.HourlySnapshots & IIf(FlexVolRow.HourlySchedule = "", "", "@" & FlexVolRow.HourlySchedule)
            Else
                ' Unlike the earlier steps, a zero-size volume still reaches print_to_file, with
                ' Nothing passed as the line.
                MyOutputString = Nothing
            End If

            CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
        Next

        Exit Sub
    End Sub

    ''' <summary>
    ''' Turns on deduplication for volumes whose SIS flag is True.
    ''' </summary>
    Private Sub Output_SIS(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim MyOutputString As String
        Dim MyHostname As String
        Dim MyFileName As String
        Dim FlexVolDataView As DataView
        Dim FlexVolRow As FilerDataSet.FlexVolRow
        Dim MyRow As DataRow
        Dim FlexVolDataTable As FilerDataSet.FlexVolDataTable

        FlexVolDataView = New DataView(FilerDS.FlexVol)

        If ASPEN_Settings("OptionSortCLIOutput") Then
            FlexVolDataView.Sort = "Name"
        End If

        For Each MyRow In FlexVolDataView.ToTable.Rows
            FlexVolDataTable = New FilerDataSet.FlexVolDataTable
            FlexVolRow = FlexVolDataTable.NewRow
            FlexVolRow.ItemArray = MyRow.ItemArray
            MyHostname = helper.GetHostnamebyFilerID(FlexVolRow.FilerID)
            MyFileName = MyHostname & "_cmds.txt"

            ' This step has no Size gate. The null test by column name comes first because the
            ' typed SIS property throws on a null value. Both null and False pass Nothing to
            ' print_to_file.
            If Not FlexVolRow.IsNull("SIS") Then
                If FlexVolRow.SIS Then
                    ' The command names the volume by its path, e.g. "sis on /vol/data1".
                    MyOutputString = "sis on /vol/" & FlexVolRow.Name
                Else
                    MyOutputString = Nothing
                End If
            Else
                MyOutputString = Nothing
            End If

            CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)

        Next

        Exit Sub
    End Sub

    ''' <summary>
    ''' Writes the dedup schedule. It runs after Output_SIS and uses the same SIS gate, so a
    ''' schedule line appears only for volumes that received "sis on".
    ''' </summary>
    Private Sub Output_SIS_Schedule(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim MyOutputString As String
        Dim MyHostname As String
        Dim MyFileName As String
        Dim FlexVolDataView As DataView
        Dim FlexVolRow As FilerDataSet.FlexVolRow
        Dim MyRow As DataRow
        Dim FlexVolDataTable As FilerDataSet.FlexVolDataTable

        FlexVolDataView = New DataView(FilerDS.FlexVol)

        If ASPEN_Settings("OptionSortCLIOutput") Then
            FlexVolDataView.Sort = "Name"
        End If

        For Each MyRow In FlexVolDataView.ToTable.Rows
            FlexVolDataTable = New FilerDataSet.FlexVolDataTable
            FlexVolRow = FlexVolDataTable.NewRow
            FlexVolRow.ItemArray = MyRow.ItemArray
            MyHostname = helper.GetHostnamebyFilerID(FlexVolRow.FilerID)
            MyFileName = MyHostname & "_cmds.txt"

            If Not FlexVolRow.IsNull("SIS") Then
                If FlexVolRow.SIS Then
                    ' Example: schedule "sun-sat@0" gives "sis config -s sun-sat@0 /vol/data1".
                    MyOutputString = "sis config -s " & FlexVolRow.SIS_Schedule & " /vol/" & FlexVolRow.Name
                Else
                    MyOutputString = Nothing
                End If
            Else
                MyOutputString = Nothing
            End If

            CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
        Next

        Exit Sub
    End Sub

    ''' <summary>
    ''' Writes the security style of the volume's root when one is set.
    ''' </summary>
    Private Sub Output_VolumeSecurityStyle(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim MyOutputString As String
        Dim MyHostname As String
        Dim MyFileName As String
        Dim FlexVolDataView As DataView
        Dim FlexVolRow As FilerDataSet.FlexVolRow
        Dim MyRow As DataRow
        Dim FlexVolDataTable As FilerDataSet.FlexVolDataTable

        FlexVolDataView = New DataView(FilerDS.FlexVol)

        If ASPEN_Settings("OptionSortCLIOutput") Then
            FlexVolDataView.Sort = "Name"
        End If

        For Each MyRow In FlexVolDataView.ToTable.Rows
            FlexVolDataTable = New FilerDataSet.FlexVolDataTable
            FlexVolRow = FlexVolDataTable.NewRow
            FlexVolRow.ItemArray = MyRow.ItemArray
            MyHostname = helper.GetHostnamebyFilerID(FlexVolRow.FilerID)
            MyFileName = MyHostname & "_cmds.txt"

            If FlexVolRow.Size <> 0 Then
                If FlexVolRow.SecurityStyle <> "" Then
                    ' Example: style "unix" gives "qtree security /vol/data1 unix".
                    MyOutputString = "qtree security /vol/" & FlexVolRow.Name & " " & FlexVolRow.SecurityStyle
                Else
                    MyOutputString = Nothing
                End If
            Else
                MyOutputString = Nothing
            End If

            CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
        Next

        Exit Sub
    End Sub

    ''' <summary>
    ''' Writes the vol options lines for each volume. Each option has its own condition, checked
    ''' independently for every row.
    ''' </summary>
    Private Sub Output_VolumeOptions(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim MyOutputString As String
        Dim MyCreateUcode As Boolean
        Dim MyHostname As String
        Dim MyFileName As String
        Dim FlexVolDataView As DataView
        Dim FlexVolRow As FilerDataSet.FlexVolRow
        Dim MyRow As DataRow
        Dim FlexVolDataTable As FilerDataSet.FlexVolDataTable

        FlexVolDataView = New DataView(FilerDS.FlexVol)

        If ASPEN_Settings("OptionSortCLIOutput") Then
            FlexVolDataView.Sort = "Name"
        End If

        For Each MyRow In FlexVolDataView.ToTable.Rows
            FlexVolDataTable = New FilerDataSet.FlexVolDataTable
            FlexVolRow = FlexVolDataTable.NewRow
            FlexVolRow.ItemArray = MyRow.ItemArray
            ' Reset for each volume so that a create_ucode decision never carries over from the
            ' previous row.
            MyCreateUcode = False

            MyHostname = helper.GetHostnamebyFilerID(FlexVolRow.FilerID)
            MyFileName = MyHostname & "_cmds.txt"

            If FlexVolRow.Size <> 0 Then
                ' try_first is written only when both auto-delete and auto-grow are on.
                If FlexVolRow.SnapshotAutoDelete Then
                    If FlexVolRow.VolumeAutoGrow Then
                        MyOutputString = "vol options " & FlexVolRow.Name & " try_first " & FlexVolRow.TryFirst
                        CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
                    End If
                End If
            End If

            ' fractional_reserve is written for sized volumes whose guarantee is null or exactly
            ' "volume"; any other value skips it. And evaluates both sides, but If reads Guarantee
            ' only when it is not null.
            If FlexVolRow.Size <> 0 And If(FlexVolRow.IsGuaranteeNull, True, FlexVolRow.Guarantee = "volume") Then
                MyOutputString = "vol options " & FlexVolRow.Name & " fractional_reserve " & FlexVolRow.FractionalReserve
                CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
            End If

            If FlexVolRow.Size <> 0 Then
                ' This option and those below share one rule: a line is written only for a sized
                ' volume whose column is non-null and True, and only ever as "on". False or null
                ' writes nothing.
                If Not FlexVolRow.IsNoATimeUpdateNull Then
                    If FlexVolRow.NoATimeUpdate Then
                        MyOutputString = "vol options " & FlexVolRow.Name & " no_atime_update on"
                        CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
                    End If
                End If
            End If

            If FlexVolRow.Size <> 0 Then
                If Not FlexVolRow.IsConvertUcodeNull Then
                    If FlexVolRow.ConvertUcode Then
                        MyOutputString = "vol options " & FlexVolRow.Name & " convert_ucode on"
                        CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
                    End If
                End If
            End If

            'see if this volume is set to create ucode
            If FlexVolRow.Size <> 0 Then
                ' create_ucode is on when the column says so explicitly or when the volume has any
                ' LUN rows. A False or null column still gives way to LUNs.
                If Not FlexVolRow.IsCreateUcodeNull Then
                    If FlexVolRow.CreateUcode Then
                        MyCreateUcode = True
                    Else
                        'see if the volume has LUNs if so set create_ucode to on.
                        If FilerDS.FlexVol.FindByFlexVolID(FlexVolRow.FlexVolID).GetLUNRows.Length > 0 Then
                            MyCreateUcode = True
                        End If
                    End If
                Else
                    'see if the volume has LUNs if so set create_ucode to on.
                    If FilerDS.FlexVol.FindByFlexVolID(FlexVolRow.FlexVolID).GetLUNRows.Length > 0 Then
                        MyCreateUcode = True
                    End If
                End If
            Else
                'see if the volume has LUNs if so set create_ucode to on.
                If FilerDS.FlexVol.FindByFlexVolID(FlexVolRow.FlexVolID).GetLUNRows.Length > 0 Then
                    MyCreateUcode = True
                End If
            End If

            If MyCreateUcode Then
                MyOutputString = "vol options " & FlexVolRow.Name & " create_ucode on"
                CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
            End If

            If FlexVolRow.Size <> 0 Then
                If Not FlexVolRow.IsNoSnapNull Then
                    If FlexVolRow.NoSnap Then
                        MyOutputString = "vol options " & FlexVolRow.Name & " nosnap on"
                        CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
                    End If
                End If
            End If

            If FlexVolRow.Size <> 0 Then
                If Not FlexVolRow.IsNoSnapDirNull Then
                    If FlexVolRow.NoSnapDir Then
                        MyOutputString = "vol options " & FlexVolRow.Name & " nosnapdir on"
                        CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
                    End If
                End If
            End If

            If FlexVolRow.Size <> 0 Then
                If Not FlexVolRow.IsNVFailNull Then
                    If FlexVolRow.NVFail Then
                        MyOutputString = "vol options " & FlexVolRow.Name & " nvfail on"
                        CLI_Output_Engine.print_to_file(MyFileName, MyOutputString)
                    End If
                End If
            End If
        Next

    End Sub
End Module
