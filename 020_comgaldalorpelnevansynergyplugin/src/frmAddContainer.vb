Imports com.galdalor.pelnevan.synergy.common

''' <summary>
''' Dialog code behind the add-container form. The caller's inputs arrive through the hidden filter
''' labels: mode, container type and platform name. After OK the caller reads the results back from
''' the controls.
''' </summary>
Public Class frmAddContainer

    ''' <summary>
    ''' Largest container size in TB. Load sets it for each known container type. It stays 0 when
    ''' the type text matches no Case.
    ''' </summary>
    Private localMaxCapacity As Integer
    Private AcknowledgedNameWarning As Boolean = False
    ''' <summary>
    ''' Tooltip text for the warning icon beside the name box. Load attaches it.
    ''' </summary>
    Private NameWarningText As String = "Enter a valid name for this object." & vbNewLine & "Valid characters (a-z)(A-Z)(0-9)"
    Private AcknowledgedMixedDriveTypes As Boolean = False
    Private MixedCapacityWarningText As String = "Mixing multiple disk drive models is permitted," & vbNewLine &
        "so long as the interface is the same." & vbNewLine & vbNewLine &
        "Be aware that when calculating the capacity of a disk" & vbNewLine &
        "drive within the RAID group, the disk drive type of the" & vbNewLine &
        "smallest capacity will be used as the basis." & vbNewLine &
        "This may result in a configuration that is not able" & vbNewLine &
        "to realize its full capacity potential." & vbNewLine & vbNewLine &
        "Be aware that mixing disk drive models of different speeds" & vbNewLine &
        "may dampen the maximum performance potential of the configuration."
    Private AcknowledgedLowDriveQuantity As Boolean = False
    Private LowDriveQuantityWarningText As String = "In order to build a RAID group, a minimum" & vbNewLine &
        "number of disk drives must be allocated." & vbNewLine & vbNewLine &
        "GaldaLor Supported RAID:" & vbNewLine &
        "RAID-4   Dedicated parity disk drive using 2 or more disk drives." & vbNewLine &
        "RAID-DP  Dedicated superset parity disk drive of RAID-4 using 3 or more disk drives." & vbNewLine & vbNewLine &
        "EMC Supported RAID:" & vbNewLine &
        "RAID-0   Data striped across 3 to 16 disk drives." & vbNewLine &
        "RAID-1   Mirrored pairs of two disk drives." & vbNewLine &
        "RAID-1/0 Data Mirrored then striped across 4 or more disk drives." & vbNewLine &
        "RAID-3   Independent data access on 5 or 9 disk drives with dedicated parity disk drive." & vbNewLine &
        "RAID-5   Independent data access on three to 16 data drives using striped parity." & vbNewLine & vbNewLine &
        "More disk drives are requires before this" & vbNewLine &
        "RAID group can be added to the configuration."

    ''' <summary>
    ''' OK only sets DialogResult and closes. Nothing is validated here, because the KeyPress filter
    ''' and Recalculate are the only checks on the name.
    ''' </summary>
    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every activation, not only the first, so focus goes back to the name box whenever
    ''' the dialog regains focus.
    ''' </summary>
    Private Sub frmAddContainer_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        tbContainerName.Focus()

    End Sub

    ''' <summary>
    ''' Everything below depends on the hidden labels holding their values before Load runs. The
    ''' labels default to "0", so if the caller sets nothing, the "Add" branch is skipped and the
    ''' captions keep their designer text.
    ''' </summary>
    Private Sub frmAddContainer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.AcceptButton = btOK
        Me.CancelButton = btCancel

        btOK.Enabled = True

        ToolTip1.SetToolTip(pbContainerNameHelp1, "A scrict naming convention is enforced." & vbNewLine & vbNewLine & "Names must:" & vbNewLine & "1. Begin with either a letter or an underscore '_'" & vbNewLine & "2. Contain only letters, digits, and underscores" & vbNewLine & "3. Contain no more than 255 characters")

        ToolTip1.SetToolTip(pbNameWarning, NameWarningText)

        ' Only the exact text "Add" retitles the form and applies the per-type settings. For
        ' example, type "Aggregate" on platform "P1" gives the title "Add Aggregate to P1".
        If Me.lblModeFilter.Text = "Add" Then
            Me.Text = "Add " & Me.lblContainerTypeFilter.Text & " to " & Me.lblCurrentPlatformFilter.Text
            lbContainerName.Text = Me.lblContainerTypeFilter.Text & " Name"
            Me.gbContainer.Text = Me.lblContainerTypeFilter.Text
            Me.gbContainerAttributes.Text = Me.lblContainerTypeFilter.Text & " Attributes"
            ' Case matching is exact and case-sensitive. "Traditional Vol" and "Aggregate" lock
            ' the parent list to the current platform. "FlexVol" and "LUN" enable the list without
            ' adding any items. "MetaLUN" also disables the whole snapshot reserve group.
            Select Case lblContainerTypeFilter.Text
                Case "Traditional Vol"
                    localMaxCapacity = 16

                    Me.lbParentContainer.Text = "Parent Platform"
                    Me.cbParentContainer.Items.Add(Me.lblCurrentPlatformFilter.Text)
                    Me.cbParentContainer.Text = Me.lblCurrentPlatformFilter.Text
                    Me.cbParentContainer.Enabled = False

                Case "Aggregate"
                    localMaxCapacity = 16

                    Me.lbParentContainer.Text = "Parent Platform"
                    Me.cbParentContainer.Items.Add(Me.lblCurrentPlatformFilter.Text)
                    Me.cbParentContainer.Text = Me.lblCurrentPlatformFilter.Text
                    Me.cbParentContainer.Enabled = False

                Case "FlexVol"
                    localMaxCapacity = 16

                    Me.lbParentContainer.Text = "Parent Aggregate"
                    Me.cbParentContainer.Enabled = True

                Case "LUN"
                    localMaxCapacity = 16

                    Me.lbParentContainer.Text = "Parent Container"
                    Me.cbParentContainer.Enabled = True

                Case "MetaLUN"
                    localMaxCapacity = 16

                    Me.lbParentContainer.Text = "Parent Platform"
                    Me.cbParentContainer.Enabled = False
                    Me.gbPctSnapShotReserve.Enabled = False

            End Select

        End If


        ' The numeric readout and the knob start at the same default, so the two controls agree
        ' before the knob is moved.
        Me.gcPctSnapShotReserve.NumericIndicators("Indicator1").Value = PublicDefaultPctSnapShotReserve
        Me.gcKnobPctSnapShotReserve.CircularGauges("Default").Knobs("Default").Value = PublicDefaultPctSnapShotReserve
        Me.gcPctFSReserve.NumericIndicators("Indicator1").Value = 10

        ToolTip1.SetToolTip(clDefaultSnapshotReserve, "Reset to default of " & PublicDefaultPctSnapShotReserve & "%")

        ' With localMaxCapacity 16 and type "LUN", this reads "Maximum LUN Size" on one line and
        ' "(16 TB)" on the next. The gauge scale is capped at the same 16.
        lblMaximumCapacity.Text = "Maximum " & lblContainerTypeFilter.Text & " Size" & vbNewLine & "(" & localMaxCapacity & " TB)"
        Me.gcMaximumCapacity.CircularGauges("Default").Scales("Default").Maximum = localMaxCapacity
        Me.gcMaximumCapacity.CircularGauges("Default").Pointers("Default").Value = 0

        lblMaximumCapacity.Visible = True
        gcMaximumCapacity.Visible = True
        ' Redraws the form before Recalculate writes the first computed values to the gauges.
        Me.Refresh()
        Recalculate()
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        ' Cancel clears the name, so a caller that reads tbContainerName after Cancel gets an
        ' empty string.
        tbContainerName.Text = ""
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires on every mouse movement over the knob, whether or not it is dragged, and copies the
    ''' knob value into the percent readout. Any value of 0 or below shows as 0.
    ''' </summary>
    Private Sub gcKnobPctSnapShotReserve_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gcKnobPctSnapShotReserve.MouseMove
        If Me.gcKnobPctSnapShotReserve.CircularGauges("Default").Knobs("Default").Value > 0 Then
            Me.gcPctSnapShotReserve.NumericIndicators("Indicator1").Value() = Me.gcKnobPctSnapShotReserve.CircularGauges("Default").Knobs("Default").Value

        Else
            Me.gcPctSnapShotReserve.NumericIndicators("Indicator1").Value() = 0
        End If

        ' Both gauges are refreshed explicitly so the readout and the knob repaint together before
        ' Recalculate runs.
        Me.gcPctSnapShotReserve.Refresh()
        Me.gcKnobPctSnapShotReserve.Refresh()

        Recalculate()
    End Sub

    ''' <summary>
    ''' Puts the knob and the readout back to the shared default and gives the knob focus.
    ''' Recalculate then runs, as it does after any other change.
    ''' </summary>
    Private Sub clDefaultSnapshotReserve_Click(sender As Object, e As EventArgs) Handles clDefaultSnapshotReserve.Click
        gcKnobPctSnapShotReserve.CircularGauges("Default").Knobs("Default").Value = PublicDefaultPctSnapShotReserve
        Me.gcPctSnapShotReserve.NumericIndicators("Indicator1").Value = PublicDefaultPctSnapShotReserve
        Me.gcPctSnapShotReserve.Refresh()
        Me.gcKnobPctSnapShotReserve.Refresh()
        gcKnobPctSnapShotReserve.Focus()

        Recalculate()
    End Sub

    ''' <summary>
    ''' Recomputes the capacity displays and the name warning. Load, the knob and the reset link all
    ''' call it after changing a value.
    ''' </summary>
    Private Sub Recalculate()
        Dim localWeb As Integer = 0
        Dim drvSpeeds As Integer = 0
        Dim drvQty As Integer = 0
        Dim drvSize As Integer = 0
        Dim ChkDrvQty As Integer = 0

        Dim localNetCapacity As Double

        ' Net usable is localNetCapacity × (drvSize / 1024). With both locals at their initial
        ' values this is 0 × (0 / 1024) = 0, so the readout and the maximum-capacity pointer both
        ' show 0.
        Me.gcNetUsable.NumericIndicators("Indicator1").Value = localNetCapacity * (drvSize / 1024)
        Me.gcMaximumCapacity.CircularGauges("Default").Pointers("Default").Value = Me.gcNetUsable.NumericIndicators("Indicator1").Value

        'Check to see if a container name has been specified
        If Len(tbContainerName.Text) > 0 Then
            pbNameWarning.Visible = False
        Else
            pbNameWarning.Visible = True
        End If

        ' Both branches set OK to enabled. An empty name therefore only shows the warning icon and
        ' never blocks OK.
        If localNetCapacity > 0 And pbNameWarning.Visible Then
            btOK.Enabled = True
        Else
            btOK.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Filters each typed character. An Exit Sub leaves the key as typed, which accepts it.
    ''' Reaching the end replaces the key with Chr(0), which discards it.
    ''' </summary>
    Private Sub tbContainerName_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles tbContainerName.KeyPress
        ' Enter, Backspace and Delete (codes 13, 8 and 127) always pass, so editing and the
        ' AcceptButton still work at any length.
        If e.KeyChar = Chr(13) Then
            Exit Sub
        End If

        If e.KeyChar = Chr(8) Then
            Exit Sub
        End If

        If e.KeyChar = Chr(127) Then
            Exit Sub
        End If

        ' The test uses the text length before the new key is added. Keys are accepted only while
        ' the box holds fewer than 255 characters.
        If Len(tbContainerName.Text) < 255 Then
            ' The letter-or-underscore rule applies only while the box is empty. For example, "9"
            ' typed into an empty box is discarded, but "9" typed after "a" is kept.
            If Len(tbContainerName.Text) < 1 Then
                'Allow for the first character of a container name to be an underscore or alpha character
                If e.KeyChar = "_"c Then
                    Exit Sub
                ElseIf e.KeyChar > "@"c And e.KeyChar < "["c Then
                    Exit Sub
                ElseIf e.KeyChar > "`"c And e.KeyChar < "{"c Then
                    Exit Sub
                End If
            Else
                'Allow for subsequent characters of a container name to be an
                '   underscore, numeric, or alpha character
                If e.KeyChar = "_"c Then
                    Exit Sub
                ElseIf e.KeyChar > "/"c And e.KeyChar < ":"c Then
                    Exit Sub
                ElseIf e.KeyChar > "@"c And e.KeyChar < "["c Then
                    Exit Sub
                ElseIf e.KeyChar > "`"c And e.KeyChar < "{"c Then
                    Exit Sub
                End If
            End If
        End If

        e.KeyChar = Chr(0)

    End Sub

    ''' <summary>
    ''' Keeps the warning icon in step with the text on every change, including pastes, which the
    ''' KeyPress filter does not see.
    ''' </summary>
    Private Sub tbContainerName_TextChanged(sender As Object, e As EventArgs) Handles tbContainerName.TextChanged
        If Len(tbContainerName.Text) > 0 Then
            pbNameWarning.Visible = False
        Else
            pbNameWarning.Visible = True
        End If

    End Sub


End Class
