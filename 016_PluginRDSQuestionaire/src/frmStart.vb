Imports System.Windows.Forms
Imports CalreRix

''' <summary>
''' Entry form that holds the project passed to its constructor and sends each of three buttons to
''' one workflow: build a questionnaire from the template, import a completed one, or edit the
''' imported values in a dialog bound to the same filer data set.
''' </summary>
Public Class frmStart
    Dim myproject As SDSProject
    Dim fds As FilerDataSet
    Public Sub New(ByVal project As SDSProject)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        myproject = project
        fds = myproject.FilerDS
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GenerateQuestionaireFromTemplate(fds)
        Try
            ' Logging runs whenever generation returns, including when the user cancelled the
            ' options dialog; a MissingMethodException from an older host library is only reported
            ' to the user.
            SDSMetricsLog.logSDSMetrics(4, myproject.customerName, myproject.projectName)

        Catch ex As MissingMethodException
            MsgBox("Some of the functions in SDS have to be disabled since your GaldaLor Synergy is out of date. " & _
                   "To fully utilize all of the SDS functions, you need upgrade your GaldaLor Synergy to 2.2.0.4 or above.")
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ReadQuestionaire.ImportQuestionaire(myproject)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim frm As New frmEditValues(fds)
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
