Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.database
Imports com.galdalor.pelnevan.synergy.commonForms
Imports System.Xml
Imports System.Drawing.Printing
Imports System.Globalization
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports System.Math
Imports Dundas.Charting.WinControl

Partial Public Class frmCapacityWizard
    Inherits SynergyForm


#Region "-------------------------------------------   Class Variables ----------------------------------------------"

  ' ---  Common Variables ---
  ' ------------------------

  ' --- Imported Forms ---
  ' ----------------------
  Private frmCapacityWizardPrint As frmCapacityWizardPrint

  ' --- Controls ---
  ' ----------------


#End Region
#Region "--------------------------------------------- Events and Methods -----------------------------------------------"

#Region "-----------------------------------------  Specific User Event Methods ------------------------------------------"

  ''' <summary>
  ''' The entry dialog is bounded from 1 to the slider scale's Maximum. PopulatePlatformList runs
  ''' even when no value came back, so the list is rebuilt after a cancel too.
  ''' </summary>
  Private Sub gcCapacity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcCapacity.Click
    Dim frmEnterNumber As New frmEnterNumber(1, CInt(gcLinearCapacity.LinearGauges("GalleryGauge").Scales("Default").Maximum))
    frmEnterNumber.ShowDialog()
    If (frmEnterNumber.getValue <> Nothing) Then
      Dim iValue As Integer = CInt(frmEnterNumber.getValue)
      gcCapacity.NumericIndicators("Indicator1").Value = iValue
      gcLinearCapacity.LinearGauges("GalleryGauge").Pointers("Default").Value = iValue
      Me.Refresh()
    End If
    frmEnterNumber.Close()
    frmEnterNumber.Dispose()
    PopulatePlatformList()
  End Sub

  ' ---  Slider bar changed, refresh the gage ---
  Private Sub gcLinearCapacity_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gcLinearCapacity.MouseMove
    ' Only a drag with the left button counts. Each move event re-runs PopulatePlatformList, so
    ' the list follows the slider live.
    If (e.Button = Windows.Forms.MouseButtons.Left) Then
      If (gcLinearCapacity.LinearGauges("GalleryGauge").Pointers("Default").Value > 0) Then
        gcCapacity.NumericIndicators("Indicator1").Value = gcLinearCapacity.LinearGauges("GalleryGauge").Pointers("Default").Value
      Else
        ' A pointer dragged to 0 or below is clamped to 1 on both gauges, keeping the capacity
        ' inside the same 1..Maximum range that the entry dialog and down button use.
        gcCapacity.NumericIndicators("Indicator1").Value = 1
        gcLinearCapacity.LinearGauges("GalleryGauge").Pointers("Default").Value = 1
      End If
      gcLinearCapacity.Refresh()
      gcCapacity.Refresh()
      PopulatePlatformList()
    End If
  End Sub

  Private Sub clCapacityUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clCapacityUp.Click
    ' The limit is checked on the pointer, but the increment is applied to the indicator and then
    ' copied back. This works only because every handler keeps the two values equal.
    If (gcLinearCapacity.LinearGauges("GalleryGauge").Pointers("Default").Value < gcLinearCapacity.LinearGauges("GalleryGauge").Scales("Default").Maximum) Then
      gcCapacity.NumericIndicators("Indicator1").Value = gcCapacity.NumericIndicators("Indicator1").Value + 1
      gcLinearCapacity.LinearGauges("GalleryGauge").Pointers("Default").Value = gcCapacity.NumericIndicators("Indicator1").Value
    End If
    gcCapacity.Focus()
    Me.Refresh()
    PopulatePlatformList()
  End Sub

  Private Sub clCapacityDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clCapacityDown.Click
    ' The floor is 1, so one click from 1 leaves the value unchanged.
    If (gcLinearCapacity.LinearGauges("GalleryGauge").Pointers("Default").Value > 1) Then
      gcCapacity.NumericIndicators("Indicator1").Value = gcCapacity.NumericIndicators("Indicator1").Value - 1
      gcLinearCapacity.LinearGauges("GalleryGauge").Pointers("Default").Value = gcCapacity.NumericIndicators("Indicator1").Value
    End If
    gcCapacity.Focus()
    Me.Refresh()
    PopulatePlatformList()
  End Sub

  Private Sub clStep1NextStep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clStep1NextStep.Click
    ' The old step is saved first so that UpdateCapacityWizardScreen can see both the step being
    ' left and the new one.
    CapacityWizardPreviousStep = CapacityWizardStep
    CapacityWizardStep = CapacityWizardStep + 1
    UpdateCapacityWizardScreen()
  End Sub

  Private Sub clNothingDiscardResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clNothingDiscardResults.Click
    Me.Close()
  End Sub

  Private Sub clPrintResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clPrintResults.Click
    ' The text is pushed into the print form before it is shown modally.
    n.tbNumbers.Text = StringToPrint
    n.ShowDialog()
  End Sub

  Private Sub chartDriveAllocations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chartDriveAllocations.Click
  End Sub

  ''' <summary>
  ''' Returns data + spare + parity disks for one drive node, or 0 for Nothing. Data disks are the
  ''' requested capacity divided by (right-sized size - 0.0205) / 1000, passed through RoundUp,
  ''' multiplied by 1.1 and passed through RoundUp again. Example: a capacity of 10 with a
  ''' right-sized value of 500 gives 10 / 0.4999795, just over 20, before the first RoundUp.
  ''' </summary>
  Private Function getTotalDrivesNeeded(ByVal xmlDrive As XmlNode) As Integer
    Dim totalDrivesNeeded As Integer = 0

    If (Not xmlDrive Is Nothing) Then
      Dim dataDisksNeeded, spareDisksNeeded, parityDisksNeeded As Integer
      Dim marketingDrive As String
      Dim xmlDriveVendor As XmlNode = GetDriveVendor(xmlDrive)
      Dim driveVendor As String = Get_Child_Element_Text(xmlDriveVendor, "text", False)
      Dim rightSizedDriveSize = GetDriveSpecDoubleValue(xmlDrive, "nodeRightSizedCapacity", 0)

      dataDisksNeeded = RoundUp(1.1 * RoundUp(gcCapacity.NumericIndicators("Indicator1").Value / ((rightSizedDriveSize - 0.0205) / 1000)))
      spareDisksNeeded = 0
      parityDisksNeeded = 0

      ' The match is on exact vendor text. A vendor not listed here keeps 0 spares and 0 parity,
      ' so its total is data disks alone.
      Select Case driveVendor
        Case "EMC"
          ' Spares are RoundUp(data / 7), and parity is based on data plus spares. With 24 data
          ' disks the spare division is 24 / 7 ≈ 3.43, and parity is RoundUp((24 + spares) / 30).
          spareDisksNeeded = RoundUp(dataDisksNeeded / 7)
          parityDisksNeeded = RoundUp((dataDisksNeeded + spareDisksNeeded) / 30)
        Case "GaldaLor"
          marketingDrive = GetDriveSpecValue(xmlDrive, "nodeInterface")
          If (marketingDrive = "FC") Then
            ' For this vendor, spares always come in pairs. FC drives use a divisor of 14 and
            ' every other interface uses 12, so 24 data disks give 2 * RoundUp(24 / 14 ≈ 1.71) on
            ' FC.
            spareDisksNeeded = 2 * RoundUp(dataDisksNeeded / 14)
          Else
            spareDisksNeeded = 2 * RoundUp(dataDisksNeeded / 12)
          End If
          parityDisksNeeded = RoundUp((dataDisksNeeded + spareDisksNeeded) / 28)
      End Select

      totalDrivesNeeded = dataDisksNeeded + spareDisksNeeded + parityDisksNeeded
    End If
    Return totalDrivesNeeded

  End Function

  ''' <summary>
  ''' A drive passes only when its platform pairing has a limit and the computed total stays
  ''' strictly below it. A Nothing drive is never allowed.
  ''' </summary>
  Private Function isDriveAllowed(ByVal xmlDrive As XmlNode) As Boolean
    Dim bDriveIsNeeded As Boolean = False

    If (Not xmlDrive Is Nothing) Then
      Dim xmlPlatform As Object = GetDrivePlatform(xmlDrive)
      Dim maxDrivesAllowed, maxDrivesInDrive, maxDrivesForPlatformDrivePair, totalDrivesNeeded

      maxDrivesAllowed = GetPlatformSpecIntValue(xmlPlatform, "nodeMaximumDiskDrivesforthisPlatform", 0)

      maxDrivesInDrive = GetDriveSpecIntValue(xmlDrive, "nodeMaximumDiskDrivesforthisPlatform", 0)
      ' The tighter of the platform's limit and the drive's own limit is used. For example, 240
      ' and 120 give 120, and a 0 from either side gives 0, which rejects the drive.
      maxDrivesForPlatformDrivePair = Min(maxDrivesInDrive, maxDrivesAllowed)
      totalDrivesNeeded = getTotalDrivesNeeded(xmlDrive)

      ' --- Make sure this drive is allowed on this platform and that it needs fewer
      ' --- drives than are available on this platform
      If (maxDrivesForPlatformDrivePair > 0) And (totalDrivesNeeded < maxDrivesForPlatformDrivePair) Then
        bDriveIsNeeded = True
      End If
    End If

    Return bDriveIsNeeded

  End Function

