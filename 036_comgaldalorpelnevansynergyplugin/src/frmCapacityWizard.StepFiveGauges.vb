Option Strict Off
Option Explicit On

Imports System.Xml

Imports Dundas.Charting.WinControl
Imports Dundas.Gauges.WinControl

Imports WeifenLuo.WinFormsUI.Docking

Imports com.galdalor.pelnevan.synergy.common.modApplicationStrings
Imports com.galdalor.pelnevan.synergy.common.modCommon
Imports com.galdalor.pelnevan.synergy.common.modTheme
Imports com.galdalor.pelnevan.synergy.common.modDatabaseConstants
Imports com.galdalor.pelnevan.synergy.common.modPrinterFunctions
Imports com.galdalor.pelnevan.synergy.common.modXmlUtil
Imports com.galdalor.pelnevan.synergy.common.modMiscellaneousSupport
Imports com.galdalor.pelnevan.synergy.common.ngForms
Imports com.galdalor.pelnevan.synergy.database.modXmlSynergy

Partial Class frmCapacityWizard
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

#Region "Step Five Gauges Update"
    ''' <summary>
    ''' Sizes the array shown in Step Five from the requested capacity on gcCapacity and the
    ''' right-sized and marketing capacities of the drive named inside the parentheses of
    ''' lblDiskDriveMix, found under the selected platform. Data disks are worked out first, for
    ''' every vendor. The vendor text then picks one Select Case branch, which derives parity, spare
    ''' and total disks, fills the allocation chart, and computes raw and net usable capacity in
    ''' base 10 and base 2. Each result goes to a gauge, and its formula, filled with the actual
    ''' numbers, goes to a ToolTip1 tooltip. The report in StringToPrint is built last by reading
    ''' back the gauge values and two of those tooltips, so it must stay after the Select Case.
    ''' </summary>
    Private Sub Recalculate()
        '  This module will recalculate all the outputs in Step Five
        '----------------------------------------------------------------------------------------------
        Dim sPlatform As String = ""
        ' Both names start empty, so an unmatched platform leaves the vendor blank and no branch
        ' of the Select Case below runs.
        Dim sVendor As String = ""
        Dim dblDisksize As Double
        Dim dblDisksizeraw As Double

        ' These stay 0.0 when the platform or drive lookup finds nothing, and every formula below
        ' then runs on zero disk sizes.
        dblDisksizeraw = 0.0
        dblDisksize = 0.0

        ' Declare string and double variables
        Dim sUsable_Calc_1 As String
        ' In each pair, the 1 variable holds the base 10 figure and the 2 variable holds the base
        ' 2 figure; the usable and system strings carry the worked formulas that are shown in the
        ' net usable tooltips.
        Dim dblUsable1 As Double
        Dim sUsable_Calc_2 As String
        Dim dblUsable2 As Double
        Dim dblOSReserve1 As Double
        Dim dblOSReserve2 As Double
        Dim sSystem_Calc_1 As String
        Dim dblSystem1 As Double
        Dim sSystem_Calc_2 As String
        Dim dblSystem2 As Double

        ' dblNetUsable1 and dblNetUsable2 hold the System amount (OS reserve plus 10%), and the
        ' Result variables hold usable minus that amount.
        Dim dblNetUsable1 As Double
        Dim dblNetUsable2 As Double
        Dim dblNetUsableResult1 As Double
        Dim dblNetUsableResult2 As Double

        'Get Platform Record information
        Dim nodePlatform As XmlNode
        Dim nodeplatformMetrics As XmlNode = GetSelectedXmlNode(lbOperatingSystems)

        Dim nodePlatformMetricsPlatform As XmlNode = GetSelectedXmlNode(lbPlatforms)
        ' The platform record is resolved from the two list selections together, and everything
        ' inside this If depends on it being found.
        nodePlatform = GetOperatingSystemPlatform(nodeplatformMetrics, nodePlatformMetricsPlatform)
        If nodePlatform IsNot Nothing Then
            sPlatform = GET_CHILD_ELEMENT_TEXT(nodePlatform, "text", False)

            ' The drive name is the text between the first "(" and the first ")" of the drive mix
            ' label, so the label must contain both, with "(" first; for "Mix (X)" the two
            ' positions are 5 and 7, and Mid takes 7-5-1 = 1 character starting at position 6.
            Dim lParenthesisStart As Integer = InStr(lblDiskDriveMix.Text, "(")
            Dim lParenthesisEnd As Integer = InStr(lblDiskDriveMix.Text, ")")
            Dim sDriveText As String = Mid(lblDiskDriveMix.Text, lParenthesisStart + 1, lParenthesisEnd - lParenthesisStart - 1)

            ' The leading .// keeps the XPath search within nodePlatform's descendants, so the
            ' first nodeDiskDrive under the selected platform whose text child matches is used.
            Dim nodeDriveSpec As XmlNode = nodePlatform.SelectSingleNode(".//nodeDiskDrive[text=""" & sDriveText & """]")
            If nodeDriveSpec IsNot Nothing Then
                ' The right-sized capacity drives the data disk count and usable space, while the
                ' marketing capacity is used only for the raw figures.
                dblDisksize = GetDriveSpecDoubleValue(nodeDriveSpec, "nodeRightSizedCapacity", 0.0)
                dblDisksizeraw = GetDriveSpecDoubleValue(nodeDriveSpec, "nodeMarketingCapacity", 0.0)
            End If

            ' The vendor node is held as Object and read through late binding, which Option Strict
            ' Off allows.
            Dim nodeVendor As Object = GetPlatformVendor(nodePlatform)
            sVendor = GET_CHILD_ELEMENT_TEXT(nodeVendor, "text", False)
        End If

        ' The requested capacity (TB) is divided by the per-disk capacity in TB after 0.0205 GB is
        ' taken off, then rounded up, grown by 10% and rounded up again, taking RoundUp as the
        ' round-up the tooltip names; e.g. 10 TB on 1000 GB drives: 10 / 0.9999795 ≈ 10.0002 gives
        ' 11, 1.1 * 11 = 12.1 gives 13 data disks.
        gcStep5DataDisks.NumericIndicators("Indicator1").Value = RoundUp(1.1 * (RoundUp(gcCapacity.NumericIndicators("Indicator1").Value / ((dblDisksize - 0.0205) / 1000))))
        ' The tooltip reads the gauge value back, so it shows whatever the gauge holds after
        ' assignment.
        ToolTip1.SetToolTip(gcStep5DataDisks, "Data Disks = Round Up(1.1 * (Round Up (Requested Capacity / ((Right Sized Disk Drive Capacity - (20.5 / 1000)) / 1000))))" & vbCrLf & vbCrLf & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " = Round Up(1.1 * (Round Up (" & gcCapacity.NumericIndicators("Indicator1").Value & "TB / ((" & dblDisksize & " - (20.5 / 1000)) / " & 1000 & "))))")

        ' RAID Group Policy to calculate the number of parity disks needed:
        ' Note: standard RAID-5 policy = 1 parity disk for every 7 disks
        '       standard RAID-DP policy = 2 parity disks for every 14 disks

        Select Case sVendor
            ' Only the exact strings "EMC" and "GaldaLor" are handled; for any other vendor, the
            ' Step Five gauges other than data disks, the chart and the tooltips keep the values
            ' from the previous run.
            Case "EMC"
                ' One parity disk for every 7 data disks, rounded up; 13 data disks give
                ' RoundUp(1.857) = 2.
                gcStep5ParityDisks.NumericIndicators("Indicator1").Value = RoundUp(gcStep5DataDisks.NumericIndicators("Indicator1").Value / 7)
                ToolTip1.SetToolTip(gcStep5ParityDisks, "Parity Disks = Round Up (Data Disks / 7)" & vbCrLf & vbCrLf & gcStep5ParityDisks.NumericIndicators("Indicator1").Value & " = Round Up (" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " / 7)" & vbCrLf & vbCrLf & "Note: Using default RAID-5 RAID Group size of 8 disks per (Fibre Channel) RAID group")

                ' One spare per 30 data-plus-parity disks, rounded up, so any nonzero count gets
                ' at least one; 13 + 2 = 15 gives RoundUp(0.5) = 1, for 16 in total.
                gcStep5SpareDisks.NumericIndicators("Indicator1").Value = RoundUp((gcStep5DataDisks.NumericIndicators("Indicator1").Value + gcStep5ParityDisks.NumericIndicators("Indicator1").Value) / 30)
                ToolTip1.SetToolTip(gcStep5SpareDisks, "Spare Disks = Round Up ((Data Disks + Parity Disks) / 30)" & vbCrLf & vbCrLf & gcStep5SpareDisks.NumericIndicators("Indicator1").Value & " = Round Up ((" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " + " & gcStep5ParityDisks.NumericIndicators("Indicator1").Value & ") / " & 30 & ")")

                gcStep5TotalDisks.NumericIndicators("Indicator1").Value = gcStep5DataDisks.NumericIndicators("Indicator1").Value + gcStep5ParityDisks.NumericIndicators("Indicator1").Value + gcStep5SpareDisks.NumericIndicators("Indicator1").Value
                ToolTip1.SetToolTip(gcStep5TotalDisks, "Total Disks = Data Disks + Parity Disks + Spare Disks" & vbCrLf & vbCrLf & gcStep5TotalDisks.NumericIndicators("Indicator1").Value & " = " & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " + " & gcStep5ParityDisks.NumericIndicators("Indicator1").Value & " + " & gcStep5SpareDisks.NumericIndicators("Indicator1").Value)

                ' Points 0, 1 and 2 are spares, parity and data, each with X and Y set to the
                ' count; the series must already hold at least four points.
                chartDriveAllocations.Series("Default").Points(0).XValue = gcStep5SpareDisks.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(0).YValues(0) = gcStep5SpareDisks.NumericIndicators("Indicator1").Value

                chartDriveAllocations.Series("Default").Points(1).XValue = gcStep5ParityDisks.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(1).YValues(0) = gcStep5ParityDisks.NumericIndicators("Indicator1").Value

                chartDriveAllocations.Series("Default").Points(2).XValue = gcStep5DataDisks.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(2).YValues(0) = gcStep5DataDisks.NumericIndicators("Indicator1").Value

                ' The fourth point is hidden so that only the three disk groups are drawn.
                chartDriveAllocations.Series("Default").Points(3).Empty = True

                ' Marketing capacity is in GB, so dividing by 1000 gives TB per disk; 16 disks of
                ' 1000 GB give 16 TB.
                gcStep5Raw.NumericIndicators("Indicator1").Value = gcStep5TotalDisks.NumericIndicators("Indicator1").Value * (dblDisksizeraw / 1000)
                ToolTip1.SetToolTip(gcStep5Raw, "Base 10" & vbCrLf & vbCrLf & "Marketing Raw = (Total Disks * Marketing Disk Drive Capacity) / 1000" & vbCrLf & vbCrLf & gcStep5Raw.NumericIndicators("Indicator1").Value & " = (" & gcStep5TotalDisks.NumericIndicators("Indicator1").Value & " * " & dblDisksizeraw & ") / " & 1000)

                ' Multiplying by 1000000000 and dividing by 1073741824 (2^30) restates the decimal
                ' GB figure in binary units; 1000 GB becomes about 931.32, and 16 disks give about
                ' 14.90.
                gcStep5Raw2.NumericIndicators("Indicator1").Value = gcStep5TotalDisks.NumericIndicators("Indicator1").Value * ((dblDisksizeraw * 1000000000) / 1073741824) / 1000
                ToolTip1.SetToolTip(gcStep5Raw2, "Base 2" & vbCrLf & vbCrLf & "Marketing Raw = (Total Disks * ((Marketing Disk Drive Capacity * 1000000000) / 1073741824)) / 1000" & vbCrLf & vbCrLf & gcStep5Raw2.NumericIndicators("Indicator1").Value & " = (" & gcStep5TotalDisks.NumericIndicators("Indicator1").Value & " * ((" & dblDisksizeraw & " * 1000000000) / 1073741824)) / 1000")

                ' Usable counts data disks only, at the right-sized capacity; 13 disks of 1000 GB
                ' give 13 TB.
                dblUsable1 = gcStep5DataDisks.NumericIndicators("Indicator1").Value * dblDisksize / 1000
                sUsable_Calc_1 = "Usable = (Data Disks * Right Sized Disk Drive Capacity) / 1000" & vbCrLf & dblUsable1 & " = (" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " * " & dblDisksize & ") / 1000"

                dblUsable2 = gcStep5DataDisks.NumericIndicators("Indicator1").Value * ((dblDisksize * 1000000000) / 1073741824) / 1000
                sUsable_Calc_2 = "Usable = (Data Disks * ((Right Sized Disk Drive Capacity * 1000000000) / 1073741824)) / 1000" & vbCrLf & dblUsable2 & " = (" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " * ((" & dblDisksize & " * 1000000000) / 1073741824)) / 1000"

                ' The OS reserve is 20.5 per disk across all disks, not just data disks, converted
                ' down by 1000 twice; 19.550323486328125 is 20.5 * 1000000 / 1048576, the same
                ' reserve in binary units; 16 disks give 0.000328 in base 10.
                dblOSReserve1 = gcStep5TotalDisks.NumericIndicators("Indicator1").Value * 20.5 / 1000 / 1000
                dblOSReserve2 = gcStep5TotalDisks.NumericIndicators("Indicator1").Value * 19.550323486328125 / 1000 / 1000

                ' System overhead is 10% of what remains after the OS reserve; (13 - 0.000328) *
                ' 0.1 = 1.2999672.
                dblSystem1 = ((dblUsable1 - dblOSReserve1) * 0.1)
                dblSystem2 = ((dblUsable2 - dblOSReserve2) * 0.1)

                ' The reserve and the 10% overhead are added into one System amount; 0.000328 +
                ' 1.2999672 = 1.3002952.
                dblNetUsable1 = dblOSReserve1 + dblSystem1
                dblNetUsable2 = dblOSReserve2 + dblSystem2

                sSystem_Calc_1 = "System = (((Data Disks * 20.5) / 1000) / 1000 + ((Usable - OS Reserve) * 0.1)" & vbCrLf & dblNetUsable1 & " = (((" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " * 20.5) / 1000) / 1000 + ((" & dblUsable1 & " - " & dblOSReserve1 & ") * 0.1)"
                sSystem_Calc_2 = "System = (((Data Disks * ((20.5 * 1000000) / 1,048,576)) / 1000) / 1000) + ((Usable - OS Reserve) * 0.1)" & vbCrLf & dblNetUsable2 & " = (((" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " * ((20.5 * 1000000) / 1,048,576)) / 1000) / 1000) + ((" & dblUsable2 & " - " & dblOSReserve2 & ") * 0.1)"

                ' Net usable is usable minus the System amount; 13 - 1.3002952 = 11.6997048 TB.
                dblNetUsableResult1 = dblUsable1 - dblNetUsable1
                dblNetUsableResult2 = dblUsable2 - dblNetUsable2

                gcStep5NetUsable.NumericIndicators("Indicator1").Value = dblNetUsableResult1
                gcStep5NetUsable2.NumericIndicators("Indicator1").Value = dblNetUsableResult2

                ' The label always shows the base 10 net usable, rounded to three decimals, so
                ' 11.6997048 reads "11.7 TB".
                lblNetUsable.Text = Math.Round(dblNetUsableResult1, 3) & " TB"

                ' These tooltips stack the net result, the usable formula and the system formula;
                ' the report below copies the base 10 one verbatim.
                ToolTip1.SetToolTip(gcStep5NetUsable, "Base 10" & vbCrLf & vbCrLf & "Net Usable = Usable - System" & vbCrLf & dblNetUsableResult1 & " = " & dblUsable1 & " - " & dblNetUsable1 & vbCrLf & vbCrLf & sUsable_Calc_1 & vbCrLf & vbCrLf & sSystem_Calc_1)
                ToolTip1.SetToolTip(gcStep5NetUsable2, "Base 2" & vbCrLf & vbCrLf & "Net Usable = Usable - System" & vbCrLf & dblNetUsableResult2 & " = " & dblUsable2 & " - " & dblNetUsable2 & vbCrLf & vbCrLf & sUsable_Calc_2 & vbCrLf & vbCrLf & sSystem_Calc_2)

            ' This branch differs from the EMC one only in parity, which depends on the drive
            ' type, and in the spare divisor of 28; every other step repeats the EMC branch and
            ' must be changed in both places.
            Case "GaldaLor"
                ' With Fibre Channel, 2 parity disks are counted for every 14 data disks, rounded
                ' up per group; 13 data disks give 2 * RoundUp(0.93) = 2.
                If rbFibreChannelDisk.Checked Then
                    gcStep5ParityDisks.NumericIndicators("Indicator1").Value = 2 * RoundUp(gcStep5DataDisks.NumericIndicators("Indicator1").Value / 14)
                    ToolTip1.SetToolTip(gcStep5ParityDisks, "Parity Disks = 2 * (Round Up (Data Disks / 14))" & vbCrLf & vbCrLf & gcStep5ParityDisks.NumericIndicators("Indicator1").Value & " = 2 * (Round Up (" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " / 14))" & vbCrLf & vbCrLf & "Note: Using default RAID-DP RAID Group size of 16 disks per (Fibre Channel) RAID group")
                Else
                    ' Any drive type other than Fibre Channel uses groups of 12, so 13 data disks
                    ' give 2 * RoundUp(1.08) = 4.
                    gcStep5ParityDisks.NumericIndicators("Indicator1").Value = 2 * RoundUp(gcStep5DataDisks.NumericIndicators("Indicator1").Value / 12)
                    ToolTip1.SetToolTip(gcStep5ParityDisks, "Parity Disks = 2 * (Round Up (Data Disks / 12))" & vbCrLf & vbCrLf & gcStep5ParityDisks.NumericIndicators("Indicator1").Value & " = 2 * (Round Up (" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " / 12))" & vbCrLf & vbCrLf & "Note: Using default RAID-DP RAID Group size of 14 disks per (SAS/SATA) RAID group")
                End If

                ' One spare for every 28 data-plus-parity disks, rounded up; 13 + 4 = 17 gives 1,
                ' for 18 in total.
                gcStep5SpareDisks.NumericIndicators("Indicator1").Value = RoundUp((gcStep5DataDisks.NumericIndicators("Indicator1").Value + gcStep5ParityDisks.NumericIndicators("Indicator1").Value) / 28)
                ToolTip1.SetToolTip(gcStep5SpareDisks, "Spare Disks = Round Up ((Data Disks + Parity Disks) / 28)" & vbCrLf & vbCrLf & gcStep5SpareDisks.NumericIndicators("Indicator1").Value & " = Round Up ((" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " + " & gcStep5ParityDisks.NumericIndicators("Indicator1").Value & ") / " & 28 & ")")

                gcStep5TotalDisks.NumericIndicators("Indicator1").Value = gcStep5DataDisks.NumericIndicators("Indicator1").Value + gcStep5ParityDisks.NumericIndicators("Indicator1").Value + gcStep5SpareDisks.NumericIndicators("Indicator1").Value
                ToolTip1.SetToolTip(gcStep5TotalDisks, "Total Disks = Data Disks + Parity Disks + Spare Disks" & vbCrLf & vbCrLf & gcStep5TotalDisks.NumericIndicators("Indicator1").Value & " = " & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " + " & gcStep5ParityDisks.NumericIndicators("Indicator1").Value & " + " & gcStep5SpareDisks.NumericIndicators("Indicator1").Value)

                ' Same point layout as the EMC branch: spares, parity and data, with the fourth
                ' point hidden.
                chartDriveAllocations.Series("Default").Points(0).XValue = gcStep5SpareDisks.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(0).YValues(0) = gcStep5SpareDisks.NumericIndicators("Indicator1").Value

                chartDriveAllocations.Series("Default").Points(1).XValue = gcStep5ParityDisks.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(1).YValues(0) = gcStep5ParityDisks.NumericIndicators("Indicator1").Value

                chartDriveAllocations.Series("Default").Points(2).XValue = gcStep5DataDisks.NumericIndicators("Indicator1").Value
                chartDriveAllocations.Series("Default").Points(2).YValues(0) = gcStep5DataDisks.NumericIndicators("Indicator1").Value

                chartDriveAllocations.Series("Default").Points(3).Empty = True

                ' Raw capacity is computed as in the EMC branch, using total disks times marketing
                ' capacity in both bases.
                gcStep5Raw.NumericIndicators("Indicator1").Value = gcStep5TotalDisks.NumericIndicators("Indicator1").Value * (dblDisksizeraw / 1000)
                ToolTip1.SetToolTip(gcStep5Raw, "Base 10" & vbCrLf & vbCrLf & "Marketing Raw = (Total Disks * Marketing Disk Drive Capacity) / 1000" & vbCrLf & vbCrLf & gcStep5Raw.NumericIndicators("Indicator1").Value & " = (" & gcStep5TotalDisks.NumericIndicators("Indicator1").Value & " * " & dblDisksizeraw & ") / " & 1000)

                gcStep5Raw2.NumericIndicators("Indicator1").Value = gcStep5TotalDisks.NumericIndicators("Indicator1").Value * ((dblDisksizeraw * 1000000000) / 1073741824) / 1000
                ToolTip1.SetToolTip(gcStep5Raw2, "Base 2" & vbCrLf & vbCrLf & "Marketing Raw = (Total Disks * ((Marketing Disk Drive Capacity * 1000000000) / 1073741824)) / 1000" & vbCrLf & vbCrLf & gcStep5Raw2.NumericIndicators("Indicator1").Value & " = (" & gcStep5TotalDisks.NumericIndicators("Indicator1").Value & " * ((" & dblDisksizeraw & " * 1000000000) / 1073741824)) / 1000")

                ' Usable and OS reserve use the same formulas as in the EMC branch, so with more
                ' total disks only the reserve grows, slightly.
                dblUsable1 = gcStep5DataDisks.NumericIndicators("Indicator1").Value * dblDisksize / 1000
                sUsable_Calc_1 = "Usable = (Data Disks * Right Sized Disk Drive Capacity) / 1000" & vbCrLf & dblUsable1 & " = (" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " * " & dblDisksize & ") / 1000"

                dblUsable2 = gcStep5DataDisks.NumericIndicators("Indicator1").Value * ((dblDisksize * 1000000000) / 1073741824) / 1000
                sUsable_Calc_2 = "Usable = (Data Disks * ((Right Sized Disk Drive Capacity * 1000000000) / 1073741824)) / 1000" & vbCrLf & dblUsable2 & " = (" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " * ((" & dblDisksize & " * 1000000000) / 1073741824)) / 1000"

                dblOSReserve1 = gcStep5TotalDisks.NumericIndicators("Indicator1").Value * 20.5 / 1000 / 1000
                dblOSReserve2 = gcStep5TotalDisks.NumericIndicators("Indicator1").Value * 19.550323486328125 / 1000 / 1000

                ' The 10% system overhead again applies after the OS reserve has been taken off.
                dblSystem1 = ((dblUsable1 - dblOSReserve1) * 0.1)
                dblSystem2 = ((dblUsable2 - dblOSReserve2) * 0.1)

                dblNetUsable1 = dblOSReserve1 + dblSystem1
                dblNetUsable2 = dblOSReserve2 + dblSystem2

                sSystem_Calc_1 = "System = (((Data Disks * 20.5) / 1000) / 1000 + ((Usable - OS Reserve) * 0.1)" & vbCrLf & dblNetUsable1 & " = (((" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " * 20.5) / 1000) / 1000 + ((" & dblUsable1 & " - " & dblOSReserve1 & ") * 0.1)"
                sSystem_Calc_2 = "System = (((Data Disks * ((20.5 * 1000000) / 1,048,576)) / 1000) / 1000) + ((Usable - OS Reserve) * 0.1)" & vbCrLf & dblNetUsable2 & " = (((" & gcStep5DataDisks.NumericIndicators("Indicator1").Value & " * ((20.5 * 1000000) / 1,048,576)) / 1000) / 1000) + ((" & dblUsable2 & " - " & dblOSReserve2 & ") * 0.1)"

                ' The net results go to the same two gauges and the label as in the EMC branch.
                dblNetUsableResult1 = dblUsable1 - dblNetUsable1
                dblNetUsableResult2 = dblUsable2 - dblNetUsable2

                gcStep5NetUsable.NumericIndicators("Indicator1").Value = dblNetUsableResult1
                gcStep5NetUsable2.NumericIndicators("Indicator1").Value = dblNetUsableResult2

                ' The label holds the base 10 figure only; base 2 is shown only on
                ' gcStep5NetUsable2.
                lblNetUsable.Text = Math.Round(dblNetUsableResult1, 3) & " TB"

                ToolTip1.SetToolTip(gcStep5NetUsable, "Base 10" & vbCrLf & vbCrLf & "Net Usable = Usable - System" & vbCrLf & dblNetUsableResult1 & " = " & dblUsable1 & " - " & dblNetUsable1 & vbCrLf & vbCrLf & sUsable_Calc_1 & vbCrLf & vbCrLf & sSystem_Calc_1)
                ToolTip1.SetToolTip(gcStep5NetUsable2, "Base 2" & vbCrLf & vbCrLf & "Net Usable = Usable - System" & vbCrLf & dblNetUsableResult2 & " = " & dblUsable2 & " - " & dblNetUsable2 & vbCrLf & vbCrLf & sUsable_Calc_2 & vbCrLf & vbCrLf & sSystem_Calc_2)

        End Select
        ' The report is always labelled Base10 and takes its raw and net usable sections from the
        ' tooltips set above, so for an unmatched vendor it carries the previous run's text next
        ' to blank vendor fields.
        Me.StringToPrint = APPNAME & "     " & COPYRIGHT & vbCrLf & vbCrLf & vbCrLf & _
             "Capacity Wizard: " & "Report" & vbCrLf & vbCrLf & _
             "Computation Base: " & "Base10 (1000)" & vbCrLf & vbCrLf & _
             "Vendor: " & sVendor & vbCrLf & _
             "Platform: " & sPlatform & vbCrLf & _
             "Disk Drive Type: " & lblDiskDriveType.Text & vbCrLf & _
             "Disk Drive Mix: " & lblDiskDriveMix.Text & vbCrLf & _
             "Disk Drive Type - Right Size (GB): " & dblDisksize & vbCrLf & _
             "Spare Disks: " & gcStep5SpareDisks.NumericIndicators("Indicator1").Value & vbCrLf & _
             "Parity Disks: " & gcStep5ParityDisks.NumericIndicators("Indicator1").Value & vbCrLf & _
             "Data Disks: " & gcStep5DataDisks.NumericIndicators("Indicator1").Value & vbCrLf & _
             "----------------------" & vbCrLf & _
             "Total Disks: " & gcStep5TotalDisks.NumericIndicators("Indicator1").Value & vbCrLf & vbCrLf & vbCrLf & _
             ToolTip1.GetToolTip(gcStep5Raw) & vbCrLf & vbCrLf & vbCrLf & _
             ToolTip1.GetToolTip(gcStep5NetUsable) & vbCrLf & vbCrLf & vbCrLf & _
             "GaldaLor Synergy     " & COPYRIGHT
    End Sub
#End Region

End Class
