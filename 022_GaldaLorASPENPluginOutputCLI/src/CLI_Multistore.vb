Imports CalreRix

Module CLI_Multistore

	Public Sub Output_Multistore(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates CLI code for each filer
		' Arguments     :   FilerDs As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Try
			' Runs the steps in order: vfilers are created, volumes added, protocols allowed and
			' disallowed, then DR is configured. A failure goes to HandleEx and stops the later
			' steps.
			vFiler_Create(FilerDS, helper)
			vFiler_Add_Paths(FilerDS, helper)
			vFiler_Allow(FilerDS, helper)
			vFiler_DR(FilerDS, helper)
		Catch ex As Exception
			ASPEN_Util.HandleEx(ex, True)
		End Try
	End Sub


	Private Sub vFiler_Create(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :     Creates CLI code to create vFilers
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim filername As String
		Dim command As String = ""
		Dim fName As String = ""

		For Each row As CalreRix.FilerDataSet.MultiStoreRow In FilerDS.MultiStore
			filername = helper.GetHostnamebyFilerID(row.FilerID)
			fName = filername & "_cmds.txt"
			' Rows with DRvFiler true are left out of create, add and allow, and are handled only
			' in vFiler_DR. A null DRvFiler counts as not DR.
			If row.IsDRvFilerNull OrElse (Not row.DRvFiler) Then
				If row.Name <> "vfiler0" Then	' Can't create vfiler0
					command = "vfiler create " & row.Name & " -n -s " & FilerDS.IPSpace.FindByIPSpaceID(row.IPSpaceID).Name _
					 & " -i " & row.IPAddress & " " & FilerDS.FlexVol.FindByFlexVolID(row.RootStorageUnitID).Name
					print_to_file(fName, command)
				End If
			End If
		Next
	End Sub

	Private Sub vFiler_Add_Paths(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :    Creates CLI code to assign storage paths to vFilers
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim filername As String
		Dim command As String = ""
		Dim fName As String = ""

		For Each row As CalreRix.FilerDataSet.MultiStoreRow In FilerDS.MultiStore
			If row.Name = "vfiler0" Then Continue For
			If row.IsDRvFilerNull OrElse (Not row.DRvFiler) Then
				filername = helper.GetHostnamebyFilerID(row.FilerID)
				fName = filername & "_cmds.txt"
				command = "vfiler add " & row.Name & " "
				' Every FlexVol whose vFilerID matches is appended as "/vol/<name> ".
				For Each owner As CalreRix.FilerDataSet.FlexVolRow In FilerDS.FlexVol.Select("vFilerID = " & row.vFilerID)
					command = command & "/vol/" & owner.Name & " "
				Next
				print_to_file(fName, command)
			End If
		Next
	End Sub

	Private Sub vFiler_Allow(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates CLI code to configure the vFiler protocols
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim filername As String
		Dim command As String = ""
		Dim fName As String = ""

		For Each row As CalreRix.FilerDataSet.MultiStoreRow In FilerDS.MultiStore
			filername = helper.GetHostnamebyFilerID(row.FilerID)
			fName = filername & "_cmds.txt"

			If row.IsDRvFilerNull OrElse (Not row.DRvFiler) Then
				If row.Name <> "vfiler0" Then
					' The allow line lists the enabled protocols.
					command = "vfiler allow " & row.Name & " "
					If row.protoCIFS Then command = command & "proto=cifs "
					If row.protoFTP Then command = command & "proto=ftp "
					If row.protoHTTP Then command = command & "proto=http "
					If row.protoiSCSI Then command = command & "proto=iscsi "
					If row.protoNFS Then command = command & "proto=nfs "
					If row.protoRSH Then command = command & "proto=rsh "

					print_to_file(fName, command)
				End If
				If row.Name <> "vfiler0" Then
					' The disallow line lists the disabled protocols, so each of the six protocols
					' appears in exactly one of the two lines.
					command = "vfiler disallow " & row.Name & " "
					If Not row.protoCIFS Then command = command & "proto=cifs "
					If Not row.protoFTP Then command = command & "proto=ftp "
					If Not row.protoHTTP Then command = command & "proto=http "
					If Not row.protoiSCSI Then command = command & "proto=iscsi "
					If Not row.protoNFS Then command = command & "proto=nfs "
					If Not row.protoRSH Then command = command & "proto=rsh "
					' When all six protocols are enabled, the disallow line would name no
					' protocol, so the command is emptied.
					If row.protoCIFS AndAlso row.protoFTP AndAlso row.protoHTTP AndAlso row.protoiSCSI AndAlso row.protoNFS AndAlso row.protoRSH Then command = ""
					print_to_file(fName, command)
				End If
			End If
		Next

	End Sub

	Private Sub vFiler_DR(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates CLI code to configure the vFiler disaster recovery
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim filername As String
		Dim command As String = ""
		Dim fName As String = ""
		For Each row As CalreRix.FilerDataSet.MultiStoreRow In FilerDS.MultiStore
			filername = helper.GetHostnamebyFilerID(row.FilerID)
			fName = filername & "_cmds.txt"
			If Not row.IsDRvFilerNull AndAlso row.DRvFiler Then
				If row.Name <> "vfiler0" Then
					' find out the name of the source vfiler the table has the vfilerid of the source vfiler, but not the actual name 
					Dim sourceRow = FilerDS.MultiStore.FindByvFilerID(row.SourceVFilerID)
					Dim sourceVF = sourceRow.Name
					Dim sourceFiler = helper.GetHostnamebyFilerID(sourceRow.FilerID)
					' For example, source vfiler vf1 on filer f1 and a DR row on filer f2 give
					' "vfiler dr configure vf1@f1", written to f2's command file.
					command = "vfiler dr configure " & sourceVF & "@" & sourceFiler
					print_to_file(fName, command)
				End If
			End If
		Next
	End Sub

End Module
