Module CLI_Ports
  ''' <summary>
  ''' Errors go to HandleEx rather than back to DoAllOutput, so the remaining output sections still
  ''' run.
  ''' </summary>
  Public Sub Output_Ports(ByVal FilerDS As CalreRix.FilerDataSet)
    Try
      Call FCPort_Config(FilerDS)

    Catch ex As Exception
      CalreRix.ASPEN_Util.HandleEx(ex, True)
    End Try


  End Sub
  ''' <summary>
  ''' Only slot 0 ports are used; for each controller, Initiator and Target ports are joined into
  ''' space-led lists, so ports 0a and 0b set to Initiator give "fcadmin config -t initiator 0a 0b".
  ''' Other modes are skipped, and an empty list writes no line.
  ''' </summary>
  Private Sub FCPort_Config(ByVal FilerDS)
    Dim switch_commands As String = ""
    Dim filename As String = ""
    Dim frow As CalreRix.FilerDataSet.FilerRow
    Dim prow As CalreRix.FilerDataSet.FilerPortRow

    Dim FCPorts As String
    Dim FCInitiators As String

    For Each frow In FilerDS.Filer
      filename = frow.Hostname & CLI_Output_Engine.FileExtCommands
      FCPorts = String.Empty
      FCInitiators = String.Empty
      For Each prow In frow.GetFilerPortRows
        If prow.Slot = 0 Then
          If prow.PortMode = "Initiator" Then
            FCInitiators &= " " & prow.PortName & ""
          ElseIf prow.PortMode = "Target" Then
            FCPorts = FCPorts & " " & prow.PortName & ""
          End If
        End If
      Next

      If FCInitiators.Length > 0 Then
        switch_commands = "fcadmin config -t initiator" & FCInitiators
        print_to_file(filename, switch_commands)
      End If
      If FCPorts.Length > 0 Then
        switch_commands = "fcadmin config -t target" & FCPorts
        print_to_file(filename, switch_commands)
      End If
    Next


  End Sub
End Module
