Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Serves notes and appointments with their own property layouts, and maps every known node
''' kind to a large icon, all taken from one frmMyPortfolioProperties form.
''' </summary>
Public Class DefaultMyPortfolioDetailsHandler
	Implements IMyPortfolioDetailsHandler

	''' <summary>
	''' Created once in the constructor. The layouts, labels and icon picture boxes returned
	''' below all belong to this form, so loading one node overwrites what the previous one
	''' showed.
	''' </summary>
	Private frmProps As frmMyPortfolioProperties = Nothing
	Private Shared objLock As Object = New Object

	Protected Sub New()
		frmProps = New frmMyPortfolioProperties
	End Sub

	Private Shared dmpdhInstance As DefaultMyPortfolioDetailsHandler = Nothing
	Public Shared ReadOnly Property Instance() As DefaultMyPortfolioDetailsHandler
		Get
			' Same locked check as the other handlers, giving one shared form to every caller
			' of Instance, including DefaultSolutionDetailsHandler.
			SyncLock (objLock)
				If (dmpdhInstance Is Nothing) Then
					dmpdhInstance = New DefaultMyPortfolioDetailsHandler
				End If
			End SyncLock
			Return dmpdhInstance
		End Get
	End Property

	''' <summary>
	''' Returns Nothing for a null node and for any kind other than a note or appointment, so
	''' callers must allow for having no panel.
	''' </summary>
	Public Function getDetailsControl(ByVal mpNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode) As System.Windows.Forms.Control Implements IMyPortfolioDetailsHandler.getDetailsControl
		Dim objReturn As System.Windows.Forms.Control = Nothing
		If (Not mpNode Is Nothing) Then
			If (TypeOf (mpNode) Is com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNote) Then
				objReturn = frmProps.layoutNoteProps
			ElseIf (TypeOf (mpNode) Is com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioAppointment) Then
				objReturn = frmProps.layoutApptProps
			End If
		End If
		Return objReturn
	End Function

	''' <summary>
	''' Writes into the labels of the layouts that getDetailsControl hands out; other node kinds
	''' and Nothing leave the form untouched.
	''' </summary>
	Public Sub setDetailsData(ByVal mpNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode) Implements IMyPortfolioDetailsHandler.setDetailsData
		If (Not mpNode Is Nothing) Then
			If (TypeOf (mpNode) Is com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNote) Then
				frmProps.lblNoteContents.Text = mpNode.TextData
			ElseIf (TypeOf (mpNode) Is com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioAppointment) Then
				' Implicit narrowing from MyPortfolioNode; the TypeOf test above ensures the
				' conversion succeeds.
				Dim appt As MyPortfolioAppointment = mpNode
				frmProps.lblDateValue.Text = appt.DateTime.ToLongDateString()
				frmProps.lblTimeValue.Text = appt.DateTime.ToLongTimeString()
				' IIf yields an Object, which is converted to the label's String.
				frmProps.lblRemindMeValue.Text = IIf(appt.RemindMe, "Yes", "No")
			End If
		End If
	End Sub

	''' <summary>
	''' Branches are tested in order and the first match wins; unknown kinds and Nothing give
	''' Nothing.
	''' </summary>
	Public Function getDetailsIcon(ByVal mpNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode) As System.Drawing.Image Implements IMyPortfolioDetailsHandler.getDetailsIcon
		Dim imgReturn As System.Drawing.Image = Nothing
		If (Not mpNode Is Nothing) Then
			If (TypeOf (mpNode) Is com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioFolder) Then
				imgReturn = frmProps.pbBigIconFolder.Image
			ElseIf (TypeOf (mpNode) Is com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioRoot) Then
				imgReturn = frmProps.pbBigIconFolder.Image
			ElseIf (TypeOf (mpNode) Is com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioSolution) Then
				imgReturn = frmProps.pbBigIconSolution.Image
			ElseIf (TypeOf (mpNode) Is com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNote) Then
				imgReturn = frmProps.pbBigIconNote.Image
			ElseIf (TypeOf (mpNode) Is com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioAppointment) Then
				imgReturn = frmProps.pbBigIconAppointment.Image
			ElseIf (TypeOf (mpNode) Is com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioHardware) Then
				imgReturn = frmProps.pbBigIconHardware.Image
			ElseIf (TypeOf (mpNode) Is com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioSoftware) Then
				imgReturn = frmProps.pbBigIconSoftware.Image
			ElseIf (TypeOf (mpNode) Is com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioServices) Then
				imgReturn = frmProps.pbBigIconServices.Image
			End If
		End If
		Return imgReturn
	End Function
End Class
