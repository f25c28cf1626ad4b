Partial Public Class frmSnapCalcWizard
    Inherits pluginAPI.SynergyForm

    ''' <summary>
    ''' Step shown before the most recent move, written by both navigation handlers just before they
    ''' change the current step.
    ''' </summary>
    Private SnapCalcWizardPreviousStep As Integer
    ''' <summary>
    ''' Current wizard step. The navigation handlers keep it between 1 and 7, and
    ''' UpdateCapacityWizardScreen reads it to choose which panel and which summary rows to show.
    ''' </summary>
    Private SnapCalcWizardStep As Integer

    Friend WithEvents gbStep6 As System.Windows.Forms.GroupBox
    Friend WithEvents gbStep4 As System.Windows.Forms.GroupBox
    Friend WithEvents gbStep5 As System.Windows.Forms.GroupBox
    Friend WithEvents nudWindowSizeBytes As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPacketLossPercent As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudNetworkLatencymsec As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPacketLoss As System.Windows.Forms.Label
    Friend WithEvents cbDataSetSizeUnitOfMeasure As System.Windows.Forms.ComboBox
    Friend WithEvents nudAvailableBandwidthPercent As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAvailableBandwidthPercent As System.Windows.Forms.Label
    ''' <summary>
    ''' The converted, effective and latency read-outs are written by Recalculate and then read back
    ''' from later in the same method. Their designer Minimum and Maximum must hold every result,
    ''' because assigning a NumericUpDown a value outside its range throws.
    ''' </summary>
    Friend WithEvents nudConvertedKBps As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudConvertedMBps As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudEffectiveMBps As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudEffectiveKBps As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudLatencyMBps As System.Windows.Forms.NumericUpDown
    Friend WithEvents gcThroughputIgnoringPacketlossMBps As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents nudLatencyPacketLossMBps As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Recalculate reads these radio buttons to set the window size. UpdateCapacityWizardScreen
    ''' enables them according to the replication choices and shows or hides them according to the
    ''' mode.
    ''' </summary>
    Friend WithEvents rbWindowSize2MB As System.Windows.Forms.RadioButton
    Friend WithEvents rbWindowSize14MB As System.Windows.Forms.RadioButton
    Friend WithEvents rbWindowSize7MB As System.Windows.Forms.RadioButton
    Friend WithEvents rbWindowSizeCustom As System.Windows.Forms.RadioButton
    Friend WithEvents lblOperatingSystem As System.Windows.Forms.Label
    Friend WithEvents lblSnapMirrorOrSnapVault As System.Windows.Forms.Label
    Friend WithEvents lblReplicationTechnologySelected As System.Windows.Forms.Label
    Friend WithEvents pbTechnologySelectedCheckMark As System.Windows.Forms.PictureBox
    Friend WithEvents gbStep2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbReplicationTechnologyOperatingSystem As System.Windows.Forms.ComboBox
    Friend WithEvents rbReplicationTechnologyVolumeSnapMirror As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Rebuilds every result from the current inputs. It converts link speed to effective MB/s,
    ''' derives a window/latency ceiling and a packet-loss rate, then divides the transfer size in
    ''' MB by these rates. Each time in seconds is split into day, hour, minute and second gauges.
    ''' Because every input is reread on each call, any handler can call it after any change.
    ''' </summary>
    Private Sub Recalculate()

        Dim timeInSecondsTRT As Double
        Dim timeInSecondsTT As Double
        Dim windowSize, transferSize, networkLatency, packetloss, secondsInDayTRT As Double
        Dim dblConvertMbToKBpsRealWorldTime As Double
        Dim dblIndicatorRealWorldTime As Double
        Dim secondsInMinuteTRT As Double
        Dim secondsInHourTRT As Double
        Dim nnethr As Integer
        Dim secondsInMinuteTT As Double
        secondsInDayTRT = 29
        secondsInHourTRT = 23
        secondsInMinuteTRT = 59
        secondsInMinuteTT = 59

        Me.Refresh()

        ' Mbps times 10^6 over 8 gives bytes per second, and dividing by 1000 gives KB/s. Example:
        ' 100 Mbps gives 12500 KB/s, which is 12.5 MB/s. At 80% available bandwidth that becomes
        ' 10000 KB/s, or 10 MB/s effective.
        Me.nudConvertedKBps.Value = ((Me.nudStartingBandwidthMbps.Value * 1000000) / 8) / 1000
        Me.nudConvertedMBps.Value = Me.nudConvertedKBps.Value / 1000
        Me.nudEffectiveKBps.Value = (Me.nudConvertedKBps.Value) * (Me.nudAvailableBandwidthPercent.Value / 100)
        Me.nudEffectiveMBps.Value = Me.nudEffectiveKBps.Value / 1000

        ' Only the custom choice lets the user type a size. For the fixed choices the box is
        ' locked, and the assignment below writes the chosen size into it so the box and the
        ' summary show it. If no radio is checked the size stays 0, which makes the window ceiling
        ' 0.
        If Me.rbWindowSizeCustom.Checked = True Then
            Me.nudWindowSizeBytes.Enabled = True
            windowSize = Me.nudWindowSizeBytes.Value
        Else
            Me.nudWindowSizeBytes.Enabled = False
        End If

        If Me.rbWindowSize2MB.Checked = True Then
            windowSize = 1994752
        End If

        If Me.rbWindowSize7MB.Checked = True Then
            windowSize = 6981632
        End If

        If Me.rbWindowSize14MB.Checked = True Then
            windowSize = 13963264
        End If

        ' Written back even for the custom choice. For that choice it is the same value it was
        ' read from.
        Me.nudWindowSizeBytes.Value = windowSize
        networkLatency = Me.nudNetworkLatencymsec.Value
        packetloss = Me.nudPacketLossPercent.Value

        ' One window of data per round trip. The multiply and divide by 8 cancel, so this is bytes
        ' divided by latency in seconds, over 10^6, giving MB/s. Example: 1994752 bytes at 20 ms
        ' is 99,737,600 B/s, or about 99.74 MB/s.
        dblConvertMbToKBpsRealWorldTime = ((((windowSize * 8) / (networkLatency / 1000)) / 8) / 1000) / 1000
        ' A latency of 0 leaves no ceiling, so the control takes its Maximum, or 0 when the window
        ' size is also 0.
        If Not Double.IsNaN(dblConvertMbToKBpsRealWorldTime) And Not Double.IsInfinity(dblConvertMbToKBpsRealWorldTime) Then
            Me.nudLatencyMBps.Value = dblConvertMbToKBpsRealWorldTime
        Else
            Me.nudLatencyMBps.Value = If(windowSize = 0, 0D, Me.nudLatencyMBps.Maximum)
        End If

        ' Packet-loss model of achievable rate built from latency and loss percent. With 0% loss
        ' the denominator is 0, so the result is Infinity. The control is then set to its Maximum,
        ' as no loss limit applies.
        dblConvertMbToKBpsRealWorldTime = 1000 / (networkLatency * Math.Sqrt(4 * packetloss / 300) + 0.5 * (3 * Math.Sqrt(6 * packetloss / 800)) * packetloss / 100 * (1 + 32 * packetloss / 100 * packetloss / 100)) * 1500 / 1024 / 1000
        If Not Double.IsNaN(dblConvertMbToKBpsRealWorldTime) And Not Double.IsInfinity(dblConvertMbToKBpsRealWorldTime) Then
            Me.nudLatencyPacketLossMBps.Value = dblConvertMbToKBpsRealWorldTime
        Else
            Me.nudLatencyPacketLossMBps.Value = Me.nudLatencyPacketLossMBps.Maximum
        End If

        ' The transfer size is first expressed in MB in both time variables. They become seconds
        ' only after being divided by a MB/s rate further down.
        transferSize = Me.nudNetTransferSize.Value

        ' Compared as text against the unit items. 1 GB counts as 1024 MB and 1 TB as 1048576 MB,
        ' so 2 GB becomes 2048. If no unit matches, both stay 0 and every time shows 0.
        Select Case Me.cbDataSetSizeUnitOfMeasure.SelectedItem
            Case "MB"
                timeInSecondsTRT = transferSize
                timeInSecondsTT = transferSize
            Case "GB"
                timeInSecondsTRT = (transferSize * 1024)
                timeInSecondsTT = (transferSize * 1024)
            Case "TB"
                timeInSecondsTRT = (transferSize * 1048576)
                timeInSecondsTT = (transferSize * 1048576)
        End Select

        ' The rate without packet loss is capped by whichever is slower, the link share or the
        ' window/latency ceiling. Example: 10 MB/s effective against 99.74 MB/s gives 10 MB/s,
        ' shown as 10000 KB/s.
        If Me.nudEffectiveMBps.Value < Me.nudLatencyMBps.Value Then
            dblIndicatorRealWorldTime = Me.nudEffectiveMBps.Value
        Else
            dblIndicatorRealWorldTime = Me.nudLatencyMBps.Value
        End If
        dblIndicatorRealWorldTime = dblIndicatorRealWorldTime * 1000
        Me.gcThroughputIgnoringPacketlossMBps.NumericIndicators("Indicator1").Value = Math.Min(Me.nudEffectiveMBps.Value, Me.nudLatencyMBps.Value)
        Me.gcThroughputIgnoringPacketlossKBps.NumericIndicators("Indicator1").Value = dblIndicatorRealWorldTime

        ' Example: 2048 MB at 10 MB/s gives 204.8 s. The label below shows this full figure before
        ' it is split up.
        If Math.Min(Me.nudEffectiveMBps.Value, Me.nudLatencyMBps.Value) > 0 Then
            timeInSecondsTRT = timeInSecondsTRT / Math.Min(Me.nudEffectiveMBps.Value, Me.nudLatencyMBps.Value)
        Else
            timeInSecondsTRT = 0
        End If
        Me.lblNetTransferTimeIgnoringPacketlossSeconds.Text = "Ignoring Packet Loss"
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.Text = String.Format("{0:N2} sec", timeInSecondsTRT)
        ' Peels off whole days, then hours, then minutes, leaving fractional seconds for the last
        ' gauge. Example: 204.8 s gives 0 days and 0 hours, then floor(204.8/60) = 3 minutes,
        ' leaving 24.8 s. For 90000 s you get 1 day with 3600 left, which gives 1 hour, 0 minutes
        ' and 0 s. Between 85399 and 86400 the floor is 0, so nothing is removed.
        If timeInSecondsTRT > 85399 Then
            nnethr = CInt(System.Math.Floor(timeInSecondsTRT / 86400))
            timeInSecondsTRT = timeInSecondsTRT - (nnethr * 86400)
        Else
            nnethr = 0
        End If
        Me.gcTimeIgnoringPacketlossDays.NumericIndicators("Indicator1").Value = nnethr

        If timeInSecondsTRT > 3599 Then
            nnethr = CInt(System.Math.Floor(timeInSecondsTRT / 3600))
            timeInSecondsTRT = timeInSecondsTRT - (nnethr * 3600)
        Else
            nnethr = 0
        End If
        Me.gcTimeIgnoringPacketlossHours.NumericIndicators("Indicator1").Value = nnethr

        If timeInSecondsTRT > 59 Then
            nnethr = CInt(System.Math.Floor(timeInSecondsTRT / 60))
            timeInSecondsTRT = timeInSecondsTRT - (nnethr * 60)
        Else
            nnethr = 0
        End If
        Me.gcTimeIgnoringPacketlossMinutes.NumericIndicators("Indicator1").Value = nnethr
        Me.gcTimeIgnoringPacketlossSeconds.NumericIndicators("Indicator1").Value = timeInSecondsTRT

        dblIndicatorRealWorldTime = nudLatencyPacketLossMBps.Value
        ' The with-loss gauges show the packet-loss rate alone. Unlike the first path, it is not
        ' capped by the effective bandwidth.
        Me.gcThroughputWithPacketlossMBps.NumericIndicators("Indicator1").Value = Me.nudLatencyPacketLossMBps.Value
        Me.gcThroughputWithPacketlossKBps.NumericIndicators("Indicator1").Value = Me.nudLatencyPacketLossMBps.Value * 1000

        ' Same MB-over-MB/s division and the same day/hour/minute/second breakdown as above,
        ' driven only by the packet-loss rate.
        timeInSecondsTT = timeInSecondsTT / Me.nudLatencyPacketLossMBps.Value
        Me.lblNetTransferTimeWithPacketlossSeconds.Text = "With Latency and Packet Loss"
        Me.lblNetTransferTimeWithPacketlossSeconds2.Text = String.Format("{0:N2} sec", timeInSecondsTT)
        If timeInSecondsTT > 85399 Then
            nnethr = CInt(System.Math.Floor(timeInSecondsTT / 86400))
            timeInSecondsTT = timeInSecondsTT - (nnethr * 86400)
        Else
            nnethr = 0
        End If
        Me.gcTimeWithPacketlossDays.NumericIndicators("Indicator1").Value = nnethr

        If timeInSecondsTT > 3599 Then
            nnethr = CInt(System.Math.Floor(timeInSecondsTT / 3600))
            timeInSecondsTT = timeInSecondsTT - (nnethr * 3600)
        Else
            nnethr = 0
        End If
        Me.gcTimeWithPacketlossHours.NumericIndicators("Indicator1").Value = nnethr

        If timeInSecondsTT > 59 Then
            nnethr = CInt(System.Math.Floor(timeInSecondsTT / 60))
            timeInSecondsTT = timeInSecondsTT - (nnethr * 60)
        Else
            nnethr = 0
        End If
        Me.gcTimeWithPacketlossMinutes.NumericIndicators("Indicator1").Value = nnethr
        Me.gcTimeWithPacketlossSeconds.NumericIndicators("Indicator1").Value = timeInSecondsTT

        ' Repaints the form so the gauges and labels show the new values without waiting for the
        ' message loop.
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Parses entries of the form "&lt;name&gt;, Mbps: &lt;number&gt;, Description: &lt;text&gt;".
    ''' Example: "Fast, Mbps: 100, Description: office LAN". The description marker is found at 16,
    ''' so the text from 31 is "office LAN". The string is then cut to its first 15 characters, the
    ''' Mbps marker is found at 5, and "100" is taken from 13. The searches start at character 4, so
    ''' a name shorter than three characters is not matched.
    ''' </summary>
    Private Sub cbPredefinedBandwidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDefinedBandwidth.SelectedIndexChanged

        Dim selectedBandwidthValueString As String
        Dim parsedBandwidthValue As Double
        Dim selectedBandwidthStartIndex As Integer

        selectedBandwidthValueString = CStr(Me.cbDefinedBandwidth.SelectedItem)

        selectedBandwidthStartIndex = InStr(4, selectedBandwidthValueString, ", Description: ", vbTextCompare)
        If selectedBandwidthStartIndex > 0 Then
            ' 15 is the length of ", Description: ", so Mid starts right after the marker.
            Me.tbBandwidthTypeDescription.Text = Mid(selectedBandwidthValueString, selectedBandwidthStartIndex + 15)
        End If

        ' The entry must contain the description marker, because this cut uses its position so
        ' that only the number remains after the Mbps marker.
        selectedBandwidthValueString = Microsoft.VisualBasic.Left(selectedBandwidthValueString, selectedBandwidthStartIndex - 1)

        selectedBandwidthStartIndex = InStr(4, selectedBandwidthValueString, ", Mbps: ", vbTextCompare)
        If selectedBandwidthStartIndex > 0 Then
            ' 8 is the length of ", Mbps: ". Setting the bandwidth raises its ValueChanged
            ' handler, which runs Recalculate.
            parsedBandwidthValue = CDbl(Mid(selectedBandwidthValueString, selectedBandwidthStartIndex + 8))
            Me.nudStartingBandwidthMbps.Value = CDec(parsedBandwidthValue)
        End If
    End Sub

    ''' <summary>
    ''' The per-day change control only applies when the daily change percent is above 0. Otherwise
    ''' it is locked and reset to 0, so a stale value cannot remain.
    ''' </summary>
    Private Sub nudDailyRateOfChangePercent_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudDailyRateOfChangePercent.ValueChanged
        If Me.nudDailyRateOfChangePercent.Value > 0 Then
            Me.nudChangeRatePerDayHrPerDay.Enabled = True
        Else
            Me.nudChangeRatePerDayHrPerDay.Enabled = False
            Me.nudChangeRatePerDayHrPerDay.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Fires both for typed changes and when a predefined bandwidth entry is parsed, so both routes
    ''' recalculate.
    ''' </summary>
    Private Sub nudBandwidthMbPerSec_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudStartingBandwidthMbps.ValueChanged
        Recalculate()
    End Sub

    Private Sub nudTransferSizeBytes_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudNetTransferSize.ValueChanged

    End Sub

    ''' <summary>
    ''' Selecting in the lookup list drives cbDefinedBandwidth by the same index. That raises its
    ''' SelectedIndexChanged handler, which fills in the description and the bandwidth.
    ''' </summary>
    Private Sub cbPredefinedBandwidthLookUp_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbDefinedBandwidthLookUp.SelectedIndexChanged
        Me.cbDefinedBandwidth.SelectedIndex = Me.cbDefinedBandwidthLookUp.SelectedIndex
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Swallows every key so the description stays read-only to the keyboard. Its text changes only
    ''' through the bandwidth parsing handler.
    ''' </summary>
    Private Sub tbBandwidthTypeDescription_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles tbBandwidthTypeDescription.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Lower bound of 1. Past it the click does nothing and the screen is not redrawn.
    ''' </summary>
    Private Sub clPreviousStep_Click(sender As System.Object, e As System.EventArgs) Handles clPreviousStep.Click
        If SnapCalcWizardStep > 1 Then
            SnapCalcWizardPreviousStep = SnapCalcWizardStep
            SnapCalcWizardStep = SnapCalcWizardStep - 1
            UpdateCapacityWizardScreen()
        End If
    End Sub

    ''' <summary>
    ''' Upper bound of 7, matching the "of 7" label and the seven step panels.
    ''' </summary>
    Private Sub clNextStep_Click(sender As System.Object, e As System.EventArgs) Handles clNextStep.Click
        If SnapCalcWizardStep < 7 Then
            SnapCalcWizardPreviousStep = SnapCalcWizardStep
            SnapCalcWizardStep = SnapCalcWizardStep + 1
            UpdateCapacityWizardScreen()
        End If
    End Sub

    ''' <summary>
    ''' Redraws the wizard for the current step. It first disables navigation and hides every panel
    ''' and summary row. Nested checks then re-show the summary of each completed step,
    ''' cumulatively, so step 6 shows everything from steps 2 to 5. Finally the Select shows and
    ''' enables only the current panel and its allowed navigation links.
    ''' </summary>
    Private Sub UpdateCapacityWizardScreen()

        Me.lblCapacityWizardStep.Text = "Step " & SnapCalcWizardStep & " of 7"

        Me.clPreviousStep.Enabled = False
        Me.clNextStep.Enabled = False
        ' Moves focus onto the picture box before controls are hidden or disabled, so focus does
        ' not stay on one of them.
        Me.pbMagicWand.Focus()

        Me.gbStep1.Visible = False
        Me.gbStep2.Visible = False
        Me.gbStep3.Visible = False
        Me.gbStep4.Visible = False
        Me.gbStep5.Visible = False
        Me.gbStep6.Visible = False
        Me.gbStep7.Visible = False

        Me.pbNetworkTypeSelectedCheckMark.Visible = False
        Me.lblNetworkTypeSelected.Visible = False
        Me.lblNetworkType.Visible = False
        Me.pbTechnologySelectedCheckMark.Visible = False
        Me.lblReplicationTechnologySelected.Visible = False
        Me.lblSnapMirrorOrSnapVault.Visible = False
        Me.lblOperatingSystem.Visible = False
        Me.pbNetworkQualitySelectedCheckMark.Visible = False
        Me.lblNetworkQualitySelected.Visible = False
        Me.lblWindowSizeBytes.Visible = False
        Me.lblNetworkLatency.Visible = False
        Me.lblPacketLoss.Visible = False
        Me.lblAvailableBandwidthPercent.Visible = False

        Me.pbTransferSizeSelectedCheckMark.Visible = False
        Me.lblTransferSizeSelected.Visible = False
        Me.lblDataSetSize.Visible = False
        Me.lblTransferSize.Visible = False

        Me.pbNetCalculationCheckMark.Visible = False
        Me.lblNetCalculation.Visible = False
        Me.lblNetCalculation2.Visible = False
        Me.lblNetTransferTimeIgnoringPacketlossSeconds.Visible = False
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.Visible = False
        Me.lblNetTransferTimeWithPacketlossSeconds.Visible = False
        Me.lblNetTransferTimeWithPacketlossSeconds2.Visible = False

        ' Runs only after the replication choices of step 2 have been made. Only the first
        ' operating-system item combined with the volume option enables all four window sizes.
        ' Every other combination leaves only the custom size and the first fixed size enabled.
        If SnapCalcWizardStep > 2 Then
            'Evaluate the User Replication Technology Selections
            If Me.cbReplicationTechnologyOperatingSystem.SelectedItem = "DOT 7.3 or higher" Then
                If Me.rbReplicationTechnologyVolumeSnapMirror.Checked = True Then
                    Me.lblSnapMirrorOrSnapVault.Text = "Volume SnapMirror"
                    Me.rbWindowSizeCustom.Enabled = True
                    Me.rbWindowSize2MB.Enabled = True
                    Me.rbWindowSize7MB.Enabled = True
                    Me.rbWindowSize14MB.Enabled = True
                ElseIf Me.rbReplicationTechnologyQtreeSnapMirror.Checked = True Then
                    Me.lblSnapMirrorOrSnapVault.Text = "Qtree SnapMirror"
                    Me.rbWindowSizeCustom.Enabled = True
                    Me.rbWindowSize2MB.Enabled = True
                    Me.rbWindowSize7MB.Enabled = False
                    Me.rbWindowSize14MB.Enabled = False
                Else
                    Me.lblSnapMirrorOrSnapVault.Text = "SnapVault"
                    Me.rbWindowSizeCustom.Enabled = True
                    Me.rbWindowSize2MB.Enabled = True
                    Me.rbWindowSize7MB.Enabled = False
                    Me.rbWindowSize14MB.Enabled = False
                End If
            Else
                If Me.rbReplicationTechnologyVolumeSnapMirror.Checked = True Then
                    Me.lblSnapMirrorOrSnapVault.Text = "Volume SnapMirror"
                    Me.rbWindowSizeCustom.Enabled = True
                    Me.rbWindowSize2MB.Enabled = True
                    Me.rbWindowSize7MB.Enabled = False
                    Me.rbWindowSize14MB.Enabled = False
                ElseIf Me.rbReplicationTechnologyQtreeSnapMirror.Checked = True Then
                    Me.lblSnapMirrorOrSnapVault.Text = "Qtree SnapMirror"
                    Me.rbWindowSizeCustom.Enabled = True
                    Me.rbWindowSize2MB.Enabled = True
                    Me.rbWindowSize7MB.Enabled = False
                    Me.rbWindowSize14MB.Enabled = False
                Else
                    Me.lblSnapMirrorOrSnapVault.Text = "SnapVault"
                    Me.rbWindowSizeCustom.Enabled = True
                    Me.rbWindowSize2MB.Enabled = True
                    Me.rbWindowSize7MB.Enabled = False
                    Me.rbWindowSize14MB.Enabled = False
                End If
            End If

            ' The summary shows the operating-system item exactly as selected.
            Me.lblOperatingSystem.Text = Me.cbReplicationTechnologyOperatingSystem.SelectedItem

            Me.pbTechnologySelectedCheckMark.Visible = True
            Me.lblReplicationTechnologySelected.Visible = True
            Me.lblSnapMirrorOrSnapVault.Visible = True
            Me.lblOperatingSystem.Visible = True

            If SnapCalcWizardStep > 3 Then
                'Evaluate the User GaldaLor Host Infrastructure Seclections
                If Me.rbDefinedBandwidthType.Checked = True Then
                    Me.lblNetworkType.Text = Me.cbDefinedBandwidthLookUp.SelectedItem
                Else
                    Me.lblNetworkType.Text = "Custom, " & Me.nudStartingBandwidthMbps.Value & " Mbps"
                End If


                Me.pbNetworkTypeSelectedCheckMark.Visible = True
                Me.lblNetworkTypeSelected.Visible = True
                Me.lblNetworkType.Visible = True

                If SnapCalcWizardStep > 4 Then
                    'Evaluate the User Network Quality Selections
                    Me.lblWindowSizeBytes.Text = "Window Size = " & Me.nudWindowSizeBytes.Value
                    Me.lblNetworkLatency.Text = "Network Latency = " & Me.nudNetworkLatencymsec.Value & " msec"
                    Me.lblPacketLoss.Text = "Packet Loss = " & Me.nudPacketLossPercent.Value & " %"
                    Me.lblAvailableBandwidthPercent.Text = "Available Bandwidth = " & Me.nudAvailableBandwidthPercent.Value & " %"

                    Me.pbNetworkQualitySelectedCheckMark.Visible = True
                    Me.lblNetworkQualitySelected.Visible = True
                    Me.lblWindowSizeBytes.Visible = True
                    Me.lblNetworkLatency.Visible = True
                    Me.lblPacketLoss.Visible = True
                    Me.lblAvailableBandwidthPercent.Visible = True

                    If SnapCalcWizardStep > 5 Then
                        'Evaluate the User Dataset Selection
                        Me.lblDataSetSize.Text = "Data Set Size = " & Me.nudDatasetSize.Value & " " & Me.cbDataSetSizeUnitOfMeasure.SelectedItem
                        ' Uses the unit label's text, which the unit-of-measure handler keeps in
                        ' step with the data set unit list.
                        Me.lblTransferSize.Text = "Transfer Size = " & Me.nudNetTransferSize.Value & " " & Me.lblTransferSizeUnitOfMeasure.Text

                        Me.pbTransferSizeSelectedCheckMark.Visible = True
                        Me.lblTransferSizeSelected.Visible = True
                        Me.lblDataSetSize.Visible = True
                        Me.lblTransferSize.Visible = True


                        Me.pbNetCalculationCheckMark.Visible = True
                        Me.lblNetCalculation.Visible = True
                        Me.lblNetCalculation2.Visible = True
                        Me.lblNetTransferTimeIgnoringPacketlossSeconds.Visible = True
                        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.Visible = True
                        Me.lblNetTransferTimeWithPacketlossSeconds.Visible = True
                        Me.lblNetTransferTimeWithPacketlossSeconds2.Visible = True

                        If SnapCalcWizardStep > 6 Then
                        End If

                    End If
                End If
            End If
        End If

        ' Every step except 5 runs Recalculate before its panel is shown, so gauges and labels
        ' match the current inputs. Each panel is moved onto step 1's position, so all steps
        ' appear in the same place.
        Select Case SnapCalcWizardStep
            Case 1
                Recalculate()
                Me.clPreviousStep.Enabled = False
                Me.clNextStep.Enabled = True

                Me.gbStep1.Enabled = True
                Me.gbStep1.Visible = True

            Case 2
                Recalculate()
                Me.clPreviousStep.Enabled = True
                Me.clNextStep.Enabled = True

                Me.gbStep2.Location = gbStep1.Location
                Me.gbStep2.Enabled = True
                Me.gbStep2.Visible = True

            Case 3
                Recalculate()
                Me.clPreviousStep.Enabled = True
                Me.clNextStep.Enabled = True

                Me.gbStep3.Location = gbStep1.Location
                Me.gbStep3.Enabled = True
                Me.gbStep3.Visible = True

            Case 4
                Recalculate()
                Me.clPreviousStep.Enabled = True
                Me.clNextStep.Enabled = True

                Me.gbStep4.Location = gbStep1.Location
                Me.gbStep4.Enabled = True
                Me.gbStep4.Visible = True

                ' Basic mode only hides the window-size radios. Whichever one is checked stays
                ' checked, so Recalculate keeps using its size.
                If Me.rbModeBasic.Checked = True Then
                    Me.rbWindowSizeCustom.Visible = False
                    Me.rbWindowSize2MB.Visible = False
                    Me.rbWindowSize7MB.Visible = False
                    Me.rbWindowSize14MB.Visible = False
                Else
                    Me.rbWindowSizeCustom.Visible = True
                    Me.rbWindowSize2MB.Visible = True
                    Me.rbWindowSize7MB.Visible = True
                    Me.rbWindowSize14MB.Visible = True
                End If

            Case 5
                Me.clPreviousStep.Enabled = True
                Me.clNextStep.Enabled = True

                Me.gbStep5.Location = gbStep1.Location
                Me.gbStep5.Enabled = True
                Me.gbStep5.Visible = True

            Case 6
                Recalculate()
                Me.clPreviousStep.Enabled = True
                Me.clNextStep.Enabled = True

                Me.gbStep6.Location = gbStep1.Location
                Me.gbStep6.Enabled = True
                Me.gbStep6.Visible = True

            Case 7
                Recalculate()
                Me.clPreviousStep.Enabled = True
                ' Last step, so Next stays disabled and only Previous works.
                Me.clNextStep.Enabled = False

                Me.gbStep7.Location = gbStep1.Location
                Me.gbStep7.Enabled = True
                Me.gbStep7.Visible = True

        End Select

        ' Moves focus off the controls once more after the new panel is shown.
        Me.pbMagicWand.Focus()

    End Sub

    ''' <summary>
    ''' The transfer size follows the data set size, so the transfer control's Maximum must allow
    ''' any data set value.
    ''' </summary>
    Private Sub nudDatasetSizeBytes_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudDatasetSize.ValueChanged
        Me.nudNetTransferSize.Value = Me.nudDatasetSize.Value
    End Sub

    ''' <summary>
    ''' Keeps the transfer-size unit label equal to the data set unit. The step 6 summary reads this
    ''' label.
    ''' </summary>
    Private Sub cbDataSetSizeUnitOfMeasure_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbDataSetSizeUnitOfMeasure.SelectedIndexChanged
        Me.lblTransferSizeUnitOfMeasure.Text = cbDataSetSizeUnitOfMeasure.SelectedItem
    End Sub

    ''' <summary>
    ''' These handlers each pass a single input change into a full Recalculate. Recalculate rereads
    ''' every input, so none of them needs to know which value changed.
    ''' </summary>
    Private Sub nudLinkUtilization_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudAvailableBandwidthPercent.ValueChanged
        If initComplete Then Recalculate()
    End Sub

    Private Sub nudStep3BandwidthMBpsec_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudConvertedMBps.ValueChanged
        If initComplete Then Recalculate()
    End Sub

    Private Sub rbSnapVault2MB_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbWindowSize2MB.CheckedChanged
        If initComplete Then Recalculate()
    End Sub

    Private Sub rbSnapMirror7MB_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbWindowSize7MB.CheckedChanged
        If initComplete Then Recalculate()
    End Sub

    Private Sub rbSnapMirror14MB_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbWindowSize14MB.CheckedChanged
        If initComplete Then Recalculate()
    End Sub

    Private Sub rbCustomWindowSize_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbWindowSizeCustom.CheckedChanged
        If initComplete Then Recalculate()
    End Sub

    Private Sub nudTCPWindowSizeBytes_ValueChanged(sender As Object, e As System.EventArgs) Handles nudWindowSizeBytes.ValueChanged
        If initComplete Then Recalculate()
    End Sub

    Private Sub nudNetworkLatency_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudNetworkLatencymsec.ValueChanged
        If initComplete Then Recalculate()
    End Sub

    Private Sub nudPacketLoss_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudPacketLossPercent.ValueChanged
        If initComplete Then Recalculate()
    End Sub

    ''' <summary>
    ''' Returns the smallest value among its arguments and flattens array arguments through
    ''' recursion. Null or empty entries are skipped through the IsNullOrEmpty checks. Example:
    ''' Min(5, 3, 7): 5 fills the empty result, 3 is smaller and replaces it, 7 is not, so 3 is
    ''' returned.
    ''' </summary>
    Public Function Min(ByVal ParamArray avValues() As Object) As Object
        On Error Resume Next
        Dim vElement As Object
        Dim vSmallest As Object
        Dim vArrayunit As Object
        For Each vArrayunit In avValues
            If IsArray(vArrayunit) Then
                For Each vElement In vArrayunit
                    ' Passing the running result back in compares each element with the best value
                    ' found so far. On the first element that value is still Nothing, and the
                    ' inner call skips it as empty.
                    vSmallest = Min(vElement, vSmallest)
                Next
            Else
                If vArrayunit < vSmallest Then
                    If Not String.IsNullOrEmpty(vArrayunit) Then vSmallest = vArrayunit
                ElseIf String.IsNullOrEmpty(vSmallest) Then
                    vSmallest = vArrayunit
                End If
            End If
        Next
        On Error GoTo 0
        Min = vSmallest
    End Function
End Class
