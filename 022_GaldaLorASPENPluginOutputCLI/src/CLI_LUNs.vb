Imports System.Data
Imports CalreRix
Imports CalreRix.SDS_Globals

Module CLI_LUNs

#Region "CLI_LUN"
	Public Sub Output_LUNs(ByVal FilerDS As CalreRix.FilerDataSet)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates CLI code for each LUNs
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Try
			' Runs three steps in order: LUNs are created, then mapped, then the host-side sdcli
			' lines are built. An exception goes to HandleEx, and the steps after the failing one
			' do not run.
			Dim helper As New DBHelper(FilerDS)
			LUN_Create(FilerDS, helper)
			LUN_Map(FilerDS, helper)
			LUN_SDCLI(FilerDS, helper)
		Catch ex As Exception
			ASPEN_Util.HandleEx(ex, True)
		End Try
	End Sub

	Private Sub LUN_Create(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates lun create Commands
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim filername As String
		Dim command As String = ""
		Dim fName As String = ""
		' When OptionSortCLIOutput is true, rows are read sorted by volume and then by LUN name;
		' otherwise they keep table order. All three LUN methods sort the same way, so their
		' output lines follow the same sequence.
		Dim dv As DataView = New DataView(FilerDS.LUN)
		If CBool(ASPEN_Settings("OptionSortCLIOutput")) Then
			dv.Sort = "expFlexVol, Name"
		End If
		' ToTable returns plain DataRows. Each one is copied through ItemArray into a detached
		' typed LUNRow, in a fresh table for every row, so that the typed properties can be read.
		For Each dr As DataRow In dv.ToTable.Rows
			Dim row As FilerDataSet.LUNRow
			Dim newdt As New FilerDataSet.LUNDataTable()
			row = CType(newdt.NewRow, FilerDataSet.LUNRow)
			row.ItemArray = dr.ItemArray
			filername = helper.GetHostnamebyFilerID(row.FilerID)
			fName = filername & "_cmds.txt"
			' Only LUNs not marked as existing and with preset "iGroup" get a create line. For
			' example, Size 20, Type windows and Reserved false give "lun create -s 20" followed
			' by the short unit, then " -t windows -o noreserve " and the full path.
			If row.ExistingObject = False Then
				If row.PresetValue = "iGroup" Then
					' The "-o noreserve " option is added only when Reserved is false. IIf
					' evaluates both branches, but both are constant strings here.
					command = "lun create -s " & row.Size & ASPEN_Util.ConvertToShortUnit(row.Unit) & " -t " & row.Type & " " & IIf(row.Reserved, "", "-o noreserve ") & row.expFullPath
					print_to_file(fName, command)
				End If
			End If
		Next
	End Sub

	Private Sub LUN_Map(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates lun map Commands
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim filername As String
		Dim command As String = ""
		Dim fName As String = ""
		Dim dv As DataView = New DataView(FilerDS.LUN)
		If CBool(ASPEN_Settings("OptionSortCLIOutput")) Then
			dv.Sort = "expFlexVol, Name"
		End If
		For Each dr As DataRow In dv.ToTable.Rows
			Dim row As FilerDataSet.LUNRow
			Dim newdt As New FilerDataSet.LUNDataTable()
			Dim mappedLunRow As FilerDataSet.IGroupMappedLUNRow

			row = CType(newdt.NewRow, FilerDataSet.LUNRow)
			row.ItemArray = dr.ItemArray
			filername = helper.GetHostnamebyFilerID(row.FilerID)
			fName = filername & "_cmds.txt"
			If row.PresetValue = "iGroup" Then
				' An iGroup LUN with an empty MappedTo and a null iGroupID gets a "#" comment line
				' in the script instead of a map command.
				If (row.MappedTo = "") And row.IsiGroupIDNull Then
					command = "# LUN mapping skipped for " & row.expFullPath & " since LUN is not mapped to an iGroup."
					print_to_file(fName, command)

				Else
					command = "lun map " & row.expFullPath & " " & row.MappedTo & " "
					' lun map /vol/ISCSI_LUN/qtree0/L1 M4IG 44
					If Not row.IsIDNull AndAlso row.ID >= 0 Then
						command = command & row.ID
					End If
					print_to_file(fName, command)

					' In the case of LUNs mapped to B2D groups there can be multiple, so we
					'   put this inside a loop.
					For Each mappedLunRow In FilerDS.IGroupMappedLUN.Select("LUNId = " & row.LUNID)
						command = "lun map " & row.expFullPath & " " & mappedLunRow.MappedTo & " "
						If Not mappedLunRow.IsRefIDNull AndAlso mappedLunRow.RefID >= 0 Then
							command = command & CInt(mappedLunRow.RefID)
						End If
						print_to_file(fName, command)
					Next

				End If
			End If
		Next
	End Sub
#End Region


#Region "CLI_SDCLI"
	''' <summary>
	''' The lines built here go to "&lt;MappedTo&gt;_snapdrive.txt", one file per host or cluster
	''' group, and not to the filer's command file.
	''' </summary>
	Private Sub LUN_SDCLI(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates sdcli disk create command 
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim filername As String
		Dim command As String = ""
		Dim fName As String = ""
		Dim hostName As String
		Dim volName As String
		Dim qtreeName As String
		Dim snapdriveVersion As String
		' Holds the cluster resource groups already named during this run. The first LUN in a
		' group creates the group with -n, and later LUNs join it with -e.
		Dim resourceGroupList As List(Of String) = New List(Of String)

		Dim dv As DataView = New DataView(FilerDS.LUN)
		If CBool(ASPEN_Settings("OptionSortCLIOutput")) Then
			dv.Sort = "expFlexVol, Name"
		End If
		For Each dr As DataRow In dv.ToTable.Rows
			Dim row As FilerDataSet.LUNRow
			Dim newdt As New FilerDataSet.LUNDataTable()
			row = CType(newdt.NewRow, FilerDataSet.LUNRow)
			row.ItemArray = dr.ItemArray
			filername = helper.GetHostnamebyFilerID(row.FilerID)
			fName = filername & "_cmds.txt"

			' Unmapped LUNs are skipped, and only the SDW and SDW_Cluster presets produce a line.
			If row.MappedTo = "" Then
				' do nothing if lun is not mapped
			ElseIf row.PresetValue = "SDW" Or row.PresetValue = "SDW_Cluster" Then
				command = ""
				' This is the filer's hostname, used as the server part of the LUN path.
				hostName = helper.GetHostnamebyFilerID(row.FilerID)
				volName = FilerDS.FlexVol.FindByFlexVolID(row.VolumeID).Name
				' A QtreeID below zero means the LUN sits directly in the volume. Passing Nothing
				' then leaves the qtree out of the path.
				qtreeName = If(row.QtreeID < 0, Nothing, FilerDS.Qtree.FindByQtreeID(row.QtreeID).Name)
				If row.PresetValue = "SDW" AndAlso row.MappedTo <> "" Then
					snapdriveVersion = helper.GetSnapDriveVersionByHost(row.MappedTo)
					Dim uncPath As String = getUNCPath(snapdriveVersion, hostName, volName, row.Name, qtreeName)
					command = "sdcli disk create -p " & uncPath & " -d " & row.MountPoint & " -z " & row.expSizeMB
					command = command & " -dtype dedicated " & " -I "
					'find the hostId that the LUN is mapped to
					Dim mappedToHosts() As FilerDataSet.HostRow = CType(FilerDS.Host.Select("Hostname = '" & row.MappedTo.Replace("'", "''") & "'"), FilerDataSet.HostRow())
					If mappedToHosts.Length = 1 Then
						Dim mappedToHostRow As FilerDataSet.HostRow = mappedToHosts(0)
						Dim hbaRow As FilerDataSet.HBARow
						For Each hbaRow In FilerDS.HBA.Select("HostID = " & mappedToHostRow.HostID)
							command = command & mappedToHostRow.Hostname & " " & hbaRow.Address & " "
						Next hbaRow
					End If
				ElseIf row.PresetValue = "SDW_Cluster" AndAlso row.MappedTo <> "" Then
					' For a cluster, MappedTo holds the cluster group name, and every host in that
					' group adds its HBA pairs. The SnapDrive version comes from the first host
					' and defaults to "SnapDrive for Windows 5" when it is null.
					Dim mappedToHostRows() As FilerDataSet.HostRow = CType(FilerDS.Host.Select("ClusterGroup = '" & row.MappedTo.Replace("'", "''") & "'"), FilerDataSet.HostRow())
					If mappedToHostRows.Length > 0 Then
						If mappedToHostRows(0).IsSnapDriveNull Then
							snapdriveVersion = "SnapDrive for Windows 5"
						Else
							snapdriveVersion = mappedToHostRows(0).SnapDrive
						End If
						Dim uncPath As String = getUNCPath(snapdriveVersion, hostName, volName, row.Name, qtreeName)
						command = "sdcli disk create -p " & uncPath & " -d " & row.MountPoint & " -z " & row.expSizeMB

						command = command & " -dtype shared " & " -I "
						'find the hostId that the LUN is mapped to
						For Each mappedToHost As FilerDataSet.HostRow In mappedToHostRows
							Dim hbaRow As FilerDataSet.HBARow
							For Each hbaRow In FilerDS.HBA.Select("HostID = " & mappedToHost.HostID)
								command = command & mappedToHost.Hostname & " " & hbaRow.Address & " "
							Next hbaRow
						Next
						' For example, the first LUN in group "RG1" gets -n "RG1" "RG1", and the
						' next LUN in that group gets -e "RG1".
						If Not resourceGroupList.Contains(row.ResourceGroup) Then
							command = command & " -n " & """" & row.ResourceGroup & """ " & """" & row.ResourceGroup & """"
							resourceGroupList.Add(row.ResourceGroup)
						Else
							command = command & " -e " & """" & row.ResourceGroup & """"
						End If
					End If
				End If
				' Double quotes are removed from MappedTo to form the file name.
				fName = row.MappedTo.Replace("""", "") & "_snapdrive.txt"
				If command <> "" Then
					print_to_file(fName, command)
				End If
			End If
		Next
	End Sub

	''' <summary>
	''' Builds one of two path formats, chosen by SnapDrive version. With filer f1, volume v1, qtree
	''' q1 and LUN L1, "SnapDrive for Windows 5" gives \\f1\v1$\q1\L1, and any other version gives
	''' f1:/vol/v1/q1/L1.
	''' </summary>
	Private Function getUNCPath(ByVal snapdriveVersion As String, ByVal filername As String, ByVal volname As String,
													ByVal lunname As String, Optional ByVal qtreeName As String = Nothing) As String
		Dim uncPath As String = ""
		If snapdriveVersion = "SnapDrive for Windows 5" Then
			uncPath = "\\" & filername & "\" & volname & "$\"
			If qtreeName IsNot Nothing Then
				uncPath = uncPath & qtreeName & "\"
			End If
		Else
			uncPath = filername & ":/vol/" & volname & "/"
			If qtreeName IsNot Nothing Then
				uncPath = uncPath & qtreeName & "/"
			End If
		End If
		uncPath = uncPath & lunname
		Return uncPath
	End Function
#End Region

End Module
