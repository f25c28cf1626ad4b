Module CLI_SnapVault
  ''' <summary>
  ''' All three steps write to the _cmds.txt file, so in each file the access lines come first, then
  ''' schedules, then starts.
  ''' </summary>
  Public Sub Output_SnapVault(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As CalreRix.DBHelper)
    Try
      Call SnapVault_Access(FilerDS, helper)
      Call SnapVault_Schedule(FilerDS, helper)
      Call SnapVault_Start(FilerDS, helper)


    Catch ex As Exception
      CalreRix.ASPEN_Util.HandleEx(ex, True)
    End Try
  End Sub
  ''' <summary>
  ''' Writes one start line per relationship to the destination's file, using expSrcPath and
  ''' expDestPath as stored, without quoting.
  ''' </summary>
  Private Sub SnapVault_Start(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As CalreRix.DBHelper)
    Dim command As String = ""
    Dim hostname As String
    Dim filename As String = ""
    For Each row As CalreRix.FilerDataSet.SnapVaultRow In FilerDS.SnapVault
      hostname = helper.GetHostnamebyFilerID(row.DestFilerID)
      filename = hostname & CLI_Output_Engine.FileExtCommands
      command = "snapvault start -S " & row.expSrcPath & " " & row.expDestPath
      CLI_Output_Engine.print_to_file(filename, command)
    Next

  End Sub
  ''' <summary>
  ''' The first pass writes the Transfer schedules with -x, and the second writes the rest, so in
  ''' each file every -x line comes first. For example, volume v1, snap sv_daily, count 7 and
  ''' schedule 23 give "snapvault snap sched -x v1 sv_daily 7@23".
  ''' </summary>
  Private Sub SnapVault_Schedule(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As CalreRix.DBHelper)
    Dim command As String = ""
    Dim hostname As String
    Dim filename As String = ""
    For Each row As CalreRix.FilerDataSet.SnapVaultSnapScheduleRow In FilerDS.SnapVaultSnapSchedule
      hostname = helper.GetHostnamebyFilerID(row.FilerID)
      filename = hostname & CLI_Output_Engine.FileExtCommands
      command = ""
      If row.Transfer = True Then
        command = "snapvault snap sched -x " & row.FlexVolRow.Name & " " _
          & row.SnapName & " " _
          & row.SnapCount & "@" & row.SnapSchedule
        CLI_Output_Engine.print_to_file(filename, command)
      End If
    Next
    For Each row As CalreRix.FilerDataSet.SnapVaultSnapScheduleRow In FilerDS.SnapVaultSnapSchedule
      hostname = helper.GetHostnamebyFilerID(row.FilerID)
      filename = hostname & CLI_Output_Engine.FileExtCommands
      command = ""
      If Not row.Transfer = True Then
        command = "snapvault snap sched " & row.FlexVolRow.Name & " " _
          & row.SnapName & " " _
          & row.SnapCount & "@" & row.SnapSchedule
        CLI_Output_Engine.print_to_file(filename, command)
      End If
    Next

  End Sub
  ''' <summary>
  ''' Works like SnapMirror_Access, but for each source controller with at least one vault
  ''' relationship, "options snapvault.enable on" is written just before the access line.
  ''' </summary>
  Private Sub SnapVault_Access(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As CalreRix.DBHelper)
    Dim hostname As String
    Dim command As String = ""
    Dim filename As String = ""
    Dim dest_filers As New List(Of String)

    Dim i As Long
    For Each frow As CalreRix.FilerDataSet.FilerRow In FilerDS.Filer

      hostname = helper.GetHostnamebyFilerID(frow.FilerID)
      filename = hostname & CLI_Output_Engine.FileExtCommands
      Dim temp As String
      dest_filers.Clear()

      For Each row As CalreRix.FilerDataSet.SnapVaultRow In FilerDS.SnapVault.Select("SrcFilerID = " & frow.FilerID)
        'Create a list of unique destination filers
        temp = row.FilerRowByFK_Filer_SnapVault.Hostname
        ' Destinations with no hostname are skipped, and repeated hostnames are kept only once.
        If Not temp Is Nothing Then
          If Not dest_filers.Contains(temp) Then
            dest_filers.Add(temp)
          End If

        End If
      Next
      command = "options snapvault.access host="
      i = 0

      ' The hostname is reused as the loop variable after filename was built, and names are
      ' comma-joined without a trailing comma.
      For Each hostname In dest_filers
        i = i + 1
        command = command & hostname & IIf(i < dest_filers.Count, ",", "")
      Next
      If dest_filers.Count > 0 Then
        CLI_Output_Engine.print_to_file(filename, "options snapvault.enable on")

        CLI_Output_Engine.print_to_file(filename, command)
      End If
    Next
  End Sub
End Module
