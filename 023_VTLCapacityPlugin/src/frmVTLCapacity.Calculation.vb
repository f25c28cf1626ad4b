Imports com.galdalor.pelnevan.synergy
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports Dundas.Gauges.Core
Imports Dundas.Gauges.WinControl
Imports Dundas.Gauges.WinControl.GaugeComponents
Imports Dundas.Gauges.CoreExtensions
Imports Dundas.Gauges.CoreExtensions.GaugeComponents
Imports Dundas.Charting.WinControl
Imports ICreate.Controls.Bars

Imports System.Data
Imports System.Globalization
Imports System.Windows.Forms

Partial Public Class frmVTLCapacity
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    'current model indexes

    'number of shelves and spares

    'capacity info

    'the initialization complete flag

    ''' <summary>
    ''' While initComplete is False only the field is stored, so setting controls during setup or
    ''' restore does not run the recalculation chain.
    ''' </summary>
    Private Sub nUpDnNumShelves_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nUpDnNumShelves.ValueChanged
        numShelves = Convert.ToInt32(nUpDnNumShelves.Value)
        If initComplete Then
            ' Order matters: the disk total is refreshed first, then the default spares, then
            ' capacity and tape counts, and Recalculate runs last because it copies the result
            ' labels into the charts.
            UpdateTotalNumDisks()
            SetDefaultHotSpares()
            UpdateCapacity()
            UpdateVtapes()
            Recalculate()
        End If
    End Sub

    ''' <summary>
    ''' Selects the field's text on entry so a typed value replaces the old one.
    ''' </summary>
    Private Sub nUpDnHotSpares_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nUpDnHotSpares.Enter
        Me.NumericUpDownContentsSelect(nUpDnHotSpares)
    End Sub

    Private Sub nUpDnHotSpares_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nUpDnHotSpares.ValueChanged
        numSpares = Convert.ToInt32(nUpDnHotSpares.Value)
        If initComplete Then
            ' A spare change leaves the disk total and default spares alone, so only capacity,
            ' tape counts and charts are refreshed.
            UpdateCapacity()
            UpdateVtapes()
            Recalculate()
            Recalculate()
        End If
    End Sub

    Private Sub nUpDnCustCompr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nUpDnCustCompr.Enter
        Me.NumericUpDownContentsSelect(nUpDnCustCompr)
    End Sub

    ''' <summary>
    ''' Raised both by typing and by the knob's MouseMove handler, which writes this control's
    ''' Value.
    ''' </summary>
    Private Sub nUpDnCustCompr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nUpDnCustCompr.ValueChanged
        custRatio = nUpDnCustCompr.Value
        If initComplete Then
            UpdateCapacity()
            UpdateVtapes()
            Recalculate()
        End If
    End Sub

    ''' <summary>
    ''' Restores user selections from a portfolio root only when its node type equals this plugin's
    ''' id; any other data is ignored without error.
    ''' </summary>
    Protected Overrides Sub cloneFromData(ByVal data As MyPortfolioDataRootNode)
        Dim ci As CultureInfo
        Dim nfi As NumberFormatInfo
        Dim locale As String
        Dim node As MyPortfolioNode

        If data IsNot Nothing AndAlso data.NodeType = myPlugin.getPluginId() Then
            nfi = common.modXmlUtil.fmtEnUs
            locale = data.Specifications.Locale
            ' Numbers are parsed with the locale stored in the saved specifications, so text such
            ' as 2,5 reads as 2.5 when that locale uses a comma decimal separator; GetCultureInfo
            ' throws on an unknown locale name.
            ci = CultureInfo.GetCultureInfo(locale)
            nfi = ci.NumberFormat

            ' Children are handled in stored order; assigning SelectedIndex or Value raises the
            ' matching change handler, which rewrites the same field and, once initComplete is
            ' True, recalculates after every node.
            For Each node In data.UserSelections.Children
                Select Case node.NodeType
                    Case "data.vtlModel"
                        ' Integer.Parse throws on text that is not a whole number, and a
                        ' SelectedIndex beyond the item count throws, aborting the rest of the
                        ' restore.
                        curVtlModelIdx = Integer.Parse(node.TextData, nfi)
                        cbModel.SelectedIndex = curVtlModelIdx
                    Case "data.vtlSoftware"
                        curVtlSoftwareIdx = Integer.Parse(node.TextData, nfi)
                        cbSoftware.SelectedIndex = curVtlSoftwareIdx
                    Case "data.shelfModel"
                        curShelfModelIdx = Integer.Parse(node.TextData, nfi)
                        cbShelfMod.SelectedIndex = curShelfModelIdx
                    Case "data.diskModel"
                        curDiskModelIdx = Integer.Parse(node.TextData, nfi)
                        cbDiskMod.SelectedIndex = curDiskModelIdx
                    Case "data.vtapeDrive"
                        curVtapeDriveIdx = Integer.Parse(node.TextData, nfi)
                        cbTapeModel.SelectedIndex = curVtapeDriveIdx
                    Case "data.numShelves"
                        numShelves = Integer.Parse(node.TextData, nfi)
                        ' Assigning a Value outside the up-down's Minimum and Maximum throws
                        ' ArgumentOutOfRangeException.
                        nUpDnNumShelves.Value = numShelves
                    Case "data.numSpares"
                        numSpares = Integer.Parse(node.TextData, nfi)
                        nUpDnHotSpares.Value = numSpares
                    ' Other node types, including data.numDisks, match no case and are skipped.
                    Case "data.custCompRatio"
                        custRatio = Decimal.Parse(node.TextData, nfi)
                        nUpDnCustCompr.Value = custRatio
                End Select
            Next
        End If
    End Sub

    Private Sub cbTapeModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTapeModel.SelectedIndexChanged
        ' Only the tape counts and charts are refreshed; capacity stays as it was.
        curVtapeDriveIdx = cbTapeModel.SelectedIndex
        If initComplete Then
            UpdateVtapes()
            Recalculate()
        End If
    End Sub

    Private Sub gcKnobCustomCompressionRatio_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gcKnobCustomCompressionRatio.MouseMove
        ' The knob value is applied only when strictly between 0 and 25 and is rounded to one
        ' decimal, so 3.46 becomes 3.5; setting the up-down raises its ValueChanged, and
        ' Recalculate then writes 3.5 back to the knob.
        If gcKnobCustomCompressionRatio.CircularGauges("Default").Knobs("Default").Value > 0 And gcKnobCustomCompressionRatio.CircularGauges("Default").Knobs("Default").Value < 25 Then
            nUpDnCustCompr.Value = CDec(Math.Round(gcKnobCustomCompressionRatio.CircularGauges("Default").Knobs("Default").Value, 1))
        End If
    End Sub

    Private Sub frmVTLCapacity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tooltip on the warning icon explains the per-controller tape limit; Recalculate runs
        ' once so the knob, ratio label and charts reflect the controls' initial values.
        ToolTip1.SetToolTip(pbMaxTapesWarning, "Each controller or head is limited to a maximum" & vbCrLf & "of 10,000 tapes." & vbCrLf & "For example, the VTL 1400 has two controllers with" & vbCrLf & "a maximum of 20,000 tapes combined.")
        Recalculate()
    End Sub

    ''' <summary>
    ''' Pushes current values into the visuals: the custom ratio into the knob and its label, then
    ''' the capacity and tape label texts into the two charts.
    ''' </summary>
    Private Sub Recalculate()
        Dim value1 As Double
        If lblVal1to1.Text IsNot Nothing Then
            value1 = CDbl(nUpDnCustCompr.Value)
        Else
            value1 = 1
        End If
        gcKnobCustomCompressionRatio.CircularGauges("Default").Knobs("Default").Value = value1
        ' The label shows the ratio with a :1 suffix, so 3.5 gives 3.5:1.
        lblCustomRatio.Text = CStr(value1) & ":1"

        If lblVal1to1.Text IsNot Nothing Then
            ' CDbl parses the label text with the current culture and throws if the text is not
            ' numeric.
            value1 = CDbl(lblVal1to1.Text)
        Else
            value1 = 0
        End If
        Dim value2 As Double
        If lblVal2to1.Text IsNot Nothing Then
            value2 = CDbl(lblVal2to1.Text)
        Else
            value2 = 0
        End If
        Dim value3 As Double
        If lblValCustTo1.Text IsNot Nothing Then
            value3 = CDbl(lblValCustTo1.Text)
        Else
            value3 = 0
        End If
        chartUsableCapacity.Series("1 to 1").Points(0).YValues(0) = value1
        chartUsableCapacity.Series("2 to 1").Points(0).YValues(0) = value2
        chartUsableCapacity.Series("Custom").Points(0).YValues(0) = value3
        ' The capacity axis maximum is the larger of the Custom and 2:1 values: with 1:1 = 40 and
        ' 2:1 = 80, Custom = 140 gives 140, while Custom = 60 leaves it at 80.
        If chartUsableCapacity.Series("Custom").Points(0).YValues(0) > chartUsableCapacity.Series("2 to 1").Points(0).YValues(0) Then
            chartUsableCapacity.ChartAreas("Default").AxisY.Maximum = chartUsableCapacity.Series("Custom").Points(0).YValues(0)
        Else
            chartUsableCapacity.ChartAreas("Default").AxisY.Maximum = chartUsableCapacity.Series("2 to 1").Points(0).YValues(0)
        End If

        If lblNumTapes1to1.Text IsNot Nothing Then
            value1 = CDbl(lblNumTapes1to1.Text)
        Else
            value1 = 0
        End If
        If lblNumTapes2to1.Text IsNot Nothing Then
            value2 = CDbl(lblNumTapes2to1.Text)
        Else
            value2 = 0
        End If
        If lblNumTapesCustto1.Text IsNot Nothing Then
            value3 = CDbl(lblNumTapesCustto1.Text)
        Else
            value3 = 0
        End If
        ' Only the 1:1 and 2:1 tape series are written, and the axis maximum follows the 2:1 value
        ' alone.
        chartNumberofTapes.Series("1 to 1").Points(0).YValues(0) = value1
        chartNumberofTapes.Series("2 to 1").Points(0).YValues(0) = value2
        chartNumberofTapes.ChartAreas("Default").AxisY.Maximum = chartNumberofTapes.Series("2 to 1").Points(0).YValues(0)
    End Sub

    Private Sub NumericUpDownContentsSelect(ByRef objNumericUpDown As NumericUpDown)
        objNumericUpDown.Select(0, objNumericUpDown.ToString().Length)
    End Sub

    ''' <summary>
    ''' Builds a portfolio root for this plugin: combo entries carry both display text and index,
    ''' numeric entries carry their value as text, and the raw capacity gauge reading goes under
    ''' results.
    ''' </summary>
    Private Sub bbCopyToMyPortfolio_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCopyToMyPortfolio.Click
        Dim factory As MyPortfolioNodeFactory = MyPortfolioNodeFactory.Instance
        Dim resultsNode As MyPortfolioNode
        Dim rootNode As MyPortfolioDataRootNode = factory.createDataRootNode(myPlugin)
        Dim selectionsNode As MyPortfolioNode = rootNode.UserSelections
        resultsNode = rootNode.Results

        factory.createDataNode(selectionsNode, "data.vtlModel", 0, "VTL Model", cbModel.Text, CStr(curVtlModelIdx))
        factory.createDataNode(selectionsNode, "data.vtlSoftware", 0, "VTL Software", cbSoftware.Text, CStr(curVtlSoftwareIdx))
        factory.createDataNode(selectionsNode, "data.shelfModel", 0, "Shelf Model", cbShelfMod.Text, CStr(curShelfModelIdx))
        factory.createDataNode(selectionsNode, "data.diskModel", 0, "Disk Model", cbDiskMod.Text, CStr(curDiskModelIdx))
        factory.createDataNode(selectionsNode, "data.vtapeDrive", 0, "Tape Model", cbTapeModel.Text, CStr(curVtapeDriveIdx))
        factory.createDataNode(selectionsNode, "data.numShelves", 0, "Number of Shelves", CStr(numShelves), Nothing)
        factory.createDataNode(selectionsNode, "data.numSpares", 0, "Hot Spares", CStr(numSpares), Nothing)
        factory.createDataNode(selectionsNode, "data.numDisks", 0, "Number of Disks", CStr(numDisks), Nothing)
        ' The ratio is read from the control rather than custRatio; both hold the same Decimal
        ' once ValueChanged has run.
        factory.createDataNode(selectionsNode, "data.custCompRatio", 0, "Custom Compression Ratio", CStr(nUpDnCustCompr.Value), Nothing)
        factory.createDataNode(resultsNode, "data.rawCap", 0, "RAW Capacity", CStr(gcRawCap.NumericIndicators("Indicator1").Value), Nothing)

        ' Hands the finished tree to the plugin host; the form itself stores nothing.
        myPlugin.copyDataToMyPortfolio(rootNode)
    End Sub

    ''' <summary>
    ''' Closes without copying anything to the portfolio.
    ''' </summary>
    Private Sub bbCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' These handlers have empty bodies, so the events they are wired to do nothing.
    ''' </summary>
    Private Sub tbNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNotes.TextChanged
    End Sub

    Private Sub gcRawCap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcRawCap.Click
    End Sub

    Private Sub gcRgSmallNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcRgSmallNum.Click
    End Sub

    Private Sub gcRgLargeNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcRgLargeNum.Click
    End Sub

    Private Sub gcTotalDisks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcTotalDisks.Click
    End Sub
End Class
