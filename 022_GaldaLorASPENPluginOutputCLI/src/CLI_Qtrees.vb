Module CLI_Qtrees
  ''' <summary>
  ''' Creates run before security so that, in each controller file, every "qtree create" line comes
  ''' before the "qtree security" lines.
  ''' </summary>
  Public Sub Output_Qtrees(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As CalreRix.DBHelper)
    Try
      Call Qtree_Create(FilerDS, helper)
      Call Qtree_Security(FilerDS, helper)

    Catch ex As Exception
      CalreRix.ASPEN_Util.HandleEx(ex, True)
    End Try
  End Sub
  Private Sub Qtree_Create(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As CalreRix.DBHelper)
    Dim hostname As String
    Dim cmd As String = ""
    Dim filename As String = ""

    ' When the OptionSortCLIOutput setting is on, qtrees are ordered by expVolume and then Name;
    ' otherwise table order is kept.
    Dim qtreeView As New DataView(FilerDS.Qtree)
    If (CalreRix.SDS_Globals.ASPEN_Settings("OptionSortCLIOutput")) Then
      qtreeView.Sort = "expVolume, Name"
    End If
    ' Each sorted row is copied into a new typed QtreeRow from a fresh table so the typed
    ' accessors work; the row is never added to that table.
    For Each rowView As DataRow In qtreeView.ToTable.Rows
      Dim qtree As CalreRix.FilerDataSet.QtreeRow
      Dim qtreeDT As New CalreRix.FilerDataSet.QtreeDataTable
      qtree = qtreeDT.NewRow
      qtree.ItemArray = rowView.ItemArray
      Dim smirror As Integer
      ' A null ID or -1 means no relationship; any ID of 0 or more marks the qtree as replicated.
      If (Not qtree.IsSnapMirrorIdNull AndAlso qtree.SnapMirrorId > -1) Then smirror = 1 Else smirror = 0
      Dim svault As Integer
      If (Not qtree.IsSnapVaultIdNull AndAlso qtree.SnapVaultId > -1) Then svault = 1 Else svault = 0
      ' The Integer result of Or on 0 and 1 converts to True when either flag is 1.
      If (smirror Or svault) Then
        'qtree is in a snapmirror/vault relationship
        'so do not create it here.  These cmds are in another script
      Else
        hostname = helper.GetHostnamebyFilerID(qtree.FilerID)
        filename = hostname & CLI_Output_Engine.FileExtCommands
        ' Qtrees marked ExistingObject get no create line but can still get a security line.
        If Not qtree.ExistingObject Then
          '--We only need to print the create for qtrees on volumes that are added new.
          If qtree.expPath.Contains(" ") = True Then
            cmd = "qtree create """ & qtree.expPath & """"
          Else
            cmd = "qtree create " & qtree.expPath
          End If

          CLI_Output_Engine.print_to_file(filename, cmd)
        End If
      End If

    Next
  End Sub
  ''' <summary>
  ''' Uses the same replication filter as Qtree_Create, but covers existing qtrees too and writes
  ''' only where SecurityStyle is non-empty, e.g. "qtree security /vol/v1/q1 ntfs".
  ''' </summary>
  Private Sub Qtree_Security(ByVal FilerDS As CalreRix.FilerDataSet, ByVal helper As CalreRix.DBHelper)
    Dim hostname As String
    Dim cmd As String = ""
    Dim expQtree As String
    Dim filename As String = ""
    expQtree = ""

    Dim qtreeView As New DataView(FilerDS.Qtree)
    If (CalreRix.SDS_Globals.ASPEN_Settings("OptionSortCLIOutput")) Then
      qtreeView.Sort = "expVolume, Name"
    End If
    For Each rowView As DataRow In qtreeView.ToTable.Rows
      Dim qtree As CalreRix.FilerDataSet.QtreeRow
      Dim qtreeDT As New CalreRix.FilerDataSet.QtreeDataTable
      qtree = qtreeDT.NewRow
      qtree.ItemArray = rowView.ItemArray
      Dim smirror As Integer
      If (Not qtree.IsSnapMirrorIdNull AndAlso qtree.SnapMirrorId > -1) Then smirror = 1 Else smirror = 0
      Dim svault As Integer
      If (Not qtree.IsSnapVaultIdNull AndAlso qtree.SnapVaultId > -1) Then svault = 1 Else svault = 0
      If (smirror Or svault) Then
        'qtree is in a snapmirror/vault relationship
        'so do not create it here.  These cmds are in another script

      Else
        expQtree = qtree.expPath
        hostname = helper.GetHostnamebyFilerID(qtree.FilerID)
        filename = hostname & CLI_Output_Engine.FileExtCommands
        If qtree.SecurityStyle <> "" Then
          If expQtree.Contains(" ") = True Then
            expQtree = """" & qtree.expPath & """"
          End If
          cmd = "qtree security " & expQtree & " " & qtree.SecurityStyle
          CLI_Output_Engine.print_to_file(filename, cmd)
        End If
      End If
    Next
  End Sub
End Module
