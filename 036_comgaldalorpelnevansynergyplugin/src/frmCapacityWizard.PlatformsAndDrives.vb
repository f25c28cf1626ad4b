Imports com.galdalor.synergy.controls
Imports com.galdalor.pelnevan.synergy.plugins.capacityWizard.pluginSettings
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.Synergy.common.modDelegates
Imports com.galdalor.pelnevan.Synergy.common.modString
Imports com.galdalor.pelnevan.synergy.common.modXmlUtil
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.database.modXmlSynergy
Imports System.Xml
Imports System.IO
Imports System.Diagnostics
Imports com.galdalor.pelnevan.synergy.database

Partial Public Class frmCapacityWizard
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

#Region "Members"

#Region "Operating Systems Members"

#End Region

#End Region

    ''' <summary>
    ''' Loop through all of the Vendor->Platform nodes in the XML document and if the platform supports a maximum capacity greater than or equal to
    ''' the desired capacity and uses a drive with one of our configured interface types ('FC' or 'SAS' or 'SATA') then add it to the list of available
    ''' platforms.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PopulatePlatformList()
        Dim mXMLList As XmlNodeList
        Dim mXMLdoc As XmlDocument

        ' Clearing first means the duplicate check below only compares against platforms added
        ' during this run.
        lbPlatforms.Items.Clear()

        mXMLdoc = GetSynergyXML(False)
        mXMLList = GetVendors(mXMLdoc)
        For Each vendorNode As XmlNode In mXMLList
            Dim vendorName As String
            vendorName = Get_Child_Element_Text(vendorNode, "text", False)
            ' The path passes through each nodeOperatingSystem under the vendor, so one platform
            ' can be reached once per operating system. That is why the duplicate check is needed.
            Dim platformList As XmlNodeList = vendorNode.SelectNodes("nodeOperatingSystemRoot/nodeOperatingSystem/nodeHardwareRoot/nodePlatformRoot/nodePlatform")
            For Each platformNode As XmlNode In platformList
                ' The vendor->platform->maximumcapacity is the maximum size supported by any 1 instance of the platform.
                Dim maximumCapacity As Double
                ' A missing value yields -1, so such a platform fails any target of zero or more.
                maximumCapacity = GetPlatformSpecDoubleValue(platformNode, "nodeMaximumCapacityforthisPlatform", -1)
                ' Equality passes. For example, a platform maximum of 500 against a target of 500
                ' qualifies, while 499 does not.
                If maximumCapacity >= gcCapacity.NumericIndicators("Indicator1").Value Then
                    ' The platform meets the capacity target
                    ' Look for at least one disk drive of an acceptable interface type
                    Dim diskDriveList As XmlNodeList = GetPlatformDiskDrives(platformNode)
                    ' Only the existence of one allowed drive matters here, so the scan stops at
                    ' the first match.
                    Dim foundDrive As Boolean = False
                    For Each diskDrive As XmlNode In diskDriveList
                        If isDriveAllowed(diskDrive) Then
                            foundDrive = True
                            Exit For
                        End If
                    Next
                    If foundDrive Then
                        Dim platformName As String
                        platformName = Get_Child_Element_Text(platformNode, "text", False)
                        Dim vendorQualifiedPlatformName As String
                        ' For example, vendor "A" and platform "X" give "A.X". This keeps
                        ' same-named platforms of different vendors apart in the list.
                        vendorQualifiedPlatformName = vendorName & "." & platformName
                        ' ok to add the platform to the list
                        ' but first check if it's already added just in case there are duplicate entries in the XML file
                        Dim alreadyAdded As Boolean = False
                        For Each selectableItemObject As SynergyDataItem In lbPlatforms.Items
                            If selectableItemObject.ToString = vendorQualifiedPlatformName Then
                                alreadyAdded = True
                                Exit For
                            End If
                        Next
                        ' When duplicates occur, the list item keeps the XML node of the first
                        ' occurrence, and later nodes with the same qualified name are dropped.
                        If Not alreadyAdded Then lbPlatforms.Items.Add(New SynergyDataItem(platformNode, vendorQualifiedPlatformName))
                    End If
                End If
            Next
        Next

        ' After populating the platform list box, select the first item (this will cascade the selection of available operation systems
        ' and hard disk drive types).
        If lbPlatforms.Items.Count > 0 Then
            pbNoPlatformFoundWarning.Visible = False
            ' If there was a previously selected platform, try to re-select it
            If Me.lblPlatform.Text <> "unassigned" Then
                ' A stored name that is no longer among the qualifying platforms returns -1 and
                ' falls through to the first item.
                Dim selectedIndex As Integer = lbPlatforms.FindStringExact(Me.lblPlatform.Text)
                If selectedIndex >= 0 Then
                    ' Try to re-select the previously selected platform
                    lbPlatforms.SelectedIndex = selectedIndex
                Else
                    ' The platform is no longer in the list of choices (maybe the user changed the capacity), 
                    ' so select the first item in the list
                    lbPlatforms.SelectedIndex = 0
                End If
            Else
                ' No previously selected platform, 
                ' so select the first item in the list
                lbPlatforms.SelectedIndex = 0
            End If
            ' After re-selecting the previously selected platform, if there was one, try to re-select the previously selected operating system
            ' This could potentially not be the same Operating System as before if the user changed the platform
            If lbOperatingSystems.Items.Count > 0 Then
                ' This check runs after the platform selection is set, so it sees the
                ' operating-system list as that selection left it.
                If Me.lblOperatingSystem.Text <> "unassigned" Then
                    Dim selectedIndex As Integer = lbOperatingSystems.FindStringExact(Me.lblOperatingSystem.Text)
                    If selectedIndex >= 0 Then
                        ' Assigning Text to a ListBox selects the item with that text, which is
                        ' the entry FindStringExact just located.
                        lbOperatingSystems.Text = Me.lblOperatingSystem.Text
                    Else
                        ' The OS is no longer in the list of choices (maybe the user changed the platform), 
                        ' so select the first item in the list
                        lbOperatingSystems.SelectedIndex = 0
                    End If
                Else
                    ' No previously selected OS, 
                    ' so select the first item in the list
                    lbOperatingSystems.SelectedIndex = 0
                End If
            End If
        Else
            ' Set state to No Platform Found
            Me.pbNoPlatformFoundWarning.Visible = True
            Me.lblPlatform.Text = "unassigned"
            ' The items were cleared at the start, so the index is already -1 and setting it
            ' raises no change event. The handler is therefore called directly so the empty state
            ' still reaches the dependent controls.
            lbPlatforms.SelectedIndex = -1
            lbPlatforms_SelectedIndexChanged(lbPlatforms, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Loop through all of the HDD nodes for the selected Vendor->Platform and check what
    ''' interface types the HDDs use.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateAvailableInterfaceType()
        Dim operatingSystemNode As XmlNode = GetSelectedXmlNode(Me.lbOperatingSystems)
        Dim platformNode As XmlNode = GetSelectedXmlNode(Me.lbPlatforms)
        Dim selectedPlatform As XmlNode

        ' All three buttons are disabled first, so only interfaces offered by the current
        ' platform's allowed drives end up enabled.
        rbFibreChannelDisk.Enabled = False
        rbSASDisk.Enabled = False
        rbSATADisk.Enabled = False

        ' When no platform or operating system is selected and this yields Nothing, all three
        ' interface buttons stay disabled.
        selectedPlatform = GetOperatingSystemPlatform(operatingSystemNode, platformNode)

        If selectedPlatform IsNot Nothing Then
            Dim diskDriveList As XmlNodeList = GetPlatformDiskDrives(selectedPlatform)
            For Each diskDrive As XmlNode In diskDriveList
                If isDriveAllowed(diskDrive) Then
                    Dim driveInterface As Object
                    driveInterface = GetDriveSpecValue(diskDrive, "nodeInterface")
                    ' Interface values other than these three enable nothing.
                    Select Case driveInterface
                        Case "FC"
                            rbFibreChannelDisk.Enabled = True
                        Case "SAS"
                            rbSASDisk.Enabled = True
                        Case "SATA"
                            rbSATADisk.Enabled = True
                    End Select
                End If
            Next
        End If
        ' A checked interface that is still enabled is kept. Otherwise the first enabled one is
        ' chosen in the order FC, SAS, SATA. For example, if SAS was checked but the platform only
        ' offers FC and SATA drives, FC becomes checked. If nothing is enabled, the checked states
        ' are left as they were.
        If Not ((rbFibreChannelDisk.Checked And rbFibreChannelDisk.Enabled) Or (rbSASDisk.Checked And rbSASDisk.Enabled) Or (rbSATADisk.Checked And rbSATADisk.Enabled)) Then
            ' No selectable HDD interface type was already selected
            If rbFibreChannelDisk.Enabled Then
                rbFibreChannelDisk.Checked = True
                rbSASDisk.Checked = False
                rbSATADisk.Checked = False
            ElseIf rbSASDisk.Enabled Then
                rbFibreChannelDisk.Checked = False
                rbSASDisk.Checked = True
                rbSATADisk.Checked = False
            ElseIf rbSATADisk.Enabled Then
                rbFibreChannelDisk.Checked = False
                rbSASDisk.Checked = False
                rbSATADisk.Checked = True
            End If
        End If

        ' Repaints the form so the new enabled and checked states show at once.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Updates Higher Capacity radio button with the largest capacity disk of the selected drive type (FC, SAS or SATA).
    ''' Also updates Lots of Drives radio button with the smallest capacity disk of the selected drive type.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateAvailableDriveType()
        Dim operatingSystemNode As XmlNode = GetSelectedXmlNode(Me.lbOperatingSystems)
        Dim selectedPlatform As XmlNode
        ' This is the same platform lookup as in UpdateAvailableInterfaceType. If the checked
        ' interface has no allowed drive here, neither caption changes, so the interface choice
        ' should be settled before this runs.
        selectedPlatform = GetOperatingSystemPlatform(operatingSystemNode, GetSelectedXmlNode(Me.lbPlatforms))

        If selectedPlatform IsNot Nothing Then
            ' FC is also the value used when no interface button is checked.
            Dim diskInterface As String = "FC"

            If rbFibreChannelDisk.Checked Then
                diskInterface = "FC"
            ElseIf rbSASDisk.Checked Then
                diskInterface = "SAS"
            ElseIf rbSATADisk.Checked Then
                diskInterface = "SATA"
                Debug.Fail("SATA should not be enabled as a selectable option yet.  No disks with interface='SATA' should be getting past the filter in the XML file.")
            End If

            Dim diskDriveList As XmlNodeList = GetPlatformDiskDrives(selectedPlatform)
            Dim higherCapacityDoNotUpdate As Boolean = True
            Dim largestDiskDrive As XmlNode = Nothing
            Dim smallestDiskDrive As XmlNode = Nothing
            ' These sentinels guarantee that the first qualifying drive sets both the largest and
            ' the smallest.
            Dim maxCapacity As Double = Double.MinValue
            Dim minCapacity As Double = Double.MaxValue

            'Loop through the list of hard disks checking the capacity of the hard disks of the selected interface type
            For Each diskDrive As XmlNode In diskDriveList
                If isDriveAllowed(diskDrive) Then
                    Dim driveInterface As Object
                    driveInterface = GetDriveSpecValue(diskDrive, "nodeInterface")
                    If driveInterface = diskInterface Then
                        ' The -1 default together with the test below skips drives whose capacity
                        ' is missing or zero.
                        Dim marketingCapacity As Object = GetDriveSpecDoubleValue(diskDrive, "nodeMarketingCapacity", -1)
                        If marketingCapacity > 0 Then
                            ' A strict comparison keeps the first of several equally large drives.
                            ' For example, with capacities 300, 600, 600 and 146, the first 600
                            ' becomes the largest and 146 the smallest.
                            If marketingCapacity > maxCapacity Then
                                maxCapacity = marketingCapacity
                                largestDiskDrive = diskDrive
                            End If
                            'Find the smallest drive.  If two drives are the same size, the one that comes first is kept
                            If marketingCapacity < minCapacity Then
                                minCapacity = marketingCapacity
                                smallestDiskDrive = diskDrive
                            End If
                        End If
                    End If
                End If
            Next
            ' When no allowed drive of the checked interface has a positive capacity, both
            ' captions keep their previous text.
            If smallestDiskDrive IsNot Nothing Then
                Dim smallDriveType As Object = Get_Child_Element_Text(smallestDiskDrive, "text", False)
                ' This produces a caption such as "Lots of (name) Disks @ 146GB", with the
                ' capacity converted by string concatenation.
                rbLotsofDisks.Text = "Lots of (" & smallDriveType & ") Disks @ " & minCapacity & "GB"
                higherCapacityDoNotUpdate = False
            End If
            If largestDiskDrive IsNot Nothing Then
                Dim largeDriveType As Object
                largeDriveType = Get_Child_Element_Text(largestDiskDrive, "text", False)
                rbHigherCapacityDisks.Text = "Higher Capacity (" & largeDriveType & ") Disks @ " & maxCapacity & "GB"
            End If
        End If

        ' Runs whether or not a platform was found, so it always follows any caption change.
        UpdateSelectedDriveType()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Hook for special processing based on which drive type is selected.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateSelectedDriveType()

        If rbHigherCapacityDisks.Checked Then

        End If
    End Sub

#Region "Constructors/Destructor"

#End Region

#Region "Buttons"

#End Region

End Class
