Option Explicit On 

Imports com.galdalor.pelnevan.synergy.database

Partial Public Class frmAddContainerWithDisk
    Inherits System.Windows.Forms.Form

#Region "Local Declarations"

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Lowers the group size by one but never below the scale minimum, for example 8 becomes 7, and
    ''' mirrors it into gcDrivesPerRAIDGroup so Recalculate sees the new value.
    ''' </summary>
    Private Sub clDrivesPerRAIDGroupDown_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles clDrivesPerRAIDGroupDown.Click

        If gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Value > _
            gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Scales.Item("Default").Minimum Then

            gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Value = _
                gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Value - 1
            gcDrivesPerRAIDGroup.NumericIndicators.Item("Indicator1").Value = _
                gcLinearDrivesPerRAIDGroup.LinearGauges.Item("Default").Pointers.Item("Default").Value

            Recalculate()
        End If

        ' These run even when the pointer is already at its minimum, so totals and warnings are
        ' refreshed either way.
        gcLinearDrivesPerRAIDGroup.Refresh()
        gcLinearDrivesPerRAIDGroup.Focus()
        Recalculate()
    End Sub
    ''' <summary>
    ''' Sums the drives, sets the warning icons, derives group, parity, data and net-usable counts
    ''' into the gauges, then spreads those counts back over each DriveInfo's dtTotals.
    ''' </summary>
    Private Sub Recalculate()

        Dim aryDrive As New ArrayList
        Dim dblN As Double
        Dim dblS As Double
        Dim dblP As Double
        Dim dtTotal As New DriveTotals

        ' Starts at Double.MaxValue so Math.Min ends at the smallest capacity, since usable space
        ' treats every data drive as that size.
        dblN = Double.MaxValue
        Dim iParity As Integer = 0

        For Each ditDrive As DriveInfo In lbAllocatedDisk.Items()
            Dim dblCap As Double = GetDriveSpecDoubleValue(ditDrive.xmlDrive, "nodeDataCapacity", 0)

            dblN = Math.Min(dblN, dblCap)
            dtTotal.nTotal += ditDrive.dtTotals.nTotal
            ' Per-drive allocations are cleared each pass so values from an earlier Recalculate
            ' don't pile up; everything starts as unallocated.
            ditDrive.dtTotals.nData = 0
            ditDrive.dtTotals.nParity = 0
            ditDrive.dtTotals.nDualParity = 0
            ditDrive.dtTotals.nUnallocated = ditDrive.dtTotals.nTotal

            Dim bAdded As Boolean = False

            ' Insertion sort into descending capacity: an entry goes before the first one it is
            ' larger than, so ties keep list order; capacities 500, 1000, 500 give 1000, 500, 500.
            For iList As Integer = 0 To aryDrive.Count - 1
                Dim ditDriveIn As DriveInfo = aryDrive(iList)
                Dim dblCapIn As Double = GetDriveSpecDoubleValue(ditDriveIn.xmlDrive, "nodeDataCapacity", 0)

                If dblCap > dblCapIn Then
                    aryDrive.Insert(iList, ditDrive)
                    bAdded = True
                    Exit For
                End If
            Next
            If Not bAdded Then
                aryDrive.Add(ditDrive)
            End If
        Next

        ' Minimum drive count per RAID type: 2 for RAID-4, 3 for RAID-DP, 5 otherwise; RAID-DP
        ' with 2 drives raises the warning.
        If dtTotal.nTotal > 0 Then
            Select Case cbRAIDType.Text
                Case "RAID-4"
                    iParity = 2
                Case "RAID-DP"
                    iParity = 3
                Case Else
                    iParity = 5
            End Select

            If dtTotal.nTotal < iParity Then
                pbLowDriveQuantityWarning.Visible = True

                If Not AcknowledgedLowDriveQuantity Then
                    MsgBox(LowDriveQuantityWarningText, MsgBoxStyle.Exclamation, "Low Drive Quantity Warning")
                    AcknowledgedLowDriveQuantity = True
                End If
            Else
                pbLowDriveQuantityWarning.Visible = False

            End If
        Else
            ' With no drives the icon is shown but no message box is raised.
            pbLowDriveQuantityWarning.Visible = True
        End If

        ' Raised whenever more than one list entry exists; the capacities themselves are not
        ' compared.
        If lbAllocatedDisk.Items.Count > 1 Then
            pbMixedCapacityWarning.Visible = True

            If Not AcknowledgedMixedDriveTypes Then
                MsgBox(MixedCapacityWarningText, MsgBoxStyle.Exclamation, "Mixed Drive Capacity Warning")
                AcknowledgedMixedDriveTypes = True
            End If
        Else
            pbMixedCapacityWarning.Visible = False

        End If

        gcTotalDrives.NumericIndicators.Item("Indicator1").Value = dtTotal.nTotal

        ' Declared As Object, so the arithmetic below is late-bound on the Double results.
        Dim iGroup, iData, iParityCheck As Object
        dblS = gcTotalDrives.NumericIndicators.Item("Indicator1").Value
        dblP = gcTotalHotSpares.NumericIndicators.Item("Indicator1").Value


        ' Groups cover the non-spare drives, rounded up: 14 drives, 2 spares and group size 8 give
        ' Ceiling(12 / 8) = 2 groups.
        iGroup = Math.Ceiling((dblS - dblP) / gcDrivesPerRAIDGroup.NumericIndicators.Item("Indicator1").Value)

        iParityCheck = iGroup

        ' RAID-DP takes two parity drives per group and other types one, so 2 groups give 4 parity
        ' drives here.
        If cbRAIDType.Text = "RAID-DP" Then
            iParityCheck = iParityCheck * 2
        End If

        ' Parity must leave room for at least one data drive beside the spares: 3 drives, 1 spare
        ' and one RAID-DP group give 2 + 1 + 1 > 3, so parity drops to 0 and data becomes 2.
        If iParityCheck + 1 + dblP > dblS Then
            ' no data
            iParityCheck = 0
        End If

        gcTotalParityDrives.NumericIndicators.Item("Indicator1").Value = iParityCheck
        ' With 14 drives, 4 parity and 2 spares this gives 8 data drives.
        iData = dblS - (iParityCheck + dblP)
        gcTotalDataDrives.NumericIndicators.Item("Indicator1").Value = iData
        ' Net usable is data drives times the smallest capacity over 1024: 8 drives of 2000 give
        ' 15.625.
        gcNetUsable.NumericIndicators.Item("Indicator1").Value = (iData * dblN) / 1024
        gcMaximumCapacity.CircularGauges.Item("Default").Pointers.Item("Default").Value = gcNetUsable.NumericIndicators.Item("Indicator1").Value
        Dim iMinParity As Integer = iParityCheck
        Dim intDualParity As Integer = 0

        Dim intTotalUnallocatedData As Integer = iData
        ' For RAID-DP the parity total is even, so halving it is exact: one half is booked as
        ' single parity and the other as dual parity.
        If cbRAIDType.Text = "RAID-DP" Then
            iMinParity = iMinParity / 2
            intDualParity = iMinParity
        End If
        ' Largest-capacity entries are filled first, in the order dual parity, parity, data; dual
        ' parity takes at most half of an entry's drives, rounded up. One entry of 14 drives with
        ' 2 dual, 2 parity and 8 data is left with 2 unallocated, which are the spares.
        For Each ditDrive As DriveInfo In aryDrive

            If intDualParity > 0 Then
                ditDrive.dtTotals.nDualParity = Math.Min(Math.Ceiling(ditDrive.dtTotals.nUnallocated / 2), intDualParity)
                ditDrive.dtTotals.nUnallocated -= ditDrive.dtTotals.nDualParity
                intDualParity = intDualParity - ditDrive.dtTotals.nDualParity
            End If

            If iMinParity > 0 Then
                ditDrive.dtTotals.nParity = Math.Min(ditDrive.dtTotals.nUnallocated, iMinParity)
                ditDrive.dtTotals.nUnallocated -= ditDrive.dtTotals.nParity
                iMinParity = iMinParity - ditDrive.dtTotals.nParity
            End If

            If intTotalUnallocatedData > 0 Then
                ditDrive.dtTotals.nData = Math.Min(ditDrive.dtTotals.nUnallocated, intTotalUnallocatedData)
                ditDrive.dtTotals.nUnallocated = ditDrive.dtTotals.nUnallocated - ditDrive.dtTotals.nData
                intTotalUnallocatedData = intTotalUnallocatedData - ditDrive.dtTotals.nData
            End If

        Next


        ' Same rule as tbContainerName_TextChanged, applied again here so the OK decision uses the
        ' current name.
        If Len(tbContainerName.Text) > 0 Then
            pbNameWarning.Visible = False
        Else
            pbNameWarning.Visible = True
        End If

        If iData > 0 And Not pbNameWarning.Visible And Not pbLowDriveQuantityWarning.Visible Then
            btOK.Enabled = True
        Else
            btOK.Enabled = False
        End If
    End Sub

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Accepts only Enter, Backspace and Delete (127), plus name characters while the text is under
    ''' 255 characters; every other key is replaced with Chr(0).
    ''' </summary>
    Private Sub tbContainerName_KeyPress( _
        ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs _
        ) Handles tbContainerName.KeyPress
        If e.KeyChar = Chr(Keys.Return) Then Exit Sub
        If e.KeyChar = Chr(Keys.Back) Then Exit Sub
        If e.KeyChar = Chr(127) Then Exit Sub
        ' The first-character rule depends on the text length, not the caret, so it applies only
        ' while the box is empty: "9" is refused there, while "a9" can be typed.
        If Len(tbContainerName.Text) < 255 Then
            If Len(tbContainerName.Text) < 1 Then
                If e.KeyChar = "_" Then Exit Sub
                ' The exclusive ranges mean A–Z here, a–z below, and 0–9 in the later-character
                ' rule.
                If e.KeyChar > "@"c And e.KeyChar < "["c Then Exit Sub
                If e.KeyChar > "`"c And e.KeyChar < "{"c Then Exit Sub
            Else
                If e.KeyChar = "_" Then Exit Sub
                If e.KeyChar > "/"c And e.KeyChar < ":"c Then Exit Sub
                If e.KeyChar > "@"c And e.KeyChar < "["c Then Exit Sub
                If e.KeyChar > "`"c And e.KeyChar < "{"c Then Exit Sub
            End If
        End If
        e.KeyChar = Chr(0)
    End Sub
    Private Sub tbContainerName_TabIndexChanged( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles tbContainerName.TabIndexChanged

    End Sub
    ''' <summary>
    ''' Keeps the name icon and OK in step as the text changes, without running Recalculate.
    ''' </summary>
    Private Sub tbContainerName_TextChanged( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles tbContainerName.TextChanged
        If Len(tbContainerName.Text) > 0 Then
            pbNameWarning.Visible = False
        Else
            pbNameWarning.Visible = True
        End If
        btOK.Enabled = gcTotalDataDrives.NumericIndicators.Item("Indicator1").Value > 0 And Not pbNameWarning.Visible And Not pbLowDriveQuantityWarning.Visible
    End Sub
#End Region

    ''' <summary>
    ''' On every mouse move, copies the pointer into the disk-quantity indicator, with values of 0
    ''' or less shown as 0 (a pointer of -1 shows 0), and then recalculates.
    ''' </summary>
    Private Sub gcLinearDiskQuantity_MouseMove( _
        ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs _
        ) Handles gcLinearDiskQuantity.MouseMove
        If gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value > 0 Then
            gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value
        Else
            gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = 0
        End If
        gcLinearDiskQuantity.Refresh()
        Recalculate()
    End Sub

End Class
