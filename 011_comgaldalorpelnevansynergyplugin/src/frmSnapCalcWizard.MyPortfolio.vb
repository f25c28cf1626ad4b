Option Compare Text
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports SynergyCommon.XMLImportExportCore

Partial Public Class frmSnapCalcWizard
    Inherits SynergyForm

    Friend WithEvents Results As Syncfusion.Windows.Forms.Tools.TabPageAdv

    ''' <summary>
    ''' Builds a portfolio tree from what the form currently shows and passes it to the plug-in
    ''' host, without recalculating anything. Inputs are read back from label captions, radio
    ''' buttons and numeric controls. Results are read from each gauge's "Indicator1" indicator.
    ''' User selections go under dataRoot.UserSelections, and results go under two parent nodes in
    ''' dataRoot.Results.
    ''' </summary>
    Private Sub clCopyToMyPortfolio_Click(sender As Object, e As EventArgs) Handles clCopyToMyPortfolio.Click
        ' myPlugin is checked for Nothing only at the end, just before the copy, not before this
        ' call.
        Dim dataRoot As MyPortfolioDataRootNode = MyPortfolioNodeFactory.Instance.createDataRootNode(myPlugin)


        ' Exactly one nodeWizardMode node is written, since both branches use the same name.
        If rbModeBasic.Checked Then
            MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeWizardMode", 0, "Wizard Mode", "Basic", "Basic")
        Else
            MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeWizardMode", 0, "Wizard Mode", "Advanced", "Advanced")
        End If


        'Replication Technology
        MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeReplicationTechnology", 0, "Replication Technology", lblSnapMirrorOrSnapVault.Text, lblSnapMirrorOrSnapVault.Text)

        'Replication Operating System
        MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeReplicationOperatingSystem", 0, "Replication Operating System", lblOperatingSystem.Text, lblOperatingSystem.Text)

        'Network Type
        MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeNetworkType", 0, "Network Type", lblNetworkType.Text, lblNetworkType.Text)
        Dim intStart As Integer
        Dim strMid As String
        ' InStr is 1-based and returns 0 when the text is not found; under Option Compare Text it
        ' also ignores case. The prefix is 22 characters long, so Mid returns what follows it:
        ' "Available Bandwidth = 45" gives "45". Without the prefix, Mid starts at character 22 of
        ' the caption.
        intStart = InStr(lblAvailableBandwidthPercent.Text, "Available Bandwidth = ")
        strMid = Mid(lblAvailableBandwidthPercent.Text, intStart + 22)
        '
        'Network Available Bandwidth
        MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeNetworkAvailableBandwidth", 0, "Network Available Bandwidth (%)", strMid, strMid)
        ' Uses the same parsing with the 14-character window-size prefix. strMid keeps this value
        ' through the mode nodes below until nodeNetworkWindowSize is written.
        intStart = InStr(lblWindowSizeBytes.Text, "Window Size = ")
        strMid = Mid(lblWindowSizeBytes.Text, intStart + 14)
        '
        'Window Size mode
        If rbWindowSize2MB.Checked = True Then MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeWindowSizeMode", 0, "Window Size Mode", "2MB", "2MB")
        ' These Ifs are independent rather than an ElseIf chain, so the number of
        ' nodeWindowSizeMode nodes equals the number of checked buttons, including none.
        If rbWindowSize7MB.Checked = True Then MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeWindowSizeMode", 0, "Window Size Mode", "7MB", "7MB")
        If rbWindowSize14MB.Checked = True Then MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeWindowSizeMode", 0, "Window Size Mode", "14MB", "14MB")
        If rbWindowSizeCustom.Checked = True Then MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeWindowSizeMode", 0, "Window Size Mode", "Custom", "Custom")
        '
        'Network Window Size
        MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeNetworkWindowSize", 0, "Network Window Size (Bytes)", strMid, strMid)
        '
        'Network Latency
        MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeNetworkLatency", 0, "Network Latency (msec)", CStr(nudNetworkLatencymsec.Value), CStr(nudNetworkLatencymsec.Value))
        '
        'Network Packetloss
        MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeNetworkPacketloss", 0, "Network Packetloss (%)", CStr(nudPacketLossPercent.Value), CStr(nudPacketLossPercent.Value))
        '
        '
        'Data Set Size
        intStart = InStr(lblDataSetSize.Text, "Data Set Size = ")
        ' The prefix is 16 characters long, and whatever follows it is stored unchanged as both
        ' display and value text.
        strMid = Mid(lblDataSetSize.Text, intStart + 16)
        MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeDataSetSize", 0, "Data Set Size", strMid, strMid)
        '
        'Transfer Size (Replication Frequency)
        intStart = InStr(lblTransferSize.Text, "Transfer Size = ")
        ' Uses the same 16-character offset. strMid is held across the three placeholder nodes and
        ' used only for nodeTransferSize.
        strMid = Mid(lblTransferSize.Text, intStart + 16)
        MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeReplicationFrequency", 0, "Replication Frequency", "0", "0")   'Dummy values, to preserve the heirarchy of the XML for future changes.
        MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeRateofChange", 0, "Rate of Change", "0", "0")    'Dummy values, to preserve the heirarchy of the XML for future changes.
        MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeChangeRateperDay", 0, "Change Rate per Day", "0", "0")    'Dummy values, to preserve the heirarchy of the XML for future changes.
        MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.UserSelections, "nodeTransferSize", 0, "Transfer Size", strMid, strMid)
        '
        'Add Results branches, BEGIN
        '
        Dim curValueKBps As Double = 0.0
        ' Both variables are reused by the ignoring-loss and with-loss branches, so each branch
        ' must read its own gauges before it writes its nodes.
        Dim curValueMBps As Double = 0.0
        '
        'Results, Latency only, Ignoring Packet Loss, BEGIN
        '
        curValueKBps = CDbl(gcThroughputIgnoringPacketlossKBps.NumericIndicators.Item("Indicator1").Value)
        curValueMBps = (gcThroughputIgnoringPacketlossMBps.NumericIndicators.Item("Indicator1").Value)
        ' The parent has empty display and value text and only groups its children; every result
        ' node passes the same 4.
        Dim dataResultNodeIgnoringPacketloss As MyPortfolioNode = MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.Results, "nodeIgnoringPacketlossParent", 4, "Ignoring Packet Loss", "", "")
        ' The display text uses N2, with two decimals and group separators, while the value text
        ' is CStr's unformatted number. Under en-US, 1234.5 shows "1,234.50 KBps" and stores
        ' "1234.5".
        MyPortfolioNodeFactory.Instance.createDataNode(dataResultNodeIgnoringPacketloss, "nodeTransferThroughputKBps", 4, "Transfer Throughput", String.Format("{0:N2} KBps", curValueKBps), CStr(curValueKBps))
        MyPortfolioNodeFactory.Instance.createDataNode(dataResultNodeIgnoringPacketloss, "nodeTransferThroughputMBps", 4, "Transfer Throughput", String.Format("{0:N2} MBps", curValueMBps), CStr(curValueMBps))
        MyPortfolioNodeFactory.Instance.createDataNode(dataResultNodeIgnoringPacketloss, "nodeTotalTransferTimesec", 4, "Transfer Time", lblNetTransferTimeIgnoringPacketlossSeconds2.Text, lblNetTransferTimeIgnoringPacketlossSeconds2.Text)
        'nodeTotalTimeIgnoringPacketlossDDHHMMSS
        Dim strDateString As String
        ' Each part is rounded with Math.Round's default round-half-to-even and joined with
        ' colons, without zero padding. For example, 0, 3, 2.5 and 12 give "0:3:2:12".
        strDateString = CStr(Math.Round(gcTimeIgnoringPacketlossDays.NumericIndicators.Item("Indicator1").Value)) & ":" & _
                        CStr(Math.Round(gcTimeIgnoringPacketlossHours.NumericIndicators.Item("Indicator1").Value)) & ":" & _
                        CStr(Math.Round(gcTimeIgnoringPacketlossMinutes.NumericIndicators.Item("Indicator1").Value)) & ":" & _
                        CStr(Math.Round(gcTimeIgnoringPacketlossSeconds.NumericIndicators.Item("Indicator1").Value))
        MyPortfolioNodeFactory.Instance.createDataNode(dataResultNodeIgnoringPacketloss, "nodeTotalTimeIgnoringPacketlossDDHHMMSS", 4, "Transfer Time (DD:HH:MM:SS)", strDateString, strDateString)
        '
        'Results, Latency only, Ignoring Packet Loss, END
        '

        '
        'Results, Latency with Packet Loss, BEGIN
        '
        curValueKBps = CDbl(gcThroughputWithPacketlossKBps.NumericIndicators.Item("Indicator1").Value)
        ' Reads the same indicators as the branch above but from the with-loss gauges, overwriting
        ' the values that branch used.
        curValueMBps = (gcThroughputWithPacketlossMBps.NumericIndicators.Item("Indicator1").Value)
        Dim dataResultNodePacketloss As MyPortfolioNode = MyPortfolioNodeFactory.Instance.createDataNode(dataRoot.Results, "nodeLatencyPacketlossParent", 4, "With Latency and Packet Loss", "", "")
        MyPortfolioNodeFactory.Instance.createDataNode(dataResultNodePacketloss, "nodeTransferThroughputKBps", 4, "Transfer Throughput", String.Format("{0:N2} KBps", curValueKBps), CStr(curValueKBps))
        MyPortfolioNodeFactory.Instance.createDataNode(dataResultNodePacketloss, "nodeTransferThroughputMBps", 4, "Transfer Throughput", String.Format("{0:N2} MBps", curValueMBps), CStr(curValueMBps))
        ' The child node names match the ignoring-loss branch, so only the parent
        ' nodeLatencyPacketlossParent tells the two sets apart.
        MyPortfolioNodeFactory.Instance.createDataNode(dataResultNodePacketloss, "nodeTotalTransferTimesec", 4, "Transfer Time", lblNetTransferTimeWithPacketlossSeconds2.Text, lblNetTransferTimeWithPacketlossSeconds2.Text)
        'nodeTotalTimeIgnoringPacketlossDDHHMMSS
        strDateString = CStr(Math.Round(gcTimeWithPacketlossDays.NumericIndicators.Item("Indicator1").Value)) & ":" & _
                        CStr(Math.Round(gcTimeWithPacketlossHours.NumericIndicators.Item("Indicator1").Value)) & ":" & _
                        CStr(Math.Round(gcTimeWithPacketlossMinutes.NumericIndicators.Item("Indicator1").Value)) & ":" & _
                        CStr(Math.Round(gcTimeWithPacketlossSeconds.NumericIndicators.Item("Indicator1").Value))
        ' This node reuses the name nodeTotalTimeIgnoringPacketlossDDHHMMSS under the with-loss
        ' parent, so readers must go by the parent to tell the two times apart.
        MyPortfolioNodeFactory.Instance.createDataNode(dataResultNodePacketloss, "nodeTotalTimeIgnoringPacketlossDDHHMMSS", 4, "Transfer Time (DD:HH:MM:SS)", strDateString, strDateString)
        '
        'Results, Latency with Packet Loss, END
        '


        'END updates for v3.8.8
        '
        'Add Results branches, END
        '
        If Not (myPlugin Is Nothing) Then
            ' The tree is handed over only when myPlugin is set; otherwise the nodes built above
            ' are not sent anywhere.
            myPlugin.copyDataToMyPortfolio(dataRoot)
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without building or sending any portfolio data, so the results shown are
    ''' dropped.
    ''' </summary>
    Private Sub clNothingDiscardResults_Click(sender As Object, e As EventArgs) Handles clNothingDiscardResults.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A result reopened from My Portfolio: the saved selections go back into the wizard's
    ''' controls, and the results step is shown, recalculated from them.
    ''' </summary>
    Protected Overrides Sub cloneFromData(ByVal data As MyPortfolioDataRootNode)
        If data Is Nothing OrElse data.NodeType <> myPlugin.getPluginId() Then Return
        For Each node As MyPortfolioNode In data.UserSelections.Children
            Dim v As String = node.TextData
            Select Case node.NodeType
                Case "nodeWizardMode" : rbModeAdvanced.Checked = (v = "Advanced") : rbModeBasic.Checked = (v = "Basic")
                Case "nodeReplicationTechnology"
                    rbReplicationTechnologyQtreeSnapMirror.Checked = (v = "Qtree SnapMirror")
                    rbReplicationTechnologySnapVault.Checked = (v = "SnapVault")
                    rbReplicationTechnologyVolumeSnapMirror.Checked = (v = "Volume SnapMirror")
                Case "nodeReplicationOperatingSystem" : cbReplicationTechnologyOperatingSystem.SelectedItem = v
                Case "nodeNetworkType"
                    If v.StartsWith("Custom, ") Then
                        rbCustomBandwidthType.Checked = True
                        nudStartingBandwidthMbps.Value = CDec(v.Split(" "c)(1))
                    Else
                        cbDefinedBandwidthLookUp.SelectedIndex = cbDefinedBandwidthLookUp.FindStringExact(v)
                    End If
                Case "nodeNetworkAvailableBandwidth" : nudAvailableBandwidthPercent.Value = CDec(v.Split(" "c)(0))
                Case "nodeWindowSizeMode"
                    ' Only the saved choice is checked: unchecking the others first would leave none, and the
                    ' window size 0 that Recalculate then reads divides by zero.
                    CType(gbStep4.Controls("rbWindowSize" & v), RadioButton).Checked = True
                Case "nodeNetworkWindowSize" : nudWindowSizeBytes.Value = CDec(v)
                Case "nodeNetworkLatency" : nudNetworkLatencymsec.Value = CDec(v)
                Case "nodeNetworkPacketloss" : nudPacketLossPercent.Value = CDec(v)
                Case "nodeDataSetSize"
                    nudDatasetSize.Value = CDec(v.Split(" "c)(0))
                    cbDataSetSizeUnitOfMeasure.SelectedItem = v.Split(" "c)(1)
            End Select
        Next
        SnapCalcWizardStep = 6
        UpdateCapacityWizardScreen()
    End Sub

    ''' <summary>
    ''' The Load handler sets the predefined-bandwidth controls; afterwards they follow the chosen
    ''' bandwidth type again, which differs only for a reopened custom-bandwidth result.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        rbCustomBandwidth_CheckedChanged(Nothing, Nothing)
    End Sub


End Class
