Imports System.Windows.Forms
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.database
Imports com.galdalor.pelnevan.synergy.bootstrap

Public Class frmCheckforUpdates
    Inherits pluginAPI.SynergyForm

    ''' <summary>
    ''' Runs however the window is closed, including through Application.Exit, so the shared counter
    ''' is decremented once per closed window.
    ''' </summary>
    Private Sub frmCheckforUpdates_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        modCommon.CounterCheckforUpdates = modCommon.CounterCheckforUpdates - 1
    End Sub

    Private Sub frmCheckforUpdates_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblContext.Text = LoginUtil.Instance.ContextString

        'Capture and set version information

        Dim version As String = AssemblyUtil.Instance.getSynergyFrameworkVersion().ToString()
        LabelVersion.Text = String.Format("Version {0}", version)

        Dim context As String = modXmlSynergy.GetSynergyXmlContext()

    End Sub
    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click

        'Check for Updates Window call
        Dim ofrmCheckforUpdates As New bootstrap.frmCheckForUpdates(True, modCommon.bDeveloperFlag)


        ' ShowDialog(Me) blocks here until the checker closes, with this window as its owner.
        Dim oFormResult As DialogResult = ofrmCheckforUpdates.ShowDialog(Me)
        ofrmCheckforUpdates.Dispose()

        ' Any result other than No, including Cancel from the title-bar close, leaves the
        ' application running.
        If oFormResult = DialogResult.No Then
            Application.Exit()
        End If
    End Sub
End Class
