Imports com.galdalor.pelnevan.synergy.pluginAPI
''' <summary>
''' Each button hands one fixed address to the shell, and InitializeComponent in the designer
''' partial groups them into three titled panels by how they are reached.
''' </summary>
Public Class frmTechnicalSupport
    Inherits SynergyForm

#Region "initialization"
    Public Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' New never calls InitializeComponent itself, so the controls are built only when this
    ''' override runs.
    ''' </summary>
    Protected Overrides Sub initializeForm()
        InitializeComponent()
    End Sub
#End Region 'initialization

#Region "form load"
    Private Sub frmTechnicalSupport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'divert the initial focus order to a pointless place so the first button won't be automatically focused
        Me.pbHelpMan.Focus()
    End Sub
#End Region 'form load

#Region "button click"

    Private Sub btnSEWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSEWeb.Click
        ' With the .NET Framework default of shell execution, Process.Start opens the address in
        ' the default browser; any exception it raises is not caught in these handlers.
        openURL("http://se-web.corp.example/se_tools/synergy/index.html")
    End Sub

    Private Sub btnPartnerCenterForums_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartnerCenterForums.Click
        ' This button sits in the panel titled as needing Partner Center authentication.
        openURL("http://communities.example/index.jspa")
    End Sub

    Private Sub btnSynergyWebSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynergyWebSite.Click
        openURL("http://synergy.example")
    End Sub

    Private Sub btnOnlineSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnlineSupport.Click
        openURL("https://tools-support.example/")
    End Sub


    Private Sub btnSupportRegistrationHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupportRegistrationHelp.Click
        ' The address names a PDF, so whichever program handles it decides how the document is
        ' shown.
        openURL("http://synergy.example/ToolsOnlineSupportUserRegistration.pdf")
    End Sub
#End Region 'button click
End Class
