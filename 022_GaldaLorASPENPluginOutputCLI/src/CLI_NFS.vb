Imports CalreRix

Module CLI_NFS

	Public Sub Output_NFS(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Create CLI code for each filer
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Try
			NFS_Exports(FilerDS, helper)
		Catch ex As Exception
			ASPEN_Util.HandleEx(ex, True)
		End Try
	End Sub
	''' <summary>
	''' Writes one "exportfs -p" line per NFSExport row to its filer's command file. ExportString is
	''' inserted unchanged as the option list.
	''' </summary>
	Private Sub NFS_Exports(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates CLI Code to create exports
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim filername As String
		Dim command As String = ""
		Dim fName As String = ""

		For Each row As CalreRix.FilerDataSet.NFSExportRow In FilerDS.NFSExport
			filername = helper.GetHostnamebyFilerID(row.FilerID)
			fName = filername & "_cmds.txt"
			' For example, ExportString "rw=h1,root=h1" and path /vol/v1/q1 give "exportfs -p
			' rw=h1,root=h1 /vol/v1/q1".
			command = "exportfs -p " & row.ExportString & " " & row.expFullPath
			print_to_file(fName, command)
		Next

	End Sub
End Module
