Imports CalreRix
Imports CalreRix.FilerDataSet
Imports CalreRix.ASPEN_Util

''' <summary>
''' Writes fibre channel switch configuration into two text files per switch: "&lt;switch
''' name&gt;_switchconfig.txt" for virtual SANs and aliases, and "&lt;switch name&gt;_zoning.txt"
''' for zones. The syntax for each switch is chosen by DBHelper's IsCiscoSwitch or IsBrocadeSwitch.
''' Output_FCSwitch builds one DBHelper and runs VSAN creation, VSAN port membership, aliases and
''' zoning in that order, so VSAN lines precede the alias lines that name them. For IsCiscoSwitch
''' switches, each pass brackets its lines with "conf t" and "end".
''' </summary>
Module CLI_FCSwitch
    Public Sub Output_FCSwitch(ByVal FilerDS As FilerDataSet)
        Try

            ' One helper answers every switch-type, name, address and alias lookup for all four
            ' passes.
            Dim dbase As DBHelper = New DBHelper(FilerDS)

            'VSAN Create
            Switch_VSAN_Create(FilerDS, dbase)

            'VSan Membership
            Switch_VSAN_Membership(FilerDS, dbase)

            'Fibre Aliases
            Switch_Aliases(FilerDS, dbase)

            'Zoning
            Switch_Zoning(FilerDS, dbase)

        Catch ex As Exception
            ' An exception in any pass skips the passes after it and goes to HandleEx.
            HandleEx(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Three loops run in a fixed order: open configuration mode per IsCiscoSwitch switch, write
    ''' each attached port's alias, then close with "end". Changing that order would put alias lines
    ''' outside the mode.
    ''' </summary>
    Private Sub Switch_Aliases(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)

        Dim cmd As String = ""
        Dim filename As String = ""
        Dim switch_name As String

        'Cisco specific - enter configuration mode
        For Each sdr As FCSwitchRow In FilerDS.FCSwitch
            If helper.IsCiscoSwitch(sdr.SwitchID) Then
                switch_name = helper.GetSwitchNameBySwitchID(sdr.SwitchID)
                filename = switch_name + "_switchconfig.txt"
                cmd = "conf t"
                print_to_file(filename, cmd)
            End If
        Next

        Dim alias_address As String
        For Each spdr As FCSwitchPortRow In FilerDS.FCSwitchPort
            switch_name = helper.GetSwitchNameBySwitchID(spdr.SwitchID)
            filename = switch_name + "_switchconfig.txt"


            'Aliases
            If spdr.ConnectedItemID <> -1 Then
                alias_address = helper.GetSANAddress(spdr.ConnectedItemID, spdr.ConnectedItemType)
                If helper.IsBrocadeSwitch(spdr.SwitchID) Then
                    ' With alias A from CreateSANAlias and address W from GetSANAddress this
                    ' writes: alicreate "A", "W".
                    cmd = "alicreate " & """" & helper.CreateSANAlias(spdr.ConnectedItemID, spdr.ConnectedItemType) & """, " & """" & alias_address & """"
                    print_to_file(filename, cmd)
                ElseIf helper.IsCiscoSwitch(spdr.SwitchID) Then
                    ' Three lines per port: "fcalias name A vsan V", "member pwwn W", then "exit".
                    ' V is the port's VSAN column, which throws when read if it is null.
                    cmd = "fcalias name " & helper.CreateSANAlias(spdr.ConnectedItemID, spdr.ConnectedItemType) & " vsan " & spdr.VSAN
                    print_to_file(filename, cmd)
                    cmd = "member pwwn " & alias_address
                    print_to_file(filename, cmd)
                    cmd = "exit"
                    print_to_file(filename, cmd)
                End If
            End If
        Next

        'Cisco specific
        For Each sdr1 As FCSwitchRow In FilerDS.FCSwitch
            If helper.IsCiscoSwitch(sdr1.SwitchID) Then
                switch_name = helper.GetSwitchNameBySwitchID(sdr1.SwitchID)
                filename = switch_name + "_switchconfig.txt"
                cmd = "end"
                print_to_file(filename, cmd)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Uses the same open/body/close loops as Switch_Aliases, but writes to "_zoning.txt". The
    ''' opening and closing loops run once per Zone row, so a switch with three zones gets three
    ''' "conf t" lines at the top and three "end" lines at the bottom.
    ''' </summary>
    Private Sub Switch_Zoning(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)

        Dim cmd As String = ""
        Dim filename As String = ""
        Dim switch_name As String

        'Cisco specific - enter configuration mode
        For Each sdr As ZoneRow In FilerDS.Zone
            If helper.IsCiscoSwitch(sdr.SwitchID) Then
                switch_name = helper.GetSwitchNameBySwitchID(sdr.SwitchID)
                filename = switch_name + "_zoning.txt"
                cmd = "conf t"
                print_to_file(filename, cmd)
            End If
        Next

        ' ix counts members within the current zone so that "; " separates all members but the
        ' first.
        Dim ix As Long = 0
        For Each zdr As ZoneRow In FilerDS.Zone
            switch_name = helper.GetSwitchNameBySwitchID(zdr.SwitchID)
            filename = switch_name + "_zoning.txt"
            If helper.IsBrocadeSwitch(zdr.SwitchID) Then
                ' Traced for zone Z with member aliases A and B: zonecreate "Z", " then A, then ";
                ' B", then the closing quote, giving zonecreate "Z", "A; B". A zone with no
                ' members gives zonecreate "Z", "".
                cmd = "zonecreate " & """" & zdr.Name & """, " & """"
            ElseIf helper.IsCiscoSwitch(zdr.SwitchID) Then
                cmd = "zone name " & zdr.Name & "vsan "
                print_to_file(filename, cmd)
            End If

            ix = 0
            ' Members come from ZoneMember rows whose ZoneID matches, and each is turned into its
            ' alias by CreateSANAlias.
            For Each zmdr As ZoneMemberRow In FilerDS.ZoneMember.Select("ZoneID = " & zdr.ZoneID)
                ix += 1
                If helper.IsBrocadeSwitch(zdr.SwitchID) Then
                    cmd += IIf(ix = 1, "", "; ") & helper.CreateSANAlias(zmdr.MemberID, zmdr.MemberType)
                ElseIf helper.IsCiscoSwitch(zdr.SwitchID) Then
                    ' For IsCiscoSwitch zones, each member row writes the same zone name line
                    ' again, built from zdr.Name, and "exit" follows after the last member.
                    cmd = "zone name " & zdr.Name & "vsan "
                    print_to_file(filename, cmd)
                End If
            Next
            If helper.IsBrocadeSwitch(zdr.SwitchID) Then
                cmd += """"
                print_to_file(filename, cmd)
            ElseIf helper.IsCiscoSwitch(zdr.SwitchID) Then
                cmd = "exit"
                print_to_file(filename, cmd)
            End If
        Next

        'Cisco specific
        For Each sdr1 As ZoneRow In FilerDS.Zone
            If helper.IsCiscoSwitch(sdr1.SwitchID) Then
                switch_name = helper.GetSwitchNameBySwitchID(sdr1.SwitchID)
                filename = switch_name + "_zoning.txt"
                cmd = "end"
                print_to_file(filename, cmd)
            End If
        Next

    End Sub

    Private Sub Switch_PortConfig(ByVal FilerDS As FilerDataSet)

    End Sub

    ''' <summary>
    ''' For each IsCiscoSwitch switch, collects distinct non-null VSAN numbers other than 1 and
    ''' writes a "vsan database" block. The inner loop reads every FCSwitchPort row, not only this
    ''' switch's ports, so each such switch gets the same list.
    ''' </summary>
    Private Sub Switch_VSAN_Create(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)

        Dim cmd As String = ""
        Dim filename As String = ""
        Dim switch_name As String
        Dim vsan_list As New List(Of Long)

        For Each sdr As FCSwitchRow In FilerDS.FCSwitch
            If helper.IsCiscoSwitch(sdr.SwitchID) Then
                vsan_list.Clear()

                For Each sdr1 As FCSwitchPortRow In FilerDS.FCSwitchPort
                    ' VSAN 1 is never listed. Contains keeps entries distinct while preserving the
                    ' order in which they are first seen.
                    If Not sdr1.IsVSANNull AndAlso Not sdr1.VSAN = 1 AndAlso Not vsan_list.Contains(sdr1.VSAN) Then
                        vsan_list.Add(sdr1.VSAN)
                    End If
                Next

                ' A switch whose ports use only VSAN 1, or no VSAN, gets no lines from this pass.
                If vsan_list.Count > 0 Then
                    switch_name = helper.GetSwitchNameBySwitchID(sdr.SwitchID)
                    filename = switch_name + "_switchconfig.txt"
                    'Cisco specific - needs creating vsans
                    cmd = "conf t"
                    print_to_file(filename, cmd)

                    cmd = "vsan database"
                    print_to_file(filename, cmd)

                    ' Cisco specific - set VSANs (if any)
                    For Each vsan_number In vsan_list
                        ' Example: VSAN 10 writes "vsan 10" and then "vsan 10 name VSAN_10".
                        cmd = "vsan " & vsan_number
                        print_to_file(filename, cmd)

                        cmd = "vsan " & vsan_number & " name VSAN_" & vsan_number
                        print_to_file(filename, cmd)
                    Next
                    ' "exit" leaves the vsan database and "end" leaves configuration mode.
                    cmd = "exit"
                    print_to_file(filename, cmd)
                    cmd = "end"
                    print_to_file(filename, cmd)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' For each IsCiscoSwitch switch, groups port interfaces by VSAN and writes one assignment per
    ''' VSAN inside "vsan database". Unlike Switch_VSAN_Create, VSAN 1 is included, and ports are
    ''' again read from the whole FCSwitchPort table.
    ''' </summary>
    Private Sub Switch_VSAN_Membership(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim cmd As String = ""
        Dim filename As String = ""
        Dim switch_name As String
        Dim vsan_list As New Dictionary(Of Long, String)

        For Each sdr As FCSwitchRow In FilerDS.FCSwitch
            If helper.IsCiscoSwitch(sdr.SwitchID) Then
                switch_name = helper.GetSwitchNameBySwitchID(sdr.SwitchID)
                filename = switch_name + "_switchconfig.txt"
                'Cisco specific - enter configuration mode
                cmd = "conf t"
                print_to_file(filename, cmd)

                vsan_list.Clear()
                For Each sdr1 As FCSwitchPortRow In FilerDS.FCSwitchPort
                    If Not sdr1.IsVSANNull AndAlso Not vsan_list.ContainsKey(sdr1.VSAN) Then vsan_list.Add(sdr1.VSAN, "")

                    If Not sdr1.IsVSANNull Then
                        ' Builds a comma-separated list per VSAN. For example, ports "1" and "2"
                        ' in slot 1 on VSAN 10 give "fc1/1" and then "fc1/1, fc1/2", which is
                        ' written as "vsan 10 interface fc1/1, fc1/2".
                        If vsan_list.Item(sdr1.VSAN).Length > 0 Then vsan_list.Item(sdr1.VSAN) += ", "
                    End If

                    If Not sdr1.IsVSANNull Then
                        vsan_list.Item(sdr1.VSAN) += "fc" & helper.GetSwitchModuleSlotByPortID(sdr1.PortID) & "/" & sdr1.Name
                    End If
                Next

                switch_name = helper.GetSwitchNameBySwitchID(sdr.SwitchID)
                filename = switch_name + "_switchconfig.txt"
                'Cisco specific - enter configuration mode
                cmd = "conf t"
                print_to_file(filename, cmd)

                cmd = "vsan database"
                print_to_file(filename, cmd)

                ' Cisco specific - set VSANs (if any)
                For Each vsan_membership In vsan_list
                    switch_name = helper.GetSwitchNameBySwitchID(sdr.SwitchID)
                    cmd = "vsan " & vsan_membership.Key
                    print_to_file(filename, cmd)

                    cmd = "vsan " & vsan_membership.Key & " interface " & vsan_membership.Value
                    print_to_file(filename, cmd)

                    cmd = "exit"
                    print_to_file(filename, cmd)

                Next
                ' "end" closes the configuration mode opened for this switch before moving to the
                ' next switch row.
                cmd = "end"
                print_to_file(filename, cmd)
            End If
        Next

    End Sub

End Module
