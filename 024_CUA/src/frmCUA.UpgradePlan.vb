Imports com.galdalor.pelnevan.synergy
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.AsupWrangler
Imports System.IO
Partial Public Class frmCUA
    Inherits SynergyForm
    'The system collections - these are populated from the asup config - these are only added to, they are not updated
    'The test system collections - they are cloned for each test

    ''' <summary>
    ''' The bar's minimum and maximum are set before its value, and the section bar replaces the
    ''' search bar while a section loads.
    ''' </summary>
    Private Sub asupsectionloader1_ProgressReported(ByVal sender As Object, ByVal e As com.galdalor.pelnevan.synergy.AsupWrangler.ProgressReportedEventArgs) Handles AsupSectionLoader1.ProgressReported
        progressLabel.Text = e.Message
        asupProgressBar.Visible = False
        sectionProgressBar.Visible = True
        sectionProgressBar.Minimum = e.Minimum
        sectionProgressBar.Maximum = e.Maximum
        sectionProgressBar.Value = e.Value
    End Sub
    Private Sub asupsectionload1_LoadCompleted(ByVal sender As Object, ByVal e As com.galdalor.pelnevan.synergy.AsupWrangler.LoadCompletedEventArgs) Handles AsupSectionLoader1.LoadCompleted
        Dim SysConfigString As String
        ' Search results are merged into the binding source without duplicates before the
        ' SYSCONFIG-A row is looked up, so the lookup below sees the newly loaded sections.
        AsupSearchResults1.ImportOtherResultsWithoutDuplication(e.LoadResults)
        sectionProgressBar.Value = sectionProgressBar.Minimum
        sectionProgressBar.Invalidate()
        progressLabel.Text = "Asup section load complete"
        progressLabel.Invalidate()

        ' Need to load the sysconfig info into the [new] system collections and also into filestream
        Dim tempPath As String = System.IO.Path.GetTempPath
        Dim configFileName As String
        Dim configFileNameNoPadding As String
        Dim configLineCount As Integer
        Dim linesComplete As Boolean
        ' Two temp files are used: the .tmp file holds the raw section text and the .txt file
        ' holds the rejoined lines that the config readers parse. Both names are fixed, so each
        ' load overwrites the previous one.
        configFileName = System.IO.Path.Combine(tempPath, "sysconfig.txt")
        configFileNameNoPadding = System.IO.Path.Combine(tempPath, "sysconfig.tmp")


        ' Find returns the list index of the first row whose Section is SYSCONFIG-A, or -1 when
        ' there is none, which selects the error branch below.
        configLineCount = BindingSource1.Find("Section", "SYSCONFIG-A")
        ' The writer is opened before the check, so sysconfig.txt is created or truncated even
        ' when the section is missing, and both branches must close it.
        Using sysconfigWriter As StreamWriter = New StreamWriter(configFileName)
        linesComplete = False
        If configLineCount > -1 Then
            fromAsupSearch = True
            BindingSource1.Position = configLineCount
            ' The whole Contents field is written as one string, so its embedded line breaks
            ' become separate lines when the reader below reads it back.
            Using configWriter As StreamWriter = New StreamWriter(configFileNameNoPadding)
                configWriter.WriteLine(BindingSource1.Current("Contents").ToString)
                configWriter.Close()
            End Using

            Using configReader As StreamReader = New StreamReader(configFileNameNoPadding)
                ' Occasionally, to the added spaces in an ASUP MEssages[] array, a sysconfig record will be split over multiple lines
                ' This code attempts to re-join these back together before handing the new sysconfig to readSysConfig
                ' We have to detect the fact that we have entered the state machine after the GaldaLor recprd by detecting a empty line

                Do
                    ' Until the first empty line, lines are copied through unchanged. After it,
                    ' each line may absorb the following one, for example "System ID:" followed by
                    ' its value on the next line becomes "System ID: value".
                    SysConfigString = configReader.ReadLine.ToString.Trim ' Need to strip of leading white - code list needs to start in position 1
                    If Len(SysConfigString) = 0 Then
                        linesComplete = True
                    End If
                    If linesComplete Then
                        ' A line is treated as continued if it contains the header marker or
                        ' "System ID", or if it ends with a comma. Only one further line is
                        ' appended, so a record split over three lines stays partly split.
                        If (InStr(SysConfigString, "GALDALOR") > 0 Or InStr(SysConfigString, "System ID") > 0 Or Strings.Right(SysConfigString, 1) = ",") And Not configReader.EndOfStream Then
                            ' This reads an extra line inside the loop, which moves the reader
                            ' ahead, so the EndOfStream test below then applies to the line after
                            ' the joined one.
                            SysConfigString = SysConfigString + " " + configReader.ReadLine.ToString.Trim()
                        End If

                        If Len(SysConfigString) > 0 Then
                            sysconfigWriter.WriteLine(SysConfigString)

                        End If
                    Else
                        sysconfigWriter.WriteLine(SysConfigString)

                    End If
                    ' The processed text is echoed to the rich text box line by line, including
                    ' empty lines that were not written to the file.
                    RichTextBox1.Text = RichTextBox1.Text + SysConfigString + ControlChars.Lf
                Loop While Not configReader.EndOfStream
            End Using
            sysconfigWriter.Close()

            ' readConfigs and readsysConfig each get a fresh stream over the same file, because
            ' the first reader leaves the stream at its end.
            systemStream = File.OpenRead(configFileName)
            displayFilename()
            readConfigs(systemStream, fromAsupSearch)
            systemStream.Close()

            systemStream = File.OpenRead(configFileName)
            readsysConfig(systemStream)
            systemStream.Close()
        Else
            sysconfigWriter.Close()
            MsgBox("SYSCONFIG-A section not found in asup")
        End If
        End Using

    End Sub

    ''' <summary>
    ''' The link's LinkData is passed straight to the shell as a file or program to start; any
    ''' failure to start it is reported with a message box instead of an exception.
    ''' </summary>
    Private Sub Open_CUA_Templates_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Open_CUA_Templates.LinkClicked
        Dim Path As System.Diagnostics.ProcessStartInfo = New System.Diagnostics.ProcessStartInfo(e.Link.LinkData.ToString())

        ' Try to open the window.
        Try
            System.Diagnostics.Process.Start(Path)

        Catch ex As Exception
            MsgBox("Cannot locate Outlook templates")
        End Try
    End Sub

    ''' <summary>
    ''' Validates the three inputs in order, stopping at the first failure, then splits the capacity
    ''' text and appends one upgrade row with quantity, drive type, GB, RPM, loop choice and
    ''' distance.
    ''' </summary>
    Private Sub addButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles addButton.Click
        Dim i As Integer = 1
        Dim GBs As String = ""
        Dim RPMs As String = ""

        ' Basic checks ...
        If itemQuantity.Value <= 0 Then
            MsgBox("You must specify a quantity of shelves")
        ElseIf driveTypeCombo.Text = "" Then
            MsgBox("You must specify the type of drive")
        ElseIf capacityCombo.Text = "" Then
            MsgBox("You must specify the drive capacity")
        Else
            'parse the drive capacity field into GB and RPM chunks
            Do
                ' GB digits are all characters before the first "G", and at least one character is
                ' always taken; for "600GB/15K" this gives GBs = "600". Without a "G" after its
                ' first character, the rest of the text is taken.
                GBs = GBs + Mid(capacityCombo.Text, i, 1)
                i += 1
            Loop Until Mid(capacityCombo.Text, i, 1) = "G" Or i > Len(capacityCombo.Text)
            ' RPM digits start just after the first "/" and run up to the next "K", so "600GB/15K"
            ' gives RPMs = "15".
            i = InStr(capacityCombo.Text, "/") + 1
            Do
                RPMs = RPMs + Mid(capacityCombo.Text, i, 1)
                i += 1
            Loop Until Mid(capacityCombo.Text, i, 1) = "K" Or i > Len(capacityCombo.Text)

            'Add the objects to the datagrid
            Dim row() As String = {itemQuantity.Text, driveTypeCombo.Text, GBs, RPMs, loopCombo.Text, DisttoNextShelfComboBox1.Text}
            ' The row's cells follow the grid's column order: Quantity, driveType, capacity,
            ' existingLoop, DisttoNextShelf. Advise_Click reads the cells back by these column
            ' names.
            upgradeGrid.Rows.Add(row)
            upgradeGridrowindex = upgradeGrid.CurrentRow.Index
        End If
    End Sub

    ''' <summary>
    ''' Only the grids are emptied; the test collections keep the last plan until Advise rebuilds
    ''' them.
    ''' </summary>
    Private Sub Clear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Clear.Click
        upgradeGrid.Rows.Clear()
        quoteGrid.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Removes whichever row is current, which is not necessarily the row that was added last.
    ''' </summary>
    Private Sub Remove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Remove.Click
        If upgradeGrid.Rows.Count > 0 Then
            upgradeGrid.Rows.Remove(upgradeGrid.CurrentRow)
        End If
    End Sub

    ''' <summary>
    ''' Totals the requested drives and raw capacity across every upgrade row, checks them against
    ''' the system limits, asks for confirmation of non-IEC power, and then plans each row with
    ''' addShelves on freshly cloned test collections.
    ''' </summary>
    Private Sub Advise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Advise.Click
        Dim driveTypeFC As Integer = 0
        Dim driveTypeSATA As Integer = 0
        Dim driveTypeSAS As Integer = 0
        Dim driveCount As Integer = 0
        Dim driveRawGB As Integer = 0
        Dim newLoop As Boolean = True
        ' AnswerPower stays at its default unless the question is asked, so only an explicit No
        ' answer cancels the plan.
        Dim AnswerPower As MsgBoxResult = Nothing
        Dim i As Integer = 0
        Dim okToProceed As Boolean = False

        cloneCollections() 'start new
        quoteGrid.Rows.Clear()
        zeroCounters()

        'Valid entries to be assessed if we have an upgrade file.
        If upgradeGrid.Rows.Count > 0 Then

            'calculate how much space we are adding in total

            For i = 0 To upgradeGrid.Rows.Count - 1

                ' Each FC or SATA shelf counts as 14 drives and each SAS shelf as 20; rows with
                ' any other type add nothing to the totals.
                Select Case upgradeGrid.Rows(i).Cells("driveType").Value
                    Case "FC"
                        driveTypeFC += upgradeGrid.Rows(i).Cells("Quantity").Value
                        ' For example, 2 SAS shelves of 600 GB give driveCount 40 and driveRawGB
                        ' 600 × 20 × 2 = 24000.
                        driveCount += (14 * upgradeGrid.Rows(i).Cells("Quantity").Value)
                        driveRawGB += (upgradeGrid.Rows(i).Cells("Capacity").Value * 14) * upgradeGrid.Rows(i).Cells("Quantity").Value
                    Case "SAS"
                        driveTypeSAS += upgradeGrid.Rows(i).Cells("Quantity").Value
                        driveCount += (20 * upgradeGrid.Rows(i).Cells("Quantity").Value)
                        driveRawGB += (upgradeGrid.Rows(i).Cells("Capacity").Value * 20) * upgradeGrid.Rows(i).Cells("Quantity").Value

                    Case "SATA"
                        driveTypeSATA += upgradeGrid.Rows(i).Cells("Quantity").Value
                        driveCount += (14 * upgradeGrid.Rows(i).Cells("Quantity").Value)
                        driveRawGB += (upgradeGrid.Rows(i).Cells("Capacity").Value * 14) * upgradeGrid.Rows(i).Cells("Quantity").Value
                End Select
            Next
            ' The GB total is scaled down by 1000 and rounded, so 24000 becomes 24 and 1499
            ' becomes 1. The limit check below divides the maximum by the same factor.
            driveRawGB = CInt(driveRawGB / 1000)
            ' The capacity limit is checked first, so when both limits are exceeded only the
            ' capacity message is shown.
            If systemConfiguration.maxRawCapacity_GB / 1000 < systemConfiguration.currentRawCapacity + driveRawGB Then
                ' no more space to add
                MsgBox("The additional capacity exceeds the maximum capacity supported by this system")
            ElseIf systemConfiguration.maxDriveCount < systemConfiguration.currentDriveCount + driveCount Then
                MsgBox("The additional number of drives exceeds the maximum number supported by this system")
            Else
                okToProceed = True
            End If


            ' The power question is asked even when a limit check has already failed; okToProceed
            ' is then already False, and the answer cannot set it back to True.
            If thirdPartyPower.Text <> "IEC Power Cord" Then
                AnswerPower = MsgBox("It is very unusual to specify country power cords." + ControlChars.CrLf + "Are you sure this is correct?", MsgBoxStyle.YesNo, "UK&I Power Cords Selected")
            End If
            If AnswerPower = MsgBoxResult.No Then
                okToProceed = False
            End If

            If okToProceed Then
                For i = 0 To upgradeGrid.Rows.Count - 1
                    ' newLoop is set for each row: False when its loop choice is "New", otherwise
                    ' True, and is passed to addShelves.
                    If upgradeGrid.Rows(i).Cells("existingLoop").Value = "New" Then newLoop = False Else newLoop = True
                    ' Rows are planned in grid order against the same test collections, so ports
                    ' and loops used by earlier rows are not available to later ones.
                    addShelves(CInt(upgradeGrid.Rows(i).Cells("Quantity").Value), CStr(upgradeGrid.Rows(i).Cells("driveType").Value), CInt(upgradeGrid.Rows(i).Cells("capacity").Value), newLoop, CStr(upgradeGrid.Rows(i).Cells("DisttoNextShelf").Value))
                Next i
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts a new editor process and types the quote into it with simulated keystrokes, so the
    ''' editor must keep focus while this runs.
    ''' </summary>
    Private Sub outputButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles outputButton.Click

        Dim row As Integer = 0
        Dim myProcess As New Process

        ' The check looks at upgradeGrid, not quoteGrid, so an empty quote still produces an
        ' editor window with only the header typed.
        If upgradeGrid.Rows.Count = 0 Then
            Exit Sub ' Nothing to print...
        End If
        myProcess.StartInfo.FileName = "notepad.exe"
        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        myProcess.EnableRaisingEvents = True ' this makes your code fire on exit of notepad.exe
        myProcess.Start()
        ' This waits up to one second for the editor to become idle before typing; if it is still
        ' not responding, that instance is killed and nothing is typed.
        myProcess.WaitForInputIdle(1000)
        If myProcess.Responding Then
            ' SendKeys sends to whichever window has focus; each line ends with a carriage return
            ' followed by a vertical tab.
            SendKeys.SendWait("Quantity" + vbTab + "Part #" + vbTab + vbTab + "Description" + vbCr + vbVerticalTab + vbCr + vbVerticalTab)
            ' Send the DataGridView info to NOTEPAD
            For row = 0 To quoteGrid.Rows.Count - 1
                ' Before each row, this waits again and sends the row only if the editor still
                ' responds, so a row can be dropped silently.
                myProcess.WaitForInputIdle(1000)
                If myProcess.Responding Then
                    SendKeys.SendWait(quoteGrid.Rows(row).Cells("quoteQuantity").Value.ToString + vbTab + vbTab + quoteGrid.Rows(row).Cells("quotePartNumber").Value.ToString + vbTab + quoteGrid.Rows(row).Cells("quoteDescription").Value.ToString + vbCr + vbVerticalTab)
                End If
            Next
        Else
            ' For reasons I don;t understand my code occasionally treats it self to a bit of multi-processing
            ' This should kill the latest instance of notepad...
            myProcess.Kill()
        End If

    End Sub

    ''' <summary>
    ''' Records the clicked row's index; e.RowIndex is -1 when the header row is clicked.
    ''' </summary>
    Private Sub upgradeGrid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        'Code to attempt to track the row index of the upgrade DataGridView

        upgradeGridrowindex = e.RowIndex
    End Sub


    ''' <summary>
    ''' After removal, the index is set to the first removed row's old index, which can now point
    ''' past the last row.
    ''' </summary>
    Private Sub upgradeGrid_RowsRemoved(ByVal sender As Object, ByVal e As DataGridViewRowsRemovedEventArgs)
        'Code to attempt to track the row index of the upgrade DataGridView

        upgradeGridrowindex = e.RowIndex
    End Sub

    ''' <summary>
    ''' Rebuilds the test collections as field-by-field copies of the system collections, so each
    ''' Advise run starts from the loaded configuration and only the copies are changed. Fields that
    ''' are not listed here keep their defaults in the copies.
    ''' </summary>
    Private Sub cloneCollections()
        'sets out empty collections in their structure and then pushes the data from the system collections into the test collections - to be 'worked on'
        Dim curSlot As New slot
        Dim curCount As New adapter
        Dim curPort As New port
        Dim curLoop As New diskLoop
        Dim curShelf As New shelf
        Dim curDrive As New drive
        Dim curSlotNew As slot
        Dim curCountNew As adapter
        Dim curPortNew As port
        Dim curLoopNew As diskLoop
        Dim curShelfNew As shelf
        Dim curDriveNew As drive

        ' The collections are cleared rather than replaced, because other methods keep using these
        ' same collection objects.
        testSlots.Clear()
        testAdapters.Clear()
        testPorts.Clear()
        testLoops.Clear()
        testShelves.Clear()
        testDrives.Clear()

        ' Copies keep the original number strings as keys, so a test item can be looked up by the
        ' same key as its source.
        For Each curSlot In systemSlots
            curSlotNew = New slot
            curSlotNew.slotAddress = curSlot.slotAddress
            curSlotNew.slotNumber = curSlot.slotNumber
            testSlots.Add(curSlotNew, curSlot.slotNumber.ToString)
        Next curSlot

        For Each curCount In systemAdapters
            curCountNew = New adapter
            curCountNew.adapterName = curCount.adapterName
            curCountNew.adapterNumber = curCount.adapterNumber
            curCountNew.adapterPortCount = curCount.adapterPortCount
            curCountNew.adapterType = curCount.adapterType
            curCountNew.slotAddress = curCount.slotAddress
            testAdapters.Add(curCountNew, curCount.adapterNumber.ToString)
        Next curCount

        For Each curPort In systemPorts
            curPortNew = New port
            curPortNew.adapterNumber = curPort.adapterNumber
            curPortNew.portAddress = curPort.portAddress
            curPortNew.portName = curPort.portName
            curPortNew.portNumber = curPort.portNumber
            curPortNew.portStatus = curPort.portStatus
            curPortNew.portText = curPort.portText
            testPorts.Add(curPortNew, curPort.portNumber.ToString)
        Next curPort

        For Each curLoop In systemLoops
            curLoopNew = New diskLoop
            curLoopNew.AportNumber = curLoop.AportNumber
            curLoopNew.BportNumber = curLoop.BportNumber
            curLoopNew.CportNumber = curLoop.CportNumber
            curLoopNew.DportNumber = curLoop.DportNumber
            curLoopNew.driveType = curLoop.driveType
            curLoopNew.loopNumber = curLoop.loopNumber
            curLoopNew.loopShelfCount = curLoop.loopShelfCount
            curLoopNew.loopSpeed = curLoop.loopSpeed
            testLoops.Add(curLoopNew, curLoop.loopNumber.ToString)
        Next curLoop

        For Each curShelf In systemShelves
            curShelfNew = New shelf
            curShelfNew.loopNumber = curShelf.loopNumber
            curShelfNew.moduleA = curShelf.moduleA
            curShelfNew.moduleAFirmware = curShelf.moduleAFirmware
            curShelfNew.moduleB = curShelf.moduleB
            curShelfNew.moduleBFirmware = curShelf.moduleBFirmware
            curShelfNew.shelfAddress = curShelf.shelfAddress
            curShelfNew.shelfNumber = curShelf.shelfNumber
            testShelves.Add(curShelfNew, curShelf.shelfNumber.ToString)
        Next curShelf


        For Each curDrive In systemDrives
            curDriveNew = New drive
            curDriveNew.driveAddress = curDrive.driveAddress
            curDriveNew.driveCapacity = curDrive.driveCapacity
            curDriveNew.driveNumber = curDrive.driveNumber
            curDriveNew.driveSerialNumber = curDrive.driveSerialNumber
            curDriveNew.driveSpeed = curDrive.driveSpeed
            curDriveNew.loopNumber = curDrive.loopNumber
            curDriveNew.shelfAddress = curDrive.shelfAddress
            curDriveNew.shelfNumber = curDrive.shelfNumber
            testDrives.Add(curDriveNew, curDrive.driveNumber.ToString)
        Next curDrive

    End Sub

    ''' <summary>
    ''' Places newShelfCount shelves one at a time. It first tries an existing loop pair when
    ''' existingLoop is True, then free ports, and finally a new adapter slot. The chosen pair is
    ''' reused until its A loop holds 6 shelves, and displayQuoteGrid runs once at the end.
    ''' </summary>
    Private Sub addShelves(ByVal newShelfCount As Integer, ByVal newShelfType As String, ByVal driveCapacity As Integer, ByVal existingLoop As Boolean, ByVal distance As String)
        ' this sub add newShelfCount shelves of newShelfType .. It assumes that the validaity test have been carried out.

        Dim curLoop As New diskLoop
        Dim loopAvailable As Boolean = False
        Dim aLoopNumber As Integer = -1 ' -1 indicates unable to locate a loop number
        Dim bLoopNumber As Integer = -1
        Dim loopFound As Boolean = False
        Dim aPort As Integer = -1 ' The number here is a reference for a item in the test collections so have to allow for 0 being valid
        Dim bPort As Integer = -1
        Dim shelfCounter As Integer = 0

        ' Free-port accounting restarts from unusedPorts on every call, so ports taken by an
        ' earlier row are not counted again here; the ports stay marked UP in testPorts, though.
        portsUnused = unusedPorts

        For shelfCounter = 1 To newShelfCount
            ' An existing loop is searched for only when no pair is already in use and the row did
            ' not choose New.
            If Not loopAvailable And existingLoop Then ' only do this if necessary
                aLoopNumber = CInt(getALoop(newShelfType, existingLoop))
                If aLoopNumber <> -1 Then
                    ' The collection is 1-based while loop numbers start at 0 (each loop is
                    ' numbered with the count before it was added), hence the +1; loop 0 is item
                    ' 1.
                    aPort = testLoops(aLoopNumber + 1).AportNumber
                    bLoopNumber = CInt(getBLoop(aLoopNumber))
                    If bLoopNumber <> -1 Then
                        bPort = testLoops(bLoopNumber + 1).APortNumber
                        loopAvailable = True
                    End If
                End If
            End If

            ' And binds tighter than Or, so this reads: (more than 2 ports unused and no loop) or
            ' (new loop wanted and no loop). A pair of fresh ports is tried in either case.
            If portsUnused > 2 And Not loopAvailable Or Not existingLoop And Not loopAvailable Then
                ' The code will not populate both A and B things as it could make a huge mess. It is more helpful to have a dangling port
                ' Still looking for a suitable A port - if none then need to create one.
                aPort = CInt(getAPort(newShelfType)) 'returns -1 if no unused port available
                If aPort <> -1 Then
                    ' getAPort adds a loop for the port it takes, so the last item is that loop;
                    ' its number is Count - 1.
                    aLoopNumber = testLoops.Count - 1 'just created a new disk loop!
                    bPort = CInt(getBPort(aPort, newShelfType)) 'returns -1 if no other unused port available

                    If bPort <> -1 Then
                        bLoopNumber = testLoops.Count - 1  'just created a new disk loop!
                        ' The two new loops are cross-linked so each loop's B port is the other
                        ' loop's A port; getBLoop relies on this link to find the partner later.
                        testLoops(aLoopNumber + 1).BportNumber = testLoops(bLoopNumber + 1).AportNumber
                        testLoops(bLoopNumber + 1).BportNumber = testLoops(aLoopNumber + 1).AportNumber

                        loopFound = True
                        loopAvailable = True
                    End If
                End If
            End If
            'Now add a single slot of 4, if we need more ports
            If unusedSlots > 0 And Not loopAvailable Then
                ' A new four-port adapter is modelled as four ports numbered and keyed by their
                ' position, for example 8 through 11 when 8 ports already exist, plus new linked
                ' loops on the first port and on the next free port.
                Dim newPortA As New port
                Dim newPortB As New port
                Dim newPortC As New port
                Dim newPortD As New port
                Dim newLoop As New diskLoop
                ' The count goes up once more when mpYes is checked, so one slot adds 2 to
                ' quadPortHBA in that mode.
                quadPortHBA = quadPortHBA + 1
                If mpYes.Checked Then quadPortHBA = quadPortHBA + 1

                newPortA.portNumber = CStr(testPorts.Count)
                testPorts.Add(newPortA, testPorts.Count.ToString)
                newPortB.portNumber = CStr(testPorts.Count)
                testPorts.Add(newPortB, testPorts.Count.ToString)
                newPortC.portNumber = CStr(testPorts.Count)
                testPorts.Add(newPortC, testPorts.Count.ToString)
                newPortD.portNumber = CStr(testPorts.Count)
                testPorts.Add(newPortD, testPorts.Count.ToString)
                ' The loop number equals the count before it is added, which keeps loop numbers in
                ' step with the 1-based positions used elsewhere.
                newLoop.loopNumber = CStr(testLoops.Count)
                newLoop.loopShelfCount = 0
                newLoop.driveType = newShelfType
                newLoop.AportNumber = newPortA.portNumber
                testLoops.Add(newLoop, testLoops.Count.ToString)
                aLoopNumber = testLoops.Count - 1  'just created a new disk loop!
                unusedSlots = unusedSlots - 1
                newPortA.portStatus = "<UP>"
                portsUnused = portsUnused + 3
                aPort = CInt(newPortA.portNumber)
                bPort = CInt(getBPort(aPort, newShelfType))
                bLoopNumber = testLoops.Count - 1  'just created a new disk loop!
                testLoops(aLoopNumber + 1).BportNumber = testLoops(bLoopNumber + 1).AportNumber
                testLoops(bLoopNumber + 1).BportNumber = testLoops(aLoopNumber + 1).AportNumber
                loopFound = True
                loopAvailable = True

            End If
            ' addShelf receives shelfCounter, so each shelf is numbered by its position within
            ' this row, starting at 1.
            If loopAvailable Then
                addShelf(aLoopNumber, bLoopNumber, aPort, bPort, shelfCounter, driveCapacity, distance)

                ' Once the A loop holds 6 shelves, the flags are cleared so the next shelf
                ' searches for a new loop or ports.
                If testLoops(aLoopNumber + 1).loopShelfCount = 6 Then
                    loopAvailable = False
                    loopFound = False
                End If
            Else
                MsgBox("Cannot identify a suitable loop, port or expansion slot to add storage to.")
            End If

        Next shelfCounter
        ' Now the data has been processed and output to the collection class instances we can add the data to the Datagrid quoteGrid

        displayQuoteGrid()

    End Sub

    ''' <summary>
    ''' Returns, as a boxed Integer, the number of the first test loop that has fewer than 6 shelves
    ''' and the same drive type, or -1. When existingloop is False it always returns -1.
    ''' </summary>
    Private Function getALoop(ByVal newShelfType As String, ByRef existingloop As Boolean) As Object

        Dim curLoop As diskLoop
        Dim loopFound As Integer = -1
        curLoop = New diskLoop
        For Each curLoop In testLoops
            ' The drive type must match exactly as text, so "SAS" and "sas" do not match.
            If curLoop.loopShelfCount < 6 And curLoop.driveType = newShelfType And existingloop Then
                loopFound = CInt(curLoop.loopNumber)
                Exit For
            End If
        Next curLoop
        getALoop = loopFound
    End Function
    ''' <summary>
    ''' Finds the partner of a loop: the first loop whose B port equals the target loop's A port,
    ''' with the target given as its 0-based loop number. Returns -1 when no loop is linked.
    ''' </summary>
    Function getBLoop(ByVal targetALoop As Integer) As Object
        Dim curLoop As diskLoop
        Dim loopFound As Integer = -1
        curLoop = New diskLoop

        For Each curLoop In testLoops
            ' If a loop's own B port equals its own A port, the target loop itself is returned as
            ' its own partner.
            If curLoop.BportNumber = testLoops(targetALoop + 1).AportNumber Then
                loopFound = CInt(curLoop.loopNumber)
                Exit For
            End If
        Next curLoop
        getBLoop = loopFound
    End Function
    ''' <summary>
    ''' Takes the first port that has no shelves and is not UP, marks it UP, lowers portsUnused and
    ''' adds a new empty loop of the given type on it. Returns the port number, or -1 with nothing
    ''' changed.
    ''' </summary>
    Private Function getAPort(ByVal newShelfType As String) As Object
        Dim curPort As port
        Dim portFound As Integer = -1
        curPort = New port
        For Each curPort In testPorts
            If curPort.portShelfCount = 0 And curPort.portStatus <> "<UP>" Then
                portsUnused = portsUnused - 1
                portFound = CInt(curPort.portNumber)
                ' The new loop is a side effect that callers rely on: addShelves finds it as the
                ' last item of testLoops.
                Dim newLoop As New diskLoop
                curPort.portStatus = "<UP>"
                newLoop.loopNumber = CStr(testLoops.Count)
                newLoop.loopShelfCount = 0
                newLoop.driveType = newShelfType
                newLoop.AportNumber = curPort.portNumber
                testLoops.Add(newLoop, testLoops.Count.ToString)

                Exit For
            End If
        Next curPort
        getAPort = portFound
    End Function
    ''' <summary>
    ''' Works like getAPort but skips the port numbered targetAPort. Because getAPort has already
    ''' marked that port UP, the skip only matters for a port that is not marked UP.
    ''' </summary>
    Private Function getBPort(ByVal targetAPort As Integer, ByVal newShelfType As String) As Object
        Dim curPort As port
        Dim portFound As Integer = -1
        curPort = New port

        For Each curPort In testPorts
            ' The port number is compared with the Integer target, so it must be numeric text or
            ' the comparison throws.
            If curPort.portShelfCount = 0 And curPort.portStatus <> "<UP>" And curPort.portNumber <> targetAPort Then
                portsUnused = portsUnused - 1
                portFound = CInt(curPort.portNumber)
                Dim newLoop As New diskLoop
                curPort.portStatus = "<UP>"
                newLoop.loopNumber = CStr(testLoops.Count)
                newLoop.loopShelfCount = 0
                newLoop.driveType = newShelfType
                newLoop.AportNumber = curPort.portNumber
                testLoops.Add(newLoop, testLoops.Count.ToString)
                Exit For
            End If
        Next curPort
        getBPort = portFound
    End Function
End Class
