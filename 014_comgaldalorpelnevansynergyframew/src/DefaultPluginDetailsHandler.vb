Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Same shape as DefaultSolutionDetailsHandler but for plugin nodes, with one shared
''' frmMyPortfolioPluginDetails and no icon.
''' </summary>
Public Class DefaultPluginDetailsHandler
	Implements IMyPortfolioDetailsHandler
	''' <summary>
	''' Shared across all instances, so the last setDetailsData call decides what layoutMain
	''' shows.
	''' </summary>
	Private Shared frmDetails As New frmMyPortfolioPluginDetails
	Private Shared objLock As Object = New Object

	Public Sub New()

	End Sub

	Private Shared dpdhInstance As DefaultPluginDetailsHandler = Nothing
	Public Shared ReadOnly Property Instance() As DefaultPluginDetailsHandler
		Get
			SyncLock (objLock)
				If (dpdhInstance Is Nothing) Then
					dpdhInstance = New DefaultPluginDetailsHandler
				End If
			End SyncLock
			Return dpdhInstance
		End Get
	End Property

	Public Function getDetailsControl(ByVal mpNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode) As System.Windows.Forms.Control Implements IMyPortfolioDetailsHandler.getDetailsControl
		' The node is not examined; the same layout is returned for any node, including
		' Nothing.
		Return frmDetails.layoutMain
	End Function

	Public Function getDetailsIcon(ByVal mpNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode) As System.Drawing.Image Implements IMyPortfolioDetailsHandler.getDetailsIcon
		' Always Nothing, so callers show no large icon for plugin nodes.
		Return Nothing
	End Function

	Public Sub setDetailsData(ByVal mpNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode) Implements IMyPortfolioDetailsHandler.setDetailsData
		' Passes the node on unchecked; how Nothing is handled rests with the form.
		frmDetails.setDetailsData(mpNode)
	End Sub
End Class
