Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Fronts one shared details form for solution nodes, while the large icon comes from
''' DefaultMyPortfolioDetailsHandler.
''' </summary>
Public Class DefaultSolutionDetailsHandler
	Implements IMyPortfolioDetailsHandler
	''' <summary>
	''' Shared, so every DefaultSolutionDetailsHandler object, however it is created, reads and
	''' fills this same form.
	''' </summary>
	Private Shared frmDetails As New frmMyPortfolioSolutionDetails
	Private Shared objLock As Object = New Object

	Public Sub New()

	End Sub

	Private Shared dsdhInstance As DefaultSolutionDetailsHandler = Nothing
	Public Shared ReadOnly Property Instance() As DefaultSolutionDetailsHandler
		Get
			' The lock makes concurrent first calls agree on one instance, and the check runs
			' inside it so two threads cannot both see Nothing and each create one.
			SyncLock (objLock)
				If (dsdhInstance Is Nothing) Then
					dsdhInstance = New DefaultSolutionDetailsHandler
				End If
			End SyncLock
			Return dsdhInstance
		End Get
	End Property

	Public Function getDetailsControl(ByVal mpNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode) As System.Windows.Forms.Control Implements IMyPortfolioDetailsHandler.getDetailsControl
		' mpNode is ignored here; setDetailsData loads the node into the form that owns this
		' tab control.
		Return frmDetails.tabControl
	End Function

	Public Function getDetailsIcon(ByVal mpNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode) As System.Drawing.Image Implements IMyPortfolioDetailsHandler.getDetailsIcon
		Return DefaultMyPortfolioDetailsHandler.Instance.getDetailsIcon(mpNode)
	End Function

	Public Sub setDetailsData(ByVal mpNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode) Implements IMyPortfolioDetailsHandler.setDetailsData
		frmDetails.setDetailsData(mpNode)
	End Sub
End Class
