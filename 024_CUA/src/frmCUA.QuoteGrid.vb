Imports System.Data.SqlClient
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports Asup_Wrangler

Partial Public Class frmCUA
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

#Region "Local Data"

#End Region

    ''' <summary>
    ''' Places one shelf on zero-based loop targetALoop, with targetBLoop and the two ports as its
    ''' other paths. Its address is the A loop's current count plus one. For example, if loop index
    ''' 0 already holds 2 shelves, Item(1) is read and the new address is 3, while shelfNumber is
    ''' the next sequential number across all shelves.
    ''' </summary>
    Sub addShelf(ByVal targetALoop As Integer, ByVal targetBLoop As Integer, ByVal targetAPort As Integer, ByVal targetBPort As Integer, ByVal shelfcount As Integer, ByVal driveCapacity As Integer, ByVal distance As String)
        Dim testShelf As New CUA.shelf

        testShelf.loopNumber = testLoops.Item(targetALoop + 1).loopNumber
        testShelf.shelfAddress = testLoops.Item(targetALoop + 1).loopShelfCount + 1
        testShelf.shelfNumber = testShelves.Count + 1
        ' The key is the shelf number as text, and Collection.Add throws if that key is already
        ' present.
        testShelves.Add(testShelf, testShelf.shelfNumber.ToString)


        ' This must run before the loop counts rise below, because incrementParts treats a
        ' loopShelfCount of 0 as the first shelf on the loop.
        Call incrementParts(driveCapacity, targetALoop, distance)

        ' If the A and B indexes are the same, that one loop or port is counted twice.
        testLoops.Item(targetALoop + 1).loopShelfCount += 1
        testLoops.Item(targetBLoop + 1).loopShelfCount += 1

        testPorts.Item(targetAPort + 1).portShelfCount += 1
        testPorts.Item(targetBPort + 1).portShelfCount += 1

    End Sub

    ''' <summary>
    ''' Adds one shelf's worth of parts to the counters, reading the form's cabinet, power and mpYes
    ''' controls directly.
    ''' </summary>
    Private Sub incrementParts(ByVal driveCapacity As Integer, ByVal targetALoop As Integer, ByVal distance As String)

        ' A capacity other than the six listed adds no shelf row, but it still adds cables, a rack
        ' kit and power cords below.
        Select Case driveCapacity
            Case 144
                FC144Shelf += 1
            Case 300
                FC300Shelf += 1
            Case 450
                FC450Shelf += 1
            Case 500
                SATA500Shelf += 1
            Case 750
                SATA750Shelf += 1
            Case 1000
                SATA1000Shelf += 1
        End Select

        ' The first shelf on an empty loop is cabled to the host optically. With mpYes checked it
        ' adds 2 transceivers and 1 LC-LC cable. With mpYes unchecked it adds a second set, making
        ' 4 transceivers and 2 cables.
        If testLoops.Item(targetALoop + 1).loopShelfCount = 0 Then
            SFPOptical += 2
            LCLCcable += 1
            If mpYes.Checked = False Then
                SFPOptical += 2
                LCLCcable += 1
            End If
        Else
            ' Later shelves on the loop get 2 shelf-to-shelf cables. The 3m kind is used only when
            ' the shelfCount field is 1 and distance is exactly "3m"; any other case uses the 0.5m
            ' kind.
            If shelfCount = 1 And distance = "3m" Then
                SFPtoSFP3M += 2
            Else
                SFPtoSFP += 2
            End If
        End If

        ' A rack kit is added per shelf only when thirdPartyCabinet is checked.
        If thirdPartyCabinet.Checked = True Then
            Rackmountkit += 1
        End If

        ' Each shelf adds two cords. A checked GaldaLorCabinet forces IEC cords whatever the combo
        ' shows. Otherwise the combo text must match a case exactly, and any other text adds no
        ' cords.
        If GaldaLorCabinet.Checked = True Then
            IECPowerCord += 2
        Else
            Select Case thirdPartyPower.Text
                Case "IEC Power Cord"
                    IECPowerCord += 2
                Case "UK Power Cord"
                    UKPowerCord += 2
                Case "European Power Cord"
                    EuropeanPowerCord += 2
                Case "Japanese Power Cord"
                    JapanesePowerCord += 2
                Case "American Power Cord"
                    USPowerCord += 2
                Case "Australian Power Cord"
                    AustraliaPowerCord += 2
            End Select

        End If


    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch: one row of quantity, part number and description for each
    ''' non-zero counter, in a fixed order. The counters are left unchanged, so calling it twice
    ''' gives the same grid.
    ''' </summary>
    Private Sub displayQuoteGrid()

        Dim partDetails(3) As String
        quoteGrid.Rows.Clear()

        If FC144Shelf > 0 Then
            partDetails(0) = FC144Shelf.ToString
            partDetails(1) = "X74015B-ESH4-QS-R5"
            partDetails(2) = "DS14Mk4 shelf with 14 x 144GB 15k FC drives"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If FC300Shelf > 0 Then
            partDetails(0) = FC300Shelf.ToString
            partDetails(1) = "974015A-ESH4-QS-R5"
            partDetails(2) = "DS14Mk4 shelf with 14 x 300GB 15k FC drives"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If FC450Shelf > 0 Then
            partDetails(0) = FC450Shelf.ToString
            partDetails(1) = "X54015A-ESH4-QS-R5"
            partDetails(2) = "DS14Mk4 shelf with 14 x 450GB 15k FC drives"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If SATA500Shelf > 0 Then
            partDetails(0) = SATA500Shelf.ToString
            partDetails(1) = "DSX-7.0TB-QS-R5"
            partDetails(2) = "DS14Mk2 shelf with 14 x 500GB 7.2k SATA drives"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If SATA750Shelf > 0 Then
            partDetails(0) = SATA750Shelf.ToString
            partDetails(1) = "DSX-10.5TB-QS-R5"
            partDetails(2) = "DS14Mk2 shelf with 14 x 750GB 7.2k SATA drives"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If SATA1000Shelf > 0 Then
            partDetails(0) = SATA1000Shelf.ToString
            partDetails(1) = "DSX-14.0TB-QS-R5"
            partDetails(2) = "DS14Mk2 shelf with 14 x 1000GB 7.2k SATA drives"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If SFPtoSFP > 0 Then
            partDetails(0) = SFPtoSFP.ToString
            partDetails(1) = "X6530-R6"
            partDetails(2) = "0.5m SFP to SFP shelf cable"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If SFPtoSFP3M > 0 Then
            partDetails(0) = SFPtoSFP3M.ToString
            partDetails(1) = "X6556-R6"
            partDetails(2) = "3m SFP to SFP shelf cable"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If SFPOptical > 0 Then
            partDetails(0) = SFPOptical.ToString
            partDetails(1) = "X6539-R6"
            partDetails(2) = "4GB optical transceiver"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If LCLCcable > 0 Then
            partDetails(0) = LCLCcable.ToString
            partDetails(1) = "X6524-R6"
            partDetails(2) = "2m LC-LC cable - bonded pair"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If IECPowerCord > 0 Then
            partDetails(0) = IECPowerCord.ToString
            partDetails(1) = "X800-42U-R6"
            partDetails(2) = "IEC cabinet power cord"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If EuropeanPowerCord > 0 Then
            partDetails(0) = EuropeanPowerCord.ToString
            partDetails(1) = "X800B"
            partDetails(2) = "European power cord"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If UKPowerCord > 0 Then
            partDetails(0) = UKPowerCord.ToString
            partDetails(1) = "X800C"
            partDetails(2) = "UK & Ireland power cord"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If JapanesePowerCord > 0 Then
            partDetails(0) = JapanesePowerCord.ToString
            partDetails(1) = "X800D"
            partDetails(2) = "Japanese power cord"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If USPowerCord > 0 Then
            partDetails(0) = USPowerCord.ToString
            partDetails(1) = "X800E"
            partDetails(2) = "US power cord"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If AustraliaPowerCord > 0 Then
            partDetails(0) = AustraliaPowerCord.ToString
            partDetails(1) = "X800F"
            partDetails(2) = "Australian power cord"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If Rackmountkit > 0 Then
            partDetails(0) = Rackmountkit.ToString
            partDetails(1) = "X5515A-R6"
            partDetails(2) = "Rackmount kit"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        ' Unlike the other counters, incrementParts never changes the HBA counts.
        If dualPortHBA > 0 Then
            partDetails(0) = dualPortHBA.ToString
            partDetails(1) = dualPortHBApn
            partDetails(2) = "Dual Port HBA"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

        If quadPortHBA > 0 Then
            partDetails(0) = quadPortHBA.ToString
            partDetails(1) = quadPortHBApn
            partDetails(2) = "Quad Port HBA"
            quoteGrid.Rows.Add(partDetails(0), partDetails(1), partDetails(2))
        End If

    End Sub

    ''' <summary>
    ''' Sets every counter to 0 but leaves the HBA part numbers, shelfCount and the three
    ''' collections unchanged; call it before a new tally so the old totals don't carry over.
    ''' </summary>
    Private Sub zeroCounters()

        FC144Shelf = 0
        FC300Shelf = 0
        FC450Shelf = 0
        SATA500Shelf = 0
        SATA750Shelf = 0
        SATA1000Shelf = 0
        SFPtoSFP = 0
        SFPtoSFP3M = 0
        SFPOptical = 0
        LCLCcable = 0
        IECPowerCord = 0
        UKPowerCord = 0
        EuropeanPowerCord = 0
        JapanesePowerCord = 0
        USPowerCord = 0
        AustraliaPowerCord = 0
        Rackmountkit = 0
        dualPortHBA = 0
        quadPortHBA = 0

    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck. It clears the grid so a quote priced for the old cabinet
    ''' isn't left on screen, resets the combo to IEC, and shows the power cord group only for a
    ''' third-party cabinet.
    ''' </summary>
    Private Sub GaldaLorCabinet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GaldaLorCabinet.CheckedChanged
        quoteGrid.Rows.Clear()
        thirdPartyPower.Text = "IEC Power Cord"

        If GaldaLorCabinet.Checked = True Then
            powerCordGroup.Visible = False
        Else
            powerCordGroup.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if attached with AddHandler; it clears
    ''' the grid when called.
    ''' </summary>
    Private Sub cabinetPowerCord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        quoteGrid.Rows.Clear()
    End Sub

    ''' <summary>
    ''' This handler also has no Handles clause and clears the grid the same way.
    ''' </summary>
    Private Sub UKPowerCord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        quoteGrid.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Starts whatever LinkData's text names through the shell. A failure to start shows a message
    ''' box instead of throwing.
    ''' </summary>
    Private Sub EmailFeedback_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles EmailFeedback.LinkClicked

        Dim evbeliaReport As New System.Diagnostics.ProcessStartInfo(e.Link.LinkData.ToString)
        Try
            System.Diagnostics.Process.Start(evbeliaReport)
        Catch ex As Exception
            MsgBox("Cannot locate Outlook templates")
        End Try

    End Sub

    ''' <summary>
    ''' Keeps mpYes and mpNo opposite so that exactly one is checked, which incrementParts relies
    ''' on. The handlers stop calling each other because CheckedChanged fires only on a real change.
    ''' For example, checking mpYes unchecks mpNo, mpNo's handler sets mpYes to True (already set),
    ''' and nothing more fires.
    ''' </summary>
    Private Sub mpYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mpYes.CheckedChanged
        If mpYes.Checked = True Then
            mpNo.Checked = False
        Else
            mpNo.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Mirror of mpYes_CheckedChanged, so toggling either button sets the other to the opposite
    ''' state.
    ''' </summary>
    Private Sub mpNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mpNo.CheckedChanged
        If mpNo.Checked = True Then
            mpYes.Checked = False
        Else
            mpYes.Checked = True
        End If

    End Sub
End Class
