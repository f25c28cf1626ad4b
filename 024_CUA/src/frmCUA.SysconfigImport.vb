Imports System.IO
Imports com.galdalor.pelnevan.synergy.AsupWrangler
Partial Public Class frmCUA
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    ''' <summary>
    ''' Tallies slots, loops, shelves and ports into form-level counters with +=, strips the cluster
    ''' suffix off the platform to find its entry in systems, and then writes counts and headroom
    ''' into the text boxes. Afterwards it zeroes most counters so that the next call starts again
    ''' from zero.
    ''' </summary>
    Private Sub populateAdvisory(ByRef systemConfiguration As GaldaLorSystem, ByRef slots As Collection, ByRef ports As Collection, ByRef loops As Collection, ByRef shelves As Collection, ByRef disks As Collection, ByRef inSynergy As Boolean)
        Dim i As diskLoop
        Dim j As slot
        Dim k As port
        Dim oldslot As String = ""
        Dim platform As String
        ' A slot address is counted only when it differs from the one just before it, so repeated
        ' entries must be adjacent. Address "0" is never counted. For example, addresses 0, 1, 1,
        ' 2 give noofslots = 2; addresses 1, 2, 1 would give 3.
        For Each j In slots
            If Not oldslot = j.slotAddress And Not j.slotAddress = "0" Then
                noofslots = noofslots + 1
            End If
            oldslot = j.slotAddress
        Next
        For Each i In loops
            noofloops = noofloops + 1
            ' identifyLoops gives each loop of a pair that shares drives the other's A port as its
            ' B port. Only the loop with the higher A port adds its shelves, so shared shelves are
            ' counted once. For example, loops with A ports 3 and 5 end up with B ports 5 and 3,
            ' and only the loop with A = 5 counts.
            If i.AportNumber > i.BportNumber Then
                shelfCount = shelfCount + i.loopShelfCount
            End If
        Next
        For Each k In ports
            noofports += 1
            ' Only the exact status text "<UP>" counts as used. Every other status, including an
            ' empty one, counts as unused.
            If k.portStatus = "<UP>" Then
                portsUsed += 1
            Else
                unusedPorts += 1
            End If
        Next
        ' A trailing "C" or "HA" is removed so that clustered platform names match the base model
        ' keys in systems. For example, a name ending "...C" loses one character and one ending
        ' "...HA" loses two. A name ending in neither is used as is.
        If Strings.Right(systemConfiguration.platform, 1) = "C" Then
            platform = Strings.Left(systemConfiguration.platform, Len(systemConfiguration.platform) - 1)
        ElseIf Strings.Right(systemConfiguration.platform, 2) = "HA" Then
            platform = Strings.Left(systemConfiguration.platform, Len(systemConfiguration.platform) - 2)
        Else
            platform = systemConfiguration.platform
        End If
        ' If no entry matches, availableSlots, freeSlots and both HBA part numbers keep whatever
        ' they held before. unusedSlots is the model's slot count minus the used slots, so 4 slots
        ' with 3 used shows 1, and it goes negative if more slots were reported than the model
        ' has.
        For Each n As systemSpec In systems
            If n.controllerModel = platform Then
                availableSlots.Text = n.slotCount
                unusedSlots = n.slotCount - noofslots
                freeSlots.Text = unusedSlots
                dualPortHBApn = n.dualPortHBA
                quadPortHBApn = n.quadPortHBA
            End If
        Next
        usedSlots.Text = noofslots
        Numberofloops.Text = noofloops
        installedPorts.Text = noofports
        numberofshelves.Text = shelfCount
        usedPorts.Text = portsUsed.ToString
        freePorts.Text = unusedPorts.ToString

        ' maxRawCapacity_GB is divided by 1000 to get TB. currentRawCapacity is already in TB
        ' because countDrives divides by 1000. For example, 504000 GB max with 120 TB current
        ' shows 504 and 384.
        tb_maxRawTB.Text = (systemConfiguration.maxRawCapacity_GB / 1000).ToString
        tb_currentRawTB.Text = systemConfiguration.currentRawCapacity.ToString
        tb_expansionTB.Text = ((systemConfiguration.maxRawCapacity_GB / 1000) - (systemConfiguration.currentRawCapacity)).ToString

        tb_maxDriveCount.Text = systemConfiguration.maxDriveCount.ToString
        tb_currentDriveCount.Text = systemConfiguration.currentDriveCount.ToString
        ' Drive headroom is a plain difference. A max of 672 with 140 current gives 532.
        tb_expansionDrives.Text = (systemConfiguration.maxDriveCount - systemConfiguration.currentDriveCount).ToString

        ' These controls are only ever made visible here and never hidden again, so a later report
        ' with no unidentified drives still shows them.
        If systemConfiguration.unidentifiedDriveCount > 0 Then
            l_unidentifiedDrives.Visible = True
            unidentifiedDrives.Visible = True
            unidentifiedDrives.Text = systemConfiguration.unidentifiedDriveCount.ToString
        End If

        ' The max and expansion fields stay hidden unless inSynergy is set. The current values are
        ' filled in either way.
        If inSynergy Then
            tb_maxRawTB.Visible = True
            tb_expansionTB.Visible = True
            tb_maxDriveCount.Visible = True
            tb_expansionDrives.Visible = True
        End If

        ' The counters accumulate with +=, so they must be zeroed here or a second report would
        ' add to the first report's totals.
        noofslots = 0
        noofloops = 0
        noofports = 0
        shelfCount = 0
        portsUsed = 0
    End Sub

    ''' <summary>
    ''' Appends every line of the stream to RichTextBox1, ending each with a bare LF. Each append
    ''' rebuilds the whole text.
    ''' </summary>
    Private Sub readsysConfig(ByVal systemStream As Stream)
        Dim currentLine As String = ""
        ' Disposing the StreamReader also closes systemStream, so the caller cannot read it again
        ' afterwards.
        Using inputStream As New StreamReader(systemStream)
            Do
                currentLine = inputStream.ReadLine().ToString
                RichTextBox1.Text = RichTextBox1.Text & currentLine & ControlChars.Lf
            Loop Until inputStream.EndOfStream
            inputStream.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Each call adds a new status label rather than replacing an old one, so repeated loads leave
    ''' several labels on CUAStatus.
    ''' </summary>
    Private Sub displayFilename()
        Dim fnStripLabel As New ToolStripStatusLabel
        ' Layout is suspended while the label is added and styled, so the strip lays out once when
        ' it resumes.
        CUAStatus.SuspendLayout()
        Me.SuspendLayout()

        CUAStatus.Items.AddRange(New ToolStripItem() {fnStripLabel})
        fnStripLabel.BorderSides = ToolStripStatusLabelBorderSides.Left Or ToolStripStatusLabelBorderSides.Top Or ToolStripStatusLabelBorderSides.Right Or ToolStripStatusLabelBorderSides.Bottom
        fnStripLabel.BorderStyle = Border3DStyle.Etched
        fnStripLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Takes the text after the last backslash. For "C:\a\b.txt", InStrRev returns 5, so Mid
        ' starts at 6 with length 6 and yields "b.txt". A name with no backslash gives 0 and is
        ' shown whole.
        fnStripLabel.Text = "File: " & Mid(FileDialog.FileName, InStrRev(FileDialog.FileName, "\", , CompareMethod.Binary) + 1, Len(FileDialog.FileName) - InStrRev(FileDialog.FileName, "\", , CompareMethod.Binary) + 1)
        fnStripLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        CUAStatus.ResumeLayout(False)
        CUAStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Adds a status label with the given system's partnerSystemName and partnerSystemID. It is
    ''' called with the partner's own parsed configuration once its import succeeds.
    ''' </summary>
    Private Sub displayPartnerName(ByRef systemConfiguration As GaldaLorSystem)
        Dim fnStripLabel As New ToolStripStatusLabel
        CUAStatus.SuspendLayout()
        Me.SuspendLayout()

        CUAStatus.Items.AddRange(New ToolStripItem() {fnStripLabel})
        fnStripLabel.BorderSides = ToolStripStatusLabelBorderSides.Left Or ToolStripStatusLabelBorderSides.Top Or ToolStripStatusLabelBorderSides.Right Or ToolStripStatusLabelBorderSides.Bottom
        fnStripLabel.BorderStyle = Border3DStyle.Etched
        fnStripLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        fnStripLabel.Text = "Partner name: " & systemConfiguration.partnerSystemName & " - Partner system ID: " & systemConfiguration.partnerSystemID
        fnStripLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        CUAStatus.ResumeLayout(False)
        CUAStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Same as displayPartnerName but red with "NO SYSCONFIG" appended. It is called with the local
    ''' system's configuration, so the name and ID are those the local report lists for its partner.
    ''' </summary>
    Private Sub displayPartnerWarning(ByRef systemConfiguration As GaldaLorSystem)
        Dim fnStripLabel As New ToolStripStatusLabel
        CUAStatus.SuspendLayout()
        Me.SuspendLayout()

        CUAStatus.Items.AddRange(New ToolStripItem() {fnStripLabel})
        fnStripLabel.BorderSides = ToolStripStatusLabelBorderSides.Left Or ToolStripStatusLabelBorderSides.Top Or ToolStripStatusLabelBorderSides.Right Or ToolStripStatusLabelBorderSides.Bottom
        fnStripLabel.BorderStyle = Border3DStyle.Etched
        fnStripLabel.ForeColor = Color.Red
        fnStripLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        fnStripLabel.Text = "Partner name: " & systemConfiguration.partnerSystemName & " - Partner system ID: " & systemConfiguration.partnerSystemID & " - NO SYSCONFIG"
        fnStripLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        CUAStatus.ResumeLayout(False)
        CUAStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Parses the local report into the form's system collections, then resolves unidentified
    ''' drives, pairs loops, assigns shelf counts to ports and totals the unique drives.
    ''' identifyDrives must run first: it fills in serial numbers that identifyLoops matches on and
    ''' that countDrives de-duplicates by. Import errors are shown in a message box, the next three
    ''' steps swallow errors, and countDrives is unguarded, so its exceptions reach the caller.
    ''' </summary>
    Private Sub readSystemConfiguration(ByRef systemStream As Stream, ByRef systemConfiguration As GaldaLorSystem)
        Try
            sysconfigImport.importsysconfig(systemStream, systemConfiguration, systemSlots, systemAdapters, systemPorts, systemLoops, systemShelves, systemDrives, inSynergy)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            identifyDrives(systemConfiguration, systemDrives)
        Catch ex As Exception
        End Try

        Try
            identifyLoops(systemLoops, systemDrives)
        Catch ex As Exception
        End Try

        Try
            countShelves(systemLoops, systemPorts)
        Catch ex As Exception
        End Try

        countDrives(systemConfiguration, systemLoops, systemDrives)
    End Sub

    ''' <summary>
    ''' Asks for the partner's report file. On OK it fills the partner collections, labels the
    ''' partner, closes the stream, and resolves partner drives and loops. Shelves and drive totals
    ''' are not computed for the partner. On cancel it warns and shows the red partner label built
    ''' from the local configuration.
    ''' </summary>
    Private Sub readPartnerConfiguration(ByRef systemConfiguration As GaldaLorSystem, ByRef partnerConfiguration As GaldaLorSystem)
        If FileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            partnerStream = FileDialog.OpenFile
            Try
                sysconfigImport.importsysconfig(partnerStream, partnerConfiguration, partnerSlots, partnerAdapters, partnerPorts, partnerLoops, partnerShelves, partnerDrives, inSynergy)
                displayPartnerName(partnerConfiguration)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            partnerStream.Close()

            Try
                identifyDrives(partnerConfiguration, partnerDrives)
            Catch ex As Exception
            End Try

            Try
                identifyLoops(partnerLoops, partnerDrives)
            Catch ex As Exception
            End Try

        Else
            MsgBox("You need to import a corresponding sysconfig for the partner node to be sure the quote is accurate.", MsgBoxStyle.Exclamation)
            displayPartnerWarning(systemConfiguration)
        End If
    End Sub

    ''' <summary>
    ''' When the platform field matches the one model tested here, with or without its trailing "C",
    ''' only the first loop's drive type is offered. Any other type offers both. All other platforms
    ''' always get both FC and SATA.
    ''' </summary>
    Private Sub populateDriveTypeCombo(ByRef loops As Collection)
        Dim tempdiskLoop As diskLoop
        driveTypeCombo.Items.Clear()
        If systemConfiguration.platform = "FAS270" Or systemConfiguration.platform = "FAS270C" Then
            ' Collection indexing starts at 1, so this is the first loop. An empty loops
            ' collection throws here.
            tempdiskLoop = loops(1)
            If tempdiskLoop.driveType = "SATA" Then
                driveTypeCombo.Items.Add("SATA")
            ElseIf tempdiskLoop.driveType = "FC" Then
                driveTypeCombo.Items.Add("FC")
            Else
                driveTypeCombo.Items.Add("FC")
                driveTypeCombo.Items.Add("SATA")
            End If
        Else
            driveTypeCombo.Items.Add("FC")
            driveTypeCombo.Items.Add("SATA")
        End If
    End Sub

    ''' <summary>
    ''' Two drives with different drive numbers but the same serial are one physical drive seen on
    ''' two loops. The first loop's B port is set to the second loop's A port. Because every ordered
    ''' pair is visited, both loops get the other's A port. populateAdvisory relies on this when it
    ''' compares A and B ports.
    ''' </summary>
    Private Sub identifyLoops(ByRef loops As Collection, ByRef drives As Collection)
        For Each even As drive In drives
            For Each odd As drive In drives
                If Not even.driveNumber = odd.driveNumber And even.driveSerialNumber = odd.driveSerialNumber Then
                    ' The loops are looked up in the collection by each drive's loopNumber.
                    loops(even.loopNumber).BportNumber = loops(odd.loopNumber).AportNumber
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' For each drive whose serial reads "(unidentified drive)", it takes the first identified
    ''' serial on the same loop and finds another loop where that serial also appears. It then
    ''' copies serial, capacity and speed from the drive at the same address on that loop. Drives
    ''' still unresolved are then added to unidentifiedDriveCount.
    ''' </summary>
    Private Sub identifyDrives(ByRef systemConfiguration As GaldaLorSystem, ByRef drives As Collection)
        Dim identifiedSerialNumber As String = ""
        Dim identifiedLoop As Integer
        For Each odd As drive In drives
            If odd.driveSerialNumber = "(unidentified drive)" Then
                For Each even As drive In drives
                    ' Any identified drive on the same loop serves as the anchor; the first one
                    ' found wins.
                    If odd.loopNumber = even.loopNumber And Not even.driveSerialNumber = "(unidentified drive)" Then
                        identifiedSerialNumber = even.driveSerialNumber
                        Exit For
                    End If
                Next
                For Each even As drive In drives
                    ' The anchor serial seen on a different loop marks that loop as the other path
                    ' to the same shelves.
                    If even.driveSerialNumber = identifiedSerialNumber And Not even.loopNumber = odd.loopNumber Then
                        identifiedLoop = even.loopNumber
                        Exit For
                    End If
                Next
                For Each even As drive In drives
                    ' Drives at the same address on the two paired loops are taken to be the same
                    ' drive.
                    If even.loopNumber = identifiedLoop And even.driveAddress = odd.driveAddress Then
                        odd.driveSerialNumber = even.driveSerialNumber
                        odd.driveCapacity = even.driveCapacity
                        odd.driveSpeed = even.driveSpeed
                        Exit For
                    End If
                Next
            End If
        Next
        ' This count runs after resolution and adds to the existing unidentifiedDriveCount rather
        ' than replacing it.
        For Each odd As drive In drives
            If odd.driveSerialNumber = "(unidentified drive)" Then
                systemConfiguration.unidentifiedDriveCount += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Counts each serial number once, because a dual-pathed drive appears under both loops.
    ''' Capacity is summed only over unique drives. For example, serials A(300), A(300), B(450) give
    ''' 2 drives and cap 750, stored as 0.75.
    ''' </summary>
    Private Sub countDrives(ByRef systemConfiguration As GaldaLorSystem, ByRef diskloops As Collection, ByRef drives As Collection)
        Dim uniqueDrives As New Collection
        Dim driveCount, cap As Integer
        Dim existingDrive As Boolean
        driveCount = 0
        cap = 0
        existingDrive = False
        For Each tempDrive As drive In drives
            existingDrive = False
            ' The check is skipped for the first drive because uniqueDrives is still empty.
            If driveCount > 0 Then
                For Each tempComparedDrive As drive In uniqueDrives
                    If tempDrive.driveSerialNumber = tempComparedDrive.driveSerialNumber Then
                        existingDrive = True
                        Exit For
                    End If
                Next
            End If
            If Not existingDrive Then
                ' The serial is also the collection key. Adding a duplicate key would throw, which
                ' the search above prevents.
                uniqueDrives.Add(tempDrive, tempDrive.driveSerialNumber)
                cap = cap + tempDrive.driveCapacity
                driveCount += 1
            End If
        Next
        ' Dividing by 1000 converts the summed GB into the TB figure that populateAdvisory
        ' compares with maxRawCapacity_GB / 1000.
        systemConfiguration.currentRawCapacity = cap / 1000
        systemConfiguration.currentDriveCount = driveCount
    End Sub

    ''' <summary>
    ''' Gives each port the shelf count of a loop that uses that port number as its A, B, C or D
    ''' port. If several loops match, the last one wins.
    ''' </summary>
    Private Sub countShelves(ByRef systemLoops As Collection, ByRef systemPorts As Collection)
        For Each tempPort As port In systemPorts
            For Each tempLoop As diskLoop In systemLoops
                If tempLoop.AportNumber = tempPort.portNumber Or tempLoop.BportNumber = tempPort.portNumber Or tempLoop.CportNumber = tempPort.portNumber Or tempLoop.DportNumber = tempPort.portNumber Then
                    tempPort.portShelfCount = tempLoop.loopShelfCount
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fills systems with one spec per controller model, keyed by the model string that
    ''' populateAdvisory matches on. Each entry gets a fresh object, so entries do not share state.
    ''' Adding a key twice throws, so each systems collection can be filled only once.
    ''' </summary>
    Private Sub populateSystemData(ByRef systems As Collection)
        Dim FAS6040_2050, FAS3070_3140_3160_3170, FAS3040_3050_3020 As systemSpec
        Dim FAS980_960_940_920 As New systemSpec
        Dim dualPortNoFaultHBApn = "X2055A-R6"
        Dim dualPortHBApn3000 = "X2050B-R5"
        Dim quadPortHBApn = "X2054B-R6"
        Dim quadPortHBApn3000 = "X2052A-R5"

        FAS6040_2050 = New systemSpec
        FAS6040_2050.dualPortHBA = dualPortNoFaultHBApn
        FAS6040_2050.quadPortHBA = quadPortHBApn
        FAS6040_2050.controllerModel = "FAS6080"
        FAS6040_2050.slotCount = 9
        ' The model string is both controllerModel and the collection key, so lookups by key and
        ' the field loop in populateAdvisory agree.
        systems.Add(FAS6040_2050, "FAS6080", Nothing, Nothing)

        FAS6040_2050 = New systemSpec
        FAS6040_2050.dualPortHBA = dualPortNoFaultHBApn
        FAS6040_2050.quadPortHBA = quadPortHBApn
        FAS6040_2050.controllerModel = "FAS6070"
        FAS6040_2050.slotCount = 9
        systems.Add(FAS6040_2050, "FAS6070", Nothing, Nothing)

        FAS6040_2050 = New systemSpec
        FAS6040_2050.dualPortHBA = dualPortNoFaultHBApn
        FAS6040_2050.quadPortHBA = quadPortHBApn
        FAS6040_2050.controllerModel = "FAS6040"
        FAS6040_2050.slotCount = 9
        systems.Add(FAS6040_2050, "FAS6040", Nothing, Nothing)

        FAS6040_2050 = New systemSpec
        FAS6040_2050.dualPortHBA = dualPortNoFaultHBApn
        FAS6040_2050.quadPortHBA = quadPortHBApn
        FAS6040_2050.controllerModel = "FAS6030"
        FAS6040_2050.slotCount = 9
        systems.Add(FAS6040_2050, "FAS6030", Nothing, Nothing)

        '3000 Series
        FAS3070_3140_3160_3170 = New systemSpec
        FAS3070_3140_3160_3170.dualPortHBA = dualPortNoFaultHBApn
        FAS3070_3140_3160_3170.quadPortHBA = quadPortHBApn
        FAS3070_3140_3160_3170.controllerModel = "FAS3170"
        FAS3070_3140_3160_3170.slotCount = 4
        systems.Add(FAS3070_3140_3160_3170, "FAS3170", Nothing, Nothing)

        FAS3070_3140_3160_3170 = New systemSpec
        FAS3070_3140_3160_3170.dualPortHBA = dualPortNoFaultHBApn
        FAS3070_3140_3160_3170.quadPortHBA = quadPortHBApn
        FAS3070_3140_3160_3170.controllerModel = "FAS3160"
        FAS3070_3140_3160_3170.slotCount = 4
        systems.Add(FAS3070_3140_3160_3170, "FAS3160", Nothing, Nothing)

        FAS3070_3140_3160_3170 = New systemSpec
        FAS3070_3140_3160_3170.dualPortHBA = dualPortNoFaultHBApn
        FAS3070_3140_3160_3170.quadPortHBA = quadPortHBApn
        FAS3070_3140_3160_3170.controllerModel = "FAS3140"
        FAS3070_3140_3160_3170.slotCount = 4
        systems.Add(FAS3070_3140_3160_3170, "FAS3140", Nothing, Nothing)

        FAS3070_3140_3160_3170 = New systemSpec
        FAS3070_3140_3160_3170.dualPortHBA = dualPortNoFaultHBApn
        FAS3070_3140_3160_3170.quadPortHBA = quadPortHBApn
        FAS3070_3140_3160_3170.controllerModel = "FAS3070"
        FAS3070_3140_3160_3170.slotCount = 4
        systems.Add(FAS3070_3140_3160_3170, "FAS3070", Nothing, Nothing)

        FAS3070_3140_3160_3170 = New systemSpec
        FAS3070_3140_3160_3170.dualPortHBA = dualPortNoFaultHBApn
        FAS3070_3140_3160_3170.quadPortHBA = quadPortHBApn
        FAS3070_3140_3160_3170.controllerModel = "FAS3040"
        FAS3070_3140_3160_3170.slotCount = 4
        systems.Add(FAS3070_3140_3160_3170, "FAS3040", Nothing, Nothing)

        FAS3070_3140_3160_3170 = New systemSpec
        FAS3070_3140_3160_3170.dualPortHBA = dualPortNoFaultHBApn
        FAS3070_3140_3160_3170.quadPortHBA = quadPortHBApn
        FAS3070_3140_3160_3170.controllerModel = "FAS2050"
        ' slotCount is set per entry, not per variable; this model gets 1.
        FAS3070_3140_3160_3170.slotCount = 1
        systems.Add(FAS3070_3140_3160_3170, "FAS2050", Nothing, Nothing)

        ' These models use the other pair of dual and quad HBA part numbers.
        FAS3040_3050_3020 = New systemSpec
        FAS3040_3050_3020.dualPortHBA = dualPortHBApn3000
        FAS3040_3050_3020.quadPortHBA = quadPortHBApn3000
        FAS3040_3050_3020.controllerModel = "FAS3050"
        FAS3040_3050_3020.slotCount = 4
        systems.Add(FAS3040_3050_3020, "FAS3050", Nothing, Nothing)

        FAS3040_3050_3020 = New systemSpec
        FAS3040_3050_3020.dualPortHBA = dualPortHBApn3000
        FAS3040_3050_3020.quadPortHBA = quadPortHBApn3000
        FAS3040_3050_3020.controllerModel = "FAS3020"
        FAS3040_3050_3020.slotCount = 4
        systems.Add(FAS3040_3050_3020, "FAS3020", Nothing, Nothing)

        'Original FAS900 Series
        FAS980_960_940_920 = New systemSpec
        FAS980_960_940_920.dualPortHBA = dualPortHBApn3000
        FAS980_960_940_920.quadPortHBA = ""
        FAS980_960_940_920.controllerModel = "FAS980"
        FAS980_960_940_920.slotCount = 8
        systems.Add(FAS980_960_940_920, "FAS980", Nothing, Nothing)

        FAS980_960_940_920 = New systemSpec
        FAS980_960_940_920.dualPortHBA = dualPortHBApn3000
        FAS980_960_940_920.quadPortHBA = ""
        FAS980_960_940_920.controllerModel = "FAS960"
        FAS980_960_940_920.slotCount = 8
        systems.Add(FAS980_960_940_920, "FAS960", Nothing, Nothing)

        FAS980_960_940_920 = New systemSpec
        FAS980_960_940_920.dualPortHBA = dualPortHBApn3000
        FAS980_960_940_920.quadPortHBA = ""
        FAS980_960_940_920.controllerModel = "FAS940"
        FAS980_960_940_920.slotCount = 8
        systems.Add(FAS980_960_940_920, "FAS940", Nothing, Nothing)

        FAS980_960_940_920 = New systemSpec
        FAS980_960_940_920.dualPortHBA = dualPortHBApn3000
        FAS980_960_940_920.quadPortHBA = ""
        FAS980_960_940_920.controllerModel = "FAS920"
        FAS980_960_940_920.slotCount = 8
        systems.Add(FAS980_960_940_920, "FAS920", Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Replaces the capacity choices to suit the chosen drive type. The text is cleared first so
    ''' that a capacity from the previous type does not remain. "SAS" leaves the list empty, and any
    ''' other text leaves it unchanged.
    ''' </summary>
    Private Sub driveTypeCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles driveTypeCombo.SelectedIndexChanged
        If driveTypeCombo.Text = "FC" Then
            capacityCombo.Text = ""
            capacityCombo.Items.Clear()
            capacityCombo.Items.Add("144GB / 15K")
            capacityCombo.Items.Add("300GB / 15K")
            capacityCombo.Items.Add("450GB / 15K")
        ElseIf driveTypeCombo.Text = "SATA" Then
            capacityCombo.Text = ""
            capacityCombo.Items.Clear()
            capacityCombo.Items.Add("500GB / 7.2K")
            capacityCombo.Items.Add("750GB / 7.2K")
            capacityCombo.Items.Add("1000GB / 7.2K")
        ElseIf driveTypeCombo.Text = "SAS" Then
            capacityCombo.Text = ""
            capacityCombo.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Every progress report clears the form first, then shows the message and moves the progress
    ''' bar to the reported range and value.
    ''' </summary>
    Private Sub asupsearchcontrol1_ProgressReported(ByVal sender As Object, ByVal e As ProgressReportedEventArgs) Handles AsupSearchControl1.ProgressReported
        clearForm()
        progressLabel.Text = e.Message
        progressLabel.Visible = True
        asupProgressBar.Visible = True
        asupProgressBar.Minimum = e.Minimum
        asupProgressBar.Value = e.Value
        asupProgressBar.Maximum = e.Maximum
    End Sub

    ''' <summary>
    ''' Resets the plugin's dataset to just the chosen upload. It then asks only for the
    ''' configuration section to be loaded.
    ''' </summary>
    Private Sub asupsearchcontrol1_AsupChosen(ByVal sender As Object, ByVal e As AsupChosenEventArgs) Handles AsupSearchControl1.AsupChosen
        ' Clear any previous data from our dataset
        AsupSearchResults1.Clear()

        ' Copy our chosen data into the main dataset for the plugin
        AsupSearchResults1.SearchQuery.ImportRow(e.ChosenAsup.FoundSystemRow.QueryRow)
        ' Rows are imported along the chain the code follows, from the query row through the found
        ' system to the chosen upload.
        AsupSearchResults1.FoundSystem.ImportRow(e.ChosenAsup.FoundSystemRow)
        AsupSearchResults1.FoundAsup.ImportRow(e.ChosenAsup)

        ' Only the "SYSCONFIG-A" section is requested, with no skip options, and LoadAsupSections
        ' starts that load.
        Dim loadOpts As New SectionLoadOptions(e.ChosenAsup)
        loadOpts.SpecifiedSections = New String() {"SYSCONFIG-A"}

        loadOpts.SkipOptions = SectionSkipOptions.SkipNothing

        'Load specified sections from the AsupSection table
        AsupSectionLoader1.LoadAsupSections(loadOpts)
    End Sub

End Class
