Imports System.Xml
Imports com.galdalor.pelnevan.synergy.database.modXmlSynergy
Imports com.galdalor.pelnevan.synergy.common.modXmlUtil
Imports com.galdalor.pelnevan.synergy.common.modCommon

Partial Public Class frmAdHocCapacityVisualizer
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    ''' <summary>
    ''' Rebuilds the screen for the chosen vendor and then starts the cascade of list refreshes:
    ''' vendor fills operating systems, which fill platforms, which fill drive types. Each step
    ''' selects an item, and that selection raises the next handler. The first vendor branch shows
    ''' the BCV checkbox and hides the snapshot reserve controls; the second does the reverse. Both
    ''' branches hide the mirror total gauges. A vendor that matches neither case leaves visibility
    ''' as it was but still repopulates the lists.
    ''' </summary>
    Private Sub cbVendor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVendor.SelectedIndexChanged
        Select Case cbVendor.Text
            Case "EMC"
                ' The tab index is kept in the field as well as applied, so the same value is
                ' available outside this handler.
                intSnapshotMirroringEnabledTabNdx = 1
                tcSnapshotMirroring.SelectedIndex = intSnapshotMirroringEnabledTabNdx

                cbEnableBCV.Visible = True
                lblEnableBCVLine1.Visible = True
                ' The BCV checkbox is cleared on every vendor change, so mirroring never carries
                ' over from the previous vendor.
                cbEnableBCV.Checked = False

                nUpDnPctSnapShotReserve.Visible = False
                clPctSnapshotReserve.Visible = False
                lblPctSnapShotReserve.Visible = False
                gcKnobPctSnapShotReserve.Visible = False
                clDefaultSnapshotReserve.Visible = False

                lblTotalMirrorDrives.Visible = False
                gcTotalMirrorDrives.Visible = False
                lblSubTotalDrives.Visible = False
                gcSubTotalDrives.Visible = False
                pnlMirrorSeparator.Visible = False

            Case "GaldaLor"
                intSnapshotMirroringEnabledTabNdx = 0
                tcSnapshotMirroring.SelectedIndex = intSnapshotMirroringEnabledTabNdx

                cbEnableBCV.Visible = False
                lblEnableBCVLine1.Visible = False
                cbEnableBCV.Checked = False

                nUpDnPctSnapShotReserve.Visible = True
                clPctSnapshotReserve.Visible = True
                lblPctSnapShotReserve.Visible = True
                gcKnobPctSnapShotReserve.Visible = True
                clDefaultSnapshotReserve.Visible = True

                lblTotalMirrorDrives.Visible = False
                gcTotalMirrorDrives.Visible = False
                lblSubTotalDrives.Visible = False
                gcSubTotalDrives.Visible = False
                pnlMirrorSeparator.Visible = False

        End Select


        ' Populate the RAID Types.
        PopulateRaidTypes()

        ' Populate the Operating Systems.
        cbOperatingSystem.Items.Clear()
        ' When no vendor is selected, the operating system list stays empty and the code falls
        ' through to the direct handler call below.
        Dim vendorNode As XmlNode = GetSelectedXmlNode(cbVendor)
        If Not vendorNode Is Nothing Then
            Dim operatingSystems As XmlNodeList = GetVendorOperatingSystems(vendorNode)
            If Not operatingSystems Is Nothing Then
                ' An operating system is listed if any drive under any of its platforms allows a
                ' positive drive count. Exit For stops the drive loop at the first such drive, so
                ' each operating system is added only once.
                For Each operatingSystem As XmlNode In operatingSystems
                    ' Only enable Operating Systems that have drives in the database.
                    Dim platforms As XmlNodeList = operatingSystem.SelectNodes("nodeHardwareRoot/nodePlatformRoot/nodePlatform/nodePlatformDiskDrivesRoot/nodeDiskDrive")
                    For Each platformDiskDrive As XmlNode In platforms
                        If GetDriveSpecIntValue(platformDiskDrive, "nodeMaximumDiskDrivesforthisPlatform", 0) > 0 Then
                            cbOperatingSystem.Items.Add(New com.galdalor.pelnevan.synergy.database.SynergyDataItem(operatingSystem, Nothing))
                            Exit For
                        End If
                    Next platformDiskDrive
                Next operatingSystem
            End If
        End If

        ' Items.Clear resets the selection to -1, so setting index 0 always raises
        ' SelectedIndexChanged. The direct call in the Else branch makes sure the platform and
        ' drive lists are still cleared when no operating system qualifies.
        If cbOperatingSystem.Items.Count > 0 Then
            ' Setting the selected index will trigger the next SelectedIndexChanged.
            cbOperatingSystem.SelectedIndex = 0
        Else
            ' Just trigger the next SelectedIndexChanged.
            cbOperatingSystem_SelectedIndexChanged(cbOperatingSystem, Nothing)
        End If
        ' The cascade above moves through several combo boxes, so focus is returned to the vendor
        ' list afterwards.
        cbVendor.Focus()
    End Sub

    ''' <summary>
    ''' Refills the platform list for the selected operating system. It tries to keep the previous
    ''' platform by matching its display text; otherwise it falls back to the first entry. Setting
    ''' SelectedIndex after the clear raises the platform handler, which carries the cascade on to
    ''' drive types.
    ''' </summary>
    Private Sub cbOperatingSystem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOperatingSystem.SelectedIndexChanged
        ' Save the selected Platform so we can select it after the refresh.
        Dim oldItem As com.galdalor.pelnevan.synergy.database.SynergyDataItem = cbPlatform.SelectedItem
        Dim oldText As String = Nothing
        Dim selItem As Integer = -1
        ' The old selection is remembered by display text, not by object, because the items are
        ' rebuilt as new objects from the XML.
        If Not oldItem Is Nothing Then oldText = oldItem.ToString()

        ' Populate the Platforms.
        cbPlatform.Items.Clear()
        Dim osNode As XmlNode = GetSelectedXmlNode(cbOperatingSystem)
        If Not osNode Is Nothing Then
            Dim platforms As XmlNodeList = GetOperatingSystemPlatforms(osNode)
            If Not platforms Is Nothing Then
                For Each platform As XmlNode In platforms
                    Dim platformDiskDrives As XmlNodeList = GetPlatformDiskDrives(platform)
                    ' A platform is added at most once, as soon as one of its drives allows a
                    ' positive count. Both branches of the check below leave the drive loop after
                    ' that first drive.
                    For Each platformDiskDrive As XmlNode In platformDiskDrives
                        If GetDriveSpecIntValue(platformDiskDrive, "nodeMaximumDiskDrivesforthisPlatform", 0) > 0 Then
                            Dim item As New com.galdalor.pelnevan.synergy.database.SynergyDataItem(platform, Nothing)
                            Dim i As Object = cbPlatform.Items.Add(item)
                            If oldText Is Nothing Then
                                Exit For
                            ElseIf item.ToString() = oldText Then
                                ' Items.Add returns the index of the new item, so the remembered
                                ' text can be selected again after the refresh.
                                selItem = i
                            End If
                            Exit For
                        End If
                    Next platformDiskDrive
                Next platform
            End If
        End If
        If selItem >= 0 Then
            cbPlatform.SelectedIndex = selItem
        ElseIf cbPlatform.Items.Count > 0 Then
            cbPlatform.SelectedIndex = 0
        Else
            ' With no platforms, the handler is called directly so that the drive type list is
            ' cleared and the totals are recalculated.
            cbPlatform_SelectedIndexChanged(cbPlatform, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Refills the drive type list for the selected platform, listing only drives whose
    ''' per-platform maximum is positive. The earlier choice is kept when an entry with the same
    ''' formatted text still exists; otherwise the first drive is selected.
    ''' </summary>
    Private Sub cbPlatform_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPlatform.SelectedIndexChanged
        ' Save the selected DriveType so we can select it after the refresh.
        Dim oldItem As com.galdalor.pelnevan.synergy.database.SynergyDataItem = cbDriveType.SelectedItem
        Dim oldText As String = Nothing
        Dim selItem As Integer = -1
        If Not oldItem Is Nothing Then oldText = oldItem.ToString()

        ' Populate the DriveTypes.
        cbDriveType.Items.Clear()
        Dim platformNode As XmlNode = GetSelectedXmlNode(cbPlatform)
        If Not platformNode Is Nothing Then
            Dim drives As XmlNodeList = GetPlatformDiskDrives(platformNode)
            If Not drives Is Nothing Then
                ' For example, a drive with text X, capacity 300, interface FC and RPM 15 is shown
                ' as "X (300GB FC, 15k)". A drive is reselected only if all four of these parts
                ' match.
                Dim template As String = "{0} ({1}GB {2}, {3}k)"
                For Each drive As XmlNode In drives
                    If GetDriveSpecIntValue(drive, "nodeMaximumDiskDrivesforthisPlatform", 0) > 0 Then
                        Dim text As String = String.Format(template, _
                                Get_Child_Element_Text(drive, "text", False), _
                                GetDriveSpecValue(drive, "nodeMarketingCapacity"), _
                                GetDriveSpecValue(drive, "nodeInterface"), _
                                GetDriveSpecValue(drive, "nodeRPM"))
                        Dim i As Integer = cbDriveType.Items.Add(New com.galdalor.pelnevan.synergy.database.SynergyDataItem(drive, text))
                        If Not oldText Is Nothing AndAlso text = oldText Then selItem = i
                    End If
                Next drive
            End If
        End If
        If selItem >= 0 Then
            cbDriveType.SelectedIndex = selItem
        ElseIf cbDriveType.Items.Count > 0 Then
            cbDriveType.SelectedIndex = 0
        Else
            ' When the list is empty, the handler is called directly so that DrivesPerShelf, the
            ' RAID types and the shelf list are still updated.
            cbDriveType_SelectedIndexChanged(cbDriveType, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Works out how many shelves the current selection can use. The smaller of the platform drive
    ''' limit and the drive-type drive limit is divided by DrivesPerShelf and passed to RoundUp.
    ''' Example: limits of 84 and 60 with 14 drives per shelf give min 60, and 60/14 ≈ 4.29 goes to
    ''' RoundUp. If either node is missing, its limit stays 0, so the result is 0.
    ''' </summary>
    Private Function GetMaximumShelves() As Integer
        Dim intMaximumDisksPerPlatform As Integer = 0
        Dim intMaximumDisksPerDriveType As Integer = 0
        ' Get the maximum number of disks supported by the platform.
        Dim selectedPlatform As XmlNode = GetSelectedXmlNode(cbPlatform)
        ' Get the maximum number of disks supported by the drive type.
        Dim selectedDriveType As XmlNode = GetSelectedXmlNode(cbDriveType)
        If Not selectedPlatform Is Nothing Then
            intMaximumDisksPerPlatform = GetPlatformSpecIntValue(selectedPlatform, "nodeMaximumDiskDrivesforthisPlatform", 0)
        End If
        If Not selectedDriveType Is Nothing Then
            intMaximumDisksPerDriveType = _
                GetDriveSpecIntValue(selectedDriveType, "nodeMaximumDiskDrivesforthisPlatform", 0)
        End If

        ' Use the smaller of the 2 values.
        Dim maxNumDisks As Integer = Math.Min(intMaximumDisksPerPlatform, intMaximumDisksPerDriveType)

        Dim result As Integer = 0
        ' This guard prevents a division by zero while DrivesPerShelf is still zero or negative;
        ' in that case no shelves are offered.
        If DrivesPerShelf > 0 Then
            result = RoundUp(maxNumDisks / DrivesPerShelf)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Mirroring counts only when more than one shelf is possible. The first vendor branch reads
    ''' the BCV checkbox; the second checks whether the RAID type is one of the two mirror types.
    ''' Any other vendor always gives False.
    ''' </summary>
    Private Function IsMirroringSelected() As Boolean
        Dim result As Boolean = False
        Dim maxshelves As Integer = GetMaximumShelves()
        If maxshelves > 1 Then
            Select Case cbVendor.Text
                Case "EMC"
                    result = cbEnableBCV.Checked
                Case "GaldaLor"
                    result = _
                        (cbRAIDType.Text = GALDALOR_RAID_4_MIRROR) Or _
                        (cbRAIDType.Text = GALDALOR_RAID_DP_MIRROR)
            End Select
        End If
        Return result
    End Function

    ''' <summary>
    ''' Rebuilds the RAID type list for the vendor. The previous text is kept if it is still listed;
    ''' otherwise the vendor default is used, then the first entry. The second vendor's mirror types
    ''' are appended only when more than one shelf is possible. This relies on DrivesPerShelf
    ''' already being set for the current drive type.
    ''' </summary>
    Private Sub PopulateRaidTypes()
        ' Save the selected RAID Type so we can select it after the refresh.
        Dim oldText As String = cbRAIDType.Text

        Dim defaultText As String = Nothing
        cbRAIDType.Items.Clear()
        Select Case cbVendor.Text
            Case "EMC"
                For i As Integer = 0 To EMC_RAID_TYPES.Length - 1
                    cbRAIDType.Items.Add(EMC_RAID_TYPES(i))
                Next
                defaultText = EMC_RAID_5
            Case "GaldaLor"
                For i As Integer = 0 To GALDALOR_RAID_TYPES.Length - 1
                    cbRAIDType.Items.Add(GALDALOR_RAID_TYPES(i))
                Next
                defaultText = GALDALOR_RAID_DP
                ' The second vendor has no BCV option, so the checkbox is cleared to keep
                ' IsMirroringSelected from seeing a stale check.
                cbEnableBCV.Checked = False
        End Select

        ' Mirroring is only valid if we have 2 or more shelves.
        Dim enabled As Boolean = GetMaximumShelves() > 1
        If enabled Then
            cbEnableBCV.Enabled = True
            If cbVendor.Text = "GaldaLor" Then
                For i As Integer = 0 To GALDALOR_RAID_MIRROR_TYPES.Length - 1
                    cbRAIDType.Items.Add(GALDALOR_RAID_MIRROR_TYPES(i))
                Next
            End If
        Else
            ' With one shelf or fewer, BCV mirroring cannot apply, so the checkbox is cleared and
            ' locked.
            cbEnableBCV.Checked = False
            cbEnableBCV.Enabled = False
        End If

        Dim ndx As Object = cbRAIDType.FindStringExact(oldText)
        ' If the old RAID type is gone, for example a mirror type after the shelf limit drops to
        ' 1, the vendor default is selected instead.
        If ndx < 0 Then ndx = cbRAIDType.FindStringExact(defaultText)
        If ndx >= 0 Then
            cbRAIDType.SelectedIndex = ndx
        ElseIf cbRAIDType.Items.Count > 0 Then
            cbRAIDType.SelectedIndex = 0
        Else
            ' With no RAID types, for an unknown vendor, the handler is still called directly so
            ' that the RAID group limits and the shelf list are refreshed.
            cbRAIDType_SelectedIndexChanged(cbRAIDType, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Refills the shelf quantity list up to the current maximum. With mirroring it lists only even
    ''' counts, because the drives are split into two equal halves. Example: a maximum of 5 gives 2
    ''' and 4 with mirroring, and 1 to 5 without it. The old quantity is kept when it is still
    ''' listed.
    ''' </summary>
    Private Sub PopulateShelfQuantities()
        Dim isMirrorEnabled As Boolean = IsMirroringSelected()
        Dim maxshelves As Integer = GetMaximumShelves()

        ' Save the selected Shelf so we can select it after the refresh.
        Dim oldText As String = cbQtyShelves.Text

        cbQtyShelves.Items.Clear()
        If isMirrorEnabled And maxshelves > 1 Then
            ' A maximum of 1 cannot reach this loop because of the guard above; it falls to the
            ' plain loop and lists just 1.
            For i As Integer = 2 To maxshelves Step 2
                cbQtyShelves.Items.Add(i)
            Next
        Else
            For i As Integer = 1 To maxshelves
                cbQtyShelves.Items.Add(i)
            Next
        End If

        Dim ndx As Object = cbQtyShelves.FindStringExact(oldText)
        If ndx >= 0 Then
            cbQtyShelves.SelectedIndex = ndx
        ElseIf cbQtyShelves.Items.Count > 0 Then
            cbQtyShelves.SelectedIndex = 0
        Else
            ' When the maximum is 0 the list is empty. The direct call then finds empty text,
            ' skips the gauges and only recalculates.
            cbQtyShelves_SelectedIndexChanged(cbQtyShelves, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Sets DrivesPerShelf for the vendor and platform before anything that depends on it.
    ''' GetMaximumShelves, called from PopulateRaidTypes and PopulateShelfQuantities, divides by
    ''' this value, so the order of these steps matters.
    ''' </summary>
    Private Sub cbDriveType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDriveType.SelectedIndexChanged
        ' Set the #DrivesPerShelf - this value is defined by the ratio of Platform to Vendor and is platform
        '  specific.
        Select Case cbVendor.Text
            Case "EMC"

                DrivesPerShelf = 15

            Case "GaldaLor"
                Select Case cbPlatform.Text
                    ' The second vendor uses 12 drives per shelf on the first group of listed
                    ' platforms and 20 on the second group; every other platform uses 14.
                    Case "S550", "FAS2020", "FAS2020C" : DrivesPerShelf = 12
                    Case "FAS2050", "FAS2050C" : DrivesPerShelf = 20
                    Case Else : DrivesPerShelf = 14
                End Select

            Case Else
                DrivesPerShelf = 14

        End Select

        ' Populate the Drives per Shelf label.
        lblQtyShelvesOfBlankDisks.Text = "@ " & DrivesPerShelf & " Disks"

        ' Populate RAID Types for the current RAID Type combo box.
        PopulateRaidTypes()
        ' The shelf list is rebuilt again here because the new DrivesPerShelf also changes the
        ' maximum shelf count when no RAID type change was raised.
        PopulateShelfQuantities()

        Recalculate()
    End Sub

    ''' <summary>
    ''' Sets the drive-total gauges from the chosen shelf count. Example: 4 shelves × 14 drives
    ''' gives a total of 56; with mirroring the mirror and subtotal gauges each show 28, and without
    ''' it they show 0. The hot-spare gauge's maximum is then capped at the total.
    ''' </summary>
    Private Sub cbQtyShelves_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cbQtyShelves.SelectedIndexChanged

        ' In VB, comparing a string with Nothing treats Nothing as an empty string, so this skips
        ' the gauge updates when no shelf is selected. Recalculate still runs.
        If cbQtyShelves.Text <> Nothing Then
            Dim enableMirroring As Boolean = IsMirroringSelected()

            If enableMirroring Then
                gcTotalDrives.NumericIndicators("Indicator1").Value = CType(cbQtyShelves.Text, Double) * DrivesPerShelf
                gcTotalMirrorDrives.NumericIndicators("Indicator1").Value = gcTotalDrives.NumericIndicators("Indicator1").Value / 2
                gcSubTotalDrives.NumericIndicators("Indicator1").Value = gcTotalDrives.NumericIndicators("Indicator1").Value / 2
            Else
                gcTotalDrives.NumericIndicators("Indicator1").Value = CType(cbQtyShelves.Text, Double) * DrivesPerShelf
                gcTotalMirrorDrives.NumericIndicators("Indicator1").Value = 0
                gcSubTotalDrives.NumericIndicators("Indicator1").Value = 0
            End If
            gcLinearHotSpares.LinearGauges("Default").Scales("Default").Maximum = gcTotalDrives.NumericIndicators("Indicator1").Value
            ' The numeric up-down limits are synced after the hot-spare scale changes. Assigning a
            ' NumericUpDown value outside its range throws, so this step must come first.
            SyncNumericUpDownControlLimits()

            ' Hot spares can never exceed the total drive count. If the shelf count drops, the
            ' spares are clamped to the new total.
            If nUpDnHotSpares.Value > gcTotalDrives.NumericIndicators("Indicator1").Value Then
                nUpDnHotSpares.Value = gcTotalDrives.NumericIndicators("Indicator1").Value
                gcTotalHotSpares.NumericIndicators("Indicator1").Value = gcTotalDrives.NumericIndicators("Indicator1").Value
            End If

        End If
        Recalculate()
    End Sub

    ''' <summary>
    ''' Copies the snapshot reserve knob position into the up-down control, treating zero or
    ''' negative values as 0. Recalculate runs only when the value changes, so not on every mouse
    ''' movement.
    ''' </summary>
    Private Sub gcKnobPctSnapShotReserve_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gcKnobPctSnapShotReserve.MouseMove
        Dim lngPreviousValue As Double = nUpDnPctSnapShotReserve.Value

        If gcKnobPctSnapShotReserve.CircularGauges("Default").Knobs("Default").Value > 0 Then
            nUpDnPctSnapShotReserve.Value = gcKnobPctSnapShotReserve.CircularGauges("Default").Knobs("Default").Value
        Else
            nUpDnPctSnapShotReserve.Value = 0
        End If

        'Update the selection displayed only if something changed.
        If lngPreviousValue <> nUpDnPctSnapShotReserve.Value Then
            Recalculate()
        End If
    End Sub

    ''' <summary>
    ''' Restores the default snapshot reserve on both the knob and the up-down control. The knob is
    ''' refreshed so it is redrawn at once, before recalculating.
    ''' </summary>
    Private Sub clDefaultSnapshotReserve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clDefaultSnapshotReserve.Click
        gcKnobPctSnapShotReserve.CircularGauges("Default").Knobs("Default").Value = PublicDefaultPctSnapShotReserve
        nUpDnPctSnapShotReserve.Value = PublicDefaultPctSnapShotReserve
        gcKnobPctSnapShotReserve.Refresh()
        nUpDnPctSnapShotReserve.Focus()
        Recalculate()
    End Sub

    ''' <summary>
    ''' Copies the hot-spare pointer into both the up-down control and the hot-spare total gauge,
    ''' treating zero or negative values as 0. Both earlier values are compared, so a change in
    ''' either one redraws the gauge and recalculates.
    ''' </summary>
    Private Sub gcLinearHotSpares_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles gcLinearHotSpares.MouseMove
        Dim lngPreviousPointerValue As Double = nUpDnHotSpares.Value
        Dim lngPreviousGaugeValue As Double = gcTotalHotSpares.NumericIndicators("Indicator1").Value

        If gcLinearHotSpares.LinearGauges("Default").Pointers("Default").Value > 0 Then
            nUpDnHotSpares.Value = gcLinearHotSpares.LinearGauges("Default").Pointers("Default").Value
            gcTotalHotSpares.NumericIndicators("Indicator1").Value = gcLinearHotSpares.LinearGauges("Default").Pointers("Default").Value
        Else
            nUpDnHotSpares.Value = 0
            gcTotalHotSpares.NumericIndicators("Indicator1").Value = 0
        End If

        'Update the selection displayed only if something changed.
        If lngPreviousPointerValue <> nUpDnHotSpares.Value _
        Or lngPreviousGaugeValue <> gcTotalHotSpares.NumericIndicators("Indicator1").Value Then
            gcLinearHotSpares.Refresh()
            Recalculate()
        End If
    End Sub

    ''' <summary>
    ''' Copies the drives-per-RAID-group pointer into the up-down control, using 0 for non-positive
    ''' values. It recalculates only on a change, the same way as the other gauge handlers.
    ''' </summary>
    Private Sub gcLinearDrivesPerRAIDGroup_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles gcLinearDrivesPerRAIDGroup.MouseMove
        Dim lngPreviousValue As Double = nUpDnDrivesPerRAIDGroup.Value

        If gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Pointers("Default").Value > 0 Then
            nUpDnDrivesPerRAIDGroup.Value = gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Pointers("Default").Value
        Else
            nUpDnDrivesPerRAIDGroup.Value = 0
        End If

        'Update the selection displayed only if something changed.
        If lngPreviousValue <> nUpDnDrivesPerRAIDGroup.Value Then
            gcLinearDrivesPerRAIDGroup.Refresh()
            Recalculate()
        End If
    End Sub

    ''' <summary>
    ''' Applies the drive range and default group size for the chosen RAID type. The range is first
    ''' reset to 0..100 (the EMC RAID-0, RAID-1 and RAID-1/0 defaults are 0) and the group box is
    ''' enabled, then each known type narrows the range. Some types lock the group box so their group
    ''' size is fixed. A type that matches no case keeps the wide range and the current value. Each
    ''' mirror variant shares the limits of its base type.
    ''' </summary>
    Private Sub cbRAIDType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cbRAIDType.SelectedIndexChanged

        gbDrivesPerRAIDGroup.Enabled = True
        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Maximum = 100
        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Minimum = 0
        ' The limits are synced to the wide range before the case-specific default is assigned to
        ' the up-down control, so the assignment stays within range.
        SyncNumericUpDownControlLimits()
        Select Case cbVendor.Text
            Case "EMC"
                Select Case cbRAIDType.Text
                    Case EMC_RAID_0
                        nUpDnDrivesPerRAIDGroup.Value = PublicDefaultDrivesPerRAID_0_RAIDGroup
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Minimum = 3
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Maximum = 16
                        gbDrivesPerRAIDGroup.Enabled = False
                    Case EMC_RAID_1
                        nUpDnDrivesPerRAIDGroup.Value = PublicDefaultDrivesPerRAID_1_RAIDGroup
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Minimum = 0
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Maximum = 2
                        gbDrivesPerRAIDGroup.Enabled = False
                        ' For the two fixed-size types, hot spares are forced to 1 on the pointer,
                        ' the up-down control and the total gauge together, so all three agree.
                        gcLinearHotSpares.LinearGauges("Default").Pointers("Default").Value = 1
                        nUpDnHotSpares.Value = 1
                        gcTotalHotSpares.NumericIndicators("Indicator1").Value = 1
                    Case EMC_RAID_10
                        nUpDnDrivesPerRAIDGroup.Value = PublicDefaultDrivesPerRAID_10_RAIDGroup
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Minimum = 4
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Maximum = 16
                        gbDrivesPerRAIDGroup.Enabled = False
                        gcLinearHotSpares.LinearGauges("Default").Pointers("Default").Value = 1
                        nUpDnHotSpares.Value = 1
                        gcTotalHotSpares.NumericIndicators("Indicator1").Value = 1
                    Case EMC_RAID_3
                        nUpDnDrivesPerRAIDGroup.Value = PublicDefaultDrivesPerRAID_3_RAIDGroup
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Minimum = 5
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Maximum = 9
                    Case EMC_RAID_5
                        nUpDnDrivesPerRAIDGroup.Value = PublicDefaultDrivesPerRAID_5_RAIDGroup
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Minimum = 3
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Maximum = 16
                    Case EMC_RAID_6
                        nUpDnDrivesPerRAIDGroup.Value = PublicDefaultDrivesPerRAID_6_RAIDGroup
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Minimum = 4
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Maximum = 28
                End Select
            Case "GaldaLor"
                Select Case cbRAIDType.Text
                    Case GALDALOR_RAID_4, GALDALOR_RAID_4_MIRROR
                        nUpDnDrivesPerRAIDGroup.Value = PublicDefaultDrivesPerRAID_4_RAIDGroup
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Minimum = 2
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Maximum = 14
                    Case GALDALOR_RAID_DP, GALDALOR_RAID_DP_MIRROR
                        nUpDnDrivesPerRAIDGroup.Value = PublicDefaultDrivesPerRAID_DP_RAIDGroup
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Minimum = 3
                        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Maximum = 28
                End Select
        End Select

        ' The pointer is set from the up-down value, not the reverse, so both show the default
        ' chosen above.
        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Pointers("Default").Value = nUpDnDrivesPerRAIDGroup.Value
        SyncNumericUpDownControlLimits()

        ' Changing between mirror and non-mirror RAID types changes IsMirroringSelected, which
        ' switches the shelf list between even counts and all counts.
        PopulateShelfQuantities()
        AdjustRaidControls()

        Recalculate()
    End Sub

End Class
