Imports System.IO
Imports Aspose.Cells
Imports CalreRix

Public Class frmQuestionaireOptions
    ''' <summary>
    ''' Keyed by package sheet name and sorted alphabetically, so option boxes are laid out in name
    ''' order; each value holds that sheet's distinct option names from column A, in first-seen
    ''' order.
    ''' </summary>
    Public sheetOptionsList As SortedList(Of String, List(Of String))
    Public moduleEnabled As New Dictionary(Of String, Boolean)

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Button_GenerateQuestionaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GenerateQuestionaire.Click
        ' Setting DialogResult on a modally shown form closes it and makes ShowDialog return OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub CheckBox_SAN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_SAN.CheckedChanged
        GroupBox_SANOptions.Visible = CheckBox_SAN.Checked
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        sheetOptionsList = New SortedList(Of String, List(Of String))
        ' The list must exist before PopulatePackages fills it, and CreateOptionsGroupBox needs
        ' both the list and the grid rows, so this order is required.
        PopulatePackages()
        CreateOptionsGroupBox()
    End Sub


    Private Sub PopulatePackages()
        Dim wb As New Workbook
        Try
            ' Only a missing file is caught: it shows a message and leaves the grid and option
            ' list empty, so no option boxes are built.
            wb.Open(ASPEN_Util.GetPluginDirectory & "\DocumentTemplates\RDS+ Discovery Questionnaire.xls")
        Catch ex As FileNotFoundException
            MsgBox("Questionaire template is missing. Please contact Synergy group for help.")
            wb = Nothing
            Exit Sub
        End Try

        ' Site Info, Title and hidden sheets are skipped; every other sheet becomes one package
        ' row, with only Base ticked as sold.
        For Each w As Worksheet In wb.Worksheets

            If w.Name = "Site Info" Then
            Else
                If w.Name = "Title and Contents" Then
                    ' Do Nothing
                Else
                    If w.IsVisible Then
                        DataGridView1.Rows.Add(w.Name, IIf(w.Name = "Base", True, False))
                        GetSheetOptions(w)
                    End If
                End If
            End If


        Next
        ' Allows 23 pixels per row: five packages give a grid 115 high inside a group box 135
        ' high.
        DataGridView1.Size = New Size(DataGridView1.Width, DataGridView1.Rows.Count * 23)
        Me.GroupBox1.Size = New Size(Me.GroupBox1.Width, (DataGridView1.Rows.Count * 23) + 20)

        wb = Nothing

    End Sub
    Private Sub GetSheetOptions(ByVal sh As Worksheet)

        Dim Modules As List(Of String) = New List(Of String)
        Dim mods As Aspose.Cells.Range
        Dim moduleCell As String
        Dim mod_array() As String
        ' Get range of module cells
        mods = sh.Cells.CreateRange("A2", "A500")


        ' Walks the 499 cells of A2:A500; blank cells are skipped.
        For r As Long = 0 To mods.RowCount - 1
            moduleCell = mods(r, 0).Value
            If moduleCell = "" Then
                Continue For
            End If
            ' Look for presence of '+'
            mod_array = Split(moduleCell, "+")
            ' Log results
            For Each module_name As String In mod_array
                ' A cell such as "NFS+CIFS" yields NFS and CIFS; Qualification is dropped and
                ' repeats are added once.
                If module_name = "Qualification" Then
                    Continue For
                End If
                If Not Modules.Contains(module_name) Then
                    Modules.Add(module_name)
                End If
            Next
        Next r
        ' Only the first list gathered for a sheet name is kept.
        If Not sheetOptionsList.ContainsKey(sh.Name) Then
            sheetOptionsList.Add(sh.Name, Modules)
        End If

    End Sub

    ''' <summary>
    ''' Runs at construction and on every Sold change. Boxes made on the first run get one unticked
    ''' checkbox per option; later runs find each box by name and only resize, show or hide and move
    ''' it, so option ticks survive toggling a package off and on.
    ''' </summary>
    Private Sub CreateOptionsGroupBox()
        Dim grpCount As Long
        Dim grpBox As GroupBox
        Dim ypos As Long = 11
        Dim modulename As String
        Dim ypos_checkbox As Long
        Dim module_cbox_option As CheckBox
        Dim hasOptions As Boolean
        grpCount = 0
        hasOptions = False
        If sheetOptionsList Is Nothing = True Then
            Exit Sub
        End If

        ' Create Options Group Boxes
        For Each pair In sheetOptionsList
            modulename = pair.Key

            ' Packages with no options get no box.
            If pair.Value.Count = 0 Then
                Continue For
            End If

            ' Check to see if group box already exists
            grpBox = Me.Controls.Item("RDSModule_Groupbox_" & modulename & "_Options")
            ' hasOptions marks a newly made box; only then are checkboxes added and the box placed
            ' on the form.
            If grpBox Is Nothing Then
                grpBox = New GroupBox
                grpBox.Name = "RDSModule_Groupbox_" & modulename & "_Options"
                hasOptions = True
            End If
            With grpBox
                .Width = 250
                ' 27 pixels per option plus 30: three options give a 111-pixel box with checkboxes
                ' at y 20, 47 and 74.
                .Height = (pair.Value.Count * 27) + 30
                .Text = modulename & " Options"
                .Visible = isModuleEnabled(modulename)

                ' Visible boxes stack at x 558 from y 11, each 6 pixels below the last: a 111-high
                ' box at 11 puts the next at 128. Hidden boxes keep their old location.
                If .Visible Then
                    .Location = New Point(558, ypos)
                    grpCount = grpCount + 1
                    ypos = ypos + .Height + 6
                End If

            End With

            ypos_checkbox = 20
            If hasOptions Then
                For Each option_value In pair.Value

                    module_cbox_option = New CheckBox
                    module_cbox_option.Text = option_value
                    module_cbox_option.Name = "ModuleOption_Checkbox_" & modulename & "_" & option_value

                    module_cbox_option.Checked = False
                    module_cbox_option.Location = New Point(6, ypos_checkbox)
                    module_cbox_option.Width = 235
                    ypos_checkbox = ypos_checkbox + 27
                    grpBox.Controls.Add(module_cbox_option)
                Next option_value
            End If
            If hasOptions Then
                Me.Controls.Add(grpBox)
            End If

        Next
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

    End Sub

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating

    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        CreateOptionsGroupBox()
    End Sub
    ''' <summary>
    ''' Returns the Sold value of the row whose Package equals the name; with no matching row the
    ''' function ends without Return and yields False.
    ''' </summary>
    Function isModuleEnabled(ByVal moduleName As String) As Boolean
        For Each row As DataGridViewRow In DataGridView1.Rows
            If row.Cells("RDSModule").Value = moduleName Then
                ' get the check box to test
                Return row.Cells("Sold").Value
            End If
        Next
    End Function

    Private Sub DataGridView1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged
        If DataGridView1.IsCurrentCellDirty Then
            ' Committing now updates the Sold value on the click instead of when the cell loses
            ' focus, so option boxes appear at once; the commit also raises CellValueChanged,
            ' which rebuilds the layout again.
            DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
        CreateOptionsGroupBox()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes the dialog and makes ShowDialog return Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
