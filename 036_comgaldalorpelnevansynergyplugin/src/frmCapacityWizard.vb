#Region " Imports "

Imports com.galdalor.pelnevan.synergy.pluginAPI

#End Region

#Region " Class Definition "

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCapacityWizard
    Inherits SynergyForm

#Region " Declarations "

    'String used to print
    Dim StringToPrint As String
    ''' <summary>
    ''' Integer field kept per form instance. Like the other Dim fields in this class, it is
    ''' private to the form and holds zero until some code assigns it.
    ''' </summary>
    Dim ComputationalBase As Integer

    ''' <summary>
    ''' Per-instance Integer that starts at zero, so any code that relies on it must see it
    ''' assigned before use.
    ''' </summary>
    Dim DrivesPerShelf As Integer

    ''' <summary>
    ''' This field and CapacityWizardStep let the form hold both the current step and the one
    ''' shown before it. Both start at zero, so reading them before the first assignment yields
    ''' zero rather than a step.
    ''' </summary>
    Dim CapacityWizardPreviousStep As Integer

    Dim CapacityWizardStep As Integer

    ''' <summary>
    ''' Holds a frmCapacityWizardPrint reference that stays Nothing until an instance is
    ''' assigned, so its members cannot be used before that.
    ''' </summary>
    Dim print As frmCapacityWizardPrint

#End Region

    ''' <summary>
    ''' DebuggerNonUserCode marks this override as non-user code, so stepping with Just My Code
    ''' passes over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws, so the
        ' base form always gets to release its own resources.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True).
            ' When disposing is False, other managed objects may already be finalized, so they
            ' are left alone. The Nothing check covers a form that never created a component
            ' container.
            If disposing AndAlso Not (Me.components Is Nothing) Then
                Me.components.Dispose()
            End If
        Finally
            ' The same flag is passed on so the base form applies the same
            ' managed-versus-unmanaged rule.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Container for non-control components. Dispose above releases whatever it holds, in one
    ''' call.
    ''' </summary>
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' WithEvents lets event procedures attach through Handles clauses, and assigning a new
    ''' object to the field moves those handlers to it. Friend makes every control here
    ''' reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents clPreviousStep As ICreate.Controls.Bars.CommandLink
    Friend WithEvents clNextStep As ICreate.Controls.Bars.CommandLink

    Friend WithEvents lblCapacityWizardStep As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Each wizard step has its own GroupBox, gbStep1 through gbStep6, and each is followed by
    ''' that step's help picture and controls.
    ''' </summary>
    Friend WithEvents gbStep1 As System.Windows.Forms.GroupBox
    Friend WithEvents pbStep1Help1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents clStep1NextStep As ICreate.Controls.Bars.CommandLink
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents gbStep2 As System.Windows.Forms.GroupBox
    Friend WithEvents pbStep2Help1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents clCapacityDown As ICreate.Controls.Bars.CommandLink
    Friend WithEvents clCapacityUp As ICreate.Controls.Bars.CommandLink
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Dundas GaugeContainer can hold several gauges, so values are set on the gauges and
    ''' pointers inside it, not on the container itself.
    ''' </summary>
    Friend WithEvents gcLinearCapacity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcCapacity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gbStep3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A ListBox reports SelectedIndex -1 and SelectedItem Nothing while no entry is chosen, so
    ''' reading the operating system or platform must allow for an empty selection.
    ''' </summary>
    Friend WithEvents lbOperatingSystems As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' These labels and the warning picture report limits for the chosen platform. Each is a
    ''' separate control, so each must be updated on its own when the selection changes.
    ''' </summary>
    Friend WithEvents lblMaximumDisks As System.Windows.Forms.Label
    Friend WithEvents lblMaximumCapacity As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents pbNoPlatformFoundWarning As System.Windows.Forms.PictureBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents pbStep3Help1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbPlatforms As System.Windows.Forms.ListBox
    Friend WithEvents lblStep3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gbStep4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents gbQuantityCapacity As System.Windows.Forms.GroupBox
    Friend WithEvents pbStep4Help2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Radio buttons clear each other only when they share a parent container. The grouping of
    ''' these two and of the three drive-type buttons below comes from where they are placed,
    ''' not from these declarations.
    ''' </summary>
    Friend WithEvents rbHigherCapacityDisks As System.Windows.Forms.RadioButton
    Friend WithEvents rbLotsofDisks As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents gbDriveType As System.Windows.Forms.GroupBox
    Friend WithEvents pbStep4Help1 As System.Windows.Forms.PictureBox
    Friend WithEvents rbSATADisk As System.Windows.Forms.RadioButton
    Friend WithEvents rbSASDisk As System.Windows.Forms.RadioButton
    Friend WithEvents rbFibreChannelDisk As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents gbStep5 As System.Windows.Forms.GroupBox
    Friend WithEvents pbStep5Help1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' Total, spare, data and parity disk counts each get their own gauge container, so a
    ''' change to the disk mix must be written to all four for them to agree.
    ''' </summary>
    Friend WithEvents gcStep5TotalDisks As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents gcStep5SpareDisks As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents gcStep5DataDisks As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents gcStep5ParityDisks As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' gcStep5Raw and gcStep5NetUsable have counterparts gcStep5Raw2 and gcStep5NetUsable2
    ''' declared further down. A value set on one container does not appear in the other.
    ''' </summary>
    Friend WithEvents gcStep5Raw As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents gcStep5NetUsable As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblStep5 As System.Windows.Forms.Label
    Friend WithEvents gbStep6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The step-six actions are separate CommandLink controls, each raising its own events for
    ''' the paste, discard, print and copy choices.
    ''' </summary>
    Friend WithEvents clPasteIntoTheAdvancedCapacityVisualizer As ICreate.Controls.Bars.CommandLink
    Friend WithEvents clNothingDiscardResults As ICreate.Controls.Bars.CommandLink
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents clPrintResults As ICreate.Controls.Bars.CommandLink
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbStep6Help1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblStep6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblStep2 As System.Windows.Forms.Label
    Friend WithEvents lblStep4 As System.Windows.Forms.Label
    Friend WithEvents lblDiskDriveType As System.Windows.Forms.Label
    Friend WithEvents lblYourChoicesDiskDriveTypeSelected As System.Windows.Forms.Label
    Friend WithEvents lblPlatform As System.Windows.Forms.Label
    Friend WithEvents lblYourChoicesPlatformSelected As System.Windows.Forms.Label
    Friend WithEvents lblCapacity As System.Windows.Forms.Label
    Friend WithEvents lblYourChoicesCapacityRequested As System.Windows.Forms.Label
    Friend WithEvents lblDiskDriveMix As System.Windows.Forms.Label
    Friend WithEvents lblOperatingSystem As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite the lbl prefix, these four fields are PictureBox controls, not Labels, so they
    ''' expose Image and Visible rather than Text.
    ''' </summary>
    Friend WithEvents lblYourChoicesCheckMarkPlatformSelected As System.Windows.Forms.PictureBox
    Friend WithEvents lblYourChoicesCheckMarkCapacityRequested As System.Windows.Forms.PictureBox
    Friend WithEvents lblYourChoicesCheckMarkDiskDriveTypeSelected As System.Windows.Forms.PictureBox
    Friend WithEvents lblYourChoicesCheckMarkNetUsable As System.Windows.Forms.PictureBox
    Friend WithEvents lblNetUsable As System.Windows.Forms.Label
    Friend WithEvents lblYourChoicesNetUsable As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pbNoDiskDrivesFoundWarning As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The second raw and net-usable gauge containers are distinct objects from the first pair
    ''' and need their values set separately.
    ''' </summary>
    Friend WithEvents gcStep5NetUsable2 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcStep5Raw2 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents pbStep5Help2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A Dundas Chart draws what is in its Series collection, so drive allocations must be
    ''' added as points there before anything shows.
    ''' </summary>
    Friend WithEvents chartDriveAllocations As Dundas.Charting.WinControl.Chart
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pbMagicWand As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents clCopyToMyPortfolio As ICreate.Controls.Bars.CommandLink
    Friend WithEvents lblVendor As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' A FlowLayoutPanel places its children one after another, so adding, removing or hiding
    ''' one shifts the controls that follow it.
    ''' </summary>
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class

#End Region
