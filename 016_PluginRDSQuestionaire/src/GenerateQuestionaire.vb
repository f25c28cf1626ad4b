Imports System.IO
Imports Aspose.Cells
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' Builds a discovery questionnaire by opening the template workbook, hiding module sheets and
''' question rows the user turned off in an options dialog, and saving the result under the
''' project's save folder. The dialog's answers are read back through control names built from each
''' sheet name, so sheet names, group box names and check box names must stay in step. Every pass
''' skips the Site Info and Title and Contents sheets. After saving, the target folder is opened in
''' Explorer.
''' </summary>
Module GenerateQuestionaire
    ''' <summary>
    ''' Appended directly to the plug-in directory, so it must keep its leading backslash.
    ''' </summary>
    Public Const QuestionairePath As String = "\DocumentTemplates\RDS+ Discovery Questionnaire.xls"

    ' Subroutines for initialize the main sheet
    ' The initializefilesettings subroutine determines the layout for the sheet, the headings and stuff like that.
    Friend Sub GenerateQuestionaireFromTemplate(ByVal fds As CalreRix.FilerDataSet)
        Dim f As New frmQuestionaireOptions
        Dim dbhelper As New CalreRix.DBHelper(fds)
        Dim customername As Object = dbhelper.GetCustomerName()
        Dim projectname As Object = dbhelper.GetProjectName()

        f.TextBox_CustomerName.Text = CStr(customername)
        f.TextBox_SalesOrder.Text = ""

        Dim r As DialogResult = f.ShowDialog
        ' Cancelling here returns before any workbook is opened or any folder is created.
        If r <> Windows.Forms.DialogResult.OK Then
            f.Dispose()
            Exit Sub
        End If

        Dim modulelist() As String = New String() { _
           "Base", _
           "SAN", _
           "OSSV", _
           "SnapMirror", _
           "SnapVault", _
           "MetroCluster", _
           "Exchange_Base", _
           "Exchange_Cluster", _
           "Exchange_SMBR", _
           "Exchange_DR", _
           "Exchange_LCR_CCR", _
           "Exchange_Backup", _
           "SQL_Base", _
           "SQL_DR", _
           "SQL_BackupVTL" _
        }

        Dim wb As New Aspose.Cells.Workbook()
        Try
            wb.Open(CalreRix.ASPEN_Util.GetPluginDirectory() & QuestionairePath)
        Catch ex As FileNotFoundException
            MsgBox("Questionaire template is missing. Please contact Synergy group for help.")
            wb = Nothing
            f.Dispose()
            Exit Sub
        End Try

        For Each ws As Worksheet In wb.Worksheets
            If ws.Name = "Site Info" Then Continue For
            If ws.Name = "Title and Contents" Then Continue For
            ' Now go and hide modules from the questionaire if the customer has choosen to exclude them from questionaire options
            ws.IsVisible = f.isModuleEnabled(ws.Name)
        Next

        ' Now go and hide rows based on customers feature selection
        For Each ws As Worksheet In wb.Worksheets
            If ws.Name = "Site Info" Then Continue For
            If ws.Name = "Title and Contents" Then Continue For

            Dim curworksheetname As String = ws.Name
            Dim questioncategoryrange As Aspose.Cells.Range
            ' Only cells A2 to A500 are scanned. A cell holds option tags joined by plus signs,
            ' and the row is hidden if any tag's check box exists and is cleared. For example, on
            ' sheet SAN the tag "FC+iSCSI", with FC checked and iSCSI unchecked, finds
            ' ModuleOption_Checkbox_SAN_iSCSI cleared and hides the row.
            questioncategoryrange = wb.Worksheets(curworksheetname).Cells.CreateRange("A2", "A500")
            For i As Long = 0 To questioncategoryrange.RowCount - 1
                Dim curstr As String
                curstr = CStr(questioncategoryrange.Item(CInt(i), 0).Value)

                Dim curhiderowflag As Boolean = False
                ' Empty cells and Qualification rows are never hidden.
                If curstr Is Nothing OrElse curstr = "Qualification" Then Continue For

                Dim splitresult() As String = curstr.Split("+"c)
                For Each str As String In splitresult
                    Dim groupbox As GroupBox = TryCast(f.Controls("RDSModule_Groupbox_" & curworksheetname & "_Options"), GroupBox)
                    ' A sheet without a matching options group box, or a tag without a matching
                    ' check box, hides nothing.
                    If groupbox Is Nothing Then Continue For
                    Dim checkbox As CheckBox = TryCast(groupbox.Controls("ModuleOption_Checkbox_" & curworksheetname & "_" & str), CheckBox)
                    If checkbox IsNot Nothing Then
                        If Not checkbox.Checked Then curhiderowflag = True
                    End If
                Next

                If curhiderowflag = True Then
                    ' Row is the absolute worksheet row, so the hidden row matches the scanned
                    ' cell even though index 0 is row 2.
                    wb.Worksheets(curworksheetname).Cells.HideRow(questioncategoryrange.Item(CInt(i), 0).Row)
                End If
            Next

        Next

        For Each ws As Worksheet In wb.Worksheets
            If ws.Name = "Site Info" Then Continue For
            If ws.Name = "Title and Contents" Then Continue For

            ' Column A holds only the option tags, so it is hidden after the rows have been
            ' filtered.
            ws.Cells.HideColumn(0)

        Next

        f.Dispose()

        wb.Worksheets.ActiveSheetIndex = 1

        Dim savedir As String = CalreRix.ASPEN_Util.GenerateSaveDirStandAlone(CStr(customername), CStr(projectname))
        ' Adds a separator only when the base directory lacks a trailing backslash.
        savedir = savedir & IIf(Right(savedir, 1) = "\", "", "\") & "RDS_Questionnaire"

        If Not Directory.Exists(savedir) Then
            Directory.CreateDirectory(savedir)
        End If
        Dim savename As String = customername & "_" & projectname & "_Questionnaire.xls"

        If File.Exists(savedir & "\" & savename) Then
            Dim result As Microsoft.VisualBasic.MsgBoxResult = MsgBox("This folder already contains a file named " & savename & "." & vbCrLf & "Would you like to replace the existing file", MsgBoxStyle.YesNo, "Confirm file replace")
            If result = MsgBoxResult.Yes Then
                wb.Save(savedir & "\" & savename)
            Else
                Dim save As New SaveFileDialog
                save.FileName = savename
                save.Filter = "Excel Workbook (*.xls)|*.xls"
                If save.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    wb.Save(save.FileName)
                    ' When the file is saved elsewhere, Explorer opens that file's folder instead.
                    ' If this dialog is cancelled, nothing is saved, but the default folder is
                    ' still opened.
                    savedir = save.FileName.Substring(0, save.FileName.LastIndexOf("\"))
                End If
            End If
        Else
            wb.Save(savedir & "\" & savename)
        End If

        Try
            Process.Start("explorer.exe", savedir)
        Catch ex As System.ComponentModel.Win32Exception
            ' No explorer.exe here (Mono on Linux): the questionnaire is saved, the folder is not shown.
        End Try
    End Sub

End Module
