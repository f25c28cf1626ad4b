Imports CalreRix

Module CLI_OSSV

	Public Sub Output_OSSV(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates CLI code for each filer
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Try
			OSSV_Start(FilerDS, helper)

		Catch ex As Exception
			ASPEN_Util.HandleEx(ex, True)
		End Try
	End Sub


#Region "OSSV"
	Private Sub OSSV_Start(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates CLI code to Start OSSV
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim command As String = ""
		Dim fName As String = ""
		Dim filername As String
		' Each OSSV row yields one "snapvault start -S" line, which names the source path first
		' and the destination path second.
		For Each row As CalreRix.FilerDataSet.OSSVRow In FilerDS.OSSV
			' The line goes to the destination filer's command file, found through DestFilerID,
			' and not to the source filer's file.
			filername = helper.GetHostnamebyFilerID(row.DestFilerID)
			fName = filername & "_cmds.txt"
			command = "snapvault start -S " & row.expSrcPath & " " & row.expDestPath
			print_to_file(fName, command)
		Next
	End Sub

#End Region


End Module
