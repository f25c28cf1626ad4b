Public Module CLI_Output_Engine
  ''' <summary>
  ''' Suffixes appended to a controller hostname to name its output files, so host "fa1" with
  ''' FileExtCommands writes to "fa1_cmds.txt" and every section that targets that host and suffix
  ''' shares one file.
  ''' </summary>
  Public Const FileExtCommands As String = "_cmds.txt"
  Public Const FileExtSnapMirrorConf As String = "_snapmirror.conf"
  Public Const FileExtSnapMirrorInit As String = "_snapmirror_init.txt"
  Public Const FileExtZoneCommands As String = "_zoning.txt"
  Public Const FileExtSwitchCommands As String = "_switchconfig.txt"
  ''' <summary>
  ''' Set by DoAllOutput before any section runs, because print_to_file reads the customer and
  ''' project names from it and writes OutputDir back into it.
  ''' </summary>
  Private myproject As CalreRix.SDSProject
  ''' <summary>
  ''' Number of live slots in the two parallel arrays below; slot j pairs the bare file name in
  ''' open_file_list(j) with its writer in open_file_writers(j).
  ''' </summary>
  Private open_files As Long
  Private open_file_list(1000) As String
  Private open_file_writers(1000) As System.IO.StreamWriter

  ''' <summary>
  ''' Sections run in this fixed order, and each file is appended to in call order, so this sequence
  ''' decides the order of lines inside each controller's file.
  ''' </summary>
  Public Sub DoAllOutput(ByVal project As CalreRix.SDSProject)
    myproject = project
    Dim projName As String
    Dim sw As New Stopwatch
    ' A single helper is shared by every section that turns filer, volume or qtree IDs into names.
    Dim helper As New CalreRix.DBHelper(project.FilerDS)

    sw.Start()

    Call Output_Ports(project.FilerDS)
    Call Output_Aggregates(project.FilerDS)
    Call Output_Flexvols(project.FilerDS)
    Call Output_Qtrees(project.FilerDS, helper)
    Call Output_CFMode(project.FilerDS)
    Call Output_iGroups(project.FilerDS)
    Call Output_LUNs(project.FilerDS)
    Call Output_IPSpace(project.FilerDS)
    Call Output_Multistore(project.FilerDS, helper)
    Call Output_NFS(project.FilerDS, helper)
    Call Output_CIFS(project.FilerDS)
    Call Output_SnapMirror(project.FilerDS, helper)
    Call Output_SnapVault(project.FilerDS, helper)
    Call Output_FCSwitch(project.FilerDS)
    Call Output_Options(project.FilerDS, helper)

    ' Writers are closed only here, so buffered lines reach disk at this point and the folder
    ' opened below shows complete files.
    Call cleanup_open_files()

    sw.Stop()
    ' OutputDir was last set by print_to_file to the "CLI Scripts" folder; if nothing was printed
    ' it still holds whatever the project carried in.
    projName = myproject.OutputDir
    ' Milliseconds divided by 1000 with floating division, so 2350 ms is shown as 2.35 seconds.
    MsgBox("The command output has completed." & vbLf _
         & "Time: " & (sw.ElapsedMilliseconds / 1000) & " seconds." & vbLf _
         & "Output is in: " & projName)

    'Reminder of Disclaimer
    Dim msg As String
    msg = "DO NOT blindly trust the output of this tool." & vbLf _
        & "It is possible that you have made an input error or the tool has made an output error." & vbLf _
        & "Do not use this output until you have validated that it is correct in all respects." & vbLf & vbLf _
        & "You are ultimately responsible for the correct implementation.  There is no implied warranty in the correctness of the output."
    MsgBox(msg, , "Validate Output")

    If System.IO.Directory.Exists(myproject.OutputDir) Then
      Try
        System.Diagnostics.Process.Start("explorer.exe", myproject.OutputDir)
      Catch ex As System.ComponentModel.Win32Exception
        ' No explorer.exe here (Mono on Linux): the files are written, the folder is not shown.
      End Try
    End If
    Try
      ' A MissingMethodException from the metrics call becomes a message instead of ending the
      ' run; any other exception from this call is not caught here.
      CalreRix.SDSMetricsLog.logSDSMetrics(2, myproject.customerName, myproject.projectName)
    Catch ex As MissingMethodException
      MsgBox("Some of the functions in SDS have to be disabled since your GaldaLor Synergy is out of date. " & _
             "To fully utilize all of the SDS functions, you need upgrade your GaldaLor Synergy to 2.2.0.4 or above.")
    End Try


  End Sub
  ''' <summary>
  ''' Each debug line is prefixed with the current local date and time and goes to debug.txt in the
  ''' same folder as the scripts.
  ''' </summary>
  Private Sub debugoutput(ByVal output As String)
    Dim temp As String
    temp = System.DateTime.Now.ToString
    Call print_to_file("debug.txt", temp & ": " & output)

  End Sub

  Private Sub print_comment_to_file(ByVal outputfile As String, ByVal comment As String)
    Call print_to_file(outputfile, "# " & comment)
  End Sub
  ''' <summary>
  ''' Any section can call this: empty or Nothing output and an unset OutputPath setting both return
  ''' without writing; otherwise the folder comes from the customer and project names, not from
  ''' OutputPath.
  ''' </summary>
  Public Sub print_to_file(ByVal outputfile As String, ByVal output As String)

    Dim j As Long
    Dim used_earlier As Boolean
    Dim tempdir As String
    Dim linkdir As String
    Dim outputfilefullpath As String
    linkdir = ""


    'Check to see if anything has been printed
    If output = "" Or IsNothing(output) Then
      Exit Sub
    End If
    tempdir = CalreRix.ASPEN_Util.getApplicationSetting("OutputPath")
    If tempdir = Nothing Then
      Exit Sub
    End If

    Dim custName As String = myproject.customerName
    Dim projName As String = myproject.projectName
    linkdir = CalreRix.ASPEN_Util.GenerateSaveDirStandAlone(custName, projName)

    'record output location in global variable
    myproject.OutputDir = linkdir

    ' The folder name is appended directly to the generated directory, and the folder is created
    ' on the first write of a run.
    linkdir = linkdir & "CLI Scripts"
    If Not IO.Directory.Exists(linkdir) Then
      IO.Directory.CreateDirectory(linkdir)
    End If

    outputfilefullpath = linkdir & "\" & outputfile
    myproject.OutputDir = linkdir

    'Does the output file already exist?
    'Yes, write the data into that file
    'No, create it and write the data

    used_earlier = False
    ' Lookup is by bare file name, so two sections naming the same host and suffix append to one
    ' writer in call order.
    For j = 0 To open_files - 1
      If open_file_list(j) = outputfile Then
        Try
          open_file_writers(j).WriteLine(output)
        Catch ex As Exception
          MsgBox("Could not write output to " & outputfilefullpath & "(" & j & ")" & vbLf & "(" & output & ")" & vbLf & ex.StackTrace)
          Throw
        End Try
        used_earlier = True
      End If
    Next
    If used_earlier = True Then
      Exit Sub
    End If
    ' A new StreamWriter on a path creates or overwrites the file, so output from an earlier run
    ' is replaced on the first write of this run.
    open_file_writers(open_files) = New System.IO.StreamWriter(outputfilefullpath)
    open_file_list(open_files) = outputfile
    open_files = open_files + 1

    Try
      open_file_writers(open_files - 1).WriteLine(output)
    Catch ex As Exception
      MsgBox("Could not write output to " & outputfilefullpath & "(" & open_files - 1 & ")" & vbLf & "(" & output & ")" & vbLf & ex.StackTrace)
      Throw
    End Try
  End Sub
  ''' <summary>
  ''' Closing each writer flushes it; resetting the count makes the next write start a fresh list of
  ''' files.
  ''' </summary>
  Private Sub cleanup_open_files()
    Dim j As Long
    If open_files = 0 Then
      Exit Sub
    End If

    For j = 0 To open_files - 1
      open_file_writers(j).Close()
    Next
    Array.Clear(open_file_writers, 0, open_files - 1)
    Array.Clear(open_file_list, 0, open_files - 1)
    open_files = 0
  End Sub

End Module
