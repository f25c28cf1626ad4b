Imports CalreRix

Module CLI_Aggregates
  ''' <summary>
  ''' Writes "aggr create" for every new aggregate that is not the root aggregate (which exists
  ''' once the system is set up), then "snap reserve -A" for every aggregate with a reserve.
  ''' </summary>
  Public Sub Output_Aggregates(ByVal FilerDS As FilerDataSet)
    Try
      Dim helper As New DBHelper(FilerDS)
      Dim dv As New DataView(FilerDS.Aggregate)
      If CBool(ASPEN_Settings("OptionSortCLIOutput")) Then
        dv.Sort = "Name"
      End If
      For Each dr As DataRowView In dv
        Dim aggr As FilerDataSet.AggregateRow = CType(dr.Row, FilerDataSet.AggregateRow)
        Dim fName As String = helper.GetHostnamebyFilerID(aggr.FilerID) & CLI_Output_Engine.FileExtCommands
        If Not aggr.ExistingObject AndAlso Not aggr.RootAggr Then
          ' "RAID-DP" is written raid_dp, "RAID4" raid4.
          Dim cmd As String = "aggr create " & aggr.Name
          If aggr.SyncMirrored Then cmd &= " -m"
          If Not aggr.IsRAIDTypeNull Then cmd &= " -t " & aggr.RAIDType.ToLower.Replace("-", "_")
          If Not aggr.IsRGSizeNull AndAlso aggr.RGSize > 0 Then cmd &= " -r " & aggr.RGSize
          cmd &= " " & aggr.Disks
          CLI_Output_Engine.print_to_file(fName, cmd)
        End If
        If Not aggr.IsSnapReserveNull Then
          CLI_Output_Engine.print_to_file(fName, "snap reserve -A " & aggr.Name & " " & aggr.SnapReserve)
        End If
      Next
    Catch ex As Exception
      CalreRix.ASPEN_Util.HandleEx(ex, True)
    End Try
  End Sub

  ''' <summary>
  ''' Sets the FC cfmode (an advanced-privilege command) on every controller that has one.
  ''' </summary>
  Public Sub Output_CFMode(ByVal FilerDS As FilerDataSet)
    Try
      For Each f As FilerDataSet.FilerRow In FilerDS.Filer.Rows
        If Not f.IsCFModeNull AndAlso f.CFMode <> "" AndAlso Not f.IsHostnameNull Then
          Dim fName As String = f.Hostname & CLI_Output_Engine.FileExtCommands
          CLI_Output_Engine.print_to_file(fName, "priv set advanced")
          CLI_Output_Engine.print_to_file(fName, "fcp set cfmode " & f.CFMode)
          CLI_Output_Engine.print_to_file(fName, "priv set admin")
        End If
      Next
    Catch ex As Exception
      CalreRix.ASPEN_Util.HandleEx(ex, True)
    End Try
  End Sub
End Module
