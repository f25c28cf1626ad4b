Imports com.galdalor.pelnevan.synergy.dbapi20

Module sysconfigImport
    ''' <summary>
    ''' Parses a text listing into the caller's collections and systemConfiguration, all passed
    ''' ByRef and filled in place. Each collection is keyed by the string form of a running counter
    ''' that starts at 0. The header is read first. Each "slot" block then becomes slot and adapter
    ''' records, and FC adapter blocks also become ports, loops, shelves and drives. inSynergy
    ''' reports whether the platform was found in the product database. Returns 0 on every path,
    ''' including a stream with no release banner.
    ''' </summary>
    Public Function importsysconfig(ByVal configStream As System.IO.Stream, ByRef systemConfiguration As GaldaLorSystem, ByRef slots As Collection, ByRef adapters As Collection, ByRef ports As Collection, ByRef loops As Collection, ByRef shelves As Collection, ByRef drives As Collection, ByRef inSynergy As Boolean)
        Dim platform As DataManagerBasics.PlatformModelRow = Nothing
        Dim boundPlatform As DataManagerBasics.BoundPlatformOSRow = Nothing
        ' The Using block disposes the reader when parsing ends, whichever Return is taken.
        Using r As New System.IO.StreamReader(configStream)
        Dim adapter As adapter
        Dim slot As slot
        Dim port As port
        Dim diskLoop As diskLoop

        Dim currentLine As String = ""
        Dim currentLineNum As Integer = 0 'Line number of sysconfig-r output
        Dim slotCount As Integer = 0
        Dim fullAdapterName As String = "" 'Adapter name with number
        Dim adapterName As String = ""
        Dim adapterCount As Integer = 0 'Slot count
        Dim adapterType As String = "" 'Adapter type (eg SAS Host Adapter)
        Dim adapterPortCount As Integer = 0 'Port count
        Dim portNumber As Integer = 0
        Dim shelfCount As Integer = 0
        Dim autoSupportMessage As String = ""
        ' Address of the slot whose block was last read; a later slot line with the same address
        ' is treated as another line of that slot, not a new slot.
        Dim currentSlotAddress As String = ""
        Dim portCount As Integer = 0
        Dim portText As String = ""
        Dim driveCount As Integer = 0

        Dim systemOnCluster As Boolean = False
        Dim DOT As String = ""

        Dim shelfMaxCapacity As Integer = 0

        Dim loopCount As Integer = 0

        ' The database is loaded once here and handed to every lookup below, so platform and drive
        ' matching share one copy.
        Dim SynergyDB As DataManagerBasics = ResourceLoader.LoadDataManagerBasics()

        ' Lines before the release banner are discarded; reaching end of stream first shows a
        ' message and returns without touching any collection.
        Do
            If Not r.EndOfStream Then
                currentLine = r.ReadLine.ToString.Trim
            Else
                MsgBox("This file does not appear to contain sysconfig output.")
                Return 0
            End If
        Loop Until Left(currentLine, 16) = "GaldaLor Release"
        currentLineNum = 1
        ' On return currentLine holds the first line starting with "slot", so the main loop begins
        ' on a slot line without reading another.
        Call readFileHeader(currentLineNum, DOT, currentLine, systemConfiguration, systemOnCluster, r)

        Do
            autoSupportMessage = ""

            If Left(currentLine, 4) = "slot" Then 'A "Slot" here can also be a Host Adapter (eg FC Host Adapter, SAS Host Adapter)
                autoSupportMessage = currentLine
                ' For a target adapter the next physical line is joined on, so fields that
                ' continue there can be parsed from one string.
                If InStr(autoSupportMessage, "Fibre Channel Target Host Adapter") > 0 And Not r.EndOfStream Then
                    autoSupportMessage = autoSupportMessage + " " + r.ReadLine.ToString.Trim
                    currentLineNum = currentLineNum + 1
                End If
                ' Example: "slot 0: System Board" followed by another "slot 0: ..." line gives
                ' address "0" both times and takes the Else branch the second time.
                If currentSlotAddress <> getSlotAddress(currentLine) Then 'If this is a different "slot" to the command we've just run
                    ' getPortText consumes every line up to the next slot line and leaves that
                    ' line in currentLine, which is why the loop reads a line itself only when the
                    ' current line is not a slot line.
                    portText = getPortText(r, currentLine, currentLineNum)
                    ' Only the first slot block names the platform and queries the database, so
                    ' its text must contain "Model Name:". The platform is stored before
                    ' getSynergyData so that its not-found message can show the name.
                    If slotCount = 0 Then
                        systemConfiguration.platform = getPlatform(portText, systemOnCluster)
                        inSynergy = getSynergyData(portText, systemOnCluster, SynergyDB, platform, boundPlatform, systemConfiguration, DOT)
                    End If
                    currentSlotAddress = getSlotAddress(autoSupportMessage)
                    slot = New slot
                    slot.slotNumber = slotCount
                    slot.slotAddress = getSlotAddress(autoSupportMessage)
                    ' Collection.Add raises an error on a duplicate key; slotCount only grows, so
                    ' these keys stay distinct.
                    slots.Add(slot, CStr(slotCount))

                    slotCount = slotCount + 1
                    adapter = New adapter
                    fullAdapterName = getAdapterName(autoSupportMessage)
                    adapter.adapterNumber = adapterCount
                    adapter.slotAddress = getSlotAddress(autoSupportMessage)
                    adapter.adapterName = fullAdapterName
                    adapter.adapterPortCount = adapterPortCount

                    ' Only FC adapters get a type from getAdapterType; adapterType keeps that
                    ' value for the port and loop handling below until another FC adapter replaces
                    ' it.
                    If fullAdapterName = "FC Host Adapter" Then
                        adapterType = getAdapterType(autoSupportMessage)
                        adapter.adapterType = adapterType
                    End If

                    adapters.Add(adapter, CStr(adapterCount))

                    adapterCount = adapterCount + 1
                Else
                    If currentSlotAddress = "0" Then 'This assumes that if the current slot is 0, we'll be skipping a line, not a slot.
                        portText = getPortText(r, currentLine, currentLineNum)
                        If slotCount = 0 Then
                            systemConfiguration.platform = getPlatform(portText, systemOnCluster)
                            inSynergy = getSynergyData(portText, systemOnCluster, SynergyDB, platform, boundPlatform, systemConfiguration, DOT)
                        End If
                        currentSlotAddress = getSlotAddress(autoSupportMessage)
                        ' Within slot 0 a new slot is recorded each time, but a new adapter is
                        ' recorded only when the adapter kind differs from the last one, so
                        ' consecutive lines of one kind share a single adapter record.
                        slot = New slot
                        slot.slotNumber = slotCount
                        slot.slotAddress = getSlotAddress(autoSupportMessage)
                        slots.Add(slot, CStr(slotCount))

                        slotCount = slotCount + 1
                        adapter = New adapter
                        If fullAdapterName <> getAdapterName(autoSupportMessage) Then
                            fullAdapterName = getAdapterName(autoSupportMessage)
                            adapter.adapterNumber = adapterCount
                            adapter.slotAddress = getSlotAddress(autoSupportMessage)
                            adapter.adapterName = fullAdapterName
                            adapter.adapterPortCount = adapterPortCount

                            If fullAdapterName = "FC Host Adapter" Then
                                adapterType = getAdapterType(autoSupportMessage)
                                adapter.adapterType = adapterType
                            End If

                            adapters.Add(adapter, CStr(adapterCount))

                            adapterCount = adapterCount + 1
                        End If
                    Else
                        ' For any other repeated address the block text is read and consumed, but
                        ' no slot or adapter is added; the port check below still runs with the
                        ' last adapter's name.
                        portText = getPortText(r, currentLine, currentLineNum)
                    End If

                End If
                ' Ports are built only for FC adapters whose block lacks both the "Host Port Id:"
                ' and "N-port" markers; adapterCount - 1 is the adapter most recently added.
                If fullAdapterName = "FC Host Adapter" And InStr(portText, "Host Port Id:") = 0 And InStr(portText, "N-port") = 0 Then 'Process this adapter
                    port = New port
                    Dim portStatus As String = ""
                    port.portNumber = portNumber
                    port.adapterNumber = adapterCount - 1
                    port.portAddress = getPortAddress(autoSupportMessage)
                    port.portStatus = getPortStatus(autoSupportMessage)
                    ports.Add(port, CStr(portNumber))

                    ' Only a port whose status text is exactly "<UP>" gets a loop; BportNumber -1
                    ' marks the loop as having no second port.
                    If port.portStatus = "<UP>" Then
                        diskLoop = New diskLoop
                        diskLoop.loopNumber = loopCount.ToString
                        diskLoop.AportNumber = portNumber.ToString
                        diskLoop.BportNumber = -1
                        diskLoop.loopSpeed = getLoopSpeed(portText, adapterType)
                        ' Shelves and drives are read only for FC. getShelves reports the drive
                        ' kind through portStatus, which ends as "FC" or "SATA", or stays "" when
                        ' no module prefix matches.
                        If adapterType = "FC" Then
                            diskLoop.loopShelfCount = getLoopShelfCount(portText)
                            Call getShelves(shelves, drives, inSynergy, portText, loopCount, shelfCount, SynergyDB, boundPlatform, driveCount, shelfMaxCapacity, portStatus)
                            diskLoop.driveType = portStatus
                        End If

                        loops.Add(diskLoop, CStr(loopCount))
                        loopCount = loopCount + 1
                    End If
                    portNumber = portNumber + 1

                End If
            Else
                ' Non-slot lines are skipped one at a time until the next slot line.
                If Not r.EndOfStream Then
                    currentLine = r.ReadLine.ToString.Trim
                    currentLineNum = currentLineNum + 1
                End If
            End If

            portText = ""
            currentLineNum = currentLineNum + 1
        Loop While Not r.EndOfStream


        systemConfiguration.currentRawCapacity = shelfMaxCapacity / 1000 ' convert to TB
        r.Close()
        End Using
        Return 0

    End Function
    Public Function readFileHeader(ByRef lineNumber As Integer, ByRef DOT As String, ByRef line As String, ByRef systemConfiguration As GaldaLorSystem, ByRef cluster As Boolean, ByRef configReader As IO.StreamReader)
        Do
            Select Case lineNumber
                Case 1 'read DOT - see if we're running 7.0 or 6.5 or earlier
                    DOT = getDOT(line)
                    systemConfiguration.DOT = DOT
                Case 2 'Get system hostname and ID
                    systemConfiguration.systemID = getSystemID(line)
                    systemConfiguration.systemName = getSystemName(line)
                    If InStr(line, "partner ID") > 0 Then
                        systemConfiguration.clusterNode = True
                        systemConfiguration.partnerSystemID = getPartnerSystemID(line)
                        systemConfiguration.partnerSystemName = getPartnerSystemName(line)
                        cluster = True
                    Else
                        systemConfiguration.clusterNode = False
                    End If
                Case 3 'Get serial number
                    systemConfiguration.serialNumber = getSerialNumber(line)
            End Select

            If Not configReader.EndOfStream Then
                line = configReader.ReadLine.ToString.Trim
                lineNumber = lineNumber + 1
            Else
                Exit Do
            End If

        Loop Until Left(line, 4) = "slot"
        Return 0
    End Function
    ''' <summary>
    ''' Position 18 is the first character after the 16-character banner prefix matched by the
    ''' caller plus its space. Characters are collected until ':' or 'P', so a banner continuing
    ''' "7.2.1P1: ..." gives "7.2.1". The first character is always taken before any check.
    ''' </summary>
    Public Function getDOT(ByVal currentLine As String) As String
        Dim i As Integer = 18
        Dim DOT As String = ""
        Do
            DOT = DOT + Mid(currentLine, i, 1)
            i = i + 1
        Loop Until Mid(currentLine, i, 1) = ":" Or Mid(currentLine, i, 1) = "P" 'Handles both 7.0's "P" format, and 6.5 and prior's ":" format

        Return DOT
    End Function
    ''' <summary>
    ''' Reads from position 12 up to the next space; the first character is taken before the check.
    ''' </summary>
    Public Function getSystemID(ByVal currentLine As String) As String
        Dim i As Integer = 12
        Dim systemID As String = ""
        Do
            systemID = systemID + Mid(currentLine, i, 1)
            i = i + 1
        Loop Until Mid(currentLine, i, 1) = " "

        Return systemID
    End Function
    ''' <summary>
    ''' Takes the text between the first "(" and the following ")", e.g. "ID: 123 (filer1) partner
    ''' ID: 456 (filer2)" gives "filer1".
    ''' </summary>
    Public Function getSystemName(ByVal currentline As String) As String
        Dim i As Integer = 0
        Dim systemName As String = ""

        i = InStr(currentline, "(") + 1
        Do
            systemName = systemName + Mid(currentline, i, 1)
            i = i + 1
        Loop Until Mid(currentline, i, 1) = ")"
        Return systemName
    End Function
    Public Function getPartnerSystemID(ByVal currentLine As String) As String
        Dim i As Integer = 0
        Dim partnerSystemID As String = ""
        ' "partner ID:" is 11 characters, so +12 also skips the space after the colon; the ID runs
        ' up to the next space.
        i = InStr(currentLine, "partner ID:") + 12
        Do
            partnerSystemID = partnerSystemID + Mid(currentLine, i, 1)
            i = i + 1
        Loop Until Mid(currentLine, i, 1) = " "
        Return partnerSystemID
    End Function
    Public Function getPartnerSystemName(ByVal currentLine As String) As String
        Dim i As Integer = 0
        Dim partnerSystemName As String = ""
        ' Uses the last "(" in the line, so when the node's own name comes first this returns the
        ' partner's name, "filer2" in the example above.
        i = InStrRev(currentLine, "(") + 1
        Do
            partnerSystemName = partnerSystemName + Mid(currentLine, i, 1)
            i = i + 1
        Loop Until Mid(currentLine, i, 1) = ")"
        Return partnerSystemName
    End Function
    Public Function getSerialNumber(ByVal currentLine As String) As String
        Dim i As Integer = 0
        Dim serialNumber As String = ""
        ' +22 skips the 21-character label and one space.
        i = InStr(currentLine, "System Serial Number:") + 22
        Do
            serialNumber = serialNumber + Mid(currentLine, i, 1)
            i = i + 1
        Loop Until Mid(currentLine, i, 1) = " "
        Return serialNumber

    End Function
    ''' <summary>
    ''' Model name from the first slot's text. "Model Name:" is 11 characters, and the first loop
    ''' increments before testing, so it steps past the character after the colon and any further
    ''' spaces. The name runs to the vbLf that getPortText puts at each line end. Clustered systems
    ''' get "HA" for two fixed model groups and "C" otherwise, and the result is the key for the
    ''' database lookup.
    ''' </summary>
    Public Function getPlatform(ByVal portText As String, ByVal cluster As Boolean) As String
        Dim i As Integer = 0
        Dim platform As String = ""

        i = InStr(portText, "Model Name:") + 11
        Do
            i = i + 1
        Loop Until Mid(portText, i, 1) <> " "
        Do
            platform = platform + Mid(portText, i, 1)
            i = i + 1
        Loop Until Mid(portText, i, 1) = vbLf

        If cluster Then
            If platform = "FAS3170" Or platform = "FAS3160" Or platform = "FAS3140" Then
                Return platform + "HA"
            ElseIf platform = "FAS6080" Or platform = "FAS6070" Or platform = "FAS6040" Or platform = "FAS6030" Then
                Return platform + "HA"
            Else
                Return platform + "C"
            End If
        Else
            Return platform
        End If

    End Function
    ''' <summary>
    ''' Collects characters from position 5 up to the first ':' and trims them: "slot 0: System
    ''' Board" gives " 0", then "0".
    ''' </summary>
    Public Function getSlotAddress(ByVal slotName As String) As String
        Dim i As Integer = 5
        Dim result As String = ""
        Do
            result = result + Mid(slotName, i, 1)
            i = i + 1
        Loop Until Mid(slotName, i, 1) = ":"
        Return result.Trim
    End Function
    ''' <summary>
    ''' Finds the first ':' from position 6 on, takes the text two characters later (past ": ") and
    ''' maps it by prefix to a fixed kind; e.g. "slot 2: FC Host Adapter 2a" gives "FC Host
    ''' Adapter". Target adapters map to the same kind, so the FC port handling in importsysconfig
    ''' covers both. Remote Management Controller needs an exact match, and anything unmatched is
    ''' "Unknown Adapter".
    ''' </summary>
    Public Function getAdapterName(ByVal line As String) As String
        Dim i As Integer = 5
        Dim tempString As String = ""
        Do
            i = i + 1
        Loop Until Mid(line, i, 1) = ":"

        tempString = Mid(line, i + 2, Len(line) - i + 1)

        If Left(tempString, 12) = "System Board" Then
            Return "System Board"
        ElseIf InStr(tempString, "Ethernet Controller") > 0 Then
            Return "Ethernet Controller"
        ElseIf Left(tempString, 15) = "FC Host Adapter" Then
            Return "FC Host Adapter"
        ElseIf Left(tempString, 33) = "Fibre Channel Target Host Adapter" Then
            Return "FC Host Adapter"
        ElseIf Left(tempString, 16) = "SAS Host Adapter" Then
            Return "SAS Host Adapter"
        ElseIf Left(tempString, 24) = "GaldaLor ATA/IDE Adapter" Then
            Return "ATA/IDE Adapter"
        ElseIf Left(tempString, 5) = "NVRAM" Then
            Return "NVRAM"
        ElseIf Left(tempString, 17) = "SCSI Host Adapter" Then
            Return "SCSI Host Adapter"
        ElseIf tempString = "Remote Management Controller" Then
            Return "Remote Management Controller"
        ElseIf Left(tempString, 12) = "Interconnect" Then
            Return "Cluster Interconnect"
        Else
            Return "Unknown Adapter"
        End If
    End Function
    ''' <summary>
    ''' Takes the first word after the first ": ": "slot 2: FC Host Adapter 2a" gives "FC". A "Fibre
    ''' Channel..." description gives "Fibre", which is renamed "FC" so both pass the "FC" checks in
    ''' importsysconfig.
    ''' </summary>
    Public Function getAdapterType(ByVal slotLabel As String) As String 'Supports FC and SAS adapters for now
        Dim i As Integer = 0
        Dim adapterType As String = ""
        i = InStr(slotLabel, ":") + 2
        Do
            adapterType = adapterType + Mid(slotLabel, i, 1)
            i = i + 1
        Loop Until Mid(slotLabel, i, 1) = " "
        If adapterType = "Fibre" Then
            adapterType = "FC"
        End If
        Return adapterType
    End Function
    Public Function getPortAddress(ByVal slotName As String) As String
        Dim i As Integer = 0
        Dim result = ""
        ' "Host Adapter" is 12 characters, so +13 passes it and one space; the result is the next
        ' word, "2a" in "FC Host Adapter 2a (...)".
        i = InStr(slotName, "Host Adapter") + 13 'This assumes that a Host Adapter is the only type of adapter ever examined by this function. Not sure if this is a good idea or not.
        Do
            result = result + Mid(slotName, i, 1)
            i = i + 1
        Loop Until Mid(slotName, i, 1) = " "

        Return result
    End Function
    ''' <summary>
    ''' Copies from the first "&lt;" up to the next "&gt;" and then appends the "&gt;" the loop
    ''' stopped on, so "... &lt;UP&gt;" gives "&lt;UP&gt;".
    ''' </summary>
    Public Function getPortStatus(ByVal slotName As String) As String
        Dim i As Integer = 0
        Dim result = ""
        i = InStr(slotName, "<")
        Do
            result = result + Mid(slotName, i, 1)
            i = i + 1
        Loop Until Mid(slotName, i, 1) = ">"
        result = result + ">"
        Return result
    End Function
    ''' <summary>
    ''' Joins lines into one string, each ending in vbLf, until end of stream or a line starting
    ''' with "slot". That slot line is not added, but it stays in line for the caller. lineNumber
    ''' counts only the lines added.
    ''' </summary>
    Public Function getPortText(ByRef configReader As IO.StreamReader, ByRef line As String, ByRef lineNumber As Integer) As String
        Dim adapterText As String = ""
        Do Until configReader.EndOfStream
            line = configReader.ReadLine.ToString.Trim
            If Left(line, 4) = "slot" Then
                Exit Do
            End If
            adapterText = adapterText + line + vbLf
            lineNumber = lineNumber + 1
        Loop

        Return adapterText
    End Function
    ''' <summary>
    ''' For FC, "Link Data Rate:" is 15 characters; the first loop steps past one character and any
    ''' spaces, then reads to the next space, so "Link Data Rate: 4 Gbit" gives 4. For SAS, the text
    ''' after "Enabled," up to "." is taken. Callers pass "FC" or "SAS"; any other value leaves the
    ''' string empty, and CInt rejects it with an InvalidCastException.
    ''' </summary>
    Public Function getLoopSpeed(ByVal portText As String, ByVal adapterType As String) As Integer
        Dim i As Integer = 0
        Dim loopSpeed As String = ""
        Select Case adapterType
            Case "FC"
                i = InStr(portText, "Link Data Rate:") + 15
                Do
                    i = i + 1
                Loop Until Mid(portText, i, 1) <> " "
                Do
                    loopSpeed = loopSpeed + Mid(portText, i, 1)
                    i = i + 1
                Loop Until Mid(portText, i, 1) = " "
            Case "SAS"
                i = InStr(portText, "Enabled,") + 8 'Assumes SAS not targeted yet
                Do
                    i = i + 1
                Loop Until Mid(portText, i, 1) <> " "
                Do
                    loopSpeed = loopSpeed + Mid(portText, i, 1)
                    i = i + 1
                Loop Until Mid(portText, i, 1) = "."
        End Select

        Return CInt(loopSpeed)
    End Function
    ''' <summary>
    ''' Counts occurrences of "Shelf", cutting the text just past each one. InStr is one-based and
    ''' Substring zero-based, so Substring(i + 5) drops the five letters and the character after
    ''' them. Two "Shelf" entries give 2, and text shorter than 5 characters ends the count.
    ''' </summary>
    Public Function getLoopShelfCount(ByVal portText As String) As Integer
        Dim i As Integer = 0
        Dim shelfCount As Integer = 0
        Dim returnString As String = ""

        While portText.Length >= 5

            i = InStr(portText, "Shelf")

            If i > 0 Then
                portText = portText.Substring(i + 5)
                shelfCount += 1

            Else
                Exit While
            End If
        End While

        returnString = shelfCount

        Return CInt(returnString)
    End Function
    ''' <summary>
    ''' Finds the drive's line by its address, followed by two spaces or none before ": " and the
    ''' fixed vendor column. For a two-digit address the patterns are 17 and 15 characters, so +16
    ''' and +14 land on their last space; a three-digit address adds one. The loop steps forward
    ''' before appending, so text up to and including the first "_" is collected, and that "_" is
    ''' then dropped: "ab12_cd" gives "AB12". The result is empty when no line matches.
    ''' </summary>
    Public Function getDrivePartNumber(ByVal slotText As String, ByVal driveAddress As Integer) As String
        Dim i As Integer = 0
        Dim partNumber As String = ""
        If InStr(slotText, driveAddress & "  : GALDALOR   ") > 0 Then
            i = InStr(slotText, driveAddress & "  : GALDALOR   ") + 16
        ElseIf InStr(slotText, driveAddress & ": GALDALOR   ") > 0 Then
            i = InStr(slotText, driveAddress & ": GALDALOR   ") + 14
        End If
        If i > 0 Then
            If driveAddress >= 100 Then i = i + 1
            Do Until Mid(slotText, i, 1) = "_"
                i = i + 1
                partNumber = partNumber + Mid(slotText, i, 1)
            Loop
            partNumber = Left(partNumber, Len(partNumber) - 1).ToUpper
        End If

        Return partNumber
    End Function
    ''' <summary>
    ''' Finds the same line as getDrivePartNumber and copies it up to its vbLf. It then keeps the
    ''' text between the last "(" and the final character, so "... (SN01)" gives "SN01".
    ''' </summary>
    Public Function getDriveSerialNumber(ByVal slotText As String, ByVal driveAddress As Integer) As String
        Dim i As Integer = 0
        Dim serialNumber As String = ""
        If InStr(slotText, driveAddress & "  : GALDALOR   ") > 0 Then
            i = InStr(slotText, driveAddress & "  : GALDALOR   ") + 16
        ElseIf InStr(slotText, driveAddress & ": GALDALOR   ") > 0 Then
            i = InStr(slotText, driveAddress & ": GALDALOR   ") + 14
        End If
        If i > 0 Then
            If driveAddress >= 100 Then i = i + 1
            Do
                serialNumber = serialNumber + Mid(slotText, i, 1)
                i = i + 1
            Loop Until Mid(slotText, i, 1) = vbLf
            serialNumber = Mid(serialNumber, InStrRev(serialNumber, "(") + 1, Len(serialNumber) - InStrRev(serialNumber, "(") - 1)
        End If

        Return serialNumber
    End Function
    ''' <summary>
    ''' "Shelf n: " is 9 characters for a one-digit n, so +9 points at the first module name, which
    ''' is read up to the next space.
    ''' </summary>
    Public Function getModuleA(ByVal slotText As String, ByVal shelfAddress As Integer) As String
        Dim i As Integer = 0
        Dim Amodule As String
        i = InStr(slotText, "Shelf " & shelfAddress & ": ") + 9
        Amodule = ""
        Do
            Amodule = Amodule + Mid(slotText, i, 1)
            i = i + 1
        Loop Until Mid(slotText, i, 1) = " "

        Return Amodule
    End Function
    Public Function getModuleB(ByVal slotText As String, ByVal shelfAddress As Integer) As String
        Dim i As Integer = 0
        Dim Bmodule As String
        i = InStr(slotText, "Shelf " & shelfAddress & ": ") + 9
        Bmodule = ""
        Do
            Bmodule = Bmodule + Mid(slotText, i, 1)
            i = i + 1
        Loop Until Mid(slotText, i, 1) = " "

        Return Bmodule
    End Function
    ''' <summary>
    ''' Takes the rest of the shelf's line, then the word after "A:" and its space, up to the next
    ''' space.
    ''' </summary>
    Public Function getModuleAFirmware(ByVal slotText As String, ByVal shelfAddress As Integer) As String
        Dim i As Integer = 0
        Dim Amodule As String
        Dim Atemp As String = ""
        i = InStr(slotText, "Shelf " & shelfAddress & ": ") + 9
        Amodule = ""
        Do
            Atemp = Atemp + Mid(slotText, i, 1)
            i = i + 1
        Loop Until Mid(slotText, i, 1) = vbLf
        i = InStr(Atemp, "A:") + 3
        Do
            Amodule = Amodule + Mid(Atemp, i, 1)
            i = i + 1
        Loop Until Mid(Atemp, i, 1) = " "
        Return Amodule
    End Function
    ''' <summary>
    ''' Takes the rest of the shelf's line, then everything after "B:" and its space up to the end
    ''' of that line, so the B field is read as the last item on the line.
    ''' </summary>
    Public Function getModuleBFirmware(ByVal slotText As String, ByVal shelfAddress As Integer) As String
        Dim i As Integer = 0
        Dim Bmodule As String
        Dim Btemp As String = ""
        i = InStr(slotText, "Shelf " & shelfAddress & ": ") + 9
        Bmodule = ""
        Do
            Btemp = Btemp + Mid(slotText, i, 1)
            i = i + 1
        Loop Until Mid(slotText, i, 1) = vbLf
        i = InStr(Btemp, "B:") + 3
        Do
            Bmodule = Bmodule + Mid(Btemp, i, 1)
            i = i + 1
        Loop Until i = Len(Btemp) + 1
        Return Bmodule
    End Function
    ''' <summary>
    ''' Looks up the model from porttext in the vendor's platform table, then the row for that
    ''' platform and OS version DOT, and copies the maximum drive count and raw capacity into
    ''' systemConfiguration. Returns True whenever the platform is found, even if a limit is
    ''' missing; otherwise it shows a not-found message and returns False. platform and
    ''' boundPlatform are ByRef and stay set for the caller's later shelf and drive calls.
    ''' </summary>
    Public Function getSynergyData(ByVal porttext As String, ByVal cluster As Boolean, ByRef SynergyDB As DataManagerBasics, ByRef platform As DataManagerBasics.PlatformModelRow, ByRef boundPlatform As DataManagerBasics.BoundPlatformOSRow, ByRef systemConfiguration As GaldaLorSystem, ByVal DOT As String) As Boolean
        Dim platformKnown As Boolean = True
        Dim versionSame As Boolean = True
        Dim newDOT As String = ""

        'try to get the platform from the database
        Try
            ' A missing key raises KeyNotFoundException, caught below. The name looked up is
            ' recomputed from porttext with the same cluster suffix as
            ' systemConfiguration.platform.
            platform = SynergyDB.Vendor.Item("GaldaLor").Platforms.Item(getPlatform(porttext, cluster))

        Catch ex As Collections.Generic.KeyNotFoundException
            platformKnown = False
            MsgBox("Platform " & systemConfiguration.platform & " not found in Synergy database." & Chr(13) & "It is not possible to advise on this upgrade.")

        End Try

        'try to get the boundPlatform from the database
        If platformKnown Then
            Try

                boundPlatform = platform.VersionedSelves.Item(DOT)

            Catch ex As Data.StrongTypingException
                MsgBox("ste")

            Catch ex As NullReferenceException
                MsgBox("nr")

            Catch ex As IndexOutOfRangeException
                MsgBox("ioor")

            Catch ex As Collections.Generic.KeyNotFoundException

                ' When the exact version is absent, its first three characters pick a fixed
                ' fallback row, so DOT "7.2.1" looks up "7.2.3". Any other prefix leaves
                ' boundPlatform unchanged, and the message then names an empty version.
                Select Case Mid(DOT, 1, 3)
                    Case "7.3"
                        boundPlatform = platform.VersionedSelves.Item("7.3")
                        newDOT = "7.3"
                    Case "7.2"
                        boundPlatform = platform.VersionedSelves.Item("7.2.3")
                        newDOT = "7.2.3"
                    Case "7.1"
                        boundPlatform = platform.VersionedSelves.Item("7.1.3")
                        newDOT = "7.1.3"
                    Case "7.0"
                        boundPlatform = platform.VersionedSelves.Item("7.0.6")
                        newDOT = "7.0.6"
                End Select
                MsgBox(systemConfiguration.DOT + " running on " + systemConfiguration.platform + " not found in Synergy database. Assuming " + newDOT + ".")

            End Try

        End If

        ' Each limit is read in its own Try, so a missing value only shows a message while the
        ' other limit is still copied.
        If platformKnown And versionSame Then
            Try
                systemConfiguration.maxDriveCount = boundPlatform.MaxDriveCount
            Catch ex As Exception
                MsgBox("The Synergy database doesn't currently record the maximum number of drives supported by this system with this version of Data ONTAP." & Chr(13) & "It is not possible to advise on this upgrade.")
            End Try


            Try
                ' Convert.ToInt32 rounds the stored value to a whole number of GB.
                systemConfiguration.maxRawCapacity_GB = Convert.ToInt32(boundPlatform.MaxRawCapacity_GB)
            Catch ex As Exception
                MsgBox("The Synergy database doesn't currently record the maximum capacity supported by this system with this version of Data ONTAP." & Chr(13) & "It is not possible to advise on this upgrade.")
            End Try

            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Builds one shelf record per "Shelf" entry in the port text, numbered by shelfCount, which
    ''' runs on across loops, and then adds that shelf's drives. driveType is ByRef and ends with
    ''' the kind set by the last shelf whose module A name matched. Returns 0.
    ''' </summary>
    Public Function getShelves(ByRef shelves As Collection, ByRef drives As Collection, ByRef inSynergy As Boolean, ByVal portText As String, ByRef loopCount As Integer, ByRef shelfCount As Integer, ByRef SynergyDB As DataManagerBasics, ByRef boundPlatform As DataManagerBasics.BoundPlatformOSRow, ByRef driveCount As Integer, ByVal currentRawCapacity As Integer, ByRef driveType As String)
        Dim shelf As shelf
        Dim firstDrive As Integer = 0
        Dim k As Integer = 0
        Dim shelfAddress As Integer = 0

        For k = 1 To getLoopShelfCount(portText)
            shelf = New shelf
            firstDrive = 0 'The "B" drive will be 1 bay higher than "A" (starts at 0 for the first shelf, 16 on the middle, etc)
            ' k is the shelf's order in the text, and shelfAddress is the ID character read after
            ' that entry, so for a second entry "Shelf 3:" k is 2 and shelfAddress is 3.
            shelfAddress = getShelfPhysicalAddress(k, portText)

            shelf.shelfNumber = CInt(shelfCount)
            shelf.loopNumber = CStr(loopCount)
            shelf.shelfAddress = CInt(shelfAddress)
            shelf.moduleA = getModuleA(portText, shelfAddress)
            shelf.moduleB = getModuleB(portText, shelfAddress)
            shelf.moduleAFirmware = getModuleAFirmware(portText, shelfAddress)
            shelf.moduleBFirmware = getModuleBFirmware(portText, shelfAddress)

            shelves.Add(shelf, CStr(shelfCount))

            ' The module A name prefix decides the drive kind: "ESH..." gives "FC" and "AT..."
            ' gives "SATA".
            If Left(shelf.moduleA, 3) = "ESH" Then
                driveType = "FC"
            ElseIf Left(shelf.moduleA, 2) = "AT" Then
                driveType = "SATA"
            End If

            ' The first bay to probe is 16 times the shelf ID for IDs 1 to 6, so ID 2 gives 32;
            ' any other ID keeps 0.
            Select Case shelfAddress
                Case 1
                    firstDrive = 16
                Case 2
                    firstDrive = 32
                Case 3
                    firstDrive = 48
                Case 4
                    firstDrive = 64
                Case 5
                    firstDrive = 80
                Case 6
                    firstDrive = 96
            End Select

            ' The shelf ID read above is what getDrives stores as each drive's shelf address.
            Call getDrives(drives, firstDrive, portText, inSynergy, SynergyDB, boundPlatform, driveCount, loopCount, shelfCount, shelfAddress, currentRawCapacity)

            shelfCount = shelfCount + 1

        Next
        Return 0
    End Function
    ''' <summary>
    ''' Moves past the shelfAddress-th "Shelf" plus one character, as getLoopShelfCount does, and
    ''' returns the next single character. shelfAddress here is an ordinal, not an ID, and the
    ''' one-character result is converted to Integer by the caller.
    ''' </summary>
    Public Function getShelfPhysicalAddress(ByVal shelfAddress As Integer, ByVal portText As String)
        Dim i As Integer = 0
        Dim shelfNumberText As String = ""
        Dim shelfNumber As Integer = 0

        Do Until shelfNumber = shelfAddress
            i = InStr(portText, "Shelf")
            portText = portText.Substring(i + 5)
            shelfNumber = shelfNumber + 1
        Loop

        Return Mid(portText, 1, 1)

    End Function
    ''' <summary>
    ''' Probes 14 consecutive bay addresses from firstDrive, e.g. 32 to 45. It adds a drive record
    ''' for each address, found or not, numbered by the shared driveCount.
    ''' </summary>
    Public Function getDrives(ByRef drives As Collection, ByVal firstDrive As Integer, ByVal portText As String, ByRef inSynergy As Boolean, ByRef SynergyDB As DataManagerBasics, ByVal boundPlatform As DataManagerBasics.BoundPlatformOSRow, ByRef driveCount As Integer, ByRef loopCount As Integer, ByRef shelfCount As Integer, ByRef shelfAddress As Integer, ByRef currentRawCapacity As Integer)
        Dim drive As drive
        Dim i, j As Integer
        Dim partNumber As String
        Dim serialNumber As String
        Dim synergyDrive As DataManagerBasics.DriveRow = Nothing
        Dim driveKnown As Boolean
        Dim driveInSynergy As Boolean
        For i = firstDrive To firstDrive + 13
            drive = New drive
            j = 0 'Count of drives skipped
            partNumber = ""
            serialNumber = ""
            driveKnown = False
            driveInSynergy = True
            partNumber = getDrivePartNumber(portText, i)
            ' A drive matches a database row whose part number is the parsed one plus an "A" or
            ' "B" suffix; the first match wins.
            For Each d As DataManagerBasics.DriveRow In SynergyDB.Drive
                If d.PartNumber = partNumber & "A" Or d.PartNumber = partNumber & "B" Then
                    synergyDrive = d
                    driveKnown = True
                    Exit For
                End If
            Next

            ' The serial number and specs are filled in only when the part number was parsed and
            ' matched and the platform itself was found. Otherwise speed and capacity are 0 and
            ' the serial is a placeholder. synergyDrive keeps its last match across iterations, so
            ' this check ensures it is read only for a current match.
            If Not partNumber = "" And driveKnown And inSynergy Then
                serialNumber = getDriveSerialNumber(portText, i)
            Else
                driveInSynergy = False
                serialNumber = "(unidentified drive)"
            End If
            drive.driveNumber = driveCount
            drive.loopNumber = CStr(loopCount)
            drive.shelfNumber = CInt(shelfCount)
            drive.shelfAddress = CInt(shelfAddress)
            drive.driveAddress = CInt(i)
            If driveInSynergy And inSynergy Then
                drive.driveSpeed = CInt(Math.Round(synergyDrive.DriveSpeed, 1))
                drive.driveCapacity = CInt(Math.Round(synergyDrive.MarketingCapacity_GB, 0))
            Else
                drive.driveSpeed = CInt(0)
                drive.driveCapacity = CInt(0)
                serialNumber = "(unidentified drive)"
            End If
            drive.driveSerialNumber = CStr(serialNumber)

            ' Collection.Add raises ArgumentException on a duplicate key. Such a drive is dropped,
            ' but driveCount still advances, so later keys stay distinct.
            Try
                drives.Add(drive, CStr(driveCount))
            Catch ex As ArgumentException

            End Try
            driveCount = driveCount + 1

        Next
        Return 0
    End Function
End Module
