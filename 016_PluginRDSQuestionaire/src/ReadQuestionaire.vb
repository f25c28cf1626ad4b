Imports System.IO
Imports Aspose.Cells
Imports CalreRix


''' <summary>
''' Imports a completed questionnaire. The user picks a workbook, and every single-cell named range
''' whose name begins with an underscore is copied into the project's RDS_Questionaire table as a
''' row, with the full range name as Tag and the cell content as Value. Earlier imported rows are
''' cleared only after the user agrees. Refusing leaves the table untouched and ends the import
''' before any name is read. Names without a leading underscore are ignored.
''' </summary>
Public Module ReadQuestionaire
    ''' <summary>
    ''' Replaced with a new empty dictionary on every import that passes the overwrite prompt, so it
    ''' never carries entries from an earlier workbook.
    ''' </summary>
    Public rangedict As Dictionary(Of String, Dictionary(Of String, SortedList(Of Long, String)))

    Friend Sub ImportQuestionaire(ByVal project As SDSProject)
        Dim FilerDS As FilerDataSet = project.FilerDS

        Dim res As DialogResult
        Dim dict As New Dictionary(Of String, String)
        Dim namedrangelist As New List(Of String)

        Dim wb As New Aspose.Cells.Workbook()
        Dim savedir As String = CalreRix.ASPEN_Util.GenerateSaveDirStandAlone(project.customerName, project.projectName)
        ' Same folder the generator saves into, so the open dialog starts where a generated
        ' questionnaire would be.
        savedir = savedir & IIf(Right(savedir, 1) = "\", "", "\") & "RDS_Questionnaire"
        Dim opendialog As New OpenFileDialog
        If Directory.Exists(savedir) Then
            opendialog.InitialDirectory = savedir
        End If

        opendialog.Filter = "Excel Workbook (*.xls)|*.xls"

        opendialog.Title = "Import Completed RDS Questionnaire"
        opendialog.Multiselect = False
        res = opendialog.ShowDialog
        If res <> Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            wb.Open(opendialog.FileName)
        Catch ex As Exception
            MsgBox("Can't open questionaire: " & opendialog.FileName & vbLf & ex.Message)
            Exit Sub
        End Try

        ' This is an incremental process.  show the user that.
        If FilerDS.RDS_Questionaire.Rows.Count > 0 Then
            ' The cast works because MsgBoxResult.No and DialogResult.No share the value 7, so the
            ' comparison below sees the user's choice.
            Dim answer As DialogResult = CType(MsgBox("Do you want to discard the previously imported results?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Overwrite previous results?"), DialogResult)
            If answer = Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                FilerDS.RDS_Questionaire.Clear()
            End If
        End If

        Dim myNamedRanges() As Aspose.Cells.Range = wb.Worksheets.GetNamedRanges()

        rangedict = New Dictionary(Of String, Dictionary(Of String, SortedList(Of Long, String)))

        For Each namedrange As Aspose.Cells.Range In myNamedRanges
            Dim rangename As String = namedrange.Name
            If Not rangename.StartsWith("_") Then
                Continue For
            End If

            namedrangelist.Add(rangename)

            Dim namedrangevalue As String = Nothing
            ' Only a 1x1 range becomes a table row; for example, _Site_Name stores Tag
            ' "_Site_Name" with that cell's content as Value.
            If namedrange.RowCount = 1 AndAlso namedrange.ColumnCount = 1 Then
                namedrangevalue = CStr(namedrange.Item(0, 0).Value)
                dict.Add(rangename, namedrangevalue)

                Dim newrow As FilerDataSet.RDS_QuestionaireRow = FilerDS.RDS_Questionaire.NewRDS_QuestionaireRow()
                newrow.Tag = rangename
                newrow.Value = namedrangevalue
                FilerDS.RDS_Questionaire.AddRDS_QuestionaireRow(newrow)
            Else
                Dim splitarray() As String = rangename.Split("_"c)

                ' For a multi-cell name such as "_SAN_Hosts", Split gives "", "SAN" and "Hosts",
                ' so index 1 is the sheet and index 2 the key. A multi-cell name with fewer than
                ' two underscores is skipped here.
                If splitarray.Length < 3 Then Continue For
                Dim worksheetname As String = splitarray(1)
                Dim keyname As String = splitarray(2)

                Dim entryrange As Range = wb.Worksheets.GetRangeByName(rangename)
                If rangedict.ContainsKey(worksheetname) Then
                End If

                For i As Long = 0 To entryrange.RowCount - 1

                Next

            End If
        Next

        For Each rangename As String In namedrangelist

        Next
        For Each itm As KeyValuePair(Of String, String) In dict

        Next

        MsgBox("Completed import of RDS+ Questionnaire", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Completed Import")
        Exit Sub
    End Sub
End Module