#End Region

#Region "---------------------------------------------  Common Button Events ---------------------------------------------"

  Private Sub clCopyToMyPortfolio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clCopyToMyPortfolio.Click
    ' Selections are stored from the summary labels' current text, with the same string as display
    ' text and value. They are written in the order that cloneFromData replays them.
    Dim txSelects As MyPortfolioDataRootNode = MyPortfolioNodeFactory.Instance.createDataRootNode(Me.myPlugin)

    ' capacity requested
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.UserSelections, "nodeCapacityRequested", 0, "Capacity Requested", lblCapacity.Text, lblCapacity.Text)

    ' platform selected
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.UserSelections, "nodePlatform", 0, "Platform", lblPlatform.Text, lblPlatform.Text)

    ' OS selected
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.UserSelections, "nodeOperatingSystem", 0, "Operating System", lblOperatingSystem.Text, lblOperatingSystem.Text)

    ' max platform capacity
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.UserSelections, "nodePlatformCapacity", 0, "Platform Max Capacity", lblMaximumCapacity.Text, lblMaximumCapacity.Text)

    ' max drives allowed for platform
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.UserSelections, "nodePlatformMaxDrives", 0, "Platform Max Drives", lblMaximumDisks.Text, lblMaximumDisks.Text)

    ' drive type on screen
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.UserSelections, "nodeDriveType", 0, "Disk Drive Type", lblDiskDriveType.Text, lblDiskDriveType.Text)

    ' drive mix
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.UserSelections, "nodeDriveMix", 0, "Disk Drive Mix", lblDiskDriveMix.Text, lblDiskDriveMix.Text)

    ' --- Save the resulting numbers also if they are available 
    Dim dResult As Double

    ' Each result is read from its step-5 gauge indicator. The display form uses N3 in the current
    ' culture, and the value form uses CStr, which also formats with the current culture.
    dResult = gcStep5NetUsable.NumericIndicators("Indicator1").Value
    ' The base 10 and base 2 usable figures share the node type "nodeUsableSpace" and differ only
    ' in their caption. The raw pair does the same with "nodeMarketingSpace".
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.Results, "nodeUsableSpace", 4, "Net Usable Space (Base 10)", String.Format("{0:N3} TB", dResult), CStr(dResult))
    dResult = gcStep5NetUsable2.NumericIndicators("Indicator1").Value
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.Results, "nodeUsableSpace", 4, "Net Usable Space (Base 2)", String.Format("{0:N3} TB", dResult), CStr(dResult))
    dResult = gcStep5Raw.NumericIndicators("Indicator1").Value
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.Results, "nodeMarketingSpace", 4, "Marketing Raw Space (Base 10)", String.Format("{0:N3} TB", dResult), CStr(dResult))
    dResult = gcStep5Raw2.NumericIndicators("Indicator1").Value
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.Results, "nodeMarketingSpace", 4, "Marketing Raw Space (Base 2)", String.Format("{0:N3} TB", dResult), CStr(dResult))
    dResult = gcStep5SpareDisks.NumericIndicators("Indicator1").Value
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.Results, "nodeSpareDisks", 4, "Spare Disks", CStr(dResult), CStr(dResult))
    dResult = gcStep5ParityDisks.NumericIndicators("Indicator1").Value
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.Results, "nodeParityDisks", 4, "Parity Disks", CStr(dResult), CStr(dResult))
    dResult = gcStep5DataDisks.NumericIndicators("Indicator1").Value
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.Results, "nodeDataDisks", 4, "Data Disks", CStr(dResult), CStr(dResult))
    dResult = gcStep5TotalDisks.NumericIndicators("Indicator1").Value
    MyPortfolioNodeFactory.Instance.createDataNode(txSelects.Results, "nodeTotalDisks", 4, "Total Disks", CStr(dResult), CStr(dResult))

    ' The data root is built whether or not there is a plugin, but it is handed on only when
    ' myPlugin is set.
    If Not myPlugin Is Nothing Then myPlugin.copyDataToMyPortfolio(txSelects)

  End Sub

