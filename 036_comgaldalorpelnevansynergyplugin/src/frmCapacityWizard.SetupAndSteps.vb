Option Explicit On

Imports System.Xml
Imports System.Drawing
Imports com.galdalor.pelnevan.synergy.database.modXmlSynergy
Imports com.galdalor.pelnevan.synergy.common.modXmlUtil
Imports ICreate.VersionControl
Imports com.galdalor.pelnevan.synergy.database
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.pluginAPI

Partial Public Class frmCapacityWizard
    Inherits SynergyForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Only forwards the plugin and the optional portfolio source to the base form; control setup
    ''' happens in the initializeForm override instead.
    ''' </summary>
    Public Sub New(ByVal plugin As SynergyPlugin, Optional ByVal mpSource As MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)

    End Sub

#End Region
    ''' <summary>
    ''' Created together with each wizard instance, so a print form object already exists before
    ''' step 6 turns printing on.
    ''' </summary>
    Public n As New frmCapacityWizardPrint

    ''' <summary>
    ''' InitializeComponent must run before Populate_Controls, because that method sets properties
    ''' on designer-created controls. The step counter is set to 1 here, but the first screen is
    ''' only drawn when the form loads.
    ''' </summary>
    Protected Overrides Sub initializeForm()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Populate_Controls()
        CapacityWizardStep = 1
    End Sub

    ''' <summary>
    ''' Draws step 1 from the counter that initializeForm set, then gives focus to the picture box
    ''' rather than to an input control or button.
    ''' </summary>
    Private Sub frmCapacityWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateCapacityWizardScreen()
        pbMagicWand.Focus()
    End Sub

    ''' <summary>
    ''' Sets the starting choices: Fibre Channel drives and the many-disks mix are checked before
    ''' the user reaches step 4, so both radio groups always begin with a selection.
    ''' </summary>
    Private Sub Populate_Controls()
        rbFibreChannelDisk.Checked = True
        rbLotsofDisks.Checked = True

        ' The capacity pointer runs from 0 to 1000 and snaps at an interval of 1, so dragging it
        ' lands on whole terabyte values such as 37 or 38 rather than fractions.
        With gcLinearCapacity.LinearGauges("GalleryGauge")
            .Pointers("Default").Value = 1
            .Scales("Default").Minimum = 0
            .Scales("Default").Maximum = 1000
            .Pointers("Default").Interactive = True
            .Pointers("Default").SnappingEnabled = True
            .Pointers("Default").SnappingInterval = 1
        End With

        ' Step 3 reads this indicator into the capacity summary. It starts at 1, the low end of
        ' the 1 to 1000 range that the step 2 help text describes.
        gcCapacity.NumericIndicators("Indicator1").Value = 1

        ' Each help picture box and warning icon gets its explanation as a tooltip, so the help
        ' appears on hover without taking space on the step panels.
        ToolTip1.SetToolTip(pbStep1Help1, "To proceed to the next step in this wizard," & vbNewLine _
                & "click on the green right arrow at the bottom" & vbNewLine _
                & "of this form labeled 'Next Step'.")

        ToolTip1.SetToolTip(pbStep2Help1, "Enter a whole number between 1 and 1000" & vbNewLine _
                & "that represents the amount of usable capacity" & vbNewLine _
                & "you will need expressed in Terrabytes (TB)." & vbNewLine _
                & vbNewLine _
                & "You can enter this value directly by clicking" & vbNewLine _
                & "on the digital display, or by dragging the green" & vbNewLine _
                & "index arrow left and right, or clicking on the" & vbNewLine _
                & "blue up and down arrows.")
        ToolTip1.SetToolTip(pbStep3Help1, "Now the fun stuff." & vbNewLine _
                & vbNewLine _
                & "The list below represents only platforms that" & vbNewLine _
                & "can address the amount of usable capacity you" & vbNewLine _
                & "specified in Step 2." & vbNewLine _
                & vbNewLine _
                & "Select one platform from the list.")
        ' Attached to warning icons that appear only when a search finds nothing; the second
        ' icon's visibility is set in lbOperatingSystems_SelectedIndexChanged.
        ToolTip1.SetToolTip(pbNoPlatformFoundWarning, "No platforms were found that are able to address" & vbNewLine _
               & "the capacity you specified in Step 2.  Click the" & vbNewLine _
               & "green left arrow at the bollom of this form" & vbNewLine _
               & "labeled 'Previous Step' to go back and reduce" & vbNewLine _
               & "the amount of capacity.")
        ToolTip1.SetToolTip(pbNoDiskDrivesFoundWarning, "No disk drives were found that are able to address" & vbNewLine _
               & "the capacity, platform and OS combination.  You may" & vbNewLine _
               & "be able to correct this by selecting a different" & vbNewLine _
               & "version of operating system.  If that does not work," & vbNewLine _
               & "click the green left arrow to revise your choices.")
        ToolTip1.SetToolTip(pbStep4Help1, "Let's fine tune your configuration." & vbNewLine _
                & vbNewLine _
                & "There are three major categories of disk drives" & vbNewLine _
                & "supported by Synergy.  Each category has unique" & vbNewLine _
                & "qualities and charecteristics.  Broadly speaking," & vbNewLine _
                & "they differ from each other by price and performance." & vbNewLine _
                & vbNewLine _
                & "Fibre Channel Disk is generally faster but more expensive." & vbNewLine _
                & vbNewLine _
                & "SAS and SATA Disk are available in larger capacities but." & vbNewLine _
                & "may be slower.  As a concession for speed, they are" & vbNewLine _
                & "potentially less expensive." & vbNewLine _
                & vbNewLine _
                & "Select one drive type.")
        ToolTip1.SetToolTip(pbStep4Help2, "We now need to specify general performance requirements." & vbNewLine _
                & vbNewLine _
                & "While not always true, it is generally understood that" & vbNewLine _
                & "a higher quantity of disk drives provides more performance" & vbNewLine _
                & "or I/Os for the same amount of capacity as compared to" & vbNewLine _
                & "fewer high capacity drives." & vbNewLine _
                & vbNewLine _
                & "Conversly, fewer disk drives, of a higher capacity, can be" & vbNewLine _
                & "a financially economical way to build a configuration." & vbNewLine _
                & "You need to balance this decision with your specific" & vbNewLine _
                & "business requirements." & vbNewLine _
                & vbNewLine _
                & "When in doubt, ask your Storage Administrator or" & vbNewLine _
                & "qualified GaldaLor Systems Engineer." & vbNewLine _
                & vbNewLine _
                & "Select your prefered drive characteristic.")
        ToolTip1.SetToolTip(pbStep5Help1, "Alright!  You did it." & vbNewLine _
                & vbNewLine _
                & "There are two areas to focus in on." & vbNewLine _
                & vbNewLine _
                & "Make note of both 'Total Disks' and 'Net Usable'." & vbNewLine _
                & vbNewLine _
                & "The 'Total Disks' value represents the combined total" & vbNewLine _
                & "of 'Parity Disks', 'Data Disks', and 'Spare Disks'." & vbNewLine _
                & "This is the number of disks required to support the" & vbNewLine _
                & "capacity requested back at Step 2." & vbNewLine _
                & vbNewLine _
                & "The 'Net Usable' value represents the amount of capacity" & vbNewLine _
                & "expressed in Terrabytes (TB) that is either equal to or." & vbNewLine _
                & "greater than the amount of capacity requested back at Step 2." & vbNewLine _
                & "It is completely normal that the 'Raw' value is larger than the" & vbNewLine _
                & "'Net Usable'.  The margin between those two values is usually" & vbNewLine _
                & "attributable to right sizing and data protection.")
        ' Shows the base 10 to base 2 conversion used to explain the gap between raw and net
        ' figures. For example, 1000 GB in base 10 gives 1000 * 1000000000 / 1073741824, about
        ' 931.3 GB in base 2.
        ToolTip1.SetToolTip(pbStep5Help2, "Synergy uses the following simple formula to convert from Base 10 to Base 2:" & vbNewLine _
                & vbNewLine _
                & "Base 2 Capacity GB = (Base 10 Capacity GB) * 1000000000) / 1073741824" & vbNewLine _
                & vbNewLine _
                & "1073741824 = 1024 * 1024 * 1024" & vbNewLine _
                & vbNewLine _
                & "For further reading on this topic, check out these web sites:" & vbNewLine _
                & "http://en.wikipedia.org/wiki/Binary_numeral_system" & vbNewLine _
                & "http://www.diskview.com/disk-size-discrepancy.htm" & vbNewLine _
                & "http://www.wiebetech.com/whitepapers/BillionEqualBillion.pdf")
        ToolTip1.SetToolTip(pbStep6Help1, "For maximum flexibility choose 'Paste into the Advanced Capacity Visualizer'." & vbNewLine _
                & "From there, you can save the results for future viewing in 'My Portfolio'." & vbNewLine _
                & vbNewLine _
                & "'Print Results' simply prints the results shown in Step 5." & vbNewLine _
                & vbNewLine _
                & "The last choice, 'Nothing - Discard Results', does just that.  Choosing this" & vbNewLine _
                & "abandons the results and exits the wizard.")
    End Sub

    Private Sub frmCapacityWizard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Does nothing on step 1. Otherwise it saves the step being left in CapacityWizardPreviousStep
    ''' before stepping back, then redraws. For example, going back from step 4 stores 4 and shows
    ''' step 3.
    ''' </summary>
    Private Sub clPreviousStep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clPreviousStep.Click

        If CapacityWizardStep > 1 Then
            CapacityWizardPreviousStep = CapacityWizardStep
            CapacityWizardStep = CapacityWizardStep - 1
            UpdateCapacityWizardScreen()
        End If

    End Sub
    ''' <summary>
    ''' Stops at step 6. Moving forward from step 5 stores 5 as the previous step and sets the
    ''' counter to 6 before the redraw.
    ''' </summary>
    Private Sub clNextStep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clNextStep.Click
        If CapacityWizardStep < 6 Then
            CapacityWizardPreviousStep = CapacityWizardStep
            CapacityWizardStep = CapacityWizardStep + 1
            UpdateCapacityWizardScreen()
        End If

    End Sub
    ''' <summary>
    ''' Resets the whole screen and then rebuilds it for the current step. Because every summary
    ''' label is hidden first, each case must show again all the summaries for the steps before it,
    ''' or they would vanish when the user moves on.
    ''' </summary>
    Private Sub UpdateCapacityWizardScreen()
        ' Produces captions such as "Step 3 of 6"; the total of 6 matches the limit in
        ' clNextStep_Click.
        lblCapacityWizardStep.Text = "Step " & CapacityWizardStep & " of 6"

        ' Both navigation buttons start disabled. A case that never enables Next, as step 3 does,
        ' leaves it off until a platform or operating system selection turns it on.
        clPreviousStep.Enabled = False
        clNextStep.Enabled = False

        pbMagicWand.Focus()

        ' Only one step panel is visible at a time; every case below shows exactly one.
        gbStep1.Visible = False
        gbStep2.Visible = False
        gbStep3.Visible = False
        gbStep4.Visible = False
        gbStep5.Visible = False
        gbStep6.Visible = False

        ' Clears the summary column so that it never shows choices from steps the user has gone
        ' back past.
        lblYourChoicesCheckMarkCapacityRequested.Visible = False
        lblYourChoicesCapacityRequested.Visible = False
        lblCapacity.Visible = False
        lblYourChoicesCheckMarkPlatformSelected.Visible = False
        lblYourChoicesPlatformSelected.Visible = False
        lblPlatform.Visible = False
        lblOperatingSystem.Visible = False
        lblYourChoicesCheckMarkDiskDriveTypeSelected.Visible = False
        lblYourChoicesDiskDriveTypeSelected.Visible = False
        lblDiskDriveType.Visible = False
        lblDiskDriveMix.Visible = False
        lblYourChoicesCheckMarkNetUsable.Visible = False
        lblYourChoicesNetUsable.Visible = False
        lblNetUsable.Visible = False

        Select Case CapacityWizardStep
            Case 1
                clPreviousStep.Enabled = False
                clNextStep.Enabled = True

                gbStep1.Enabled = True
                gbStep1.Visible = True
                clPrintResults.Enabled = False
            ' The platform list is rebuilt here as well as at step 3. Each panel is moved to
            ' gbStep1's location, so all steps appear in the same place on the form.
            Case 2
                PopulatePlatformList()

                clPreviousStep.Enabled = True
                clNextStep.Enabled = True
                gbStep2.Location = gbStep1.Location

                gbStep2.Enabled = True
                gbStep2.Visible = True
                clPrintResults.Enabled = False
            Case 3
                ' The requested capacity is captured only when step 3 is entered. For example, an
                ' indicator value of 250 becomes "250 TB", and changing the value at step 2 later
                ' shows up on the next visit to step 3.
                lblCapacity.Text = gcCapacity.NumericIndicators("Indicator1").Value & " TB"
                lblYourChoicesCheckMarkCapacityRequested.Visible = True
                lblYourChoicesCapacityRequested.Visible = True
                lblCapacity.Visible = True

                ' Rebuilds the platform list on each arrival at step 3, so it reflects the
                ' capacity that was just captured above.
                PopulatePlatformList()

                ' Next is deliberately left off here. The platform and operating system selection
                ' handlers decide whether the user may continue.
                clPreviousStep.Enabled = True

                gbStep3.Location = gbStep1.Location

                gbStep3.Enabled = True
                gbStep3.Visible = True
                clPrintResults.Enabled = False
            Case 4
                lblYourChoicesCheckMarkCapacityRequested.Visible = True
                lblYourChoicesCapacityRequested.Visible = True
                lblCapacity.Visible = True

                ' The chosen platform and operating system are copied from the list boxes' current
                ' text when step 4 is entered. The copied operating system label is then used to
                ' reselect that system if the platform is changed later.
                lblPlatform.Text = lbPlatforms.Text
                lblOperatingSystem.Text = lbOperatingSystems.Text
                lblYourChoicesCheckMarkPlatformSelected.Visible = True
                lblYourChoicesPlatformSelected.Visible = True
                lblPlatform.Visible = True
                lblOperatingSystem.Visible = True

                clPreviousStep.Enabled = True
                clNextStep.Enabled = True

                gbStep4.Location = gbStep1.Location

                gbStep4.Enabled = True
                gbStep4.Visible = True
                clPrintResults.Enabled = False
            Case 5
                lblYourChoicesCheckMarkCapacityRequested.Visible = True
                lblYourChoicesCapacityRequested.Visible = True
                lblCapacity.Visible = True
                lblYourChoicesCheckMarkPlatformSelected.Visible = True
                lblYourChoicesPlatformSelected.Visible = True
                lblPlatform.Visible = True
                lblOperatingSystem.Visible = True
                ' Summarises whichever drive type radio button is checked; if none is checked, the
                ' label keeps its earlier text.
                If rbFibreChannelDisk.Checked Then
                    lblDiskDriveType.Text = rbFibreChannelDisk.Text
                ElseIf rbSASDisk.Checked Then
                    lblDiskDriveType.Text = rbSASDisk.Text
                ElseIf rbSATADisk.Checked Then
                    lblDiskDriveType.Text = rbSATADisk.Text
                End If
                If rbLotsofDisks.Checked = True Then
                    lblDiskDriveMix.Text = rbLotsofDisks.Text
                ElseIf rbHigherCapacityDisks.Checked = True Then
                    lblDiskDriveMix.Text = rbHigherCapacityDisks.Text
                End If
                lblYourChoicesCheckMarkDiskDriveTypeSelected.Visible = True
                lblYourChoicesDiskDriveTypeSelected.Visible = True
                lblDiskDriveType.Visible = True
                lblDiskDriveMix.Visible = True
                lblYourChoicesCheckMarkNetUsable.Visible = True
                lblYourChoicesNetUsable.Visible = True
                lblNetUsable.Visible = True

                ' Refreshes the drive selection from the current type and mix before Recalculate
                ' produces the step 5 figures.
                UpdateSelectedDriveType()

                Recalculate()
                clPreviousStep.Enabled = True
                clNextStep.Enabled = True
                gbStep5.Location = gbStep1.Location

                gbStep5.Enabled = True
                gbStep5.Visible = True
                clPrintResults.Enabled = False
            ' Step 6 shows the full summary of choices and recalculates again, so the figures it
            ' offers for printing or keeping match the current selections.
            Case 6
                lblYourChoicesCheckMarkCapacityRequested.Visible = True
                lblYourChoicesCapacityRequested.Visible = True
                lblCapacity.Visible = True
                lblYourChoicesCheckMarkPlatformSelected.Visible = True
                lblYourChoicesPlatformSelected.Visible = True
                lblPlatform.Visible = True
                lblOperatingSystem.Visible = True
                If rbFibreChannelDisk.Checked Then
                    lblDiskDriveType.Text = rbFibreChannelDisk.Text
                ElseIf rbSASDisk.Checked Then
                    lblDiskDriveType.Text = rbSASDisk.Text
                ElseIf rbSATADisk.Checked Then
                    lblDiskDriveType.Text = rbSATADisk.Text
                End If
                If rbLotsofDisks.Checked = True Then
                    lblDiskDriveMix.Text = rbLotsofDisks.Text
                ElseIf rbHigherCapacityDisks.Checked = True Then
                    lblDiskDriveMix.Text = rbHigherCapacityDisks.Text
                End If
                lblYourChoicesCheckMarkDiskDriveTypeSelected.Visible = True
                lblYourChoicesDiskDriveTypeSelected.Visible = True
                lblDiskDriveType.Visible = True
                lblDiskDriveMix.Visible = True
                lblYourChoicesCheckMarkNetUsable.Visible = True
                lblYourChoicesNetUsable.Visible = True
                lblNetUsable.Visible = True
                lblYourChoicesCheckMarkCapacityRequested.Visible = True
                lblYourChoicesCapacityRequested.Visible = True
                lblCapacity.Visible = True
                lblYourChoicesCheckMarkPlatformSelected.Visible = True
                lblYourChoicesPlatformSelected.Visible = True
                lblPlatform.Visible = True
                lblYourChoicesCheckMarkDiskDriveTypeSelected.Visible = True
                lblYourChoicesDiskDriveTypeSelected.Visible = True
                lblDiskDriveType.Visible = True
                lblDiskDriveMix.Visible = True

                ' Recalculated again on entry, because the user may have come back after changing
                ' earlier choices.
                Recalculate()

                clPreviousStep.Enabled = True
                ' Step 6 is the last step, so only Previous remains available.
                clNextStep.Enabled = False

                gbStep6.Location = gbStep1.Location

                gbStep6.Enabled = True
                gbStep6.Visible = True
                ' Printing is enabled only on step 6; every other case turns it off.
                clPrintResults.Enabled = True
        End Select

        ' Focus is moved again after the panels change visibility, so it stays off the newly shown
        ' step's controls.
        pbMagicWand.Focus()

    End Sub

    ''' <summary>
    ''' First updates which interface and drive types are available and enables Next if any drive
    ''' type radio button is still enabled. Then it rebuilds the operating system list for the
    ''' selected platform. Setting the list's selection at the end raises
    ''' lbOperatingSystems_SelectedIndexChanged, which refreshes the limit labels.
    ''' </summary>
    Private Sub lbPlatforms_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbPlatforms.SelectedIndexChanged
        UpdateAvailableInterfaceType()
        UpdateAvailableDriveType()
        If (rbFibreChannelDisk.Enabled = True) Or (rbSASDisk.Enabled = True) Or (rbSATADisk.Enabled = True) Then
            clNextStep.Enabled = True
        Else
            clNextStep.Enabled = False
        End If
        Dim lvItem As XmlNode
        Dim vendorNode As XmlNode
        Dim sVendor As String
        Dim sPlatform As String
        Dim lvPlatformItems As XmlNodeList
        Dim lvPlatformItems2 As XmlNodeList

        lvItem = GetSelectedXMLNode(lbPlatforms)
        ' With no platform selected, the handler returns here and the operating system list keeps
        ' its previous entries.
        If lvItem Is Nothing Then Exit Sub

        lbOperatingSystems.Items.Clear()

        Dim vendorOS As XmlNode, subOS As XmlNode

        vendorNode = GetPlatformVendor(lvItem)
        sVendor = Get_Child_Element_Text(vendorNode, "text", False)
        sPlatform = Get_Child_Element_Text(lvItem, "text", False)
        ' Selects the vendor's operating systems whose hardware list contains a platform with
        ' exactly the chosen name. For example, the platform "P1" produces the filter text="P1".
        lvPlatformItems = vendorNode.SelectNodes("nodeOperatingSystemRoot/nodeOperatingSystem[nodeHardwareRoot/nodePlatformRoot/nodePlatform[text=""" & sPlatform & """]]")
        For Each vendorOS In lvPlatformItems
            subOS = GetOperatingSystemPlatform(vendorOS, sPlatform)
            lvPlatformItems2 = GetPlatformDiskDrives(subOS)
            ' An operating system is offered only if at least one of its disk drives for this
            ' platform passes IsDriveAllowed. Exit For stops after the first allowed drive, so
            ' each system is added once.
            For Each subOS In lvPlatformItems2
                If IsDriveAllowed(subOS) Then
                    ' The list item wraps the operating system node itself; GetSelectedXMLNode
                    ' later reads that node back from the list.
                    lbOperatingSystems.Items.Add(New SynergyDataItem(vendorOS, Nothing))
                    Exit For
                End If
            Next
        Next

        ' Keeps the user's earlier operating system choice when the new platform also offers it.
        ' For example, if the label reads "OS A" and that name is in the new list, it is
        ' reselected; otherwise, or while the label is still "unassigned", the first entry is
        ' chosen.
        If lbOperatingSystems.Items.Count > 0 Then
            If lblOperatingSystem.Text <> "unassigned" Then
                Dim index As Integer
                index = lbOperatingSystems.FindStringExact(lblOperatingSystem.Text)
                If index >= 0 Then
                    lbOperatingSystems.Text = lblOperatingSystem.Text
                Else
                    lbOperatingSystems.SelectedIndex = 0
                End If
            Else
                lbOperatingSystems.SelectedIndex = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Next is enabled only when an operating system is chosen and at least one drive type remains
    ''' enabled; otherwise the no-drives warning icon is shown. It then finds the node for the
    ''' selected platform within the chosen operating system and shows its maximum disk count and
    ''' capacity.
    ''' </summary>
    Private Sub lbOperatingSystems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbOperatingSystems.SelectedIndexChanged
        UpdateAvailableInterfaceType()
        UpdateAvailableDriveType()
        If (lbOperatingSystems.Text <> "") And ((rbFibreChannelDisk.Enabled = True) Or (rbSASDisk.Enabled = True) Or (rbSATADisk.Enabled = True)) Then
            clNextStep.Enabled = True
            pbNoDiskDrivesFoundWarning.Visible = False
        Else
            clNextStep.Enabled = False
            pbNoDiskDrivesFoundWarning.Visible = True
        End If

        Dim lvPlatformItem, lvOSItem As XmlNode

        lvPlatformItem = GetSelectedXMLNode(lbPlatforms)
        lvOSItem = GetSelectedXMLNode(lbOperatingSystems)
        ' Both selections are needed to find the platform and operating system pairing; if either
        ' is missing, the limit labels keep their old values.
        If lvPlatformItem Is Nothing Or lvOSItem Is Nothing Then Exit Sub

        Dim lvPlatformOSItem As XmlNode
        lvPlatformOSItem = GetOperatingSystemPlatform(lvOSItem, lvPlatformItem)
        If lvPlatformOSItem Is Nothing Then Exit Sub

        ' These limits come from the platform node under the selected operating system, so the
        ' same platform can show different limits under different systems.
        lblMaximumDisks.Text = GetPlatformSpecValue(lvPlatformOSItem, "nodeMaximumDiskDrivesforthisPlatform")
        lblMaximumCapacity.Text = GetPlatformSpecValue(lvPlatformOSItem, "nodeMaximumCapacityforthisPlatform")

    End Sub

    ''' <summary>
    ''' A switch between radio buttons raises CheckedChanged on both the button being unchecked and
    ''' the one being checked, so UpdateAvailableDriveType runs twice for each switch.
    ''' </summary>
    Private Sub rbFibreChannelDisk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFibreChannelDisk.CheckedChanged
        UpdateAvailableDriveType()
    End Sub

    Private Sub rbSASDisk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSASDisk.CheckedChanged
        UpdateAvailableDriveType()
    End Sub
    Private Sub rbSATADisk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSATADisk.CheckedChanged
        UpdateAvailableDriveType()
    End Sub
    ''' <summary>
    ''' A change in drive mix updates only the drive selection. The results are recalculated when
    ''' step 5 or 6 is drawn.
    ''' </summary>
    Private Sub rbLotsofDisks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLotsofDisks.CheckedChanged
        UpdateSelectedDriveType()
    End Sub
    Private Sub rbHigherCapacityDisks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHigherCapacityDisks.CheckedChanged
        UpdateSelectedDriveType()
    End Sub

End Class
