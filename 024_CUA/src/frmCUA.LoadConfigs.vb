Option Explicit On
Imports AuthenticationHelper
Imports GaldaLor.Synergy.InventoryInterface.components
Imports com.galdalor.pelnevan.synergy.SynergyFramework.IDB
Imports Synergy.SynergyFramework
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.AsupWrangler
Imports System.IO
Imports System.Linq

Partial Public Class frmCUA
    Inherits SynergyForm


    ''' <summary>
    ''' The plugin manager calls this instead of a constructor, so InitializeComponent must run here
    ''' before any control is touched, including the tooltip targets set below.
    ''' </summary>
    Protected Overrides Sub initializeForm()
        'this sub is called when plugin manager loads the plugin
        InitializeComponent()

        'set tooltips

        Dim t As New ToolTip
        t.SetToolTip(openButton, "Open Sysconfig -a output saved to a file. This would have been obtained from the system being upgraded.")
        t.SetToolTip(Me.AsupSearchControl1, "Enter serial number, host name or System ID in text box below. Click Search to query autosupport.")
        t.SetToolTip(Open_CUA_Templates, "Open the CUA email templates. These can be emailed to the customer, confirming requirements and requesting information required to quote for the upgrade.")
        t.SetToolTip(Me.DisttoNextShelfComboBox1, "Selecting 3M will add a 3M cable to the first shelf in the group only.")

        t.SetToolTip(itemQuantity, "Try to group all the disk types together when adding them. This ensures the tool accounts for shelf distances correctly")

    End Sub

    ''' <summary>
    ''' Runs after initializeForm has built the controls. It wires the two link labels, then shows
    ''' or hides the autosupport search depending on whether the host is the Synergy framework.
    ''' </summary>
    Private Sub frmCUA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'dynamically add the feedback email link
        EmailFeedback.Links.Add(0, EmailFeedback.Text.Length, "mailto:feedback@support.example?subject=Feedback on Capacity upgrade advisor")
        ' The designer's first link is removed so the templates link can be replaced with one
        ' pointing at the Outlook_Templates folder beside the plugin's assembly.
        Open_CUA_Templates.Links.Remove(Open_CUA_Templates.Links.Item(0))

        ' link to the CUA templates in the assembly directory
        Open_CUA_Templates.Links.Add(0, Open_CUA_Templates.Text.Length, getAssemblyDirectory() & "\" & "Outlook_Templates")

        'myPlugin is global variable of type SynergyPlugin added by addin
        If myPlugin.getFrameworkContext = ISynergyPluginOwner.FrameworkContext.Synergy Then

            ' Inside Synergy the autosupport search is shown and enabled.
            AsupSearchControl1.Visible = True
            AsupSearchControl1.SearchEnabled = True

        Else

            ' Outside Synergy the search is hidden and disabled, disableautosupport records this,
            ' and GroupBox6 is hidden with it.
            AsupSearchControl1.Visible = False
            AsupSearchControl1.SearchEnabled = False
            disableautosupport = True
            GroupBox6.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Returns the folder of the executing assembly without a trailing backslash. Mid is 1-based,
    ''' so taking pos characters from position 1 stops just before the last backslash:
    ''' C:\Plugins\CUA.dll gives pos 10 and returns C:\Plugins. No return type is declared, so the
    ''' result is typed Object.
    ''' </summary>
    Public Function getAssemblyDirectory()
        Dim name As String
        Dim executingAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
        name = executingAssembly.Location.ToString
        Dim pos As Integer
        pos = name.LastIndexOfAny(New Char() {"\"c, "/"c})
        name = Mid(name, 1, pos)
        Return name

    End Function

    ''' <summary>
    ''' Lets the user pick saved sysconfig output, then hands the opened stream to readConfigs;
    ''' nothing happens if the dialog is cancelled.
    ''' </summary>
    Private Sub openButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openButton.Click

        Dim openFileDialog1 As New OpenFileDialog()

        ' The filter offers .txt first, and FilterIndex 1 selects it; RestoreDirectory puts the
        ' working directory back after the dialog closes.
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True
        openFileDialog1.FileName = ""

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Marks this as a file load so that readConfigs will prompt for the partner's output
            ' if the system is clustered.
            fromAsupSearch = False
            displayFilename()
            ' OpenFile opens the chosen file read-only.
            systemStream = openFileDialog1.OpenFile()

            readConfigs(systemStream, fromAsupSearch)

            systemStream.Close()

        End If

    End Sub

    ''' <summary>
    ''' Central load path. It resets the form and all lists, reads the system configuration from the
    ''' stream, then fills the summary fields, advisory figures, drive-type combo, detail tabs and
    ''' tree. A clustered system loaded from a file also triggers a partner read. That result is
    ''' shown only when its ID matches the partner ID recorded in the system's own output.
    ''' </summary>
    Private Sub readConfigs(ByRef systemStream As Stream, ByVal loadedFromAsupSearch As Boolean)

        ' Created empty up front, so its systemID stays empty unless the partner read fills it.
        ' The mismatch branch below relies on that empty value.
        Dim partnerConfiguration As New GaldaLorSystem 'partner system to system being upgraded with addtional capacity

        ' Clearing must come first because populateDetailTabs builds each tab by appending to its
        ' existing text.
        clearForm()  ' to set the form ready to accept new data
        emptyCollections() ' to remove any data from the collections used in the program
        ' Every step below reads systemConfiguration as this call leaves it.
        readSystemConfiguration(systemStream, systemConfiguration) ' read data from the file 

        systemStream.Close()


        Try

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

        ' Switches to the second tab (index 1) even when nothing was read.
        mainTabControl.SelectTab(1)

        ' An empty serial number counts as an empty or failed read. Every populate step is then
        ' skipped, so the form stays cleared.
        If systemConfiguration.serialNumber <> "" Then

            populateSystemFields(systemConfiguration)
            populateSystemData(systems)
            populateAdvisory(systemConfiguration, _
                             systemSlots, _
                             systemPorts, _
                             systemLoops, _
                             systemShelves, _
                             systemDrives, _
                             inSynergy)

            ' The drive-type choices are built from the system's loops only.
            populateDriveTypeCombo(systemLoops)

            ' Tab building and tree building are wrapped separately. A failure in one shows its
            ' message but still lets the other, and the cluster check after them, run.
            Try
                populateDetailTabs(systemSlots, systemAdapters, systemPorts, systemLoops, systemShelves, systemDrives)

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            Try
                populateTreeView(systemTree, systemConfiguration, systemSlots, systemAdapters, systemPorts, systemLoops, systemShelves, systemDrives)

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            ' The partner prompt applies only to file loads; a load from an autosupport search
            ' skips the whole partner branch.
            If systemConfiguration.clusterNode = True And loadedFromAsupSearch = False Then  'check if in a cluster or not


                'get the partner system config

                MsgBox("This system appears to be part of a cluster. To ensure the quote for the additional capacity is correct, " & vbCrLf & _
                       "you will also need to include the sysconfig output of the partner system.", MsgBoxStyle.Information)

                ' Clears the form's FileDialog file name before the partner read.
                Me.FileDialog.FileName = ""

                ' Whatever this leaves in partnerConfiguration.systemID decides the branch below:
                ' a match builds the partner tree, while a non-empty mismatch warns the user.
                readPartnerConfiguration(systemConfiguration, partnerConfiguration)

                'confirm partner config we got is indeed the partner, as in same ID
                If systemConfiguration.partnerSystemID = partnerConfiguration.systemID Then
                    'populate the partner configuration tree
                    Try

                        ' The partner tree is built from the partner lists, which emptyCollections
                        ' emptied at the start of this load.
                        populateTreeView(partnerTree, partnerConfiguration, partnerSlots, partnerAdapters, _
                                         partnerPorts, partnerLoops, partnerShelves, partnerDrives)

                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else

                    If partnerConfiguration.systemID <> "" Then 'if empty then user hit cancel. If there is text - display partner ID and system file opened which is not a match

                        ' Shows both the expected and the found ID and name, so the user can tell
                        ' which file to pick instead.
                        MsgBox("This file doesn't not appear to contain the sysconfig output for the partner system.  " & vbCrLf & _
                        "This system's partner is ID: " & systemConfiguration.partnerSystemID & " (" & systemConfiguration.partnerSystemName & ")" & vbCrLf & _
                        "The system in this sysconfig output is ID: " & partnerConfiguration.systemID & " (" & partnerConfiguration.systemName & ")", MsgBoxStyle.Exclamation)

                    End If

                End If

            End If

        End If

    End Sub


    ''' <summary>
    ''' Blanks every text field and summary box, hides the expansion and unidentified-drive fields,
    ''' and clears the status strip and the system tree, so each load starts from an empty form.
    ''' </summary>
    Private Sub clearForm()

        release.Text = ""
        systemID.Text = ""
        systemName.Text = ""
        serialNumber.Text = ""
        systemModel.Text = ""

        slotText.Text = ""
        adapterText.Text = ""
        portText.Text = ""
        loopText.Text = ""
        shelfText.Text = ""
        disksText.Text = ""
        RichTextBox1.Text = ""

        ' slots tab
        availableSlots.Text = ""
        usedSlots.Text = ""
        freeSlots.Text = ""

        'ports tab
        installedPorts.Text = ""
        usedPorts.Text = ""
        freePorts.Text = ""

        tb_maxRawTB.Text = ""
        tb_currentRawTB.Text = ""
        tb_expansionTB.Text = ""

        tb_maxDriveCount.Text = ""
        tb_currentDriveCount.Text = ""
        tb_expansionDrives.Text = ""
        unidentifiedDrives.Text = ""

        numberofshelves.Text = ""
        Numberofloops.Text = ""

        tb_maxRawTB.Visible = False
        tb_expansionTB.Visible = False
        tb_maxDriveCount.Visible = False
        tb_expansionDrives.Visible = False
        l_unidentifiedDrives.Visible = False
        unidentifiedDrives.Visible = False

        CUAStatus.Items.Clear()
        systemTree.Nodes.Clear()
        partnerTree.Nodes.Clear()

    End Sub

    ''' <summary>
    ''' Empties both the system and partner lists and systems, so the populate steps never see items
    ''' from an earlier load.
    ''' </summary>
    Private Sub emptyCollections()

        systemSlots.Clear()
        systemAdapters.Clear()
        systemPorts.Clear()
        systemLoops.Clear()
        systemShelves.Clear()
        systemDrives.Clear()


        partnerSlots.Clear()
        partnerAdapters.Clear()
        partnerPorts.Clear()
        partnerLoops.Clear()
        partnerShelves.Clear()
        partnerDrives.Clear()

        systems.Clear()

    End Sub

    ''' <summary>
    ''' The parameter is untyped, so its members are resolved late at run time; CStr turns platform
    ''' into text for the model box.
    ''' </summary>
    Private Sub populateSystemFields(ByRef systemConfiguration)

        release.Text = systemConfiguration.DOT
        systemID.Text = systemConfiguration.systemID
        systemName.Text = systemConfiguration.systemName
        serialNumber.Text = systemConfiguration.serialNumber
        systemModel.Text = CStr(systemConfiguration.platform)

    End Sub

    ''' <summary>
    ''' Writes one line per item into each tab's text box, in collection order, appending to the
    ''' existing text. The loop variables are typed, so an item of another type fails the cast, and
    ''' the caller's message box reports it.
    ''' </summary>
    Private Sub populateDetailTabs(ByRef slots As Collection, ByRef adapters As Collection, ByRef ports As Collection, _
                               ByRef loops As Collection, ByRef shelves As Collection, ByRef disks As Collection)

        Dim currentAdapter As adapter
        Dim currentPort As port
        Dim currentLoop As diskLoop
        Dim currentShelf As shelf
        Dim currentDrive As drive
        Dim currentSlot As slot

        'Slots
        For Each currentSlot In slots

            ' A slot numbered 1 at address 2 adds the line "#1 Slot address: 2".
            slotText.Text = slotText.Text & "#" & currentSlot.slotNumber & " Slot address: " & currentSlot.slotAddress & vbCrLf

        Next 'for each slot

        'adapters 
        For Each currentAdapter In adapters

            adapterText.Text = adapterText.Text & "#" & currentAdapter.adapterNumber & " Slot address: " & currentAdapter.slotAddress & " Name: " & currentAdapter.adapterName & " Type: " & currentAdapter.adapterType & vbCrLf

        Next 'for each adapter

        'ports 
        For Each currentPort In ports

            portText.Text = portText.Text & "#" & currentPort.portNumber & " Adapter: " & currentPort.adapterNumber & " Port: " & currentPort.portAddress & " Status: " & currentPort.portStatus & vbCrLf

        Next 'for each port

        'loops
        For Each currentLoop In loops

            ' A loop line shows only its A port number; the B port is used by populateTreeView.
            loopText.Text = loopText.Text & "#" & currentLoop.loopNumber & " Port: " & currentLoop.AportNumber & " Speed: " & currentLoop.loopSpeed & " # Shelves: " & currentLoop.loopShelfCount & vbCrLf

        Next 'for each loop
        'shelves 
        For Each currentShelf In shelves

            shelfText.Text = shelfText.Text & "#" & currentShelf.shelfNumber & " Loop: " & currentShelf.loopNumber & " Shelf: " & currentShelf.shelfAddress & " Module A: " & currentShelf.moduleA & " Module B: " & currentShelf.moduleB & vbCrLf

        Next 'for each shelf

        'drives
        For Each currentDrive In disks

            disksText.Text = disksText.Text & "#" & CStr(currentDrive.driveNumber) & " Loop: " & currentDrive.loopNumber & ", shelf: " & currentDrive.shelfAddress & ", speed: " & currentDrive.driveSpeed & ", capacity: " & currentDrive.driveCapacity & " serial #: " & currentDrive.driveSerialNumber & vbCrLf

        Next 'for each drive

    End Sub


    Private Sub populateTreeView(ByVal configTree As TreeView, _
                                 ByRef systemConfiguration As GaldaLorSystem, _
                                 ByRef slots As Collection, ByRef adapters As Collection, _
                                 ByRef ports As Collection, _
                                 ByRef loops As Collection, _
                                 ByRef shelves As Collection, _
                                 ByRef disks As Collection)

        Dim currentAdapter As adapter
        Dim currentPort As port
        Dim currentLoop As diskLoop
        Dim currentShelf As shelf
        Dim currentDrive As drive
        Dim currentSlot As slot

        Dim I, J, K, L, M, N As Integer
        I = 0 ' I record index for each slot
        J = 0 ' J is index of child adapters/node on slot
        K = 0 ' K index of child ports/adapters
        L = 0 ' L index of the loop ports
        M = 0 ' M index of child shelves/loops
        N = 0 ' N index of child drives/shelves

        ' Clearing lets the same tree be rebuilt on every load. BeginUpdate holds off repainting
        ' until EndUpdate at the end.
        configTree.Nodes.Clear()

        configTree.BeginUpdate()
        configTree.ShowPlusMinus = False
        ' Every node added below passes two indexes into this image list, one for its normal image
        ' and one for its selected image.
        configTree.ImageList = SynergyImages.myPortfolioImages
        configTree.Nodes.Add(systemConfiguration.platform & " (" & systemConfiguration.systemName & ")", _
     systemConfiguration.platform & " (" & systemConfiguration.systemName & ")", 16, 17)

        'Slots
        For Each currentSlot In slots

            ' J counts adapter nodes under the current slot, so it restarts for each slot.
            J = 0
            If I = 0 Or currentSlot.slotAddress <> "0" Then


                ' Address 0 is labelled onboard; the node key is "Slot: 0" either way.
                If currentSlot.slotAddress = "0" Then
                    configTree.Nodes(0).Nodes.Add("Slot: " & currentSlot.slotAddress, "Slot: " & currentSlot.slotAddress & " (onboard)", 16, 17)
                Else
                    configTree.Nodes(0).Nodes.Add("Slot: " & currentSlot.slotAddress, "Slot: " & currentSlot.slotAddress, 16, 17)
                End If

                'adapters 
                For Each currentAdapter In adapters

                    ' K counts port nodes under the current adapter and is reset for each adapter
                    ' candidate.
                    K = 0

                    ' J advances only after a matched adapter's ports are done, so while they are
                    ' added Nodes(J) is the adapter node just created under slot I.
                    If currentAdapter.slotAddress = currentSlot.slotAddress Then

                        configTree.Nodes(0).Nodes(I).Nodes.Add(currentAdapter.adapterName, currentAdapter.adapterName, 16, 17)

                        For Each currentPort In ports

                            ' L counts loop nodes under the current port and is reset for each
                            ' port candidate.
                            L = 0

                            If currentPort.adapterNumber = currentAdapter.adapterNumber Then

                                configTree.Nodes(0).Nodes(I).Nodes(J).Nodes.Add("port: " & currentPort.portAddress, "port: " & currentPort.portAddress, 16, 17)

                                ' A status of exactly <UP> colours both the port and its adapter
                                ' IndianRed. Any other status leaves the adapter's colour alone
                                ' and shows the port DarkGreen, so an adapter with at least one up
                                ' port ends red.
                                If currentPort.portStatus = "<UP>" Then 'this is to show the port in red (used ports) or black (available ports)
                                    configTree.Nodes(0).Nodes(I).Nodes(J).ForeColor = Color.IndianRed
                                    configTree.Nodes(0).Nodes(I).Nodes(J).Nodes(K).ForeColor = Color.IndianRed
                                Else
                                    configTree.Nodes(0).Nodes(I).Nodes(J).Nodes(K).ForeColor = Color.DarkGreen
                                End If

                                For Each currentLoop In loops
                                    ' M counts shelf nodes on the current loop and is reset for
                                    ' each loop candidate.
                                    M = 0
                                    If currentLoop.AportNumber = currentPort.portNumber Then
                                        ' Room left is a fixed limit minus the loop's shelf count:
                                        ' 3 for FAS270 and FAS270C, 6 otherwise. A 2Gb loop with 4
                                        ' shelves on another platform reads "2Gb Loop (can add 2
                                        ' more shelves)."; the subtraction binds tighter than &.
                                        If (systemConfiguration.platform = "FAS270C") Or (systemConfiguration.platform = "FAS270") Then
                                            configTree.Nodes(0).Nodes(I).Nodes(J).Nodes(K).Nodes.Add(currentLoop.loopSpeed & "Gb Loop (can add " & 3 - currentLoop.loopShelfCount & " more shelves).", _
                                                                                                    currentLoop.loopSpeed & "Gb Loop (can add " & 3 - currentLoop.loopShelfCount & " more shelves).", 16, 17)
                                        Else
                                            configTree.Nodes(0).Nodes(I).Nodes(J).Nodes(K).Nodes.Add(currentLoop.loopSpeed & "Gb Loop (can add " & 6 - currentLoop.loopShelfCount & " more shelves).", _
                                                            currentLoop.loopSpeed & "Gb Loop (can add " & 6 - currentLoop.loopShelfCount & " more shelves).", 16, 17)
                                        End If

                                        ' The loop node turns DarkGreen when its A port number is
                                        ' below its B port number.
                                        If currentLoop.AportNumber < currentLoop.BportNumber Then
                                            configTree.Nodes(0).Nodes(I).Nodes(J).Nodes(K).Nodes(L).ForeColor = Color.DarkGreen
                                        End If

                                        For Each currentShelf In shelves
                                            ' N counts drive nodes on the current shelf and is
                                            ' reset for each shelf candidate.
                                            N = 0
                                            If currentShelf.loopNumber = currentLoop.loopNumber Then

                                                ' The shelf label shows its address, then each
                                                ' module's name with that module's firmware in
                                                ' brackets.
                                                configTree.Nodes(0).Nodes(I).Nodes(J).Nodes(K).Nodes(0).Nodes.Add("Shelf " & currentShelf.shelfAddress & " A: " & currentShelf.moduleA & " (" & currentShelf.moduleAFirmware & ")" & _
                                                " B: " & currentShelf.moduleB & " (" & currentShelf.moduleBFirmware & ")", "Shelf " & currentShelf.shelfAddress & " A: " & currentShelf.moduleA & " (" & currentShelf.moduleAFirmware & ")" & _
                                                " B: " & currentShelf.moduleB & " (" & currentShelf.moduleBFirmware & ")", 16, 17)


                                                ' A BportNumber of -1 (set by the import) means the loop
                                                ' has no second port. Otherwise ports is looked up by
                                                ' BportNumber, and that port's address becomes the tooltip.
                                                If currentLoop.BportNumber <> "-1" Then
                                                    configTree.Nodes(0).Nodes(I).Nodes(J).Nodes(K).Nodes(0).ToolTipText = "Also connected to: " & ports(currentLoop.BportNumber).portAddress
                                                End If

                                                If currentLoop.AportNumber < currentLoop.BportNumber Then
                                                    configTree.Nodes(0).Nodes(I).Nodes(J).Nodes(K).Nodes(L).Nodes(M).ForeColor = Color.DarkGreen
                                                End If

                                                'disks
                                                For Each currentDrive In disks
                                                    ' Drives attach to a shelf by shelf number, not by
                                                    ' shelf address.
                                                    If currentDrive.shelfNumber = currentShelf.shelfNumber Then

                                                        ' A drive whose serial is exactly the unidentified
                                                        ' marker gets that marker as its label and no
                                                        ' tooltip. Other drives show capacity and speed,
                                                        ' such as "300GB 15k rpm", with the serial number as
                                                        ' the tooltip.
                                                        If currentDrive.driveSerialNumber <> " (unidentified drive) " Then
                                                            configTree.Nodes(0).Nodes(I).Nodes(J).Nodes(K).Nodes(0).Nodes(M).Nodes.Add(currentDrive.driveCapacity & "GB " & currentDrive.driveSpeed & "k rpm", _
                                                                                                                currentDrive.driveCapacity & "GB " & currentDrive.driveSpeed & "k rpm", 2, 2)
                                                            configTree.Nodes(0).Nodes(I).Nodes(J).Nodes(K).Nodes(0).Nodes(M).Nodes(N).ToolTipText = currentDrive.driveSerialNumber
                                                        Else
                                                            configTree.Nodes(0).Nodes(I).Nodes(J).Nodes(K).Nodes(0).Nodes(M).Nodes.Add(" (unidentified drive) ", _
                                                                                                                                                " (unidentified drive) ", 2, 2)
                                                        End If

                                                        ' N advances for both kinds of drive, so it keeps
                                                        ' pace with the drive nodes added.
                                                        N = N + 1
                                                    End If

                                                Next 'for each drive

                                                M = M + 1
                                            End If

                                        Next 'for each Shelf

                                        L = L + 1
                                    End If

                                Next 'for each loop

                                K = K + 1
                            End If

                        Next 'for each port

                        J = J + 1

                    End If

                Next 'for each adapter

                I = I + 1
            End If
        Next 'for each slot

        ' The root, the slots and the adapters are expanded, so ports are visible while loops,
        ' shelves and drives stay collapsed. K and L are reused here as plain loop counters.
        configTree.Nodes(0).Expand()

        For K = 0 To configTree.Nodes(0).Nodes.Count - 1
            configTree.Nodes(0).Nodes(K).Expand()

            For L = 0 To configTree.Nodes(0).Nodes(K).Nodes.Count - 1
                configTree.Nodes(0).Nodes(K).Nodes(L).Expand()

            Next
        Next

        ' Resumes the drawing paused by BeginUpdate and repaints the finished tree.
        configTree.EndUpdate()

    End Sub

End Class
