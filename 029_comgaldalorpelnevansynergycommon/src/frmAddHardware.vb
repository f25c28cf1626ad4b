Imports System.Xml
Imports com.galdalor.pelnevan.synergy.database
Public Class frmAddHardware

    '-------------------------------------------------------------------------------

    Dim originalText As String
    ''' <summary>
    ''' Starts as True so that any close not made through doCloseForm(False), such as the title-bar
    ''' close box, counts as a cancel and restores the name in FormClosed.
    ''' </summary>
    Dim Cancelled As Boolean = True
    ''' <summary>
    ''' Nodes to preselect on the first fill of each combo box. Each is set to Nothing once matched,
    ''' so later refills fall back to the default choice. Matching uses Is (reference identity), so
    ''' nodes taken from another loaded copy of the catalogue never match.
    ''' </summary>
    Dim xmlVendor As XmlNode = Nothing
    Dim xmlOS As XmlNode = Nothing
    Dim xmlPlatform As XmlNode = Nothing

    '-------------------------------------------------------------------------------

    Public Sub New()
        ' Opens with no preselection, so each combo box falls back to its first entry.
        Me.New(Nothing, Nothing, Nothing)
    End Sub

    '-------------------------------------------------------------------------------

    Public Sub New(ByVal vendor As XmlNode, ByVal os As XmlNode, ByVal platform As XmlNode)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        xmlVendor = vendor
        xmlOS = os
        xmlPlatform = platform

    End Sub

    '-------------------------------------------------------------------------------

    Private Sub frmAddHardware_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        'If the user did not save, reset the Hardware Name.
        If Cancelled Then
            ' Puts tbHardwareName back to the value captured at the end of Load. The cascade of
            ' selection handlers overwrites it with "Vendor.Model" even when the user cancels.
            tbHardwareName.Text = originalText
        End If

    End Sub

    '-------------------------------------------------------------------------------

    Private Sub frmAddHardware_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set default save/cancel buttons so they always work on Enter/Esc
        Dim saveBtn As New Button
        ' These buttons only bind Enter and Esc to the same handlers as the bar buttons. The save
        ' button sits on the form at zero size: Mono makes the accept button active before clicking it.
        Dim cancelBtn As New Button

        With saveBtn
            AddHandler .Click, AddressOf bbSave_Click
            .Size = New Size(0, 0)
            .TabStop = False
        End With
        Me.Controls.Add(saveBtn)

        With cancelBtn
            AddHandler .Click, AddressOf bbCancel_Click
        End With

        Me.AcceptButton = saveBtn
        Me.CancelButton = cancelBtn

        '-------------------------------------------------------------------------------

        'Load the Combo Boxes with data
        Dim xmlNodes As XmlNodeList
        Dim xmlNode As XmlNode
        Dim dataItem As SynergyDataItem
        Dim i As Integer
        Dim index As Integer

        'Populate the Vendor Combo Box
        xmlNodes = modXmlSynergy.GetVendors(modXmlSynergy.GetSynergyXML(False))
        ' Stays -1 when the catalogue has no vendors, so nothing is selected.
        index = -1
        For Each xmlNode In xmlNodes
            cbVendor.Items.Add(New SynergyDataItem(xmlNode, Nothing))
        Next

        If cbVendor.Items.Count > 0 Then
            index = 0
            If xmlVendor IsNot Nothing Then
                For i = 0 To cbVendor.Items.Count - 1
                    dataItem = cbVendor.Items(i)
                    ' Compares object references, not names or content.
                    If dataItem.GetNode Is xmlVendor Then
                        index = i
                        xmlVendor = Nothing
                        Exit For
                    End If
                Next
            End If
        End If

        ' Runs the whole cascade synchronously before the next line: vendor fills operating
        ' systems, operating system fills platforms, platform fills the detail labels and
        ' tbHardwareName.
        cbVendor.SelectedIndex = index 'triggers cbVendor_SelectedIndexChanged() to populate OS

        'If tbOriginalHardwareName.Text is not empty, then set cbVendor.Text and cbPlatform.Text = data in tbOriginalHardwareName
        If Len(Trim(tbOriginalHardwareName.Text)) > 0 Then
            Me.Text = "Change Hardware"
            ' Splits at the first dot only. For "EMC.CLARiiON-CX500", j is 4, so the vendor is
            ' "EMC" and the platform is "CLARiiON-CX500". Any later dots stay in the platform
            ' part.
            Dim j As Integer = InStr(tbOriginalHardwareName.Text, ".")
            If j > 0 Then
                Dim i_vendor As String = Mid(tbOriginalHardwareName.Text, 1, (j - 1))
                ' On a DropDownList combo box, assigning Text selects the item with matching text.
                ' A change of vendor re-runs the cascade before the platform text is applied.
                cbVendor.Text = i_vendor
                i_vendor = Mid(tbOriginalHardwareName.Text, (j + 1))
                cbPlatform.Text = i_vendor
            End If
        End If

        ' Captured only after the cascade has finished, and taken from the original-name box
        ' rather than tbHardwareName.
        originalText = tbOriginalHardwareName.Text
    End Sub

    '-------------------------------------------------------------------------------

    Private Sub cbVendor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPlatform.KeyPress, cbVendor.KeyPress
        ' Enter in either the vendor or the platform box saves and closes, just like Add Platform.
        If e.KeyChar = Chr(System.Windows.Forms.Keys.Enter) Then
            doCloseForm(False)
        End If
    End Sub

    '-------------------------------------------------------------------------------

    Private Sub cbVendor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVendor.SelectedIndexChanged

        cbOperatingSystem.Items.Clear()

        Dim vendor As XmlNode = modXmlSynergy.GetSelectedXmlNode(cbVendor)
        Dim index As Integer = -1
        If vendor IsNot Nothing Then
            Dim xmlNodes As XmlNodeList = modXmlSynergy.GetVendorOperatingSystems(vendor)
            If xmlNodes IsNot Nothing Then
                For Each xlmNodeOS As XmlNode In xmlNodes
                    'Only include OperatingSystem if it has a Platform with something in it
                    Dim xmlNodeDiskDrives As XmlNodeList = xlmNodeOS.SelectNodes("nodeHardwareRoot/nodePlatformRoot/nodePlatform/nodePlatformDiskDrivesRoot/nodeDiskDrive")
                    For Each xmlNodeDiskDrive As XmlNode In xmlNodeDiskDrives
                        Dim MaximumDiskDrivesforthisPlatform As Integer = GetDriveSpecIntValue(xmlNodeDiskDrive, "nodeMaximumDiskDrivesforthisPlatform", 0)
                        If MaximumDiskDrivesforthisPlatform > 0 Then
                            cbOperatingSystem.Items.Add(New SynergyDataItem(xlmNodeOS, Nothing))
                            Exit For
                        End If
                    Next
                Next
            End If
        End If
        ' Priority is the constructor's preset node, otherwise the first entry. The list is
        ' sorted, so the first entry is the alphabetically lowest.
        If cbOperatingSystem.Items.Count > 0 Then
            index = 0 'fall back
            If xmlOS IsNot Nothing Then
                For i As Integer = 0 To cbOperatingSystem.Items.Count - 1
                    Dim dataItem As SynergyDataItem = cbOperatingSystem.Items(i)
                    If dataItem.GetNode Is xmlOS Then
                        index = i
                        xmlOS = Nothing
                        Exit For
                    End If
                Next
            End If
        End If

        cbOperatingSystem.SelectedIndex = index 'triggers cbOperatingSystem_SelectedIndexChanged() to populate Platforms
        ' With an empty list the index assignment may raise no event, so the handler is called
        ' directly to empty the platform list and refresh the details.
        If cbOperatingSystem.Items.Count <= 0 Then
            cbOperatingSystem_SelectedIndexChanged(cbOperatingSystem, Nothing)
        End If
    End Sub

    '-------------------------------------------------------------------------------

    Private Sub cbOperatingSystem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOperatingSystem.SelectedIndexChanged

        ' Remembers the current model name before the list is cleared. For example, if
        ' CLARiiON-CX500 is selected under one operating system and the new one also lists
        ' CLARiiON-CX500, the same model stays selected.
        Dim SelectedItemText As SynergyDataItem = DirectCast(cbPlatform.SelectedItem, SynergyDataItem)
        Dim PlatformText As String = Nothing
        If SelectedItemText IsNot Nothing Then
            PlatformText = SelectedItemText.ToString()
        End If

        cbPlatform.Items.Clear()

        Dim OS As XmlNode = modXmlSynergy.GetSelectedXmlNode(cbOperatingSystem)
        Dim index As Integer = -1
        If OS IsNot Nothing Then
            Dim xmlNodes As XmlNodeList = modXmlSynergy.GetOperatingSystemPlatforms(OS)
            If xmlNodes IsNot Nothing Then
                For Each xmlNodePlatform As XmlNode In xmlNodes
                    'Only include Platform if it has something in it
                    Dim xmlNodeDiskDrives As XmlNodeList = modXmlSynergy.GetPlatformDiskDrives(xmlNodePlatform)
                    ' Same filter as the operating-system list: a platform appears once, and only
                    ' if one of its drive entries allows more than zero drives.
                    For Each xmlNodeDiskDrive As XmlNode In xmlNodeDiskDrives
                        Dim MaximumDiskDrivesforthisPlatform As Integer = GetDriveSpecIntValue(xmlNodeDiskDrive, "nodeMaximumDiskDrivesforthisPlatform", 0)
                        If MaximumDiskDrivesforthisPlatform > 0 Then
                            Dim dataItem As SynergyDataItem = New SynergyDataItem(xmlNodePlatform, Nothing)
                            Dim dataItemIndex As Integer = cbPlatform.Items.Add(dataItem)
                            Exit For
                        End If
                    Next
                Next
            End If
        End If

        If cbPlatform.Items.Count > 0 Then
            If xmlPlatform IsNot Nothing Then
                For i As Integer = 0 To cbPlatform.Items.Count - 1
                    Dim dataItem As SynergyDataItem = cbPlatform.Items(i)
                    If dataItem.GetNode Is xmlPlatform Then
                        index = i
                        xmlPlatform = Nothing
                        Exit For
                    End If
                Next
            End If
        End If
        ' Falls back to the remembered model name. FindStringExact gives -1 when no item matches.
        If index < 0 Then
            index = cbPlatform.FindStringExact(PlatformText)
        End If

        If index >= 0 Then
            cbPlatform.SelectedIndex = index 'triggers cbPlatform_SelectedIndexChanged() to repopulate Hardware Characteristics
        ElseIf cbPlatform.Items.Count > 0 Then
            cbPlatform.SelectedIndex = 0
        Else
            ' The list is empty, so the details step is run by hand to hide the picture.
            cbPlatform_SelectedIndexChanged(cbPlatform, Nothing)
        End If
    End Sub

    '-------------------------------------------------------------------------------

    'Populate the Hardware Summary
    Private Sub cbPlatform_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPlatform.SelectedIndexChanged

        ' The display text of the selected items feeds both the composed name and the image
        ' lookup.
        Dim vendor As String = cbVendor.Text
        Dim model As String = cbPlatform.Text

        Dim platform As XmlNode = modXmlSynergy.GetSelectedXmlNode(cbPlatform)
        If platform IsNot Nothing Then

            'data for pbData 
            'Ok, here we deal with data inside pbData with picture
            'First, clean up pbData
            lblModel.Text = model
            lblMaximumDisks.Text = modXmlSynergy.GetPlatformSpecValue(platform, "nodeMaximumDiskDrivesforthisPlatform")
            ' Per-interface disk limits are blanked rather than read, so only the total and
            ' capacity show values.
            lblMaximumFibreChannelDisks.Text = ""
            lblMaximumSASDisks.Text = ""
            lblMaximumSATADisks.Text = ""
            lblMaximumCapacity.Text = modXmlSynergy.GetPlatformSpecValue(platform, "nodeMaximumCapacityforthisPlatform")

            ' Builds the "Vendor.Model" form that Load splits at the first dot. With vendor "EMC"
            ' and model "CLARiiON-CX300", it sets "EMC.CLARiiON-CX300".
            tbHardwareName.Text = vendor + "." + model

        End If

        ' Hidden first, so any model not listed below shows no picture. When no platform is
        ' selected, the labels keep whatever they last showed.
        pbPlatformImage.Visible = False

        'picture for pbData
        Select Case model
            ' The model text must equal the case label exactly to pick its image from ImageList1
            ' by key.
            Case "CLARiiON-CX3-10"
                pbPlatformImage.Image = ImageList1.Images("EMC_CLARiiON_CX3-10.gif")
                pbPlatformImage.Visible = True
            Case "CLARiiON-CX3-20"
                pbPlatformImage.Image = ImageList1.Images("EMC_CLARiiON_CX3-20.gif")
                pbPlatformImage.Visible = True
            Case "CLARiiON-CX3-40"
                pbPlatformImage.Image = ImageList1.Images("EMC_CLARiiON_CX3-40.gif")
                pbPlatformImage.Visible = True
            Case "CLARiiON-CX3-80"
                pbPlatformImage.Image = ImageList1.Images("EMC_CLARiiON_CX3-80.gif")
                pbPlatformImage.Visible = True
            Case "CLARiiON-CX300"
                pbPlatformImage.Image = ImageList1.Images("EMC_CLARiiON_CX300.gif")
                pbPlatformImage.Visible = True
            Case "CLARiiON-CX500"
                pbPlatformImage.Image = ImageList1.Images("EMC_CLARiiON_CX500.gif")
                pbPlatformImage.Visible = True
            Case "CLARiiON-CX700"
                pbPlatformImage.Image = ImageList1.Images("EMC_CLARiiON_CX700.gif")
                pbPlatformImage.Visible = True
        End Select

        ' Returns focus to the platform box, so Enter there triggers the save path in
        ' cbVendor_KeyPress.
        cbPlatform.Focus()
    End Sub

    '-------------------------------------------------------------------------------

    Private Sub bbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSave.Click
        ' Records a save, so FormClosed keeps the new name.
        doCloseForm(False)
    End Sub

    '-------------------------------------------------------------------------------

    Private Sub bbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCancel.Click
        ' Records a cancel, so FormClosed restores the original name.
        doCloseForm(True)
    End Sub

    '-------------------------------------------------------------------------------

    Private Sub doCloseForm(ByVal bCancelled As Boolean)
        ' Must be set before Close, because the FormClosed handler reads it during Close.
        Cancelled = bCancelled
        ' Gives the result returned by ShowDialog to the caller: OK for save, Cancel otherwise.
        Me.DialogResult = IIf(bCancelled, Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.OK)
        Me.Close()
    End Sub

    '-------------------------------------------------------------------------------

    Private Function getSelectedXmlNode(ByVal cbControl As ComboBox) As XmlNode

        ' Stays Nothing when the combo box is missing, has no selection, or holds an item that is
        ' not a SynergyDataItem.
        getSelectedXmlNode = Nothing

        If (cbControl IsNot Nothing) Then
            Dim obj As Object = cbControl.SelectedItem
            If (TypeOf obj Is SynergyDataItem) Then
                Dim item As SynergyDataItem = DirectCast(obj, SynergyDataItem)
                getSelectedXmlNode = item.GetNode
            End If
        End If

    End Function

    '-------------------------------------------------------------------------------

    Public Function getVendor() As XmlNode
        ' Callers read this after the dialog returns. It is Nothing if no vendor was selected.
        getVendor = getSelectedXmlNode(cbVendor)
        Return getVendor
    End Function

    '-------------------------------------------------------------------------------

    Public Function getOperatingSystem() As XmlNode
        ' Nothing when the chosen vendor has no operating system with usable disk drives.
        getOperatingSystem = getSelectedXmlNode(cbOperatingSystem)
        Return getOperatingSystem
    End Function

    '-------------------------------------------------------------------------------

    Public Function getPlatform() As XmlNode
        ' Nothing when the chosen operating system has no platform whose drive limit exceeds zero.
        getPlatform = getSelectedXmlNode(cbPlatform)
        Return getPlatform
    End Function

    '-------------------------------------------------------------------------------

End Class
