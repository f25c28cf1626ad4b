Imports System.Data.OleDb
Module CLI_SnapMirror
  ''' <summary>
  ''' On and Init both write to the _snapmirror_init.txt file, so "snapmirror on" comes before the
  ''' restrict and initialize lines there; Access goes to the _cmds.txt file.
  ''' </summary>
  Public Sub Output_SnapMirror(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As CalreRix.DBHelper)
    Try
      Call SnapMirror_On(FilerDS, helper)
      Call SnapMirror_Conf(FilerDS, helper)
      Call SnapMirror_Init(FilerDS, helper)
      Call SnapMirror_Access(FilerDS, helper)

    Catch ex As Exception
      CalreRix.ASPEN_Util.HandleEx(ex, True)
    End Try
  End Sub
  ''' <summary>
  ''' Writes one line per relationship to the destination's _snapmirror.conf file, as tab-separated
  ''' fields: source, destination, options and schedule.
  ''' </summary>
  Private Sub SnapMirror_Conf(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As CalreRix.DBHelper)
    Dim snapmirror_conf As String = ""
    Dim hostname As String
    Dim filename As String = ""

    For Each row As CalreRix.FilerDataSet.SnapMirrorRow In FilerDS.SnapMirror
      hostname = helper.GetHostnamebyFilerID(row.DestFilerID)
      filename = hostname & CLI_Output_Engine.FileExtSnapMirrorConf

      snapmirror_conf = helper.GetHostnamebyFilerID(row.SrcFilerID) & ":"
      ' A negative SrcQtreeID means a volume relationship, which uses the bare volume name;
      ' otherwise the path is /vol/<volume>/<qtree>, e.g. "a:/vol/v1/q1".
      If row.SrcQtreeID < 0 Then
        snapmirror_conf = snapmirror_conf & helper.GetVolumeNamebyID(row.SrcVolumeID)
      Else
        snapmirror_conf = snapmirror_conf & "/vol/" & helper.GetVolumeNamebyID(row.SrcVolumeID) & "/" _
                                  & helper.GetQtreeNameByID(row.SrcQtreeID)
      End If
      snapmirror_conf = snapmirror_conf & vbTab & helper.GetHostnamebyFilerID(row.DestFilerID) & ":"
      ' The destination side is chosen by whether the DestQtree text is empty, not by an ID.
      If row.DestQtree = "" Then
        snapmirror_conf = snapmirror_conf & helper.GetVolumeNamebyID(row.DestVolumeID)
      Else
        snapmirror_conf = snapmirror_conf & "/vol/" & helper.GetVolumeNamebyID(row.DestVolumeID) & "/" & row.DestQtree
      End If
      snapmirror_conf = snapmirror_conf & vbTab
      ' Empty options become "-" and an empty schedule becomes "- - - -", so every line keeps four
      ' fields, e.g. "a:v1<tab>b:v1m<tab>-<tab>- - - -".
      If row.Options = "" Then
        snapmirror_conf = snapmirror_conf & "-" & vbTab
      Else
        snapmirror_conf = snapmirror_conf & row.Options & vbTab
      End If
      If row.expSchedule = "" Then
        snapmirror_conf = snapmirror_conf & "- - - -"
      Else
        snapmirror_conf = snapmirror_conf & row.expSchedule
      End If

      CLI_Output_Engine.print_to_file(filename, snapmirror_conf)

    Next
  End Sub

  ''' <summary>
  ''' The first pass writes all restrict lines before the second pass writes any initialize line, so
  ''' every restrict comes first in each destination file.
  ''' </summary>
  Private Sub SnapMirror_Init(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As CalreRix.DBHelper)
    Dim snapmirror_init As String = ""
    Dim hostname As String
    Dim filename As String = ""

    'Sort in two passes. Volume restrict set on all dependent before intializing 
    'and create reverse relations
    For Each row As CalreRix.FilerDataSet.SnapMirrorRow In FilerDS.SnapMirror
      hostname = helper.GetHostnamebyFilerID(row.DestFilerID)
      filename = hostname & CLI_Output_Engine.FileExtSnapMirrorInit
      ' Restrict lines are written only for volume-to-volume relationships, where neither side has
      ' a qtree; the volume comes from the FlexVolRowByFK_FlexVol_SnapMirror1 relation.
      If row.SrcQtreeID < 0 AndAlso row.DestQtree = "" Then
        snapmirror_init = "vol restrict " & row.FlexVolRowByFK_FlexVol_SnapMirror1.Name
        CLI_Output_Engine.print_to_file(filename, snapmirror_init)
      End If


    Next
    For Each row As CalreRix.FilerDataSet.SnapMirrorRow In FilerDS.SnapMirror
      hostname = helper.GetHostnamebyFilerID(row.DestFilerID)
      filename = hostname & CLI_Output_Engine.FileExtSnapMirrorInit
      ' Endpoints use the same form as the conf file but are separated by a space, e.g.
      ' "snapmirror initialize -S a:v1 b:v1m".
      snapmirror_init = "snapmirror initialize -S " & helper.GetHostnamebyFilerID(row.SrcFilerID) & ":"
      If row.SrcQtreeID < 0 Then
        snapmirror_init = snapmirror_init & helper.GetVolumeNamebyID(row.SrcVolumeID)
      Else
        snapmirror_init = snapmirror_init & "/vol/" & helper.GetVolumeNamebyID(row.SrcVolumeID) _
                                  & "/" & helper.GetQtreeNameByID(row.SrcQtreeID)
      End If
      snapmirror_init = snapmirror_init & " " & helper.GetHostnamebyFilerID(row.DestFilerID) & ":"
      If row.DestQtree = "" Then
        snapmirror_init = snapmirror_init & helper.GetVolumeNamebyID(row.DestVolumeID)
      Else
        snapmirror_init = snapmirror_init & "/vol/" & helper.GetVolumeNamebyID(row.DestVolumeID) & "/" & row.DestQtree
      End If

      CLI_Output_Engine.print_to_file(filename, snapmirror_init)
    Next

  End Sub
  Private Sub SnapMirror_On(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As CalreRix.DBHelper)
    Dim snapmirror_init As String = ""
    Dim hostname As String
    Dim filename As String = ""

    For Each row As CalreRix.FilerDataSet.FilerRow In FilerDS.Filer
      hostname = helper.GetHostnamebyFilerID(row.FilerID)
      filename = hostname & CLI_Output_Engine.FileExtSnapMirrorInit
      ' Counts relationships where this filer is either source or destination, so "snapmirror on"
      ' is written at most once per controller.
      Dim count As Integer = FilerDS.SnapMirror.Select("SrcFilerID = " & row.FilerID & " OR DestFilerID = " & row.FilerID).Length
      If count > 0 Then
        snapmirror_init = "snapmirror on"
        CLI_Output_Engine.print_to_file(filename, snapmirror_init)
      End If
    Next

  End Sub
  Private Sub SnapMirror_Access(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As CalreRix.DBHelper)
    Dim hostname As String
    Dim command As String = ""
    Dim filename As String = ""
    Dim dest_filers As New List(Of String)
    Dim i As Long
    ' For each source controller, one access line lists every distinct destination hostname.
    For Each frow As CalreRix.FilerDataSet.FilerRow In FilerDS.Filer

      hostname = helper.GetHostnamebyFilerID(frow.FilerID)
      filename = hostname & CLI_Output_Engine.FileExtCommands

      Dim temp As String
      dest_filers.Clear()
      For Each row As CalreRix.FilerDataSet.SnapMirrorRow In FilerDS.SnapMirror.Select("SrcFilerID = " & frow.FilerID)
        'Create a list of unique destination filers
        temp = row.FilerRowByFK_Filer_SnapMirror1.Hostname
        ' Rows whose related filer has no hostname are left out of the list.
        If temp Is Nothing Then
          Continue For
        End If
        If Not dest_filers.Contains(temp) Then
          dest_filers.Add(temp)
        End If
      Next
      command = "options snapmirror.access host="
      i = 0
      ' The hostname variable is reused as the loop variable; filename was already built from it,
      ' so the file name is not affected.
      For Each hostname In dest_filers
        i = i + 1
        ' A comma follows every name but the last, so destinations b and c give "options
        ' snapmirror.access host=b,c".
        command = command & hostname & IIf(i < dest_filers.Count, ",", "")
      Next
      ' Controllers with no outgoing relationships get no access line.
      If dest_filers.Count > 0 Then
        CLI_Output_Engine.print_to_file(filename, command)
      End If
    Next

  End Sub

End Module
