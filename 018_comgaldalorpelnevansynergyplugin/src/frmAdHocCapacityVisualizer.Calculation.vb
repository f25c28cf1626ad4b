Imports com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNodeFactory
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.database

Partial Public Class frmAdHocCapacityVisualizer
    Inherits SynergyForm

#Region "Methods"

#Region "Calculation Methods"
    ''' <summary>
    ''' Recomputes every capacity figure from the current selections, then pushes the results to the
    ''' gauges, tooltips and charts, builds the print report text and, unless bDisableUpdateSpecs is
    ''' set, rewrites the portfolio tree. The drive counts come first because every capacity figure
    ''' below is a multiple of the data-drive count.
    ''' </summary>
    Private Sub Recalculate()
        ' Evaluated once and reused: it picks which gauge supplies the total disk count and
        ' whether the mirror slice of the drive chart is shown.
        Dim bMirroringSelected As Boolean = IsMirroringSelected()
        Dim dbRightSizedCapacity As Double
        ' Holds the RAID group count for the parity formulas below. It is an Integer, so the CInt
        ' result is stored without a fractional part.
        Dim dbNetUsableTotalSecondaries As Integer
        Dim iTotalParityDrives As Integer
        Dim dbTotalHotSpares As Double
        Dim dbTotalDisks As Double
        Dim dbSnapshot As Double
        Dim dbPctSnapShotReserve As Double
        Dim dbOSFSReserve As Double
        Dim dbTotalParityDrives As Double
        Dim dbTotalDataDrives As Double

#Region "Determine: Total Hot Spares, Total Disks, Total Parity Drives, Total Data Drives"
        ' With mirroring, the subtotal gauge is the total that the parity and data split works
        ' from. The same value is printed as "Total Disks" in the report and saved to the
        ' portfolio.
        If bMirroringSelected = True Then
            dbTotalDisks = Me.gcSubTotalDrives.NumericIndicators("Indicator1").Value
        Else
            dbTotalDisks = Me.gcTotalDrives.NumericIndicators("Indicator1").Value
        End If

        ' Spares are taken off the total before any group or parity count is worked out, so they
        ' never count as parity or data.
        dbTotalHotSpares = Me.gcTotalHotSpares.NumericIndicators("Indicator1").Value


        ' Parity depends on vendor text and RAID text together. A vendor or RAID type not matched
        ' here leaves iTotalParityDrives at its default of 0, so every non-spare disk counts as
        ' data.
        Select Case cbVendor.Text
            Case "EMC"
                Select Case cbRAIDType.Text
                    Case EMC_RAID_0
                        iTotalParityDrives = 0
                    Case EMC_RAID_1
                        ' Mirrored EMC layouts give half of the non-spare disks to parity, e.g. 30
                        ' disks with 2 spares give (30 - 2) / 2 = 14 parity drives.
                        iTotalParityDrives = CInt(RoundUp((dbTotalDisks - dbTotalHotSpares) / 2))
                    Case EMC_RAID_10
                        iTotalParityDrives = CInt(RoundUp((dbTotalDisks - dbTotalHotSpares) / 2))
                    Case EMC_RAID_3
                        ' Group count is the non-spare disks divided by the drives-per-group
                        ' setting, passed through RoundUp. Each group gives one parity drive for
                        ' RAID 3 and RAID 5.
                        dbNetUsableTotalSecondaries = CInt(RoundUp((dbTotalDisks - dbTotalHotSpares) / CDbl(nUpDnDrivesPerRAIDGroup.Value)))
                        iTotalParityDrives = dbNetUsableTotalSecondaries
                    Case EMC_RAID_5
                        dbNetUsableTotalSecondaries = CInt(RoundUp((dbTotalDisks - dbTotalHotSpares) / CDbl(nUpDnDrivesPerRAIDGroup.Value)))
                        iTotalParityDrives = dbNetUsableTotalSecondaries
                    Case EMC_RAID_6
                        dbNetUsableTotalSecondaries = CInt(RoundUp((dbTotalDisks - dbTotalHotSpares) / CDbl(nUpDnDrivesPerRAIDGroup.Value)))
                        ' RAID 6 gives two parity drives per group, e.g. 28 disks, 2 spares, 13
                        ' per group give 26 / 13 = 2 groups and 4 parity drives.
                        iTotalParityDrives = dbNetUsableTotalSecondaries * 2
                End Select
            Case "GaldaLor"
                Select Case cbRAIDType.Text
                    Case GALDALOR_RAID_4, GALDALOR_RAID_4_MIRROR
                        ' RAID 4 and its mirrored form share the same rule of one parity drive per
                        ' RAID group.
                        dbNetUsableTotalSecondaries = CInt(RoundUp((dbTotalDisks - dbTotalHotSpares) / CDbl(nUpDnDrivesPerRAIDGroup.Value)))
                        iTotalParityDrives = dbNetUsableTotalSecondaries
                    Case GALDALOR_RAID_DP, GALDALOR_RAID_DP_MIRROR
                        dbNetUsableTotalSecondaries = CInt(RoundUp((dbTotalDisks - dbTotalHotSpares) / CDbl(nUpDnDrivesPerRAIDGroup.Value)))
                        ' Double parity gives two per group: 28 disks, 2 spares and 13 per group
                        ' give 2 groups, 4 parity drives and, below, 28 - (4 + 2) = 22 data
                        ' drives.
                        iTotalParityDrives = dbNetUsableTotalSecondaries * 2
                End Select
        End Select


        dbTotalParityDrives = iTotalParityDrives
        ' Data drives are what is left after parity and spares. Nothing clamps the result, so
        ' spares plus parity above the total give a negative count.
        dbTotalDataDrives = (dbTotalDisks - (dbTotalParityDrives + dbTotalHotSpares))


        ' These gauges are read back later by the drive allocation chart, so they must be set
        ' before the chart code runs.
        Me.gcTotalParityDrives.NumericIndicators("Indicator1").Value = dbTotalParityDrives
        Me.gcTotalDataDrives.NumericIndicators("Indicator1").Value = dbTotalDataDrives
