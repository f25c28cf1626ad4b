Imports CalreRix
Imports CalreRix.SDS_Globals
Imports CalreRix.FilerDataSet
Imports CalreRix.ASPEN_Util

''' <summary>
''' Writes share-creation and share-permission commands into one "&lt;Hostname&gt;_cmds.txt" file
''' per storage controller, one command per print_to_file call. Output_CIFS builds a single DBHelper
''' over the dataset and runs five passes in a fixed order. Each controller's file receives, in
''' turn: shares on volumes outside any named vfiler, an optional HOME share deletion, one access
''' line per ACL row, hidden shares granting LUN service accounts Full Control, and finally "vfiler
''' run" share commands. Any exception stops the passes that follow it and is passed to HandleEx.
''' </summary>
Module CLI_CIFS
    Public Sub Output_CIFS(ByVal FilerDS As FilerDataSet)
        Try
            ' One helper is shared by every pass for ID-to-name lookups against the same dataset.
            Dim dbase As DBHelper = New DBHelper(FilerDS)

            ' Get CIFS Shares with Extra Mount Points
            CIFS_Shares(FilerDS, dbase)

            ' Delete Default Home Share (Not Supported for Windows 2008)
            CIFS_DeleteDefaultHomeShare(FilerDS, dbase)

            ' Process CIFS Access
            CIFS_Access(FilerDS, dbase)

            ' Process CIFS SnapDrive Shares
            CIFS_SnapDrive_Shares(FilerDS, dbase)

            ' Process vfiler CIFS share
            CIFS_Shares_VFiler(FilerDS, dbase)


        Catch ex As Exception
            HandleEx(ex, True)
        End Try
    End Sub

    ' Output CLI command to create cifs shares on cifs servers
    Private Sub CIFS_Shares(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim cmd As String = ""
        Dim filename As String = ""
        Dim filer_name As String
        Dim filer_row As FilerRow

        ' Sorting happens on a view, so the "Name" order only affects the output order and leaves
        ' the CIFSShare table untouched.
        Dim mydv As DataView = New DataView(FilerDS.CIFSShare)

        If ASPEN_Settings("OptionSortCLIOutput") Then
            mydv.Sort = "Name"
        End If

        Dim CIFSShare As FilerDataSet.CIFSShareRow
        ' ToTable yields the rows in view order. Each row's values are copied into a new row of a
        ' throwaway CIFSShareDataTable so that the typed CIFSShareRow properties can be read.
        For Each mydr As DataRow In mydv.ToTable.Rows
            Dim mytable As New CIFSShareDataTable
            Dim newdr = mytable.NewRow
            newdr.ItemArray = mydr.ItemArray

            CIFSShare = DirectCast(newdr, CIFSShareRow)

            ' Which Filer are we working on?
            filer_row = FilerDS.Filer.FindByFilerID(CIFSShare.FilerID)
            cmd = ""

            filer_name = filer_row.Hostname
            ' Every command for one controller lands in the same file; for example, Hostname
            ' "fas01" gives "fas01_cmds.txt".
            filename = filer_name & "_cmds.txt"

            'Output if the CIFSShare is in vfiler0
            Dim vFilerName As FilerDataSet.MultiStoreRow
            Dim co As FilerDataSet.FlexVolRow
            ' Element (0) requires at least one FlexVol row with the share's VolumeID; otherwise
            ' an index exception ends the CIFS output.
            co = DirectCast(FilerDS.FlexVol.Select("FlexVolID = " & CIFSShare.VolumeID)(0), FilerDataSet.FlexVolRow)
            'check if the PARENT volume is in vfiler0
            If Not co.IsvFilerIDNull Then
                vFilerName = FilerDS.MultiStore.FindByvFilerID(co.vFilerID)
                'skip if the vfilerID is in the table and name <> vfiler0
                If Not vFilerName Is Nothing AndAlso Not vFilerName.Name = "vfiler0" Then
                    Continue For
                End If

            End If

            'Create share
            If CIFSShare.expFullPath.Contains(" ") Then
                cmd += "cifs shares -add " & CIFSShare.Name & " " & """" & CIFSShare.expFullPath & """"
            Else
                cmd += "cifs shares -add " & CIFSShare.Name & " " & CIFSShare.expFullPath
            End If
            If Not isValidONTAPVersion(filer_row.ONTAPVersion, "7.3.1.1", True) Then
                cmd += " -f"
            End If
            ' A null AccessBasedEnumeration counts as False, so the flag is added only when the
            ' column is set and True.
            If Not CIFSShare.IsAccessBasedEnumerationNull Then
                If CIFSShare.AccessBasedEnumeration Then
                    cmd += " -accessbasedenum"
                End If
            End If
            print_to_file(filename, cmd)
            ' Unless FindEveryoneFullControlACL finds an Everyone Full Control entry among this
            ' share's ACLs, a line deleting that entry follows the add line. Access then comes
            ' only from the lines written by CIFS_Access.
            If Not helper.FindEveryoneFullControlACL(CIFSShare.CIFSShareID) Then
                cmd = "cifs access -delete " & CIFSShare.Name & " Everyone " & """" & "Full Control" & """"
                print_to_file(filename, cmd)
            End If
        Next
    End Sub

    ' Delete Default Home Share (not supported on Windows 2008 so must generate cmd to delete after CIFS setup)
    ' source: BURT 356112
    Private Sub CIFS_DeleteDefaultHomeShare(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        ' Runs only when the DeleteCIFSDefaultHomeShare setting is on. Every Filer row then gets
        ' the same delete line, whether or not it has shares, after all lines written by
        ' CIFS_Shares.
        If ASPEN_Settings("DeleteCIFSDefaultHomeShare") Then

            Dim filer_name As String = ""
            Dim filename As String = ""
            Dim cmd As String = ""
            Dim dr As FilerDataSet.FilerRow

            For Each dr In FilerDS.Filer.Rows

                filename = dr.Hostname & "_cmds.txt"
                cmd = "cifs shares -delete HOME"
                print_to_file(filename, cmd)

            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes one "cifs access &lt;share&gt; &lt;user/group&gt; &lt;right&gt;" line per ACL row,
    ''' into the file of the controller that owns the ACL's share. The optional expCIFSShare sort
    ''' groups each share's lines together.
    ''' </summary>
    Private Sub CIFS_Access(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)

        Dim filename As String = ""
        Dim cmd As String = ""
        Dim usergroup As String = ""
        Dim Hostname As String = ""
        Dim aclMode As String = ""
        Dim right As String = ""

        Dim mydv As DataView = New DataView(FilerDS.ACL)

        If ASPEN_Settings("OptionSortCLIOutput") Then
            mydv.Sort = "expCIFSShare"
        End If

        Dim myCIFS As FilerDataSet.CIFSShareRow

        Dim mydr As DataRow
        Dim myacl As FilerDataSet.ACLRow
        For Each mydr In mydv.ToTable.Rows
            Dim mytable As New ACLDataTable
            Dim newdr = mytable.NewRow
            newdr.ItemArray = mydr.ItemArray

            myacl = DirectCast(newdr, ACLRow)

            ' An ACL whose CIFSShareID has no share row gives Nothing here, and reading FilerID
            ' then throws.
            myCIFS = FilerDS.CIFSShare.FindByCIFSShareID(myacl.CIFSShareID)

            Hostname = helper.GetHostnamebyFilerID(myCIFS.FilerID)
            filename = Hostname & "_cmds.txt"
            usergroup = myacl.ACLUserGroup
            right = myacl.ACLRight
            ' quote user/group and right if they have spaces
            If myacl.ACLUserGroup.Contains(" ") Then
                usergroup = """" & myacl.ACLUserGroup & """"
            End If
            If myacl.ACLRight.Contains(" ") Then
                right = """" & myacl.ACLRight & """"
            End If

            cmd = "cifs access " & myCIFS.Name & " " & usergroup & " " & right
            print_to_file(filename, cmd)
        Next
    End Sub

    ''' <summary>
    ''' Each LUN preset SDW or SDW_Cluster gets a hidden "&lt;volume&gt;$" share on its volume, and
    ''' the mapped host's or cluster group's service account is granted Full Control on it.
    ''' allCifsShares holds "&lt;hostname&gt;_&lt;volume&gt;$" keys so that the Everyone deletion is
    ''' written once per share per controller. aclDone holds "&lt;volume&gt;$_&lt;account&gt;" keys
    ''' so each grant is written once.
    ''' </summary>
    Private Sub CIFS_SnapDrive_Shares(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim filename As String
        Dim tablename As String
        Dim cmd As String = ""
        Dim aclCmd As String = ""

        Dim sh As String
        Dim hostname As String
        Dim volname As String
        Dim newname As String
        Dim hname As String = Nothing
        Dim uname As String = Nothing
        Dim service As String = Nothing
        Dim newvolcmd As String
        Dim newaclcmd As String
        Dim usercmd As String
        Dim everyonecmd As String

        Dim allCifsShares As New List(Of String)
        Dim aclDone As New List(Of String)
        Dim addedShares As New List(Of String)

        allCifsShares.Clear()
        aclDone.Clear()

        '' Get SDW Mapped Hosts
        Dim vc As LUNRow
        For Each vc In FilerDS.LUN.Select("PresetValue = 'SDW' OR PresetValue = 'SDW_Cluster'")

            ' Which Filer are we working on?
            hostname = helper.GetHostnamebyFilerID(vc.FilerID)
            filename = hostname & "_cmds.txt"
            hname = Nothing
            volname = Nothing
            newname = Nothing
            uname = Nothing

            ' SDW NOTE:
            ' SDW 6.0 prevents a CIFS share from being created, so don't create anything.

            ' Check for SDW 6
            Dim sdwversion As String
            ' The version lookup is made only for plain SDW LUNs with a MappedTo value. A LUN is
            ' skipped entirely when GetSnapDriveVersionByHost returns exactly the literal compared
            ' below.
            Dim IsSDW6 As Boolean = False
            If vc.PresetValue = "SDW" Then
                If vc.MappedTo <> "" Then
                    sdwversion = helper.GetSnapDriveVersionByHost(vc.MappedTo)
                    If sdwversion = "SnapDrive for Windows 6" Then IsSDW6 = True
                End If
            End If

            ' LUNs with a null or empty MappedTo write nothing.
            If Not vc.IsMappedToNull AndAlso vc.MappedTo <> "" AndAlso Not IsSDW6 Then

                ' Example: volume "data1" on controller "fas01" gives volname "data1$", newname
                ' "fas01_data1$", and the line "cifs shares -add data1$ /vol/data1 -f"; " -f" is
                ' always appended here.
                volname = helper.GetVolumeNamebyID(vc.VolumeID) & "$"
                newname = hostname & "_" & volname
                If Not addedShares.Contains(newname) Then   ' if output list doesn't contain this share
                    newvolcmd = "cifs shares -add " & volname & " /vol/" & helper.GetVolumeNamebyID(vc.VolumeID) & " -f"
                    print_to_file(filename, newvolcmd)
                    addedShares.Add(newname)
                End If

                If vc.PresetValue = "SDW" Then
                    ' SDW LUNs look up the account by host name, and SDW_Cluster LUNs look it up
                    ' by cluster group. Nothing means MappedTo was not matched, so only the add
                    ' line is written for this LUN.
                    uname = helper.GetSnapDriveServiceAccountByHost(vc.MappedTo)
                ElseIf vc.PresetValue = "SDW_Cluster" Then
                    uname = helper.GetSnapDriveServiceAccountByClusterGroup(vc.MappedTo)
                End If

                'LUN.MappedTo is in the datagrid but might not be in the filer inventory (or vice versa)
                If uname IsNot Nothing Then
                    ' The key is built before uname gets quotes, so an account with spaces gives
                    ' the same key each time.
                    newaclcmd = volname & "_" & uname

                    If Not allCifsShares.Contains(newname) Then
                        everyonecmd = "cifs access -delete " & volname & " Everyone " & """" & "Full Control" & """"
                        print_to_file(filename, everyonecmd)
                        allCifsShares.Add(newname)
                    End If
                    If Not aclDone.Contains(newaclcmd) Then 'If output list doesn't contain this acl
                        ' Example: account "DOM\svc snap" on data1$ gives: cifs access data1$
                        ' "DOM\svc snap" "Full Control".
                        If uname.Contains(" ") Then
                            uname = """" & uname & """"
                        End If
                        usercmd = "cifs access " & volname & " " & uname & " " & """" & "Full Control" & """"
                        print_to_file(filename, usercmd)
                        aclDone.Add(newaclcmd)
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' A second pass over CIFSShare that writes only the shares CIFS_Shares skipped. These are
    ''' shares whose volume's vFilerID matches a MultiStore row not named "vfiler0". Each command is
    ''' prefixed with "vfiler run &lt;name&gt; ".
    ''' </summary>
    Private Sub CIFS_Shares_VFiler(ByVal FilerDS As FilerDataSet, ByVal helper As DBHelper)
        Dim cmd As String = ""
        Dim filename As String = ""
        Dim filer_name As String
        Dim filer_row As FilerRow
        Dim arr As New ArrayList


        Dim mydv As DataView = New DataView(FilerDS.CIFSShare)
        If ASPEN_Settings("OptionSortCLIOutput") Then
            mydv.Sort = "Name"
        End If

        Dim mydr As DataRow
        Dim CIFSShare As FilerDataSet.CIFSShareRow
        For Each mydr In mydv.ToTable.Rows
            Dim mytable As New CIFSShareDataTable
            Dim newdr = mytable.NewRow
            newdr.ItemArray = mydr.ItemArray

            CIFSShare = DirectCast(newdr, CIFSShareRow)

            ' Which Filer are we working on?
            filer_row = FilerDS.Filer.FindByFilerID(CIFSShare.FilerID)
            cmd = ""

            filer_name = filer_row.Hostname
            filename = filer_name & "_cmds.txt"
            ' arr records controllers that already have the reminder line. Each controller with
            ' any share gets it once, before that controller's first share is examined, even when
            ' none of its shares are on a vfiler.
            If Not arr.Contains(filer_name) Then
                print_to_file(filename, "#Please make sure the cifs share commands are running after vfiler is created")
                arr.Add(filer_name)
            End If
            Dim co As FilerDataSet.FlexVolRow
            co = DirectCast(FilerDS.FlexVol.Select("FlexVolID = " & CIFSShare.VolumeID)(0), FilerDataSet.FlexVolRow)

            'check if the PARENT volume is in vfiler0
            If Not co.IsvFilerIDNull Then
                Dim vFilerName As FilerDataSet.MultiStoreRow
                vFilerName = FilerDS.MultiStore.FindByvFilerID(co.vFilerID)

                'if the vfilerID is in the table and name <> vfiler0
                If Not vFilerName Is Nothing AndAlso Not vFilerName.Name = "vfiler0" Then
                    ' Example: vfiler "vf1", share "eng", path "/vol/v2/eng" gives: vfiler run vf1
                    ' cifs shares -add eng /vol/v2/eng.
                    cmd = "vfiler run " & vFilerName.Name & " "

                    'Create share
                    If CIFSShare.expFullPath.Contains(" ") Then
                        cmd += "cifs shares -add " & CIFSShare.Name & " " & """" & CIFSShare.expFullPath & """"
                    Else
                        cmd += "cifs shares -add " & CIFSShare.Name & " " & CIFSShare.expFullPath
                    End If

                    If Not isValidONTAPVersion(filer_row.ONTAPVersion, "7.3.1.1", False) Then
                        cmd += " -f"
                    End If
                    If Not CIFSShare.IsAccessBasedEnumerationNull Then
                        If CIFSShare.AccessBasedEnumeration Then
                            cmd += " -accessbasedenum"
                        End If
                    End If
                    print_to_file(filename, cmd)
                    If Not helper.FindEveryoneFullControlACL(CIFSShare.CIFSShareID) Then
                        cmd = "vfiler run " & vFilerName.Name & " " & "cifs access -delete " & CIFSShare.Name & " Everyone " & """" & "Full Control" & """"
                        print_to_file(filename, cmd)
                    End If
                End If
            End If
        Next
    End Sub

End Module
