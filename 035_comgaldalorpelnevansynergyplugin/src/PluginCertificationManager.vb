Imports System.Drawing

''' <summary>
''' Answers the certification level of a plug-in. No plug-in carries a certification, so every
''' plug-in is at NONE and has no certification image.
''' </summary>
Public Class PluginCertificationManager

    Private Shared pcmInstance As New PluginCertificationManager

    Public Shared ReadOnly Property Instance() As PluginCertificationManager
        Get
            Return pcmInstance
        End Get
    End Property

    Public Function getCertificationLevel(ByVal plugin As ISynergyPlugin) As PluginCertificationLevel
        Return PluginCertificationLevel.NONE
    End Function

    Public Function getCertificationLevelImage(ByVal plugin As ISynergyPlugin) As Image
        Return Nothing
    End Function

End Class
