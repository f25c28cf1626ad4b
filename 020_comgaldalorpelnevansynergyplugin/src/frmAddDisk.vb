Imports com.galdalor.pelnevan.synergy.database
Imports com.galdalor.pelnevan.synergy.database.modXmlSynergy
Imports com.galdalor.pelnevan.synergy.common.modXmlUtil
Imports Dundas.Gauges.WinControl

Public Class frmAddDisk
    ''' <summary>
    ''' The platform node whose drive list fills the combo box; the constructor sets it and Load
    ''' reads it.
    ''' </summary>
    Private xmlPlatform As System.Xml.XmlNode = Nothing
    ''' <summary>
    ''' The interface to list; Load maps it to the text "FC", "SAS" or "SATA" and keeps only drives
    ''' whose nodeInterface text equals it.
    ''' </summary>
    Private nDriveType As DriveType = DriveType.Unknown

    ''' <summary>
    ''' Both inputs are stored after designer setup, and Load runs only when the form is first
    ''' shown, so they are in place before the drive list is built.
    ''' </summary>
    Friend Sub New(ByVal platform As System.Xml.XmlNode, ByVal nType As DriveType)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        xmlPlatform = platform
        nDriveType = nType
    End Sub
    ''' <summary>
    ''' Prepares the dialog on first show: it wires Enter and Esc, starts both gauges at 1, titles
    ''' the window from the hidden filter labels, and fills the combo box with matching drives.
    ''' Selecting index 0 at the end fires cbDiskType_SelectedIndexChanged, which replaces the
    ''' starting value of 1 with the selected drive's cap.
    ''' </summary>
    Private Sub frmAddDisk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These buttons are created only to serve as AcceptButton and CancelButton. They are never
        ' added to Controls, and their Click events go to the button-bar handlers.
        Dim btAdd As New Button()
        Dim btCancel As New Button()

        AddHandler btAdd.Click, AddressOf bbSave_Click
        AddHandler btCancel.Click, AddressOf bbCancel_Click

        Me.AcceptButton = btAdd
        Me.CancelButton = btCancel

        ' The pointer is draggable with a snapping interval of 1, so the linear gauge holds whole
        ' disk counts. gcLinearDiskQuantity_MouseMove copies the pointer's value into the numeric
        ' indicator.
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = 1
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Interactive = True
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").SnappingEnabled = True
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").SnappingInterval = 1

        gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = 1

        ' The title comes from the hidden labels lblModeFilter, lblInterfaceFilter and
        ' lblCurrentPlatformFilter, so their Text must be set before the form is shown. With their
        ' designer text "0", neither branch matches and the designer title stays.
        If lblModeFilter.Text = "Add" Then
            Me.Text = "Add " + lblInterfaceFilter.Text + " Disk to " + lblCurrentPlatformFilter.Text
        End If

        If lblModeFilter.Text = "Resize" Then
            Me.Text = "Resize " + lblInterfaceFilter.Text + " Disk Pool for " + lblCurrentPlatformFilter.Text
        End If

        ' Any other DriveType value leaves sInterface as String.Empty, which is none of the three
        ' interface names.
        Dim sInterface As String = String.Empty
        Select Case nDriveType
            Case DriveType.FibreChannel
                sInterface = "FC"
            Case DriveType.SAS
                sInterface = "SAS"
            Case DriveType.SATA
                sInterface = "SATA"
        End Select

        Dim diskList As System.Xml.XmlNodeList = GetPlatformDiskDrives(xmlPlatform)
        Dim maximumDrive As Integer
        ' A drive is listed only when its platform maximum is above 0 and its interface text
        ' equals sInterface exactly. A missing maximum reads as the default 0, which drops the
        ' drive.
        For Each xmlDisk As Xml.XmlNode In diskList
            maximumDrive = GetDriveSpecIntValue(xmlDisk, "nodeMaximumDiskDrivesforthisPlatform", 0)
            If maximumDrive > 0 Then
                Dim sDriveType As String = GetDriveSpecValue(xmlDisk, "nodeInterface")
                If sDriveType = sInterface Then
                    Dim sName As String
                    Dim Name() As String
                    ' For example, a drive with text "X", marketing capacity 600, interface SAS
                    ' and RPM 10 is shown as "X, (600GB), (SAS), (10k RPM)". Each item keeps its
                    ' XML node so the selection handler and GetSelectedDrive can read it back.
                    sName = "{0}, ({1}GB), ({2}), ({3}k RPM)"
                    Name = New String() {Get_Child_Element_Text(xmlDisk, "text", False), _
                                         GetDriveSpecValue(xmlDisk, "nodeMarketingCapacity"), _
                                         sDriveType, _
                                         GetDriveSpecValue(xmlDisk, "nodeRPM")}
                    sName = String.Format(sName, Name)
                    cbDiskType.Items.Add(New SynergyDataItem(xmlDisk, sName))
                End If
            End If
        Next
        ' With no matching drives nothing is selected, the specification labels keep "0" and both
        ' gauges stay at 1.
        If cbDiskType.Items.Count > 0 Then
            cbDiskType.SelectedIndex = 0
        End If
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Sets the cap to the smaller of the drive's platform maximum and lblCapMaxDisk, makes that
    ''' cap the scale maximum, and moves both gauges to it. For example, a drive maximum of 48 with
    ''' lblCapMaxDisk at 20 gives a cap of 20, so the scale ends at 20 and both gauges show 20.
    ''' </summary>
    Private Sub cbDiskType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDiskType.SelectedIndexChanged
        If cbDiskType.SelectedItem Is Nothing Then Exit Sub
        Dim cDiskDrive As SynergyDataItem = CType(cbDiskType.SelectedItem, SynergyDataItem)
        Dim xmlDisk As Xml.XmlNode = cDiskDrive.GetNode

        Dim maximumDriveQuantity As Integer
        Dim maximumDisks As Integer
        Dim minimumDisk As Integer

        maximumDriveQuantity = GetDriveSpecIntValue(xmlDisk, "nodeMaximumDiskDrivesforthisPlatform", 0)

        ' lblCapMaxDisk.Text must hold an integer string. Its designer default "0" makes the cap
        ' 0, because listed drives always have a maximum above 0.
        maximumDisks = Integer.Parse(lblCapMaxDisk.Text)
        minimumDisk = Math.Min(maximumDriveQuantity, maximumDisks)

        lblMaxDisk.Text = minimumDisk

        gcLinearDiskQuantity.LinearGauges("Default").Scales("Default").Maximum = minimumDisk
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = minimumDisk
        gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = minimumDisk

        lblDiskType.Text = Get_Child_Element_Text(xmlDisk, "text", False)
        lblMarketing.Text = GetDriveSpecValue(xmlDisk, "nodeMarketingCapacity")
        lblRightSized.Text = GetDriveSpecValue(xmlDisk, "nodeRightSizedCapacity")
        lblData.Text = GetDriveSpecValue(xmlDisk, "nodeDataCapacity")
        lblInterface.Text = GetDriveSpecValue(xmlDisk, "nodeInterface")
        lblRPM.Text = GetDriveSpecValue(xmlDisk, "nodeRPM")
        lblManufacturerName.Text = GetDriveSpecValue(xmlDisk, "nodeManufacturerName")
        lblManufacturerModel.Text = GetDriveSpecValue(xmlDisk, "nodeManufacturerModel")

        ' This keeps the indicator from going past the scale maximum and copies the clamped value
        ' back to the pointer, so both gauges show the same count.
        If gcDiskQuantity.NumericIndicators.Item("Indicator1").Value > gcLinearDiskQuantity.LinearGauges("Default").Scales("Default").Maximum Then
            gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = gcLinearDiskQuantity.LinearGauges("Default").Scales("Default").Maximum
            gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value
        End If

    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Adds one only while the pointer is below the scale maximum. The indicator is changed first
    ''' and the pointer is copied from it. For example, with maximum 20 and value 20 the click
    ''' changes nothing.
    ''' </summary>
    Private Sub clDiskQuantityUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clDiskQuantityUp.Click
        If gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value < gcLinearDiskQuantity.LinearGauges("Default").Scales("Default").Maximum Then
            gcDiskQuantity.NumericIndicators.Item("Indicator1").Value += 1
            gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value
        End If

        gcDiskQuantity.Focus()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' The lower bound here is 0, not the scale Minimum: a value of 1 steps down to 0, and at 0 the
    ''' click changes nothing.
    ''' </summary>
    Private Sub clDiskQuantityDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clDiskQuantityDown.Click
        If gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value > 0 Then
            gcDiskQuantity.NumericIndicators.Item("Indicator1").Value -= 1
            gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value
        End If
        gcDiskQuantity.Focus()
        Me.Refresh()
    End Sub


    ''' <summary>
    ''' Jumps to the scale maximum, which is the cap set by the last drive selection.
    ''' </summary>
    Private Sub clMaximizeDiskQuantity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clMaximizeDiskQuantity.Click
        gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = gcLinearDiskQuantity.LinearGauges("Default").Scales("Default").Maximum
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value
        gcDiskQuantity.Focus()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Sets both gauges to the count in lblCurrentSpindles, the value next to "Reset to",
    ''' converting its text implicitly. Its designer default "0" resets the quantity to 0.
    ''' </summary>
    Private Sub clResetDiskQuantity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clResetDiskQuantity.Click
        gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = lblCurrentSpindles.Text
        gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = gcDiskQuantity.NumericIndicators.Item("Indicator1").Value
        gcDiskQuantity.Focus()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Clicking the digital readout opens frmEnterNumber, bounded by the scale's Minimum and
    ''' Maximum. A result other than vbNullString is converted with CInt and written to both gauges;
    ''' otherwise the quantity is unchanged.
    ''' </summary>
    Private Sub gcDiskQuantity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcDiskQuantity.Click
        Dim sForm As New com.galdalor.pelnevan.synergy.commonForms.frmEnterNumber(gcLinearDiskQuantity.LinearGauges("Default").Scales("Default").Minimum, _
                                                                            gcLinearDiskQuantity.LinearGauges("Default").Scales("Default").Maximum)
        sForm.ShowDialog()
        If sForm.getValue <> vbNullString Then
            Dim sInputNumber As Integer = CInt(sForm.getValue)
            gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = sInputNumber
            gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value = sInputNumber
            Me.Refresh()
        End If
        sForm.Close()
        sForm.Dispose()
    End Sub

    ''' <summary>
    ''' While the mouse moves over the linear gauge, including while the interactive pointer is
    ''' dragged, the pointer's value is copied into the indicator. A value at or below 0 is shown as
    ''' 0.
    ''' </summary>
    Private Sub gcLinearDiskQuantity_MouseMove(ByVal sender As Object, ByVal e As Windows.Forms.MouseEventArgs) Handles gcLinearDiskQuantity.MouseMove
        If gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value > 0 Then
            gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = gcLinearDiskQuantity.LinearGauges.Item("Default").Pointers.Item("Default").Value
        Else
            gcDiskQuantity.NumericIndicators.Item("Indicator1").Value = 0
        End If

        gcLinearDiskQuantity.Refresh()
        gcDiskQuantity.Refresh()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sForm As New com.galdalor.pelnevan.synergy.commonForms.frmEnterNumber(0, 0)
        sForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Closes with Cancel, so the caller can tell this from bbSave_Click's OK. Esc reaches this
    ''' handler through the hidden cancel button from Load.
    ''' </summary>
    Private Sub bbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCancel.Click
        cbDiskType.Text = ""
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes with OK. Enter reaches this handler through the hidden accept button from Load.
    ''' </summary>
    Private Sub bbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSave.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns the XML node of the chosen drive. It returns Nothing when no item is selected or
    ''' when the selected item is not a SynergyDataItem.
    ''' </summary>
    Public Function GetSelectedDrive() As Xml.XmlNode
        Dim xmlDrive As Xml.XmlNode = Nothing
        If cbDiskType.SelectedItem IsNot Nothing AndAlso TypeOf (cbDiskType.SelectedItem) Is database.SynergyDataItem Then
            Dim dataItem As database.SynergyDataItem = CType(cbDiskType.SelectedItem, database.SynergyDataItem)
            xmlDrive = dataItem.GetNode
        End If
        Return xmlDrive
    End Function

End Class
