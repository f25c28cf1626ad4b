Imports CalreRix

Module CLI_IPSpace

	''' <summary>
	''' Runs the two passes in a fixed order, so that every "ipspace create" line in a filer's
	''' "&lt;hostname&gt;_cmds.txt" comes before any "ipspace assign" line that names the same
	''' IPSpace. Both passes share one DBHelper for hostname lookups.
	''' </summary>
	Public Sub Output_IPSpace(ByVal FilerDS As CalreRix.FilerDataSet)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates CLI code for each filer
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim helper As DBHelper = New DBHelper(FilerDS)
		' First create all the IPSpaces
		IPSpace_Create(FilerDS, helper)

		' Now that all ipspace exist, assign the network interfaces to them
		IPSpace_Assign(FilerDS, helper)

	End Sub

	Private Sub IPSpace_Create(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates CLI code to create IPSpaces
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim filername As String
		Dim command As String = ""
		Dim fName As String = ""

		For Each row As CalreRix.FilerDataSet.IPSpaceRow In FilerDS.IPSpace
			filername = helper.GetHostnamebyFilerID(row.FilerID)
			fName = filername & "_cmds.txt"
			' The default-ipspace row never gets a create command of its own.
			If row.Name <> "default-ipspace" Then	' Can't create the default IPSpace
				command = "ipspace create " & row.Name
				print_to_file(fName, command)
			End If
		Next

	End Sub

	Private Sub IPSpace_Assign(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates CLI code to assigns IPSpaces
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim filername As String
		Dim command As String = ""
		Dim fName As String = ""

		For Each ipspace As CalreRix.FilerDataSet.IPSpaceRow In FilerDS.IPSpace
			' The default IPSpace is skipped completely, so no assign line is ever written for it.
			If ipspace.Name = "default-ipspace" Then Continue For

			command = "ipspace assign " & ipspace.Name & " "
			' find the associated network interfaces and add them to the command
			'   that gets output to the file.
			For Each ni As CalreRix.FilerDataSet.NetworkInterfaceRow In FilerDS.NetworkInterface
				filername = helper.GetHostnamebyFilerID(ipspace.FilerID)
				fName = filername & "_cmds.txt"
				' An interface is added only when both its filer and its IPSpace match, so an
				' interface on another filer with the same IPSpaceID is left out. For example,
				' IPSpace "ips1" with interfaces e0a and e0b gives "ipspace assign ips1 e0a e0b ".
				If ipspace.FilerID = ni.FilerID And ipspace.IPSpaceID = ni.IPSpaceID Then
					command = command & ni.Name & " "
				End If
			Next
			' One line is written per IPSpace, after all of its interfaces have been appended. If
			' no interface matches, the line ends right after the IPSpace name.
			print_to_file(fName, command)
		Next

	End Sub

End Module
