''' <summary>
''' The project window: one SDS project (CalreRix SDSProject), its file and My Portfolio commands,
''' one command for each output engine, and the error list the error check fills.
''' </summary>
Public Class frmSDSProject
    Inherits SynergyForm

    ''' <summary>
    ''' Created once in initializeForm and kept for the form's whole life. New, Open, Load and Close
    ''' change its contents rather than replacing it, so the grid binding to its ErrDS stays valid.
    ''' </summary>
    Public project As SDSProject
    ' The .ads file the project was last opened from or saved to; Nothing until then.
    Public projectFile As String
    Private lblProject As Label
    Private dgvErrors As DataGridView

    Public Sub New(ByVal plugin As SynergyPlugin, ByVal cloneFrom As MyPortfolioDataRootNode)
        MyBase.New(plugin, cloneFrom)
    End Sub

    ' Runs inside SynergyForm's constructor, before this class's own fields would be initialised,
    ' so everything is built here and cloneFromData finds the project ready.
    Protected Overrides Sub initializeForm()
        project = New SDSProject()
        Dim menu As New MenuStrip()
        Dim mnuProject As New ToolStripMenuItem("&Project")
        mnuProject.DropDownItems.Add("&New Project...", Nothing, AddressOf mnuNew_Click)
        mnuProject.DropDownItems.Add("&Open...", Nothing, AddressOf mnuOpen_Click)
        mnuProject.DropDownItems.Add("&Save", Nothing, AddressOf mnuSave_Click)
        mnuProject.DropDownItems.Add("Save &As...", Nothing, AddressOf mnuSaveAs_Click)
        mnuProject.DropDownItems.Add("Import from &Excel...", Nothing, AddressOf mnuImportExcel_Click)
        mnuProject.DropDownItems.Add("Save Excel Import &Template...", Nothing, AddressOf mnuImportTemplate_Click)
        mnuProject.DropDownItems.Add("Copy to &My Portfolio", Nothing, AddressOf mnuCopyToMyPortfolio_Click)
        mnuProject.DropDownItems.Add("E-&mail Project...", Nothing, AddressOf mnuEmail_Click)
        mnuProject.DropDownItems.Add("&Close Project", Nothing, AddressOf mnuClose_Click)
        Dim mnuOutput As New ToolStripMenuItem("&Output")
        mnuOutput.DropDownItems.Add("Check for &Errors", Nothing, AddressOf mnuErrorCheck_Click)
        mnuOutput.DropDownItems.Add("&CLI Scripts", Nothing, AddressOf mnuCLI_Click)
        mnuOutput.DropDownItems.Add("E&xcel Workbook", Nothing, AddressOf mnuExcel_Click)
        mnuOutput.DropDownItems.Add("&RDS Questionnaire...", Nothing, AddressOf mnuRDS_Click)
        mnuOutput.DropDownItems.Add("&Word Document...", Nothing, AddressOf mnuWord_Click)
        mnuOutput.DropDownItems.Add("&Visio Drawing", Nothing, AddressOf mnuVisio_Click)
        menu.Items.AddRange(New ToolStripItem() {mnuProject, mnuOutput})
        lblProject = New Label() With {.Dock = DockStyle.Top, .Height = 40}
        ' Bound to the "List" table of the project's ErrDS, so rows added or cleared there show up
        ' without rebinding. ShowProject only refreshes the label.
        dgvErrors = New DataGridView() With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                             .DataSource = project.ErrDS, .DataMember = "List"}
        ' Windows Forms docks controls in reverse order of addition. The menu is added last, so it
        ' docks to the top first, the label docks below it, and the grid fills what is left.
        Controls.Add(dgvErrors)
        Controls.Add(lblProject)
        Controls.Add(menu)
        MainMenuStrip = menu
        ShowProject()
    End Sub

    ''' <summary>
    ''' A project copied to My Portfolio comes back from its serialized data; an ASUP's portable
    ''' model becomes a new project named after it.
    ''' </summary>
    Protected Overrides Sub cloneFromData(ByVal data As MyPortfolioDataRootNode)
        If data Is Nothing Then Return
        ' Serialized project data is checked first, so an entry carrying both that and a portable
        ' model restores the saved project. An entry with neither leaves the empty project as it
        ' is.
        Dim serialized As MyPortfolioNode = data.UserSelections.FindChildNodeByType("nodeSerializedData")
        If serialized IsNot Nothing Then
            project.LoadProject(New MemoryStream(serialized.ByteData), myPlugin)
        ElseIf TypeOf data.Model Is com.galdalor.pelnevan.synergy.ModelPortability.PortableModel Then
            ' The portfolio label becomes both the project name and the customer name, and the
            ' engineer and other details stay empty.
            project.createNewProject(data.Label, data.Label, "", "", "", "", "", "", "")
            project.loadASUPData(data.Model)
        End If
        ShowProject()
    End Sub

    Public Sub ShowProject()
        Dim fds As FilerDataSet = project.FilerDS
        ' Whether a project is open is judged only by rows in the Project table. The other counts
        ' come straight from the FilerDS tables and the error list.
        If fds.Project.Rows.Count = 0 Then
            lblProject.Text = "No project open."
        Else
            lblProject.Text = project.customerName & " - " & project.projectName & vbCrLf &
                String.Format("{0} controllers, {1} aggregates, {2} volumes, {3} qtrees, {4} LUNs, {5} errors/warnings",
                              fds.Filer.Rows.Count, fds.Aggregate.Rows.Count, fds.FlexVol.Rows.Count,
                              fds.Qtree.Rows.Count, fds.LUN.Rows.Count, project.ErrDS.List.Rows.Count)
        End If
    End Sub

    ''' <summary>
    ''' Shows the prompt when no project is open and returns False. Each command that needs a
    ''' project calls this first and returns at once on False.
    ''' </summary>
    Private Function HasProject() As Boolean
        If project.FilerDS.Project.Rows.Count = 0 Then MsgBox("Open or create a project first.")
        Return project.FilerDS.Project.Rows.Count > 0
    End Function

    Private Sub mnuNew_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim cust As String = InputBox("Customer name:", "New Project")
        ' InputBox returns an empty string on Cancel, so a cancel or a blank name stops here and
        ' no project is created.
        If cust = "" Then Return
        Dim proj As String = InputBox("Project name:", "New Project")
        If proj = "" Then Return
        NewProject(cust, proj)
    End Sub

    Public Sub NewProject(ByVal cust As String, ByVal proj As String)
        ' The project name is passed before the customer name. Engineer name, e-mail and phone
        ' come from the user's profile and default to empty.
        project.createNewProject(proj, cust, CStr(myPlugin.getProfileString(ASPENKey_EngineerName, "")),
                                 CStr(myPlugin.getProfileString(ASPENKey_EngineerEmail, "")),
                                 CStr(myPlugin.getProfileString(ASPENKey_EngineerPhone, "")), "", "", "", "")
        ' Clearing the file makes the next Save generate a new path rather than overwrite the file
        ' of the project that was open before.
        projectFile = Nothing
        ShowProject()
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As Object, ByVal e As EventArgs)
        Using dlg As New OpenFileDialog() With {.Filter = "SDS projects (*.ads)|*.ads"}
            If dlg.ShowDialog(Me) = DialogResult.OK Then OpenProject(dlg.FileName)
        End Using
    End Sub

    Public Sub OpenProject(ByVal fileName As String)
        project.LoadProject(fileName, myPlugin)
        ' Errors found for the previous project are cleared because the grid shows ErrDS directly.
        project.ErrDS.Clear()
        projectFile = fileName
        ShowProject()
    End Sub

    Private Sub mnuSave_Click(ByVal sender As Object, ByVal e As EventArgs)
        SaveProject()
    End Sub

    Public Sub SaveProject()
        If Not HasProject() Then Return
        ' The first Save of a project without a file builds its path from the output-path setting,
        ' the customer name and the project name. Later saves reuse that path.
        If projectFile Is Nothing Then
            projectFile = ASPEN_Util.GenerateSaveFilePath(CStr(ASPEN_Settings(ASPENKey_OutputPath)), project.customerName, project.projectName)
        End If
        project.Save_Project_File(projectFile)
        ShowProject()
    End Sub

    Private Sub mnuSaveAs_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not HasProject() Then Return
        Using dlg As New SaveFileDialog() With {.Filter = "SDS projects (*.ads)|*.ads",
                .FileName = ASPEN_Util.GenerateSaveFileName(Nothing, project.customerName, project.projectName)}
            ' On Cancel, projectFile keeps its old value, so the next Save still writes to the
            ' previous file.
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                projectFile = dlg.FileName
                project.Save_Project_File(projectFile)
            End If
        End Using
    End Sub

    Private Sub mnuImportExcel_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not HasProject() Then Return
        Using dlg As New OpenFileDialog() With {.Filter = "Excel workbooks (*.xls)|*.xls"}
            If dlg.ShowDialog(Me) = DialogResult.OK Then ImportFromExcel(dlg.FileName)
        End Using
    End Sub

    Public Sub ImportFromExcel(ByVal fileName As String)
        ' The importer writes into the project's FilerDS itself, and ShowProject then shows the
        ' new counts.
        Call New ImportExcel(project.FilerDS).ImportDataFromExcel(fileName)
        ShowProject()
    End Sub

    Private Sub mnuImportTemplate_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Unlike the import itself, writing the template has no HasProject check, so it runs with
        ' no project open.
        Call New ImportExcel(project.FilerDS).ImportTemplate()
    End Sub

    Public Sub CopyToMyPortfolio()
        If Not HasProject() Then Return
        myPlugin.copyDataToMyPortfolio(project.createMyPortfolioDataNode(myPlugin))
        ' The metrics entry is written only after the copy call has returned.
        SDSMetricsLog.logSDSMetrics(MetricCode.SDS_CopyToMyportfolio, project.customerName, project.projectName)
    End Sub

    Private Sub mnuCopyToMyPortfolio_Click(ByVal sender As Object, ByVal e As EventArgs)
        CopyToMyPortfolio()
    End Sub

    Private Sub mnuEmail_Click(ByVal sender As Object, ByVal e As EventArgs)
        EmailProject()
    End Sub

    Public Sub EmailProject()
        If Not HasProject() Then Return
        Try
            ASPEN_Util.EmailProject(project)
        Catch ex As System.ComponentModel.Win32Exception
            ' No mail program answers mailto: here; the project file is written all the same.
            ASPEN_Util.HandleEx(ex, True)
        End Try
    End Sub

    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As EventArgs)
        project.CloseProject()
        projectFile = Nothing
        ShowProject()
    End Sub

    Public Sub CheckErrors()
        If Not HasProject() Then Return
        ' The check reads FilerDS and fills ErrDS, which the grid shows. The Feature_Advanced flag
        ' is the one initPlugin read from the profile. ShowProject then updates the error count in
        ' the label.
        ErrorCheckEngine.ErrorCheckEngine.RunErrorCheck(project.FilerDS, project.ErrDS, SDS_Globals.Feature_Advanced)
        ShowProject()
    End Sub

    Private Sub mnuErrorCheck_Click(ByVal sender As Object, ByVal e As EventArgs)
        CheckErrors()
    End Sub

    Private Sub mnuCLI_Click(ByVal sender As Object, ByVal e As EventArgs)
        WriteCLIScripts()
    End Sub

    Public Sub WriteCLIScripts()
        If Not HasProject() Then Return
        GaldaLor.ASPEN.Plugin_Output_CLI.CLI_Output_Engine.DoAllOutput(project)
    End Sub

    Private Sub mnuExcel_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not HasProject() Then Return
        Call New GaldaLor.SDS.Plugin_Output_Excel.ExcelEngine(project.FilerDS).RunExcelOutput()
    End Sub

    Private Sub mnuRDS_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not HasProject() Then Return
        Call New Plugin_RDS_Questionaire.frmStart(project).ShowDialog(Me)
    End Sub

    Private Sub mnuWord_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not HasProject() Then Return
        ' The Word module takes the project from a shared field, so the field is set before its
        ' dialog opens.
        Plugin_Output_Word_Modular.ModularWord.project = project
        Call New Plugin_Output_Word_Modular.frmChooseDocModules().ShowDialog(Me)
    End Sub

    Private Sub mnuVisio_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not HasProject() Then Return
        GaldaLor.ASPEN.Plugin_Output_Visio.VisioEngine.RunVisioOutput(project)
    End Sub
End Class
