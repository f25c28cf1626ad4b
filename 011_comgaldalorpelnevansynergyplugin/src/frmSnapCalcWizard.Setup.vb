Imports System.Globalization
Imports System.Xml

Partial Public Class frmSnapCalcWizard
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    ''' <summary>
    ''' Declaring the controls WithEvents lets the Handles clauses on this class's methods attach to
    ''' their events, as the two CheckedChanged handlers below do for the bandwidth-type radio
    ''' buttons.
    ''' </summary>
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents LineShape22 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents rbReplicationTechnologyQtreeSnapMirror As System.Windows.Forms.RadioButton
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape24 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape23 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents LineShape31 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape30 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents gcThroughputWithPacketlossMBps As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents gcTimeWithPacketlossMinutes As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcTimeWithPacketlossSeconds As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents gcTimeWithPacketlossHours As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcTimeWithPacketlossDays As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents gcThroughputWithPacketlossKBps As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape32 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblNetTransferTimeIgnoringPacketlossSeconds2 As System.Windows.Forms.Label
    Friend WithEvents lblNetTransferTimeWithPacketlossSeconds2 As System.Windows.Forms.Label
    Friend WithEvents lblNetTransferTimeWithPacketlossSeconds As System.Windows.Forms.Label
    Friend WithEvents lblNetCalculation2 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents rbModeBasic As System.Windows.Forms.RadioButton
    Friend WithEvents rbModeAdvanced As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Hands the plugin and the optional portfolio data root to the SynergyForm base; when the
    ''' caller omits mpSource, the base receives Nothing.
    ''' </summary>
    Public Sub New(ByVal plugin As com.galdalor.pelnevan.synergy.pluginAPI.SynergyPlugin,
        Optional ByVal mpSource As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)
    End Sub
    Private bDisableUpdateSpecs As Boolean = False
    Private mpOriginalData As Object = Nothing
    ''' <summary>
    ''' Starts the form in predefined-bandwidth mode by showing the lookup list and locking the
    ''' numeric speed box. It then adjusts how the four throughput gauges print numbers for the
    ''' user's culture.
    ''' </summary>
    Private Sub frmSnapCalcWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cbDefinedBandwidthLookUp.Enabled = True
        cbDefinedBandwidthLookUp.Visible = True
        nudStartingBandwidthMbps.Enabled = False

        ' The "F" fixed-point format writes no group separators, so 1234.5 prints as "1234.50".
        ' The gauges switch to it only when the culture groups digits with something other than a
        ' comma or a period, and keep their default format otherwise.
        If Not CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator = "," And Not CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator = "." Then
            ' it will not show commas in IND or Aus count
            gcThroughputIgnoringPacketlossKBps.NumericIndicators.Item("Indicator1").FormatString = "F"
            gcThroughputIgnoringPacketlossMBps.NumericIndicators.Item("Indicator1").FormatString = "F"

            gcThroughputWithPacketlossKBps.NumericIndicators.Item("Indicator1").FormatString = "F"
            gcThroughputWithPacketlossMBps.NumericIndicators.Item("Indicator1").FormatString = "F"
        End If
    End Sub

    ''' <summary>
    ''' initComplete stays False while the controls are built and filled, so any CheckedChanged
    ''' events raised during InitializeComponent, InitData or Populate_Controls return without doing
    ''' anything. SuspendLayout and ResumeLayout bracket that work so layout runs once instead of
    ''' after every change.
    ''' </summary>
    Protected Overrides Sub initializeForm()
        'initialize form method called after connection to Synergy Main has been established
        ' it is also where form initialization code is customized to work in a Synergy form set up.
        initComplete = False
        Me.SuspendLayout()
        InitializeComponent()

        ' InitData must run after InitializeComponent, because it writes into the bandwidth combo
        ' boxes and selects their default entry.
        InitData()
        Populate_Controls()
        initComplete = True
        Me.ResumeLayout()

        '**** THIS IS IMPORTANT and VERY EASY to FORGET ****
        'always want to initialize the console layout this way
        SnapCalcWizardStep = 1

        'kickoff custom initialization code:
        rbPredefinedBandwidth_CheckedChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Fills the operating-system and size-unit lists with fixed choices and selects a default in
    ''' each. It also binds the lookup combo to NetworkList.
    ''' </summary>
    Private Sub Populate_Controls()


        cbReplicationTechnologyOperatingSystem.Items.Add("Pre-DOT 7.3")
        cbReplicationTechnologyOperatingSystem.Items.Add("DOT 7.3 or higher")

        ' SelectedIndex can be set only after the items exist; index 0 picks "Pre-DOT 7.3".
        cbReplicationTechnologyOperatingSystem.SelectedIndex = 0



        cbDataSetSizeUnitOfMeasure.Items.Add("MB")
        cbDataSetSizeUnitOfMeasure.Items.Add("GB")
        cbDataSetSizeUnitOfMeasure.Items.Add("TB")

        ' Index 1 makes "GB" the default unit.
        cbDataSetSizeUnitOfMeasure.SelectedIndex = 1


        ' With DisplayMember set, each bound item is shown by its NetworkName property rather than
        ' by its ToString text.
        With cbDefinedBandwidthLookUp
            .DataSource = NetworkList
            .DisplayMember = "NetworkName"
        End With


    End Sub

    ''' <summary>
    ''' In predefined mode the description and bandwidth come from parsing the selected
    ''' cbDefinedBandwidth string, not from the lookup combo. For "LAN, Mbps: 100, Description:
    ''' Fast", InStr finds ", Description: " (15 characters) at 15, so Mid from 30 gives "Fast". The
    ''' Left call keeps the first 14 characters, "LAN, Mbps: 100". There ", Mbps: " (8 characters)
    ''' sits at 4, so Mid from 12 gives "100".
    ''' </summary>
    Private Sub rbPredefinedBandwidth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDefinedBandwidthType.CheckedChanged
        Dim bandwidth As Double

        If initComplete Then 'Do not update anything until after the form is loaded.

            If rbDefinedBandwidthType.Checked Then
                cbDefinedBandwidthLookUp.Enabled = True
                cbDefinedBandwidthLookUp.Visible = True
                nudStartingBandwidthMbps.Enabled = False

                'Get Description and Bandwidth from cbDefinedBandwidth box
                'The format of the cbDefinedBandwidth box IS:
                '<NetworkName> ", Mbps: " <MaxBandwidth> ", Description: " <Description>
                Dim sParse As String = CStr(cbDefinedBandwidth.SelectedItem)
                Dim nIndex As Integer
                ' CompareMethod.Text makes the marker search ignore case.
                nIndex = InStr(sParse, ", Description: ", CompareMethod.Text)
                If nIndex > 0 Then
                    tbBandwidthTypeDescription.Text = Mid(sParse, nIndex + 15)
                End If
                sParse = Microsoft.VisualBasic.Left(sParse, nIndex - 1)
                nIndex = InStr(sParse, ", Mbps: ", CompareMethod.Text)
                If nIndex > 0 Then
                    ' CDbl reads the number with the current culture, the same culture CStr used
                    ' when InitData built this string, so a value such as 1.5 survives the round
                    ' trip. Assigning to nudStartingBandwidthMbps.Value requires the number to lie
                    ' within that control's Minimum and Maximum.
                    bandwidth = CDbl(Mid(sParse, nIndex + 8))
                    nudStartingBandwidthMbps.Value = CDec(bandwidth)
                End If

            Else
                cbDefinedBandwidthLookUp.Enabled = False
                cbDefinedBandwidthLookUp.Visible = False
                nudStartingBandwidthMbps.Enabled = True
                tbBandwidthTypeDescription.Text = "Custom Transfer Speed (Bandwidth)"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Both radio buttons raise CheckedChanged when the choice flips. This handler branches on
    ''' rbDefinedBandwidthType rather than on its own button. It only toggles the controls and never
    ''' parses or sets a bandwidth; that work happens in rbPredefinedBandwidth_CheckedChanged.
    ''' </summary>
    Private Sub rbCustomBandwidth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomBandwidthType.CheckedChanged

        If initComplete Then 'Do not update anything until after the form is loaded.
            If rbDefinedBandwidthType.Checked Then
                cbDefinedBandwidthLookUp.Enabled = True
                cbDefinedBandwidthLookUp.Visible = True
                nudStartingBandwidthMbps.Enabled = False
            Else

                cbDefinedBandwidthLookUp.Enabled = False
                cbDefinedBandwidthLookUp.Visible = False
                nudStartingBandwidthMbps.Enabled = True
                tbBandwidthTypeDescription.Text = "Custom Transfer Speed (Bandwidth)"

            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the NetworkInfo resource text through a StringReader and an XmlTextReader into a new
    ''' XmlDocument, closing the reader once Load returns. Because xmlRead is typed Object, the
    ''' Close call is late-bound.
    ''' </summary>
    Private Function getNetworkXml() As XmlDocument
        Dim xmlDoc As New XmlDocument
        Dim xmlRead As Object
        Dim textRead As System.IO.TextReader = New System.IO.StringReader(My.Resources.NetworkInfo.ToString)
        xmlRead = New XmlTextReader(textRead)
        With xmlDoc
            .Load(xmlRead)
        End With
        If xmlRead IsNot Nothing Then
            xmlRead.Close()
        End If
        Return xmlDoc
    End Function

    ''' <summary>
    ''' Walks every NetworkType element and builds a modNetworkType from its NetworkName,
    ''' MaxBandwidth and Description children. Text, whitespace and other element names are skipped.
    ''' Each named network is added to both combo boxes in the same order, so one index refers to
    ''' the same network in both lists.
    ''' </summary>
    Private Sub InitData()

        Dim xmlDoc As XmlDocument = getNetworkXml()

        Dim childNode As XmlNode
        Dim networkTypeNode As XmlNode
        Dim childNodeList As XmlNodeList
        Dim xmlNodeList As XmlNodeList = xmlDoc.GetElementsByTagName("NetworkType")
        Dim networkClass As modNetworkType
        Dim nValue As Double
        For Each networkTypeNode In xmlNodeList
            childNodeList = networkTypeNode.ChildNodes
            networkClass = New modNetworkType
            For Each childNode In childNodeList
                If childNode.NodeType = XmlNodeType.Element Then
                    Select Case childNode.Name
                        Case "NetworkName"
                            networkClass.NetworkName = childNode.InnerText
                        Case "MaxBandwidth"
                            ' MaxBandwidth is assigned only when parsing succeeds; on failure it
                            ' keeps whatever modNetworkType starts with.
                            nValue = 0D
                            ' Parsing uses modXmlUtil.fmtEnUs rather than the user's culture, so
                            ' the resource reads the same on every machine. The styles accept
                            ' surrounding spaces, a sign, a decimal point, thousands separators
                            ' and an exponent, so "1.5E3" becomes 1500.
                            If Double.TryParse(childNode.InnerText,
                                Globalization.NumberStyles.AllowLeadingWhite Or
                                Globalization.NumberStyles.AllowTrailingWhite Or
                                Globalization.NumberStyles.AllowLeadingSign Or
                                Globalization.NumberStyles.AllowDecimalPoint Or
                                Globalization.NumberStyles.AllowThousands Or
                                Globalization.NumberStyles.AllowExponent,
                                com.galdalor.pelnevan.synergy.common.modXmlUtil.fmtEnUs, nValue) Then
                                networkClass.MaxBandwidth = nValue
                            End If
                        Case "Description"
                            networkClass.Description = childNode.InnerText
                    End Select
                End If
            Next
            ' Entries without a NetworkName are dropped, while repeated names are added again as
            ' separate entries.
            If networkClass.NetworkName <> "" Then
                ' This string layout is exactly what rbPredefinedBandwidth_CheckedChanged parses,
                ' so the ", Mbps: " and ", Description: " markers must stay in step with the InStr
                ' searches there.
                cbDefinedBandwidth.Items.Add(networkClass.NetworkName & ", " & _
                                 "Mbps: " & CStr(networkClass.MaxBandwidth) & ", " & "Description: " & networkClass.Description)

                cbDefinedBandwidthLookUp.Items.Add(networkClass.NetworkName & ", " & CStr(networkClass.MaxBandwidth) & " Mbps")

            End If


        Next
        ' Index 5 needs at least six named networks in the resource; with fewer, setting
        ' SelectedIndex throws ArgumentOutOfRangeException.
        cbDefinedBandwidth.SelectedIndex = 5

        ' Copying the index keeps the visible lookup list and the parsed list on the same network,
        ' which relies on the parallel adds above.
        cbDefinedBandwidthLookUp.SelectedIndex = cbDefinedBandwidth.SelectedIndex
    End Sub
End Class
