Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.common
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Windows.Forms


''' <summary>
''' Start-up home page that keeps the show-at-start-up flag in the "Startup" section of
''' SynergySettings and turns each shortcut click into an action elsewhere in the application. My
''' Portfolio goes to frmMainSynergy, while the three tool buttons look up a plugin by its
''' identifier and invoke that plugin's command link handler. Every shortcut then closes the page,
''' whether or not a plugin was found.
''' </summary>
Public Class frmTips
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm


    ''' <summary>
    ''' Identifiers passed to SynergyPluginManager.findPlugin; if one matches no plugin, its button
    ''' only closes the page.
    ''' </summary>
    Private Const ID_GREEN_VISUALIZER As String = "com.galdalor.pelnevan.synergy.GreenVisualizerPlugin"
    Private Const ID_CAPACITY_WIZARD As String = "com.galdalor.pelnevan.synergy.CapacityWizardPlugin"
    Private Const ID_ADHOC_CAPACITY_VISUALIZER As String = "com.galdalor.pelnevan.synergy.AdHocCapacityVisualizerPlugin"

    Public Sub New()
        ' Nothing is cast to each parameter type so the base constructor taking a plugin and a
        ' portfolio root node is chosen.
        MyBase.New(CType(Nothing, SynergyPlugin), CType(Nothing, MyPortfolioDataRootNode))
    End Sub

    Protected Overrides Sub initializeForm()
        Me.InitializeComponent()
    End Sub

    Private Sub frmTips_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The designer leaves the box unchecked, so setting Checked to True here raises
        ' CheckedChanged, which writes and saves the setting again.
        cbShowTips.Checked = CBool(SynergySettings.Instance.getValue("Startup", "bShowTips", True))
        ' Right-aligns the box with the panel: right edge 12 + 750 = 762, minus width 310, gives
        ' Left 452.
        cbShowTips.Left = SuperPanel1.Right - cbShowTips.Width


    End Sub

    Private Sub cbShowTips_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShowTips.CheckedChanged

        ' Each toggle is saved at once rather than when the page closes.
        SynergySettings.Instance.setValue("Startup", "bShowTips", cbShowTips.Checked)
        SynergySettings.Instance.save()

    End Sub

    Private Sub clAdvancedCapacityVisualizer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub clMyPortfolio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clMyPortfolio.Click
        frmMainSynergy.Instance.ShowMyPortfolio(Nothing)
        Me.Close()
    End Sub

    Private Sub clAdHocCapacityVisualizer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clAdHocCapacityVisualizer.Click

        Dim plugin As SynergyPlugin = SynergyPluginManager.findPlugin(ID_ADHOC_CAPACITY_VISUALIZER)
        If Not plugin Is Nothing Then
            ' The clicked CommandLink on this page is passed on as the sender.
            plugin.getCommandLinkHandler().Invoke(sender, e)
        End If
        Me.Close()

    End Sub

    Private Sub clCapacityWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clCapacityWizard.Click

        Dim plugin As SynergyPlugin = SynergyPluginManager.findPlugin(ID_CAPACITY_WIZARD)
        If Not plugin Is Nothing Then
            plugin.getCommandLinkHandler().Invoke(sender, e)
        End If
        Me.Close()

    End Sub

    Private Sub clGreenVisualizer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clGreenVisualizer.Click

        Dim plugin As SynergyPlugin = SynergyPluginManager.findPlugin(ID_GREEN_VISUALIZER)
        If Not plugin Is Nothing Then
            plugin.getCommandLinkHandler().Invoke(sender, e)
        End If
        Me.Close()

    End Sub
End Class