#End Region

#Region "Determine: Right Sized Disk Capacity"
        ' The drive spec comes from the XML node bound to the selected drive type, not from the
        ' combo box text.
        Dim objNodeSelectedDriveType As Object = modXmlSynergy.GetSelectedXmlNode(Me.cbDriveType)
        ' A missing spec value returns the default 0, and the whole capacity block below is
        ' skipped. The capacity gauges, their tooltips and the report text then keep the values
        ' from the previous run.
        dbRightSizedCapacity = modXmlSynergy.GetDriveSpecDoubleValue(objNodeSelectedDriveType, "nodeRightSizedCapacity", 0)
#End Region

        If dbRightSizedCapacity > 0 Then

            ' Goes between the formula line and its worked-number line in each tooltip, and so
            ' also in the report built from those tooltips.
            Dim strCommaSeparator As String = vbNewLine & vbNewLine
            Dim dbSpareParityDataConversion As Double = 1.099511627776 '2^40/10^12 GB per SPARE, PARITY, DATA 
            Dim dbGBConversion As Double = 1.073741824 '2^30/10^9
            Dim dbMBConversion As Double = 1.048576 '2^20/10^6
            Dim iUnitConversion As Integer = 1024
            Dim dbOSFSReserveMB As Double = 20.5
            Dim dbMarketingCapacity As Double
            Dim dbMarketingCapacityTB As Double
            Dim dbReserveLowerAdjust As Double
            Dim dbRightSizedCapacityTB As Double
            Dim dbUsableTB As Double
            Dim dbSystemTB As Double
            Dim dbOSFSReserveTotalTB As Double
            Dim dbNetUsableTB As Double
            Dim strMarketingRaw As String
            Dim strRightSized As String
            Dim strNetUsable As String
            Dim strUnit As String
            Dim strUsable As String
            Dim strSystem As String
            Dim strComputationalUnit As String

            'Choose Strings
            If rbBase10.Checked = True Then
                strUnit = "GB"
                strNetUsable = "TB"
                strComputationalUnit = "MB"
                ' In Base 10 the right-sized spec is scaled by 2^30/10^9, e.g. 500 becomes
                ' 536.870912. It is later divided by 1000 instead of 1024. This scaled value is
                ' also what the report prints as the right-size figure.
                dbRightSizedCapacity *= dbGBConversion
                ' The per-data-drive system reserve is scaled the same way in Base 10: 20.5
                ' becomes 21.495808.
                dbOSFSReserveMB *= dbMBConversion
                iUnitConversion = 1000 'disk drive vendors base 10
            Else
                strUnit = "GiB"
                strNetUsable = "TiB"
                strComputationalUnit = "MiB"
            End If

            ' Marketing capacity is not converted in either base. It is always divided by 1000
            ' below, which is why its unit label turns red in Base 2.
            dbMarketingCapacity = modXmlSynergy.GetDriveSpecDoubleValue(objNodeSelectedDriveType, "nodeMarketingCapacity", 0)

            ' Example: 28 disks with a marketing capacity of 500 give 28 * 500 / 1000 = 14 TB.
            dbMarketingCapacityTB = (dbTotalDisks * dbMarketingCapacity) / 1000
            ' Right-sized counts every disk, spares and parity included. In Base 2, 28 * 500 /
            ' 1024 = 13.671875 TiB.
            dbRightSizedCapacityTB = (dbTotalDisks * dbRightSizedCapacity) / iUnitConversion
            ' Usable counts only data drives. In Base 2, 22 * 500 / 1024 = 10.7421875 TiB.
            dbUsableTB = (dbTotalDataDrives * dbRightSizedCapacity) / iUnitConversion
            ' Divided twice by the unit step to go from MB to TB. In Base 2, 22 * 20.5 / 1024 /
            ' 1024 is about 0.00043 TiB.
            dbSystemTB = (dbTotalDataDrives * dbOSFSReserveMB) / iUnitConversion / iUnitConversion
            ' A further tenth of what remains after the system share is held back, e.g.
            ' (10.7421875 - 0.00043) * 0.1 is about 1.07418.
            dbReserveLowerAdjust = (dbUsableTB - dbSystemTB) * 0.1
            ' The figure shown as "System" is the per-drive reserve plus that 10 percent, here
            ' about 0.00043 + 1.07418 = 1.07461.
            dbOSFSReserve = dbSystemTB + dbReserveLowerAdjust

            ' Each formula string becomes a gauge tooltip, and the report later reads those
            ' tooltips back. Changing the text here changes the printed report too.
            strMarketingRaw = String.Format("Marketing TB = Total Disks * Marketing Disk Drive Capacity GB / 1000" & strCommaSeparator & _
            "{0:#,##0.0} TB = {1} * {2:#,##0} / 1000", _
                                         dbMarketingCapacityTB, dbTotalDisks, dbMarketingCapacity)

            strRightSized = String.Format("Right Sized {0} = Total Disks * Right Sized Disk Drive Capacity {1} / {2}" & strCommaSeparator & _
                                          "{3:#,##0.000} {0} = {4} * {5:#,##0.000} / {6}", _
                                         strNetUsable, strUnit, iUnitConversion, dbRightSizedCapacityTB, dbTotalDisks, dbRightSizedCapacity, iUnitConversion)

            strUsable = String.Format("Usable {0} = DATA Disks * Right Sized Drive Capacity {1} / {2}" & strCommaSeparator & _
                                         "{3:#,##0.000} {0} = {4} * {5:#,##0.000} / {6}", _
                                        strNetUsable, strUnit, iUnitConversion, dbUsableTB, dbTotalDataDrives, dbRightSizedCapacity, iUnitConversion)

            strSystem = String.Format("System {0} = DATA Disks * ( Right Sized Disk Capacity {1} - ( {2:0.00} {3} / {4} )) * 0.1 / {4}" & strCommaSeparator & _
                                         "{5:#,##0.000} {0} = {6} * ( {7:#,##0.000} - ( {2:0.00} / {4} )) * 0.1 / {4}", _
                                        strNetUsable, strUnit, dbOSFSReserveMB, strComputationalUnit, iUnitConversion, _
                                        dbOSFSReserve, dbTotalDataDrives, dbRightSizedCapacity)

            ' Each gauge and its tooltip are set together so that the report, which reads
            ' tooltips, matches the displayed value.
            Me.gcMarketing.NumericIndicators("Indicator1").Value = dbMarketingCapacityTB
            ToolTip1.SetToolTip(Me.gcMarketing, strMarketingRaw)

            Me.gcRightSized.NumericIndicators("Indicator1").Value = dbRightSizedCapacityTB
            ToolTip1.SetToolTip(Me.gcRightSized, strRightSized)

            Me.gcUsable.NumericIndicators("Indicator1").Value = dbUsableTB
            ToolTip1.SetToolTip(Me.gcUsable, strUsable)

            Me.gcOSFSReserve.NumericIndicators("Indicator1").Value = dbOSFSReserve
            ToolTip1.SetToolTip(Me.gcOSFSReserve, strSystem)


            ' Marketing figures are always decimal, so red marks that they don't share the Base 2
            ' unit of the other gauges.
            If rbBase10.Checked = True Then
                lblUnitMarketingRaw.ForeColor = System.Drawing.Color.Black
            Else
                lblUnitMarketingRaw.ForeColor = System.Drawing.Color.Red
            End If

            ' Every capacity label except marketing uses the same unit, TB or TiB, set by the base
            ' choice.
            lblUnitNetUsable.Text = strNetUsable
            lblUnitRightSized.Text = strNetUsable
            lblUnitSmartCopy.Text = strNetUsable
            lblUnitSystem.Text = strNetUsable
            lblUnitUsable.Text = strNetUsable


            ' EMC treats the copy figure as a full BCV copy equal to marketing capacity. It is
            ' therefore shown on its own and not taken out of net usable.
            If Me.cbVendor.Text = "EMC" Then
                ' Point 1 is the copy slice of the allocation pie. Hiding it for EMC keeps the BCV
                ' amount out of the split of usable space.
                chartCapacityAllocations.Series("Default").Points(1).Empty = True

                ' The mirroring check further down decides the final visibility of point 3.
                chartDriveAllocations.Series("Default").Points(3).Empty = False

                'Snapshot does not equal OSFS or Dynamic Snap, snapshot is BCV
                Me.gcSnapshot.NumericIndicators("Indicator1").Value = dbMarketingCapacityTB
                ToolTip1.SetToolTip(Me.gcSnapshot, String.Format("(Smart) Copy TB = BCV = Marketing" & strCommaSeparator & _
                                                                       "{0:#,##0.000} TB = {0:#,##0.000} = {0:#,##0.000}", dbMarketingCapacityTB))
                dbOSFSReserveTotalTB = Me.gcOSFSReserve.NumericIndicators("Indicator1").Value
                ' For EMC, net usable subtracts only the system reserve. The BCV figure in
                ' gcSnapshot does not reduce it.
                dbNetUsableTB = (dbUsableTB - dbOSFSReserve)

                gcNetUsable.NumericIndicators("Indicator1").Value = dbNetUsableTB
                ToolTip1.SetToolTip(Me.gcNetUsable, String.Format("Net Usable = Usable - System" & strCommaSeparator & _
                                    "{0:#,##0.000} {1} = {2:#,##0.000} - {3:#,##0.000}", dbNetUsableTB, strNetUsable, dbUsableTB, dbOSFSReserve))

                ' Efficiency is net usable as a percentage of marketing and of right-sized
                ' capacity. These are double divisions, so a zero denominator gives Infinity or
                ' NaN and raises no exception.
                gcNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value = System.Math.Round((dbNetUsableTB / dbMarketingCapacityTB) * 100, 2)
                gcNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value = System.Math.Round((dbNetUsableTB / dbRightSizedCapacityTB) * 100, 2)


                'chartDriveAllocations
                chartDriveAllocations.Series("Default").Points(0).XValue = gcTotalHotSpares.NumericIndicators("Indicator1").Value
                ' Drive chart points 0 to 3 are spares, parity, data and mirror. Each point's X
                ' and Y both take the gauge value, so the label and slice size agree.
                chartDriveAllocations.Series("Default").Points(0).YValues(0) = gcTotalHotSpares.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(1).XValue = gcTotalParityDrives.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(1).YValues(0) = gcTotalParityDrives.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(2).XValue = gcTotalDataDrives.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(2).YValues(0) = gcTotalDataDrives.NumericIndicators("Indicator1").Value
                ' The mirror slice is shown only when mirroring is selected, and
                ' gcTotalMirrorDrives supplies its count.
                If bMirroringSelected = True Then
                    chartDriveAllocations.Series("Default").Points(3).XValue = gcTotalMirrorDrives.NumericIndicators("Indicator1").Value
                    chartDriveAllocations.Series("Default").Points(3).YValues(0) = gcTotalMirrorDrives.NumericIndicators("Indicator1").Value
                    chartDriveAllocations.Series("Default").Points(3).Empty = False
                Else
                    chartDriveAllocations.Series("Default").Points(3).Empty = True
                End If
                'chartCapacity
                chartCapacity.Series("Marketing").Points(0).YValues(0) = System.Math.Round(gcMarketing.NumericIndicators("Indicator1").Value, 2)
                ' Bar values are read back from the gauges just set and rounded to two places, so
                ' chart and gauges show the same numbers.
                chartCapacity.Series("Right Sized").Points(0).YValues(0) = System.Math.Round(gcRightSized.NumericIndicators("Indicator1").Value, 2)
                chartCapacity.Series("Usable").Points(0).YValues(0) = System.Math.Round(gcUsable.NumericIndicators("Indicator1").Value, 2)
                chartCapacity.Series("System").Points(0).YValues(0) = System.Math.Round(gcOSFSReserve.NumericIndicators("Indicator1").Value, 2)
                chartCapacity.Series("(Smart) Copy").Points(0).YValues(0) = System.Math.Round(gcSnapshot.NumericIndicators("Indicator1").Value, 2)
                chartCapacity.Series("Net Usable").Points(0).YValues(0) = System.Math.Round(gcNetUsable.NumericIndicators("Indicator1").Value, 2)
                ' The Y axis tops out at the marketing bar, which sets the scale for the other
                ' bars.
                chartCapacity.ChartAreas("Default").AxisY.Maximum = chartCapacity.Series("Marketing").Points(0).YValues(0)

                'chartNetUsableEfficiencyMarketing
                chartNetUsableEfficiencyMarketing.Series("Default").Points(1).XValue = System.Math.Round(gcNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
                ' Point 1 holds the efficiency and point 0 holds 100 minus it, so the two slices
                ' always total 100.
                chartNetUsableEfficiencyMarketing.Series("Default").Points(1).YValues(0) = System.Math.Round(gcNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
                chartNetUsableEfficiencyMarketing.Series("Default").Points(0).XValue = System.Math.Round(100 - gcNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
                chartNetUsableEfficiencyMarketing.Series("Default").Points(0).YValues(0) = System.Math.Round(100 - gcNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)

                'chartNetUsableEfficiencyRightSized
                chartNetUsableEfficiencyRightSized.Series("Default").Points(1).XValue = System.Math.Round(gcNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
                chartNetUsableEfficiencyRightSized.Series("Default").Points(1).YValues(0) = System.Math.Round(gcNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
                chartNetUsableEfficiencyRightSized.Series("Default").Points(0).XValue = System.Math.Round(100 - gcNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
                chartNetUsableEfficiencyRightSized.Series("Default").Points(0).YValues(0) = System.Math.Round(100 - gcNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)

                'chartCapacityAllocations
                chartCapacityAllocations.Series("Default").Points(0).XValue = System.Math.Round(gcOSFSReserve.NumericIndicators("Indicator1").Value, 2)
                ' The allocation pie splits capacity into system reserve, copy and net usable. Y
                ' is copied from X so both hold the same rounded value.
                chartCapacityAllocations.Series("Default").Points(0).YValues(0) = chartCapacityAllocations.Series("Default").Points(0).XValue
                chartCapacityAllocations.Series("Default").Points(1).XValue = System.Math.Round(gcSnapshot.NumericIndicators("Indicator1").Value, 2)
                chartCapacityAllocations.Series("Default").Points(1).YValues(0) = chartCapacityAllocations.Series("Default").Points(1).XValue
                chartCapacityAllocations.Series("Default").Points(2).XValue = System.Math.Round(gcNetUsable.NumericIndicators("Indicator1").Value, 2)
                chartCapacityAllocations.Series("Default").Points(2).YValues(0) = chartCapacityAllocations.Series("Default").Points(2).XValue
            Else

                chartCapacityAllocations.Series("Default").Points(1).Empty = False

                ' Outside EMC the copy space is a percentage reserve taken from the knob. A knob
                ' at 0 or below gives no reserve.
                If gcKnobPctSnapShotReserve.CircularGauges("Default").Knobs("Default").Value > 0 Then
                    ' The knob value is rounded to a whole percent before use, and the report
                    ' shows that rounded figure.
                    dbPctSnapShotReserve = System.Math.Round(gcKnobPctSnapShotReserve.CircularGauges("Default").Knobs("Default").Value)
                    ' The reserve is taken from usable minus system, e.g. with 20 percent,
                    ' (10.7421875 - 1.07461) * 0.2 is about 1.93352.
                    dbSnapshot = ((dbUsableTB - dbOSFSReserve) * (dbPctSnapShotReserve / 100))
                Else
                    dbSnapshot = 0
                End If

                ' Unlike the EMC branch, the copy gauge here holds the reserve, and it is
                ' subtracted from net usable below.
                gcSnapshot.NumericIndicators("Indicator1").Value = dbSnapshot
                ToolTip1.SetToolTip(Me.gcSnapshot, String.Format("(Smart) Copy = Snapshot Reserve = (Usable - System) * (Snapshot Reserve % / 100)" & strCommaSeparator & _
                                    "{0:#,##0.000} {1} = {0:#,##0.000} = ({2:#,##0.000} - {3:#,##0.000}) * ({4:0.0} / 100)", dbSnapshot, _
                                                                       strNetUsable, dbUsableTB, dbOSFSReserve, dbPctSnapShotReserve))

                dbOSFSReserveTotalTB = Me.gcOSFSReserve.NumericIndicators("Indicator1").Value
                ' Continuing the example, 10.7421875 - 1.07461 - 1.93352 is about 7.73407. That
                ' gives about 56.57 percent of 13.671875 right-sized and 55.24 percent of 14
                ' marketing.
                dbNetUsableTB = (dbUsableTB - dbOSFSReserve - dbSnapshot)

                gcNetUsable.NumericIndicators("Indicator1").Value = dbNetUsableTB
                ToolTip1.SetToolTip(Me.gcNetUsable, String.Format("Net Usable = Usable - System - (Smart) Copy" & strCommaSeparator & _
                                    "{0:#,##0.000} {1} = {2:#,##0.000} - {3:#,##0.000} - {4:#,##0.000}", dbNetUsableTB, strNetUsable, dbUsableTB, dbOSFSReserve, dbSnapshot))

                ' Same efficiency formulas as the EMC branch, but net usable now also excludes the
                ' snapshot reserve.
                gcNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value = System.Math.Round((dbNetUsableTB / dbMarketingCapacityTB) * 100, 2)
                gcNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value = System.Math.Round((dbNetUsableTB / dbRightSizedCapacityTB) * 100, 2)


                'chartDriveAllocations
                chartDriveAllocations.Series("Default").Points(0).XValue = gcTotalHotSpares.NumericIndicators("Indicator1").Value
                ' The chart updates below match the EMC branch, so a change to chart layout has to
                ' be made in both places.
                chartDriveAllocations.Series("Default").Points(0).YValues(0) = gcTotalHotSpares.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(1).XValue = gcTotalParityDrives.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(1).YValues(0) = gcTotalParityDrives.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(2).XValue = gcTotalDataDrives.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(2).YValues(0) = gcTotalDataDrives.NumericIndicators("Indicator1").Value
                If bMirroringSelected = True Then
                    chartDriveAllocations.Series("Default").Points(3).XValue = gcTotalMirrorDrives.NumericIndicators("Indicator1").Value
                    chartDriveAllocations.Series("Default").Points(3).YValues(0) = gcTotalMirrorDrives.NumericIndicators("Indicator1").Value
                    chartDriveAllocations.Series("Default").Points(3).Empty = False
                Else
                    chartDriveAllocations.Series("Default").Points(3).Empty = True
                End If
                'chartCapacity
                chartCapacity.Series("Marketing").Points(0).YValues(0) = System.Math.Round(gcMarketing.NumericIndicators("Indicator1").Value, 2)
                chartCapacity.Series("Right Sized").Points(0).YValues(0) = System.Math.Round(gcRightSized.NumericIndicators("Indicator1").Value, 2)
                chartCapacity.Series("Usable").Points(0).YValues(0) = System.Math.Round(gcUsable.NumericIndicators("Indicator1").Value, 2)
                chartCapacity.Series("System").Points(0).YValues(0) = System.Math.Round(gcOSFSReserve.NumericIndicators("Indicator1").Value, 2)
                chartCapacity.Series("(Smart) Copy").Points(0).YValues(0) = System.Math.Round(gcSnapshot.NumericIndicators("Indicator1").Value, 2)
                chartCapacity.Series("Net Usable").Points(0).YValues(0) = System.Math.Round(gcNetUsable.NumericIndicators("Indicator1").Value, 2)
                ' In both branches the marketing bar sets the axis maximum, so any value above
                ' marketing goes beyond the top of the axis.
                chartCapacity.ChartAreas("Default").AxisY.Maximum = chartCapacity.Series("Marketing").Points(0).YValues(0)

                'chartNetUsableEfficiencyMarketing
                chartNetUsableEfficiencyMarketing.Series("Default").Points(1).XValue = System.Math.Round(gcNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
                chartNetUsableEfficiencyMarketing.Series("Default").Points(1).YValues(0) = System.Math.Round(gcNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
                chartNetUsableEfficiencyMarketing.Series("Default").Points(0).XValue = System.Math.Round(100 - gcNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
                chartNetUsableEfficiencyMarketing.Series("Default").Points(0).YValues(0) = System.Math.Round(100 - gcNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)

                'chartNetUsableEfficiencyRightSized
                chartNetUsableEfficiencyRightSized.Series("Default").Points(1).XValue = System.Math.Round(gcNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
                chartNetUsableEfficiencyRightSized.Series("Default").Points(1).YValues(0) = System.Math.Round(gcNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
                chartNetUsableEfficiencyRightSized.Series("Default").Points(0).XValue = System.Math.Round(100 - gcNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
                chartNetUsableEfficiencyRightSized.Series("Default").Points(0).YValues(0) = System.Math.Round(100 - gcNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)

                'chartCapacityAllocations
                chartCapacityAllocations.Series("Default").Points(0).XValue = System.Math.Round(gcOSFSReserve.NumericIndicators("Indicator1").Value, 2)
                chartCapacityAllocations.Series("Default").Points(0).YValues(0) = chartCapacityAllocations.Series("Default").Points(0).XValue
                chartCapacityAllocations.Series("Default").Points(1).XValue = System.Math.Round(gcSnapshot.NumericIndicators("Indicator1").Value, 2)
                chartCapacityAllocations.Series("Default").Points(1).YValues(0) = chartCapacityAllocations.Series("Default").Points(1).XValue
                chartCapacityAllocations.Series("Default").Points(2).XValue = System.Math.Round(gcNetUsable.NumericIndicators("Indicator1").Value, 2)
                chartCapacityAllocations.Series("Default").Points(2).YValues(0) = chartCapacityAllocations.Series("Default").Points(2).XValue
            End If

        End If

        ' Refresh runs even when the capacity block was skipped, so the gauges repaint with
        ' whatever values they hold.
        gcMarketing.Refresh()
        gcRightSized.Refresh()
        gcUsable.Refresh()
        gcOSFSReserve.Refresh()
        gcSnapshot.Refresh()
        gcNetUsable.Refresh()
        chartDriveAllocations.Refresh()
        chartCapacity.Refresh()
        chartCapacityAllocations.Refresh()

        ' IIf evaluates both arguments and returns Object, which is why CStr is needed.
        Dim strComputationalBase As String = CStr(IIf(rbBase10.Checked = True, "Base 10", "Base 2"))
        ' The report body reuses the gauge tooltips, so its formula lines always match what the
        ' form last displayed. Drive counts come from this run's local values.
        Me.StringToPrint = "GaldaLor Synergy     Copyright © 2008  Example Storage Systems, Inc.  All rights reserved." & vbNewLine & vbNewLine & vbNewLine & _
             "Ad Hoc Capacity Visualizer: Report" & vbNewLine & vbNewLine & _
             "Computation Base: " & strComputationalBase & vbNewLine & vbNewLine & _
             "Vendor: " & cbVendor.Text & vbNewLine & _
             "Platform: " & cbPlatform.Text & vbNewLine & _
             "Disk Drive Type: " & cbDriveType.Text & vbNewLine & _
             "Disk Drive Type - Right Size (GB): " & dbRightSizedCapacity & vbNewLine & _
             "Quantity of Shelves: " & cbQtyShelves.Text & vbNewLine & _
             "Spare Disks: " & dbTotalHotSpares & vbNewLine & _
             "Parity Disks: " & dbTotalParityDrives & vbNewLine & _
             "Data Disks: " & dbTotalDataDrives & vbNewLine & _
             "Mirror Disks: " & Me.gcTotalMirrorDrives.NumericIndicators("Indicator1").Value & vbNewLine & _
             "----------------------" & vbNewLine & _
             "Total Disks: " & dbTotalDisks & vbNewLine & vbNewLine & vbNewLine & _
             ToolTip1.GetToolTip(Me.gcMarketing) & vbNewLine & vbNewLine & vbNewLine & _
             ToolTip1.GetToolTip(Me.gcRightSized) & vbNewLine & vbNewLine & vbNewLine & _
             ToolTip1.GetToolTip(Me.gcUsable) & vbNewLine & vbNewLine & vbNewLine & _
             ToolTip1.GetToolTip(Me.gcOSFSReserve) & vbNewLine & vbNewLine & vbNewLine & _
             ToolTip1.GetToolTip(Me.gcSnapshot) & vbNewLine & vbNewLine & vbNewLine & _
             ToolTip1.GetToolTip(Me.gcNetUsable) & vbNewLine & vbNewLine & vbNewLine & _
             "GaldaLor Synergy     Copyright © 2008  Example Storage Systems, Inc.  All rights reserved."


        ' When bDisableUpdateSpecs is True, the portfolio tree is left as it is and only the
        ' display and report change.
        If bDisableUpdateSpecs = False Then
            ' Stays Nothing unless the first tree node already carries a root data node. In that
            ' case a new one is created below.
            Dim rootNode As MyPortfolioDataRootNode = Nothing
            Dim value As Double
            Dim resultNode As System.Windows.Forms.TreeNode
            Dim iComputationalBase As Integer
            ' Get the root node from the tree view
            If Me.tvAdHocCapacityVisualizer.Nodes IsNot Nothing AndAlso Me.tvAdHocCapacityVisualizer.Nodes.Count > 0 AndAlso _
              Me.tvAdHocCapacityVisualizer.Nodes(0).Tag.GetType Is GetType(MyPortfolioDataRootNode) Then
                ' Reuse needs the first node's Tag to be non-null and of exactly type
                ' MyPortfolioDataRootNode, because GetType Is compares exact types.
                rootNode = DirectCast(Me.tvAdHocCapacityVisualizer.Nodes(0).Tag, MyPortfolioDataRootNode)
                ' Selections and results are cleared before being rebuilt, so running Recalculate
                ' again replaces entries instead of adding copies.
                rootNode.UserSelections.Children.Clear()
                rootNode.Results.Children.Clear()
                ' A reused root has its specifications refreshed with the plugin, the XML context
                ' and the plugin version string.
                rootNode.Specifications.updateSpecs(myPlugin, modXmlSynergy.GetSynergyXmlContext, _
                        myPlugin.getPluginVersion.ToString)
            End If

            'create the root node if it doesn't already exist
            If rootNode Is Nothing Then
                ' Instance comes from the MyPortfolioNodeFactory import. A new root only gets the
                ' XML context as its database source, and updateSpecs is not called for it.
                rootNode = Instance.createDataRootNode(myPlugin)
                rootNode.Specifications.DatabaseSource = modXmlSynergy.GetSynergyXmlContext
            End If

            rootNode.ImageIndex = 4
            ' Selected and unselected icons are kept the same, so the root icon doesn't change
            ' when the node is selected.
            rootNode.SelectedImageIndex = rootNode.ImageIndex

            ' Stores the same 1000 or 1024 divisor the capacity formulas used, as both display
            ' text and value.
            iComputationalBase = CInt(IIf(Me.rbBase10.Checked = True, 1000, 1024))
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.UserSelections, "nodeComputationalBase", 0, "Computational Base", CStr(iComputationalBase), CStr(iComputationalBase))

            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.UserSelections, "nodeVendor", 0, "Vendor", _
                    cbVendor.Text, cbVendor.Text)
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.UserSelections, "nodePlatform", 0, "Platform", _
                    Me.cbPlatform.Text, Me.cbPlatform.Text)
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.UserSelections, "nodeOS", 0, "Platform OS", _
                    Me.cbOperatingSystem.Text, Me.cbOperatingSystem.Text)
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.UserSelections, "nodeDriveType", 0, "Drive Type", _
                    Me.cbDriveType.Text, Me.cbDriveType.Text)
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.UserSelections, "nodeQtyShelves", 0, "Qty Shelves", _
                    Me.cbQtyShelves.Text, Me.cbQtyShelves.Text)

            ' The BCV choice is recorded only for EMC, so saved selections for other vendors have
            ' one node fewer.
            If (Me.cbVendor.Text = "EMC") Then
                MyPortfolioNodeFactory.Instance.createDataNode(rootNode.UserSelections, "nodeEnableBCV", 0, "Enable BCV", _
                                   CStr(Me.cbEnableBCV.Checked), CStr(Me.cbEnableBCV.Checked))
            End If

            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.UserSelections, "nodeRAIDType", 0, "RAID Type", _
                    Me.cbRAIDType.Text, Me.cbRAIDType.Text)
            ' NumericUpDown values are Decimal and are converted to Double before being turned
            ' into node text.
            value = CDbl(Me.nUpDnHotSpares.Value)
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.UserSelections, "nodeHotSpares", 0, "Hot Spares", _
                    CStr(value), CStr(value))

            value = CDbl(Me.nUpDnDrivesPerRAIDGroup.Value)
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.UserSelections, "nodeDrivesPerRAIDGroup", 0, "Drives per RAID Group", _
                    CStr(value), CStr(value))

            ' The saved reserve percent comes from this up-down control, while the snapshot
            ' calculation above reads the knob. Display text has two decimals and the value text
            ' is plain.
            value = CDbl(Me.nUpDnPctSnapShotReserve.Value)
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.UserSelections, "nodePctSnapShotReserve", 0, "Percent Snapshot Reserve", _
                    String.Format("{0:N2}", value), CStr(value))

            'Results
            value = System.Math.Round(Me.gcOSFSReserve.NumericIndicators("Indicator1").Value, 2)
            ' Capacity results are read back from the gauges and rounded to two places, while the
            ' drive counts below are written without rounding.
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.Results, "nodeOSFSReserve", 4, "OS FS Reserve (TB)", _
                    CStr(value), CStr(value))
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.Results, "nodeDiskTotalHotSpares", 4, "Total Disk Hot Spares", _
                    CStr(dbTotalHotSpares), CStr(dbTotalHotSpares))
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.Results, "nodeDiskTotalParity", 4, "Total Disk Parity", _
                    CStr(dbTotalParityDrives), CStr(dbTotalParityDrives))
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.Results, "nodeDiskTotalData", 4, "Total Disk Data", _
                    CStr(dbTotalDataDrives), CStr(dbTotalDataDrives))
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.Results, "nodeDiskTotal", 4, "Total Disk", _
                    CStr(dbTotalDisks), CStr(dbTotalDisks))
            value = System.Math.Round(Me.gcMarketing.NumericIndicators("Indicator1").Value, 2)
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.Results, "nodeMarketing", 4, "Marketing (TB)", _
                    CStr(value), CStr(value))
            value = System.Math.Round(Me.gcRightSized.NumericIndicators("Indicator1").Value, 2)
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.Results, "nodeRightSized", 4, "Right Sized (TB)", _
                    CStr(value), CStr(value))
            value = System.Math.Round(Me.gcUsable.NumericIndicators("Indicator1").Value, 2)
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.Results, "nodeUsable", 4, "Usable (TB)", _
                    CStr(value), CStr(value))
            value = System.Math.Round(Me.gcSnapshot.NumericIndicators("Indicator1").Value, 2)
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.Results, "nodeSnapshot", 4, "(Smart) Copy (TB)", _
                    CStr(value), CStr(value))
            value = System.Math.Round(Me.gcNetUsable.NumericIndicators("Indicator1").Value, 2)
            MyPortfolioNodeFactory.Instance.createDataNode(rootNode.Results, "nodeNetUsable", 4, "Net Usable (TB)", _
                    CStr(value), CStr(value))


            ' Make sure the root node is in the tree and the rest of the tree is updated
            resultNode = MyPortfolioNodeFactory.Instance.createTreeNode(rootNode, Nothing, True, True)

            ' BeginUpdate stops repainting while the tree is cleared, refilled and expanded, and
            ' EndUpdate shows the finished tree once.
            tvAdHocCapacityVisualizer.BeginUpdate()
            ' Clearing then adding one node leaves the rebuilt root as the only top-level node,
            ' which is what the root lookup above expects on the next run.
            tvAdHocCapacityVisualizer.Nodes.Clear()
            tvAdHocCapacityVisualizer.Nodes.Add(resultNode)
            tvAdHocCapacityVisualizer.ExpandAll()
            ' The new root is selected and scrolled into view so the latest results are visible
            ' straight away.
            tvAdHocCapacityVisualizer.SelectedNode = resultNode
            resultNode.EnsureVisible()
            tvAdHocCapacityVisualizer.EndUpdate()
        End If

    End Sub
#End Region


#End Region 'Methods

End Class