#End Region

#Region "-----------------------------------------  Drive & Platform Recalculation -----------------------------------------"

#End Region

#Region "----------------------------------------  cloneFromData  -----------------------------------------"

  ''' <summary>
  ''' Rebuilds the wizard from a saved portfolio entry by replaying each user selection through the
  ''' same controls and update methods a user would trigger. Each step is advanced first, so the
  ''' needed screen is active. Entries belonging to another plugin id are ignored.
  ''' </summary>
  Protected Overrides Sub cloneFromData(ByVal mpSource As MyPortfolioDataRootNode)
    Dim myNumberFormat As NumberFormatInfo = modXmlUtil.fmtEnUs
    If Not mpSource Is Nothing AndAlso mpSource.NodeType = myPlugin.getPluginId() Then
      Me.CapacityWizardStep = 1
      Me.UpdateCapacityWizardScreen()

      Dim culLocal As CultureInfo

      ' Saved numbers were formatted with the saving machine's culture, so they are parsed with
      ' the stored locale rather than the default fmtEnUs. An unknown locale name makes
      ' GetCultureInfo throw.
      Dim strLocale As String = mpSource.Specifications.Locale
      culLocal = CultureInfo.GetCultureInfo(strLocale)
      myNumberFormat = culLocal.NumberFormat

      ' Replay follows the stored order. The operating system case does not change the step and
      ' relies on the platform case having already moved to step 3.
      For Each mpChild As MyPortfolioNode In mpSource.UserSelections.Children
        Dim type As String = mpChild.NodeType
        Dim textData As String = mpChild.TextData

        Select Case type
          Case "nodeCapacityRequested"
            CapacityWizardStep = 2
            UpdateCapacityWizardScreen()

            ' Only the text before the first space is parsed. For example, "1,5 TB" under a German
            ' locale gives 1.5. Text with no space, or with a space at index 0, is parsed whole.
            Dim idx As Integer = textData.IndexOf(" "c)
            Dim dval As Double = Double.Parse(IIf(idx > 0, textData.Substring(0, idx), textData), myNumberFormat)

            gcCapacity.NumericIndicators("Indicator1").Value = dval
            gcLinearCapacity.LinearGauges("GalleryGauge").Pointers("Default").Value = gcCapacity.NumericIndicators("Indicator1").Value
            PopulatePlatformList()

          Case "nodePlatform"
            CapacityWizardStep = 3
            UpdateCapacityWizardScreen()

            ' FindStringExact returns -1 when the platform is no longer listed, which leaves
            ' nothing selected. The handler is then called directly with Nothing for sender and e,
            ' so it must not use either.
            lbPlatforms.SelectedIndex = lbPlatforms.FindStringExact(textData)
            lbPlatforms_SelectedIndexChanged(Nothing, Nothing)

          Case "nodeOperatingSystem"
            lbOperatingSystems.SelectedIndex = lbOperatingSystems.FindStringExact(textData)
            lbOperatingSystems_SelectedIndexChanged(Nothing, Nothing)

          Case "nodeDriveType"
            CapacityWizardStep = 4
            UpdateCapacityWizardScreen()

            ' All three drive type radios are cleared first, so text that matches none of their
            ' captions leaves no type selected before UpdateAvailableDriveType runs.
            rbFibreChannelDisk.Checked = False
            rbSASDisk.Checked = False
            rbSATADisk.Checked = False

            If textData = rbFibreChannelDisk.Text Then
              rbFibreChannelDisk.Checked = True
            ElseIf textData = rbSASDisk.Text Then
              rbSASDisk.Checked = True
            ElseIf textData = rbSATADisk.Text Then
              rbSATADisk.Checked = True
            End If
            UpdateAvailableDriveType()

          Case "nodeDriveMix"
            rbLotsofDisks.Checked = False
            rbHigherCapacityDisks.Checked = False

            ' Any saved mix text not starting with "Lots of" restores as higher capacity disks,
            ' including empty text.
            If textData.StartsWith("Lots of") Then
              rbLotsofDisks.Checked = True
            Else
              rbHigherCapacityDisks.Checked = True
            End If
            UpdateSelectedDriveType()

        End Select
      Next

      ' The wizard always ends on the results screen, even if some selections were missing or did
      ' not match.
      CapacityWizardStep = 5
      UpdateCapacityWizardScreen()
      pbMagicWand.Focus()
    End If

  End Sub

#End Region


#End Region

End Class
