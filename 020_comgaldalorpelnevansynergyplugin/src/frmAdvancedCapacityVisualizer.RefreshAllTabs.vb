Imports Dundas.Charting
Imports Dundas.Gauges
Imports System.ComponentModel
Imports ICreate.Controls.Bars
Imports System.IO
Imports System.Xml
Imports com.galdalor.pelnevan.synergy
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.database
Imports com.galdalor.pelnevan.synergy.database.synBasic
Imports com.galdalor.pelnevan.synergy.database.modXmlSynergy
Imports com.galdalor.pelnevan.synergy.pluginAPI


Partial Public Class frmAdvancedCapacityVisualizer
	Inherits SynergyForm

	' DIRECT Variables

	''' <summary>
	''' Designer located ControlS
	''' </summary>
#Region "Designer Located Controls"

#End Region

	''' <summary>
	''' Rebuilds the whole view from the model in one pass. It clears the tree and lists, then adds
	''' a root node and, if a platform is set, a platform node with branches for drive types and
	''' container groups. It sets gauge limits from the platform spec and enables the add-drive
	''' controls for each interface the platform supports. It then enables provisioning controls by
	''' vendor and by which containers exist, and last pushes the drive totals into the gauges and
	''' chart.
	''' </summary>
	Private Sub RefreshAllTabs(ByVal acData As AdvancedCapacityData)

		' WHAT: Call the refresh routine for each tab... and fix up menu items, grey out boxes'n'stuff.

		Dim bHasPlatform As Boolean
		' These three flags start False and are set only by the drive-spec loop below.
		Dim bHasFibreChannelDrives As Boolean
		Dim bHasSASDrives As Boolean
		Dim bHasSATADrives As Boolean

		Dim xmlContainerList As XmlNodeList
		Dim xmlNode As XmlNode
		Dim nMax As Object
		Dim nDrivesMax As Integer
		Dim sInterfaces As String

		' Each interface keeps its own totals for its chart series; the combined totals drive the
		' gauges and the ALL series.
		Dim dtFCTotals As DriveTotals
		Dim dtSASTotals As DriveTotals
		Dim dtSATATotals As DriveTotals
		Dim dtCapacityTotals As DriveTotals

		Dim nAllocUsed As Integer
		Dim AllocMax As Integer

		' sVendorName stays empty when there is no platform, so the vendor Select Case below then
		' falls to Case Else and leaves all provisioning hidden.
		Dim sVendorName As String = String.Empty

		Dim sPlatformName As String
		Dim sPlatformFullName As String

		' BeginUpdate stops repainting while the tree and lists are rebuilt; each call has a
		' matching EndUpdate after the platform branch, and the pairs must stay balanced or the
		' control stops drawing.
		tvAdvancedCapacityVisualizer.BeginUpdate()
		tvAdvancedCapacityVisualizer.Nodes.Clear()

		lvAggregates.BeginUpdate()
		lvAggregates.Clear()
		lvFibreChannelDiskDrives.BeginUpdate()
		lvFibreChannelDiskDrives.Clear()
		lvFlexVols.BeginUpdate()
		lvFlexVols.Clear()
		lvLUNs.BeginUpdate()
		lvLUNs.Clear()
		lvMetaLUNs.BeginUpdate()
		lvMetaLUNs.Clear()
		lvSASDiskDrives.BeginUpdate()
		lvSASDiskDrives.Clear()
		lvSATADiskDrives.BeginUpdate()
		lvSATADiskDrives.Clear()
		lvTraditionalVols.BeginUpdate()
		lvTraditionalVols.Clear()

		Dim tNodeWorkbench As TreeNode
		' The root node's Tag holds the whole model, while the platform node's Tag holds the
		' platform XML node, so code that reads Tag gets a different object type at each level.
		tNodeWorkbench = createTreeNode(Nothing, "nodeRoot", "Workbench", Nothing, 0, 0)
		tvAdvancedCapacityVisualizer.Nodes.Add(tNodeWorkbench)
		tNodeWorkbench.Tag = acData

		' A model without platform XML gets only the root node, and the add-platform controls stay
		' enabled further down.
		bHasPlatform = (acData.xmlPlatform IsNot Nothing)

		If bHasPlatform Then

			sVendorName = Get_Child_Element_Text(acData.xmlVendor, "text", False)

			sPlatformName = Get_Child_Element_Text(acData.xmlPlatform, "text", False)
			' The display name joins vendor text and platform text with a dot, e.g. vendor "V" and
			' platform "P" give "V.P".
			sPlatformFullName = String.Format("{0}.{1}", sVendorName, sPlatformName)

			Dim tNodeP As TreeNode
			tNodeP = createTreeNode(tNodeWorkbench, "nodePlatform", sPlatformFullName, Nothing, 1, 1)
			tNodeP.Tag = acData.xmlPlatform

			' Children are added in this order, drive types first, and the expansion loop at the
			' end expands those platform children whose Name is nodeDriveType.
			RefreshAllTabsContainerDrives(tNodeP, acData.arrFCDrives, DriveType.FibreChannel)
			RefreshAllTabsContainerDrives(tNodeP, acData.arrSASDrives, DriveType.SAS)
			RefreshAllTabsContainerDrives(tNodeP, acData.arrSATADrives, DriveType.SATA)
			RefreshAllTabsContainerInfo(tNodeP, "Traditional Vols", acData.arrTradVols, 5)
			RefreshAllTabsContainerInfo(tNodeP, "Aggregates", acData.arrAggregates, 6)
			RefreshAllTabsContainerInfo(tNodeP, "LUNs", acData.arrLUNs, 8)
			RefreshAllTabsContainerInfo(tNodeP, "MetaLUNs", acData.arrMetaLUNs, 13)

		End If

		tvAdvancedCapacityVisualizer.EndUpdate()

		lvAggregates.EndUpdate()
		lvFibreChannelDiskDrives.EndUpdate()
		lvFlexVols.EndUpdate()
		lvLUNs.EndUpdate()
		lvMetaLUNs.EndUpdate()
		lvSASDiskDrives.EndUpdate()
		lvSATADiskDrives.EndUpdate()
		lvTraditionalVols.EndUpdate()

		' The drive limit and the capacity limit both come from the platform spec; when AllocMax
		' is zero or less, the gauges keep whatever scale maximum they had before.
		AllocMax = CInt(GetPlatformSpecValue(acData.xmlPlatform, "nodeMaximumDiskDrivesforthisPlatform"))
		nAllocUsed = CInt(GetPlatformSpecValue(acData.xmlPlatform, "nodeMaximumCapacityforthisPlatform"))

		If AllocMax > 0 Then
			CType(gcMaximumDisk.LinearGauges("Default").Scales("Default"), Dundas.Gauges.WinControl.ScaleBase).Maximum = AllocMax
			CType(gcMaximumDisk.LinearGauges("Default").Pointers("Default"), Dundas.Gauges.WinControl.PointerBase).Value = 0
			' gcDiskDrivesMax's indicator stores the limit so that the percentage further down can
			' read it back from the gauge.
			gcDiskDrivesMax.NumericIndicators("Indicator1").Value = AllocMax
			CType(gcMaximumCapacity.LinearGauges("Default").Scales("Default"), Dundas.Gauges.WinControl.ScaleBase).Maximum = nAllocUsed
			CType(gcMaximumCapacity.LinearGauges("Default").Pointers("Default"), Dundas.Gauges.WinControl.PointerBase).Value = 0
		End If

		' A workbench holds one platform. Once it is set, add-platform is disabled, its panel
		' collapses and the disk panel expands; with no platform the reverse holds.
		clAddPlatform.Enabled = Not bHasPlatform
		mnuWorkbenchPlatformsAddPlatform.Enabled = clAddPlatform.Enabled
		cgpnlPlatforms.Collapsed = bHasPlatform

		' Now, because we don't get sub-categories of Platforms, we have to go figure out what kinds of drives can be added to the current Platform.  We'll grab that info from the DRIVEs node of the configuration XML file.

		cgpnlDisks.Collapsed = clAddPlatform.Enabled

		bHasFibreChannelDrives = False
		bHasSASDrives = False
		bHasSATADrives = False

		' Get a list of disk drives supported for this platform
		xmlContainerList = modXmlSynergy.GetPlatformDiskDrives(acData.xmlPlatform)
		' A drive type counts as supported only when a drive spec for the platform has a maximum
		' above zero and its interface text is exactly "FC", "SAS" or "SATA"; any other interface
		' string is ignored.
		If xmlContainerList IsNot Nothing Then
			For Each xmlNode In xmlContainerList
				nMax = modXmlSynergy.GetDriveSpecIntValue(xmlNode, "nodeMaximumDiskDrivesforthisPlatform", 0)

				If nMax > 0 Then
					sInterfaces = modXmlSynergy.GetDriveSpecValue(xmlNode, "nodeInterface")
					Select Case sInterfaces
						Case "FC"
							bHasFibreChannelDrives = True
						Case "SAS"
							bHasSASDrives = True
						Case "SATA"
							bHasSATADrives = True
					End Select
				End If

			Next
		End If

		' Now we know what kinds of disks we support for this platform, enable or disable the "Add Disk" stuff as necessary.

		clAddFibreChannel.Enabled = bHasFibreChannelDrives
		' Each interface's command link, context menu and main-menu item are kept in step from the
		' same flag.
		mnuFibreChannelDiskPools.Enabled = bHasFibreChannelDrives
		mnuPlatformsDisksAddFibreChannelDisk.Enabled = bHasFibreChannelDrives

		clAddSAS.Enabled = bHasSASDrives
		mnuSASDiskPools.Enabled = bHasSASDrives
		mnuPlatformsDisksAddSASDisk.Enabled = bHasSASDrives

		clAddSATA.Enabled = bHasSATADrives
		mnuSATADiskPools.Enabled = bHasSATADrives
		mnuPlatformsDisksAddSATADisk.Enabled = bHasSATADrives

		' If I see'd any drives at all, then enable the provising menus as appropriate (we cant do FLEX or TRAD VOLs without FIBRE CHANNEL drives).  We know about the FC disks, but now we enable the appropriate provisioning methods based on what the PLATFORM node of the XML file tells us.

		' Now, do some sums to see how much storage we've got.
		dtFCTotals = New DriveTotals
		dtSASTotals = New DriveTotals
		dtSATATotals = New DriveTotals
		' Totals are summed from the form's acDataModel field; AddDiskDrive passes that same
		' object as acData, so the tree and the figures describe one model.
		For Each drvinfo As DriveInfo In acDataModel.arrFCDrives
			dtFCTotals.Add(drvinfo.dtTotals)
		Next
		For Each drvinfo As DriveInfo In acDataModel.arrSASDrives
			dtSASTotals.Add(drvinfo.dtTotals)
		Next
		For Each drvinfo As DriveInfo In acDataModel.arrSATADrives
			dtSATATotals.Add(drvinfo.dtTotals)
		Next

		' The combined totals start from the FC totals and then add SAS and SATA, e.g. 10 FC, 4
		' SAS and 0 SATA drives give nTotal 14.
		dtCapacityTotals = New DriveTotals(dtFCTotals)
		dtCapacityTotals.Add(dtSASTotals)
		dtCapacityTotals.Add(dtSATATotals)

		Dim bShow_FlexVol As Boolean = False
		Dim bShow_Aggregate As Boolean = False
		Dim bShow_TradVol As Boolean = False

		Dim bShow_MetaLUN As Boolean = False
		Dim bShow_LUN As Boolean = False

		Dim bHideProvisioning As Boolean = True
		Dim bHideLUNProvisioning As Boolean = True

		Dim nTradVolCount As Integer
		Dim nFlexVolCount As Integer
		Dim nLUNCount As Integer

		' Provisioning opens up only once at least one drive exists; with zero drives every flag
		' keeps its default and both provisioning panels stay collapsed.
		If dtCapacityTotals.nTotal > 0 Then

			' Now, what can we allocate based on this platform?

			Select Case sVendorName
				' For this vendor, traditional volumes and aggregates become available as soon as
				' drives exist, and LUN provisioning opens only after at least one traditional
				' volume exists anywhere in the container tree.
				Case "GaldaLor"

					bShow_TradVol = True
					bShow_Aggregate = True
					bHideProvisioning = False

					nTradVolCount = CInt(GetContainerTypeCount(acDataModel, ContainerType.TraditionalVol))
					nFlexVolCount = CInt(GetContainerTypeCount(acDataModel, ContainerType.Aggregate))
					If nTradVolCount > 0 Then
						bShow_LUN = True
						bHideLUNProvisioning = False
					End If

					If nFlexVolCount > 0 Then
						bShow_FlexVol = True
					End If
				' For this vendor, LUN provisioning opens as soon as drives exist, MetaLUNs only
				' after at least one LUN has been created, and aggregates and volumes stay
				' disabled.
				Case "EMC"
					bHideLUNProvisioning = False
					bShow_LUN = True

					nLUNCount = CInt(GetContainerTypeCount(acDataModel, ContainerType.LUN))
					If nLUNCount > 0 Then
						bShow_MetaLUN = True
					End If
				' Any other vendor name, including the empty one used when there is no platform,
				' leaves every provisioning control off.
				Case Else

			End Select
		End If
		' The panel flags mean "hide", so they map straight onto Collapsed and are inverted for
		' the menus' Enabled.
		cgpnlFlexibleProvisioning.Collapsed = bHideProvisioning
		cgpnlLUNProvisioning.Collapsed = bHideLUNProvisioning

		mnuPlatformsProvisioning.Enabled = Not bHideProvisioning
		mnuPlatformsLUNProvisioning.Enabled = Not bHideLUNProvisioning

		clAddTraditionalVol.Enabled = bShow_TradVol
		mnuTraditionalVols.Enabled = bShow_TradVol
		clAddAggregate.Enabled = bShow_Aggregate
		mnuAggregates.Enabled = bShow_Aggregate
		clAddFlexVol.Enabled = bShow_FlexVol
		mnuPlatformsProvisioningAddFlexVol.Enabled = bShow_FlexVol
		clAddLUN.Enabled = bShow_LUN
		mnuPlatformsLUNProvisioningAddLUN.Enabled = bShow_LUN
		clAddMetaLUN.Enabled = bShow_MetaLUN
		mnuMetaLUNs.Enabled = bShow_MetaLUN
		mnuPlatformsLUNProvisioningAddMetaLUN.Enabled = bShow_MetaLUN

		' AddDiskDrive compares this pointer value with the platform maximum before it opens its
		' dialog.
		CType(gcMaximumDisk.LinearGauges("Default").Pointers("Default"), Dundas.Gauges.WinControl.PointerBase).Value = dtCapacityTotals.nTotal
		gcDiskDrivesUsed.NumericIndicators("Indicator1").Value = dtCapacityTotals.nTotal
		nDrivesMax = CInt(gcDiskDrivesMax.NumericIndicators("Indicator1").Value)
		' The guard skips the division when no limit was stored; e.g. 30 drives against a limit of
		' 120 gives 25 percent.
		If nDrivesMax > 0 Then
			gcDiskDrivesPercent.NumericIndicators("Indicator1").Value = (dtCapacityTotals.nTotal / nDrivesMax) * 100
		Else
			gcDiskDrivesPercent.NumericIndicators("Indicator1").Value = 0
		End If

		' Each series has three slices in fixed order: point 0 is unallocated, point 1 is parity
		' plus dual parity, and point 2 is data; XValue and YValues(0) get the same number.
		chartDriveAllocations.Series("ALL").Points(0).XValue = dtCapacityTotals.nUnallocated
		chartDriveAllocations.Series("ALL").Points(0).YValues(0) = dtCapacityTotals.nUnallocated
		chartDriveAllocations.Series("ALL").Points(1).XValue = dtCapacityTotals.nParity + dtCapacityTotals.nDualParity
		chartDriveAllocations.Series("ALL").Points(1).YValues(0) = dtCapacityTotals.nParity + dtCapacityTotals.nDualParity
		chartDriveAllocations.Series("ALL").Points(2).XValue = dtCapacityTotals.nData
		chartDriveAllocations.Series("ALL").Points(2).YValues(0) = dtCapacityTotals.nData

		chartDriveAllocations.Series("FC").Points(0).XValue = dtFCTotals.nUnallocated
		chartDriveAllocations.Series("FC").Points(0).YValues(0) = dtFCTotals.nUnallocated
		chartDriveAllocations.Series("FC").Points(1).XValue = dtFCTotals.nDualParity + dtFCTotals.nParity
		chartDriveAllocations.Series("FC").Points(1).YValues(0) = dtFCTotals.nDualParity + dtFCTotals.nParity
		chartDriveAllocations.Series("FC").Points(2).XValue = dtFCTotals.nData
		chartDriveAllocations.Series("FC").Points(2).YValues(0) = dtFCTotals.nData

		chartDriveAllocations.Series("SAS").Points(0).XValue = dtSASTotals.nUnallocated
		chartDriveAllocations.Series("SAS").Points(0).YValues(0) = dtSASTotals.nUnallocated
		chartDriveAllocations.Series("SAS").Points(1).XValue = dtSASTotals.nDualParity + dtSASTotals.nParity
		chartDriveAllocations.Series("SAS").Points(1).YValues(0) = dtSASTotals.nDualParity + dtSASTotals.nParity
		chartDriveAllocations.Series("SAS").Points(2).XValue = dtSASTotals.nData
		chartDriveAllocations.Series("SAS").Points(2).YValues(0) = dtSASTotals.nData

		chartDriveAllocations.Series("SATA").Points(0).XValue = dtSATATotals.nUnallocated
		chartDriveAllocations.Series("SATA").Points(0).YValues(0) = dtSATATotals.nUnallocated
		chartDriveAllocations.Series("SATA").Points(1).XValue = dtSATATotals.nDualParity + dtSATATotals.nParity
		chartDriveAllocations.Series("SATA").Points(1).YValues(0) = dtSATATotals.nDualParity + dtSATATotals.nParity
		chartDriveAllocations.Series("SATA").Points(2).XValue = dtSATATotals.nData
		chartDriveAllocations.Series("SATA").Points(2).YValues(0) = dtSATATotals.nData

		' After the rebuild, the root is expanded and, when a platform exists, so are its node and
		' its drive-type branches, and the platform node is selected; otherwise the root is
		' selected.
		tNodeWorkbench.Expand()

		If tNodeWorkbench.Nodes.Count > 0 Then
			Dim Node As TreeNode = tNodeWorkbench.FirstNode
			Node.Expand()
			Dim tNodeParent As TreeNode
			For Each tNodeParent In Node.Nodes
				If tNodeParent.Name = "nodeDriveType" Then
					tNodeParent.Expand()
				End If
			Next
			tvAdvancedCapacityVisualizer.SelectedNode = Node
		Else
			tvAdvancedCapacityVisualizer.SelectedNode = tNodeWorkbench
		End If

		' The root is always added, so a node is always selected here before EnsureVisible is
		' called.
		tvAdvancedCapacityVisualizer.SelectedNode.EnsureVisible()
		tvAdvancedCapacityVisualizer.Focus()

	End Sub

	Private Sub unused()

	End Sub

	''' <summary>
	''' Returns the Index of the first direct child of tNode whose Text contains SearchString
	''' (case-sensitive) and stops at that child; when no direct child matches, it returns 0, the
	''' same value as a match on the first child.
	''' </summary>
	Private Function FindRecursive(ByVal tNode As TreeNode, ByVal SearchString As String)
		Dim tSubNode As TreeNode

		Dim nFoundIndex As Integer = 0

		For Each tSubNode In tNode.Nodes

			If tSubNode.Text.IndexOf(SearchString) >= 0 Then
				nFoundIndex = tSubNode.Index()
				Exit For
			Else
				Call FindRecursive(tSubNode, SearchString)
			End If
		Next

		Return nFoundIndex

	End Function

	''' <summary>
	'''     Adding new Disk Drives is generic, handle here.
	''' </summary>
	Private Sub AddDiskDrive(ByVal nDriveType As DriveType)
		Dim nMaxDiskDrives As Integer

		Dim arrDriveToAddTo As ArrayList

		' The limit is read fresh from the platform spec, but the current count comes from the
		' gauge pointer that RefreshAllTabs last set.
		nMaxDiskDrives = CInt(GetPlatformSpecValue(acDataModel.xmlPlatform, "nodeMaximumDiskDrivesforthisPlatform"))

		If CType(gcMaximumDisk.LinearGauges("Default").Pointers("Default"), Dundas.Gauges.WinControl.PointerBase).Value < nMaxDiskDrives Then
			Dim nDiskCount As Integer

			' The dialog is filtered by platform and drive type; its labels show the mode, vendor,
			' operating system and platform text, with the current spindle count fixed at 0.
			Dim frmAddDiskDrive As New frmAddDisk(acDataModel.xmlPlatform, nDriveType)
			arrDriveToAddTo = Nothing

			frmAddDiskDrive.lblModeFilter.Text = "Add"
			frmAddDiskDrive.lblVendorFilter.Text = Get_Child_Element_Text(acDataModel.xmlVendor, "text", False)
			frmAddDiskDrive.lblOperatingSystemFilter.Text = Get_Child_Element_Text(acDataModel.xmlOS, "text", False)
			frmAddDiskDrive.lblCurrentPlatformFilter.Text = Get_Child_Element_Text(acDataModel.xmlPlatform, "text", False)
			frmAddDiskDrive.lblCurrentSpindles.Text = CStr(0)

			' Any drive type other than SAS or SATA is treated as Fibre Channel, both for the
			' interface filter and for the list the new drive goes into.
			Select Case nDriveType
				Case DriveType.SAS
					frmAddDiskDrive.lblInterfaceFilter.Text = "SAS"
					arrDriveToAddTo = acDataModel.arrSASDrives
				Case DriveType.SATA
					frmAddDiskDrive.lblInterfaceFilter.Text = "SATA"
					arrDriveToAddTo = acDataModel.arrSATADrives

				Case Else
					frmAddDiskDrive.lblInterfaceFilter.Text = "FC"
					arrDriveToAddTo = acDataModel.arrFCDrives
			End Select

			nDiskCount = 0

			' Drives in use are counted across every list in arrAllDriveLists, and the headroom
			' shown is the gauge maximum minus that count, e.g. a scale of 48 with 40 drives shows
			' 8.
			For Each arrDriveList As ArrayList In acDataModel.arrAllDriveLists
				For Each drvinfo As DriveInfo In arrDriveList
					nDiskCount += drvinfo.dtTotals.nTotal
				Next
			Next
			frmAddDiskDrive.lblCapMaxDisk.Text = CStr(CType(gcMaximumDisk.LinearGauges("Default").Scales("Default"), Dundas.Gauges.WinControl.ScaleBase).Maximum - nDiskCount)

			Dim PromptResult As DialogResult

			PromptResult = frmAddDiskDrive.ShowDialog

			If PromptResult = DialogResult.OK Then

				Dim xmlDrive As XmlNode
				Dim drvInfo As DriveInfo
				Dim drvRealInfo As DriveInfo
				Dim nDriveQty As Integer

				' A drive already in the target list is matched by reference to its XML node, so
				' adding the same drive model again grows the existing DriveInfo instead of
				' creating a second entry.
				xmlDrive = frmAddDiskDrive.GetSelectedDrive()

				If Not xmlDrive Is Nothing Then
					drvInfo = Nothing
					For Each drvRealInfo In arrDriveToAddTo
						If drvRealInfo.xmlDrive Is xmlDrive Then
							drvInfo = drvRealInfo
							Exit For
						End If
					Next

					If drvInfo Is Nothing Then
						drvInfo = New DriveInfo(False)
						drvInfo.xmlDrive = xmlDrive
						arrDriveToAddTo.Add(drvInfo)
					End If

					' New drives raise both the total and the unallocated count, so the parity and
					' data figures stay unchanged until the drives are provisioned.
					nDriveQty = CInt(frmAddDiskDrive.gcDiskQuantity.NumericIndicators("Indicator1").Value)

					drvInfo.dtTotals.nTotal += nDriveQty
					drvInfo.dtTotals.nUnallocated += nDriveQty

					' The refresh runs only after the model changes; Cancel, or OK with no drive
					' selected, leaves the view as it was.
					RefreshAllTabs(acDataModel)
				End If

			End If
			' Close runs whether or not the dialog was accepted, and only after the selected drive
			' and quantity have been read from it.
			frmAddDiskDrive.Close()
			frmAddDiskDrive.Dispose()
		Else
			' Reached when the gauge pointer already equals or exceeds the platform maximum; no
			' dialog opens and only a warning is shown, split over two lines by vbCrLf.
			Dim sDiskname As String = Nothing
			Dim sMessage As String
			Select Case nDriveType
				Case DriveType.SAS
					sDiskname = "SAS"
				Case DriveType.SATA
					sDiskname = "SATA"
				Case Else
					sDiskname = "Fibre Channel"
			End Select
			sMessage = String.Format("The maximum quantity of {0} disk drives supported{1}by this platform has been reached.", sDiskname, vbCrLf)
			MessageBox.Show(sMessage, "Maximum Disk Quantity", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End If
	End Sub

	''' <summary>
	''' Counts the containers of one type in a list and, recursively, in each container's
	''' arrChildren, so nested containers count too; a Nothing list counts as zero. E.g. counting
	''' FlexVols in an aggregate that holds two FlexVols gives 2.
	''' </summary>
	Private Function GetContainerTypeCount(ByVal arrContainers As ArrayList, ByVal nContainerType As ContainerType)
		Dim nCount As Integer = 0
		If Not arrContainers Is Nothing Then
			Dim provContainer As ProvisioningContainer
			For Each provContainer In arrContainers

				If provContainer.nType = nContainerType Then
					nCount += 1
				End If

				nCount += GetContainerTypeCount(provContainer.arrChildren, nContainerType)
			Next
		End If

		Return nCount
	End Function

	''' <summary>
	''' Adds up the counts over the model's four top-level lists; RefreshAllTabs uses the result to
	''' decide whether the LUN and MetaLUN controls appear.
	''' </summary>
	Private Function GetContainerTypeCount(ByVal acData As AdvancedCapacityData, ByVal nContainerType As ContainerType)

		Dim nCount As Integer = 0

		nCount += GetContainerTypeCount(acData.arrTradVols, nContainerType)
		nCount += GetContainerTypeCount(acData.arrAggregates, nContainerType)
		nCount += GetContainerTypeCount(acData.arrLUNs, nContainerType)
		nCount += GetContainerTypeCount(acData.arrMetaLUNs, nContainerType)

		Return nCount
	End Function

	''' <summary>
	''' Walks a container tree and adds each container that can parent the requested child type:
	''' aggregates for a FlexVol, and traditional volumes, FlexVols and MetaLUNs for a LUN. The walk
	''' recurses into children even when the parent itself is not added, and any other child type
	''' adds nothing.
	''' </summary>
	Private Sub PopulateParentContainerComboBox(ByVal cbParent As System.Windows.Forms.ComboBox, ByVal arrContainers As ArrayList, ByVal nChildContainerType As ContainerType)
		If Not arrContainers Is Nothing Then
			Dim bAddItemToComboBox As Boolean
			Dim provContainer As ProvisioningContainer
			For Each provContainer In arrContainers
				bAddItemToComboBox = False

				If nChildContainerType = ContainerType.FlexVol Then

					If provContainer.nType = ContainerType.Aggregate Then
						bAddItemToComboBox = True
					End If

				ElseIf nChildContainerType = ContainerType.LUN Then

					If provContainer.nType = ContainerType.TraditionalVol Or
					   provContainer.nType = ContainerType.FlexVol Or
					   provContainer.nType = ContainerType.MetaLUN Then
						bAddItemToComboBox = True
					End If

				End If

				If bAddItemToComboBox Then
					Dim sVolType As String = String.Empty
					Select Case provContainer.nType
						Case ContainerType.Aggregate
							sVolType = "Aggregate"
						Case ContainerType.FlexVol
							sVolType = "FlexVol"
						Case ContainerType.MetaLUN
							sVolType = "MetaLUN"
						Case ContainerType.TraditionalVol
							sVolType = "TraditionalVol"
					End Select

					' The item's label is the type, a dot and the name, e.g. "Aggregate.aggr0",
					' and the item carries the container itself; only matched types reach this
					' line, so the type prefix is never empty.
					cbParent.Items.Add(New ComboBoxDataItem(sVolType & "." & provContainer.strName, provContainer))

				End If

				PopulateParentContainerComboBox(cbParent, provContainer.arrChildren, nChildContainerType)
			Next
		End If

	End Sub

	''' <summary>
	''' Chooses which top-level lists to search: only aggregates for a FlexVol, and traditional
	''' volumes, aggregates and MetaLUNs for a LUN, where the recursion finds FlexVols nested inside
	''' aggregates. Existing combo items are kept, and any other child type leaves the box
	''' untouched.
	''' </summary>
	Private Sub PopulateParentContainerComboBox(ByVal cbParent As System.Windows.Forms.ComboBox, ByVal nChildContainerType As ContainerType)

		If nChildContainerType = ContainerType.FlexVol Then
			PopulateParentContainerComboBox(cbParent, acDataModel.arrAggregates, nChildContainerType)

		ElseIf nChildContainerType = ContainerType.LUN Then

			PopulateParentContainerComboBox(cbParent, acDataModel.arrTradVols, nChildContainerType)
			PopulateParentContainerComboBox(cbParent, acDataModel.arrAggregates, nChildContainerType)
			PopulateParentContainerComboBox(cbParent, acDataModel.arrMetaLUNs, nChildContainerType)
		End If

	End Sub

End Class
