Imports CalreRix
Imports CalreRix.SDS_Globals

''' <summary>
''' Checks hosts in two passes. The first pass collects the distinct non-empty cluster groups of
''' Windows hosts and flags any "SnapDrive for Windows 5" host that has no service account. The
''' second pass takes each collected group, walks every host in it whatever its OS, and flags each
''' host whose SnapDrive service account differs from the account of the host just before it.
''' </summary>
Module ErrorCheck_Hosts
    ''' <summary>
    ''' These tests are logical errors which likely will not happen again during Sane Data Collection.
    ''' </summary>
    ''' <param name="FilerDS">Instance of Filer dataset for a given Filer IP.</param>
    ''' <param name="ErrDS">Instance of ErrList dataset to store error messages</param>
    ''' <remarks></remarks>
    Friend Sub Check_Hosts(ByVal FilerDS As FilerDataSet, ByRef ErrDS As ErrorList)

        Dim strindicator As String
        Dim ErrorName As String = "Host"
        Dim clustergrouplist As New System.Collections.Generic.List(Of String)()
        clustergrouplist.Clear()

        ' Iterate through each host in the filer.
        For Each hostrow As FilerDataSet.HostRow In FilerDS.Host
            ' Keep track of the cluster groups we've used so far.
            If hostrow.OS Like "Windows*" AndAlso Not hostrow.IsClusterGroupNull AndAlso hostrow.ClusterGroup <> "" _
                AndAlso Not clustergrouplist.Contains(hostrow.ClusterGroup) Then
                clustergrouplist.Add(hostrow.ClusterGroup)

            End If

            If Not hostrow.IsSnapDriveNull AndAlso hostrow.SnapDrive = "SnapDrive for Windows 5" Then
                ' OrElse skips the empty-text test when the column is null, so a null account is
                ' never read.
                If hostrow.IsSnapDriveSvcAccountNull OrElse hostrow.SnapDriveSvcAccount = "" Then
                    strindicator = "Host " & hostrow.Hostname & " SnapDrive Service Account is not defined. "
                    ErrDS.List.AddListRow(hostrow.HostID, strindicator, hostrow.Hostname, ErrorName, hostrow.Hostname, "Error")
                End If
            End If

        Next

        ' For windows hosts part of a cluster group, see if more than one host has a non-blank svc account for SDW.
        For Each clustergroup As String In clustergrouplist
            ' Display the host with the different account. (this assumes other hosts have a different account)
            Dim hostfound As String = Nothing
            Dim count As Long = 0

            ' check all the hosts in this cluster group.
            Dim hostsincluster() As FilerDataSet.HostRow = FilerDS.Host.Select("ClusterGroup = '" & Replace(clustergroup, "'", "''") & "'")
            For Each hrow As FilerDataSet.HostRow In hostsincluster
                count += 1
                ' Each host is compared with the previous host, not the first, and the first host
                ' is never flagged. Accounts A, B, B flag only the second host, while A, B, A flag
                ' both the second and the third.
                If count > 1 AndAlso hostfound <> hrow.SnapDriveSvcAccount Then
                    ' flag all hosts with a different account than the one the earlier hosts are set to.
                    strindicator = "Host " & hrow.Hostname & " in Cluster Group " & clustergroup & " has a different SnapDrive Service Account than other members of the ClusterGroup."
                    ErrDS.List.AddListRow(hrow.HostID, strindicator, hrow.Hostname, ErrorName, hrow.Hostname, "Error")
                End If

                ' Whether we found an account or not, keep track of the last account we found
                hostfound = hrow.SnapDriveSvcAccount
            Next

        Next

    End Sub

End Module
