Imports CalreRix
Imports CalreRix.SDS_Globals

Module CLI_Options

	Public Sub Output_Options(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   : Create CLI code for each filer
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Try
			Options(FilerDS, helper)
		Catch ex As Exception
			ASPEN_Util.HandleEx(ex, True)
		End Try

	End Sub

	Private Sub Options(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As DBHelper)
		' ----------------------------------------------------------------------------------------
		' Description   :   Creates CLI code to configure filer options
		' Arguments     :   ByVal FilerDS As FilerDataSet
		' ----------------------------------------------------------------------------------------
		Dim filername As String
		Dim command As String
		Dim fName As String

		' When OptionSortCLIOutput is true, options come out in name order; otherwise they keep
		' table order.
		Dim dv As System.Data.DataView = New System.Data.DataView(FilerDS.Options)
		If CBool(ASPEN_Settings("OptionSortCLIOutput")) Then
			dv.Sort = "Name"
		End If
		' Each plain row is copied through ItemArray into a detached typed OptionsRow so that the
		' typed properties can be read, as in the LUN methods.
		For Each dr As System.Data.DataRow In dv.ToTable.Rows
			Dim row As FilerDataSet.OptionsRow
			Dim newdt As New FilerDataSet.OptionsDataTable()
			row = CType(newdt.NewRow, FilerDataSet.OptionsRow)
			row.ItemArray = dr.ItemArray
			filername = helper.GetHostnamebyFilerID(row.FilerID)
			fName = filername & "_cmds.txt"
			' Options whose value is null or empty are skipped. For example, Name "timed.enable"
			' with Value "on" gives "options timed.enable on".
			If Not row.IsValueNull AndAlso row.Value <> "" Then
				command = "options " & row.Name & " " & row.Value
				print_to_file(fName, command)
			End If
		Next
	End Sub
End Module
