Imports CalreRix

''' <summary>
''' Shows the project's imported questionnaire answers (RDS_Questionaire Tag and Value rows) in a
''' grid bound to the filer data set, so edits go straight into the project.
''' </summary>
Public Class frmEditValues
    Private fds As FilerDataSet

    Public Sub New(ByVal fds As FilerDataSet)
        InitializeComponent()
        Me.fds = fds
        DataGridView1.DataSource = fds.RDS_Questionaire
    End Sub

    Private Sub Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        DataGridView1.EndEdit()
        BindingContext(fds.RDS_Questionaire).EndCurrentEdit()
        Close()
    End Sub
End Class
