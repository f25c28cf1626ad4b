Imports System.Windows.Forms
Imports com.galdalor.pelnevan.synergy.ModelPortability
Imports com.galdalor.pelnevan.synergy.metrics
Imports com.galdalor.pelnevan.synergy.bootstrap
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.Licensing
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.commonForms

Partial Public Class frmProjects
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm
    Implements com.galdalor.pelnevan.synergy.pluginAPI.IMyPortfolioProvider

	Partial Private Class PublishData
		Public bOldDevData As Boolean = False
		''' <summary>
		''' Unlike the other strings, this starts as String.Empty, so it can be concatenated or
		''' measured without a Nothing check.
		''' </summary>
		Public strErrorMessage As String = String.Empty
	End Class

End Class
