Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.commonForms

Partial Public Class frmAddContainerWithDisk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returning OK leaves tbContainerName as typed, while Cancel clears it first, so the caller
    ''' can tell the two outcomes apart by the result and by the name.
    ''' </summary>
    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Activated fires each time the form becomes active again, for example after the number entry
    ''' dialog closes, so focus keeps coming back to the name box.
    ''' </summary>
    Private Sub frmAddContainer_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tbContainerName.Focus()
    End Sub

    ''' <summary>
    ''' Reads its settings from the hidden filter labels (mode, container type, current platform),
    ''' so those must be filled before the form loads; it then titles the form, fixes the parent and
    ''' enabled controls per type, and seeds every gauge before the first recalculation.
    ''' </summary>
    Private Sub frmAddContainer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Enter presses btOK and Escape presses btCancel.
        Me.AcceptButton = btOK
        Me.CancelButton = btCancel

        btOK.Enabled = True
        ToolTip1.SetToolTip(pbContainerNameHelp1, "A scrict naming convention is enforced." + vbCrLf +
                                                                vbCrLf +
                                                                "Names must:" +
                                                                vbCrLf +
                                                                "1. Begin with either a letter or an underscore '_'" +
                                                                vbCrLf +
                                                                "2. Contain only letters, digits, and underscores" +
                                                                vbCrLf +
                                                                "3. Contain no more than 255 characters")
        ToolTip1.SetToolTip(pbNameWarning, NameWarningText)

        pbMixedCapacityWarning.Visible = False
        ToolTip1.SetToolTip(pbMixedCapacityWarning, MixedCapacityWarningText)

        ' The low drive quantity warning starts shown and the mixed capacity warning starts
        ' hidden.
        pbLowDriveQuantityWarning.Visible = True
        ToolTip1.SetToolTip(pbLowDriveQuantityWarning, LowDriveQuantityWarningText)

        ' Both move buttons stay off until a list selection runs SetAllocateUnAllocateButtons.
        clAllocate.Enabled = False
        clUnAllocate.Enabled = False

        ' Any mode other than "Add" skips all of the titling and per-type setup below, leaving the
        ' designer defaults and localMaxCapacity untouched.
        If lblModeFilter.Text = "Add" Then
            Me.Text = "Add " + lblContainerTypeFilter.Text + " to " + lblCurrentPlatformFilter.Text
            lbContainerName.Text = lblContainerTypeFilter.Text + " Name"
            gbContainer.Text = lblContainerTypeFilter.Text
            gbContainerAttributes.Text = lblContainerTypeFilter.Text + " Attributes"
            gbAllocateDiskDrives.Text = "Allocate Disk Drives to " + lblContainerTypeFilter.Text
            Select Case lblContainerTypeFilter.Text
                ' Traditional volumes and aggregates hang directly off the current platform, so
                ' that platform is the only parent offered and the box is locked.
                Case "Traditional Vol"
                    localMaxCapacity = 16
                    lbParentContainer.Text = "Parent Platform"
                    cbParentContainer.Items.Add(lblCurrentPlatformFilter.Text)
                    cbParentContainer.Text = lblCurrentPlatformFilter.Text
                    cbParentContainer.Enabled = False
                Case "Aggregate"
                    localMaxCapacity = 16
                    lbParentContainer.Text = "Parent Platform"
                    cbParentContainer.Items.Add(lblCurrentPlatformFilter.Text)
                    cbParentContainer.Text = lblCurrentPlatformFilter.Text
                    cbParentContainer.Enabled = False
                ' A FlexVol picks its parent aggregate and takes no RAID settings of its own, so
                ' RAID type and drives per group are switched off.
                Case "FlexVol"
                    localMaxCapacity = 16
                    lbParentContainer.Text = "Parent Aggregate"
                    cbParentContainer.Enabled = True

                    gbDrivesPerRAIDGroup.Enabled = False
                    cbRAIDType.Enabled = False

                Case "LUN"
                    localMaxCapacity = 16
                    lbParentContainer.Text = "Parent Container"
                    cbParentContainer.Enabled = True
                ' A MetaLUN gets a locked parent box with no item added, and has no snapshot
                ' reserve or RAID settings.
                Case "MetaLUN"
                    localMaxCapacity = 16
                    lbParentContainer.Text = "Parent Platform"
                    cbParentContainer.Enabled = False

                    gbPctSnapShotReserve.Enabled = False
                    gbDrivesPerRAIDGroup.Enabled = False
                    cbRAIDType.Enabled = False
            End Select
        End If

        'Initialize by dsk qty
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Interactive = True
        ' Snapping at an interval of 1 keeps the dragged pointer on whole disk counts.
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").SnappingEnabled = True
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").SnappingInterval = 1
        ' Until a drive is selected, the quantity scale runs to 1 and the value is 1.
        SetMaxDiskQuantity(1)

        ' Initialize Diskcount, Snap % and the FS reserve. 
        gcPctSnapShotReserve.NumericIndicators.Item("Indicator1").Value = PublicDefaultPctSnapShotReserve
        gcKnobPctSnapShotReserve.CircularGauges.Item("Default").Knobs.Item("Default").Value = PublicDefaultPctSnapShotReserve
        gcDrivesPerRAIDGroup.NumericIndicators.Item("Indicator1").Value = PublicDefaultDrivesPerRAID_DP_RAIDGroup
        gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Value = PublicDefaultDrivesPerRAID_DP_RAIDGroup
        ' Initialize Linear Gauge for setting drive counts 
        gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Interactive = True
        gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").SnappingEnabled = True
        gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").SnappingInterval = 1
        cbRAIDType.Items.AddRange(New String() {"RAID-4", "RAID-DP"})
        cbRAIDType.Text = "RAID-DP"


        ' The FS reserve readout is fixed at 10 here, and the tooltip text is built from the
        ' snapshot reserve default.
        gcPctFSReserve.NumericIndicators.Item("Indicator1").Value = 10
        ToolTip1.SetToolTip(Me.clDefaultSnapshotReserve, "Reset to default of " + CStr(PublicDefaultPctSnapShotReserve) + "%")

        ' With container type "Aggregate" and a maximum of 16, the label reads "Maximum Aggregate
        ' Size" and then "(16 TB)" on a second line.
        lblMaximumCapacity.Text = "Maximum " + lblContainerTypeFilter.Text + " Size" + vbCrLf + "(" + CStr(localMaxCapacity) + " TB)"

        gcMaximumCapacity.CircularGauges.Item("Default").Scales.Item("Default").Maximum = localMaxCapacity
        gcMaximumCapacity.CircularGauges.Item("Default").Pointers.Item("Default").Value = 0.0

        lblMaximumCapacity.Visible = True
        gcMaximumCapacity.Visible = True

        ' Repaints the form with the seeded values before the first recalculation.
        Me.Refresh()

        ' Called last, so every gauge and setting above is already in place when it runs.
        Recalculate()
    End Sub

    ''' <summary>
    ''' Clears the name before closing so a cancelled dialog hands back no name.
    ''' </summary>
    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        tbContainerName.Text = ""
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Steps the quantity up by one only while the pointer is below the scale maximum; for example,
    ''' with maximum 4 and pointer 4 nothing changes. The indicator is raised first and then copied
    ''' to the pointer, so the two always match afterwards.
    ''' </summary>
    Private Sub clDiskQuantityUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clDiskQuantityUp.Click
        If gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value < _
            gcLinearDiskQuantity.LinearGauges.Item("Default").Scales.Item("Default").Maximum Then

            gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value + 1
            gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value
        End If
        gcDiskQuantity.Focus()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' The lower bound here is 0, not the scale minimum; at 0 a click changes nothing, and at 3 the
    ''' indicator and pointer both become 2.
    ''' </summary>
    Private Sub clDiskQuantityDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clDiskQuantityDown.Click
        If gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value > 0 Then

            gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value - 1
            gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value
        End If
        gcDiskQuantity.Focus()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Opens the number entry dialog bounded by the quantity scale's current minimum and maximum,
    ''' both converted to Integer.
    ''' </summary>
    Private Sub gcDiskQuantity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcDiskQuantity.Click
        Dim frmEnter As New frmEnterNumber(CInt(gcLinearDiskQuantity.LinearGauges.Item("Default").Scales.Item("Default").Minimum), CInt(gcLinearDiskQuantity.LinearGauges.Item("Default").Scales.Item("Default").Maximum))


        frmEnter.ShowDialog()
        ' Only a result that is not Nothing is applied; it is converted to Integer before being
        ' written to both the indicator and the pointer, so they stay in step.
        If Not frmEnter.getValue = Nothing Then
            Dim l_dblValue As Double = CType(frmEnter.getValue, Integer)
            gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = l_dblValue
            gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = l_dblValue
            Me.Refresh()
        End If

        frmEnter.Close()
        frmEnter.Dispose()
    End Sub

    ''' <summary>
    ''' The scale maximum is the selected drive's total, set by SetMaxDiskQuantity, so this picks
    ''' every drive of that kind.
    ''' </summary>
    Private Sub clMaximizeDiskQuantity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clMaximizeDiskQuantity.Click
        gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = gcLinearDiskQuantity.LinearGauges.Item("Default").Scales.Item("Default").Maximum
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value
        gcDiskQuantity.Focus()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' CDbl needs lblCurrentSpindles to hold a number, otherwise it throws; the value is written to
    ''' the gauges without being checked against the scale.
    ''' </summary>
    Private Sub clResetDiskQuantity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clResetDiskQuantity.Click
        gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = CDbl(lblCurrentSpindles.Text)
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value
        gcDiskQuantity.Focus()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Looks for the entry in a list whose xmlDrive is the very same node object (reference
    ''' comparison with Is), which is how one drive kind is matched across the available and
    ''' allocated lists. It returns Nothing when either argument is Nothing or no entry matches, and
    ''' every item in the list must be a DriveInfo, or the loop's cast fails.
    ''' </summary>
    Private Function findDriveInfo(ByVal lbControl As ListBox, ByVal xmlDrive As Xml.XmlNode) As DriveInfo
        Dim foundDrive As DriveInfo = Nothing
        If lbControl IsNot Nothing And xmlDrive IsNot Nothing Then
            For Each l_driveInfo As DriveInfo In lbControl.Items
                If l_driveInfo.xmlDrive Is xmlDrive Then
                    foundDrive = l_driveInfo
                    Exit For
                End If
            Next
        End If

        Return foundDrive
    End Function
    ''' <summary>
    ''' Moves the quantity from the quantity gauge between the two lists, in whichever direction the
    ''' arguments give. For example, a source entry with nTotal 10 and a quantity of 4 drops to 6,
    ''' while the matching destination entry rises by 4. A quantity of 10 takes the source to 0 and
    ''' removes it. nUnallocated moves by the same amount on both sides, and the destination shares
    ''' the source's xmlDrive node so later moves find it again.
    ''' </summary>
    Private Sub AllocateDisks(ByVal lbSource As ListBox, ByVal lbdest As ListBox)
        If lbSource.SelectedItem IsNot Nothing AndAlso TypeOf lbSource.SelectedItem Is DriveInfo Then
            Dim driveInfoSource As DriveInfo = CType(lbSource.SelectedItem, DriveInfo)
            If driveInfoSource.dtTotals.nTotal > 0 Then
                Dim qtyToAllocate As Integer = CInt(gcDiskQuantity.NumericIndicators.Item("Indicator1").Value)
                If qtyToAllocate > 0 Then
                    Dim driveinfoDest As DriveInfo = findDriveInfo(lbdest, driveInfoSource.xmlDrive)
                    If driveinfoDest Is Nothing Then
                        ' No entry for this drive exists on the destination side yet, so one is
                        ' made and tied to the same XML node.
                        driveinfoDest = New DriveInfo(True)
                        driveinfoDest.xmlDrive = driveInfoSource.xmlDrive
                        lbdest.Items.Add(driveinfoDest)
                    End If
                    driveinfoDest.dtTotals.nTotal += qtyToAllocate
                    driveinfoDest.dtTotals.nUnallocated += qtyToAllocate

                    driveInfoSource.dtTotals.nTotal -= qtyToAllocate
                    driveInfoSource.dtTotals.nUnallocated -= qtyToAllocate
                    If driveInfoSource.dtTotals.nTotal <= 0 Then
                        lbSource.Items.Remove(driveInfoSource)
                    End If
                    ' After a move, the quantity gauge goes back to 1, the buttons follow the new
                    ' selection state, and capacity is recalculated.
                    SetMaxDiskQuantity(1)
                    SetAllocateUnAllocateButtons()
                    Recalculate()
                End If
            End If
        End If


    End Sub
    ''' <summary>
    ''' Available to allocated.
    ''' </summary>
    Private Sub clAllocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clAllocate.Click

        AllocateDisks(lbAvailableDisk, lbAllocatedDisk)

    End Sub

    ''' <summary>
    ''' The same routine with the lists swapped returns drives to the available list.
    ''' </summary>
    Private Sub clUnAllocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clUnAllocate.Click
        AllocateDisks(lbAllocatedDisk, lbAvailableDisk)

    End Sub

    ''' <summary>
    ''' Shared by both lists. Selecting a drive sets the quantity scale and value to its full total,
    ''' so Allocate or UnAllocate moves all of it by default. With no selection, the quantity is
    ''' only clamped to the current maximum. The quantity panel then slides toward the list that
    ''' changed.
    ''' </summary>
    Private Sub handle_SelectedDiskChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbAllocatedDisk.SelectedIndexChanged, lbAvailableDisk.SelectedIndexChanged

        If TypeOf sender Is ListBox Then
            Dim lb As ListBox = CType(sender, ListBox)
            If lb.SelectedItem IsNot Nothing AndAlso TypeOf lb.SelectedItem Is DriveInfo Then
                Dim selectedDrive As DriveInfo = CType(lb.SelectedItem, DriveInfo)
                SetMaxDiskQuantity(selectedDrive.dtTotals.nTotal)
                Me.gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = selectedDrive.dtTotals.nTotal
            End If
            ' Keeps the indicator and pointer within the scale when the value left over from
            ' earlier is larger than the new maximum.
            If gcDiskQuantity.NumericIndicators.Item("Indicator1").Value > gcLinearDiskQuantity.LinearGauges.Item("Default").Scales.Item("Default").Maximum Then
                gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = gcLinearDiskQuantity.LinearGauges.Item("Default").Scales.Item("Default").Maximum
                gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value
            End If
            If lb Is lbAvailableDisk Then
                MoveDiskQuantityLeft()
            ElseIf lb Is lbAllocatedDisk Then
                MoveDiskQuantityRight()
            End If

            SetAllocateUnAllocateButtons()
        End If

    End Sub

    ''' <summary>
    ''' Hovering over either side slides the quantity panel toward it.
    ''' </summary>
    Private Sub handle_MouseHoverAvailableDisk(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbAvailableDisk.MouseHover, gbAvailableDisk.MouseHover
        MoveDiskQuantityLeft()
    End Sub

    Private Sub handle_MouseHoverAllocatedDisk(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbAllocatedDisk.MouseHover, gbAllocatedDisk.MouseHover
        MoveDiskQuantityRight()
    End Sub
    ''' <summary>
    ''' Steps the panel's X down one pixel at a time to 288, keeping Y, which is held in leftend;
    ''' from X 342 this takes 55 steps, and from 288 or less the loop does not run.
    ''' </summary>
    Private Sub MoveDiskQuantityLeft()
        Dim leftstart As Integer = gbDiskQuantity.Location.X
        Dim leftend As Integer = gbDiskQuantity.Location.Y
        For i As Integer = leftstart To 288 Step -1
            gbDiskQuantity.Location = New Point(i, leftend)
        Next
    End Sub
    ''' <summary>
    ''' The mirror of MoveDiskQuantityLeft: X climbs to 342, and the loop does nothing if X is
    ''' already 342 or more.
    ''' </summary>
    Private Sub MoveDiskQuantityRight()
        Dim rightstart As Integer = gbDiskQuantity.Location.X
        Dim rightend As Integer = gbDiskQuantity.Location.Y
        For i As Integer = rightstart To 342
            gbDiskQuantity.Location = New Point(i, rightend)
        Next
    End Sub


    ''' <summary>
    ''' Sets the label, scale maximum, indicator and pointer all to MaxDisk; a drive with nTotal 12
    ''' gives a range up to 12 with 12 already chosen.
    ''' </summary>
    Private Sub SetMaxDiskQuantity(ByVal MaxDisk As Integer)
        lblMaxSpindles.Text = CStr(MaxDisk)
        gcLinearDiskQuantity.LinearGauges.Item("Default").Scales.Item("Default").Maximum = MaxDisk
        gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = MaxDisk
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value
    End Sub

    ''' <summary>
    ''' ListBox.Text is the selected item's text, or empty with no selection; a button is enabled
    ''' only when its list's text contains a tab character.
    ''' </summary>
    Private Sub SetAllocateUnAllocateButtons()
        'check stuff in available disk
        Dim strTabFound As String = lbAvailableDisk.Text
        If InStr(strTabFound, vbTab) <> 0 Then
            clAllocate.Enabled = True
        Else
            clAllocate.Enabled = False
        End If
        'check stuff in allocate disk
        strTabFound = lbAllocatedDisk.Text
        If InStr(strTabFound, vbTab) <> 0 Then
            clUnAllocate.Enabled = True
        Else
            clUnAllocate.Enabled = False
        End If
        ' With neither button usable, the quantity is zeroed so no stale count is shown.
        If clAllocate.Enabled = False And clUnAllocate.Enabled = False Then
            gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = 0
            gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value
        End If
    End Sub

    ''' <summary>
    ''' Runs on every mouse move over the knob, not only while dragging, copying the knob value into
    ''' the readout with negatives floored to 0, then recalculating.
    ''' </summary>
    Private Sub gcKnobPctSnapShotReserve_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gcKnobPctSnapShotReserve.MouseMove

        If gcKnobPctSnapShotReserve.CircularGauges.Item("Default").Knobs.Item("Default").Value > 0 Then
            gcPctSnapShotReserve.NumericIndicators.Item("Indicator1").Value = gcKnobPctSnapShotReserve.CircularGauges.Item("Default").Knobs.Item("Default").Value
        Else
            gcPctSnapShotReserve.NumericIndicators.Item("Indicator1").Value = 0
        End If

        gcPctSnapShotReserve.Refresh()
        gcKnobPctSnapShotReserve.Refresh()
        Recalculate()
    End Sub

    ''' <summary>
    ''' Puts the knob and the readout back to the default together, then recalculates.
    ''' </summary>
    Private Sub clDefaultSnapshotReserve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clDefaultSnapshotReserve.Click
        gcKnobPctSnapShotReserve.CircularGauges.Item("Default").Knobs.Item("Default").Value = PublicDefaultPctSnapShotReserve
        gcPctSnapShotReserve.NumericIndicators.Item("Indicator1").Value = PublicDefaultPctSnapShotReserve
        gcPctSnapShotReserve.Refresh()
        gcKnobPctSnapShotReserve.Refresh()
        gcKnobPctSnapShotReserve.Focus()
        Recalculate()
    End Sub

    ''' <summary>
    ''' Copies the pointer into the drives-per-group readout on every mouse move, with negatives
    ''' floored to 0, and recalculates each time.
    ''' </summary>
    Private Sub gcLinearDrivesPerRAIDGroup_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gcLinearDrivesPerRAIDGroup.MouseMove

        If gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Value > 0 Then
            gcDrivesPerRAIDGroup.NumericIndicators.Item("Indicator1").Value = gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Value
        Else
            gcDrivesPerRAIDGroup.NumericIndicators.Item("Indicator1").Value = 0
        End If

        gcLinearDrivesPerRAIDGroup.Refresh()
        Recalculate()
    End Sub

    ''' <summary>
    ''' RAID-4 allows 2 to 14 drives per group, while RAID-DP and any other text allow 3 to 28; each
    ''' case loads its own default.
    ''' </summary>
    Private Sub cbRAIDType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRAIDType.SelectedIndexChanged
        Select Case cbRAIDType.Text
            Case "RAID-4"
                gcDrivesPerRAIDGroup.NumericIndicators.Item("Indicator1").Value = PublicDefaultDrivesPerRAID_4_RAIDGroup
                gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Scales.Item("Default").Maximum = 14
                gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Scales.Item("Default").Minimum = 2
            Case "RAID-DP"
                gcDrivesPerRAIDGroup.NumericIndicators.Item("Indicator1").Value = PublicDefaultDrivesPerRAID_DP_RAIDGroup
                gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Scales.Item("Default").Maximum = 28
                gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Scales.Item("Default").Minimum = 3
            Case Else
                gcDrivesPerRAIDGroup.NumericIndicators.Item("Indicator1").Value = PublicDefaultDrivesPerRAID_DP_RAIDGroup
                gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Scales.Item("Default").Maximum = 28
                gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Scales.Item("Default").Minimum = 3
        End Select

        ' The pointer is set only after the new range is in place.
        gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDrivesPerRAIDGroup.NumericIndicators.Item("Indicator1").Value
        Recalculate()
    End Sub

    ''' <summary>
    ''' Raises drives per group by one while below the scale maximum. Recalculate then runs inside
    ''' the guard and again after it, so an increment recalculates twice and a click at the maximum
    ''' recalculates once.
    ''' </summary>
    Private Sub clDrivesPerRAIDGroupUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clDrivesPerRAIDGroupUP.Click

        If gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Value < gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Scales.Item("Default").Maximum Then
            gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Value + 1
            gcDrivesPerRAIDGroup.NumericIndicators.Item("Indicator1").Value = gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Value
            Recalculate()
        End If
        gcLinearDrivesPerRAIDGroup.Refresh()
        gcLinearDrivesPerRAIDGroup.Focus()
        Recalculate()
    End Sub

End Class
