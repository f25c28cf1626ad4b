<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAddContainerWithDisk
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pbNameWarning As System.Windows.Forms.PictureBox
    Friend WithEvents pbContainerNameHelp1 As System.Windows.Forms.PictureBox
    Friend WithEvents gbCapacityAllocations As System.Windows.Forms.GroupBox
    Friend WithEvents lblMaximumCapacity As System.Windows.Forms.Label
    Friend WithEvents gcMaximumCapacity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GaugeContainer1 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents CommandLink1 As ICreate.Controls.Bars.CommandLink
    Friend WithEvents CommandLink2 As ICreate.Controls.Bars.CommandLink
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GaugeContainer2 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents CommandLink3 As ICreate.Controls.Bars.CommandLink
    Friend WithEvents CommandLink4 As ICreate.Controls.Bars.CommandLink
    Friend WithEvents gbAllocateDiskDrives As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label

    '#Region "Component Level Variables"
    Private localMaxCapacity As Integer

    ''' <summary>
    ''' AcknowledgedNameWarning starts False, the default for a Boolean field, and NameWarningText
    ''' starts as Nothing. Both keep those values until code elsewhere in this partial class assigns
    ''' them.
    ''' </summary>
    Private AcknowledgedNameWarning As Boolean
    Private NameWarningText As String

    ''' <summary>
    ''' AcknowledgedMixedDriveTypes and MixedCapacityWarningText follow the same flag-plus-text
    ''' pattern as the name warning. The flag starts False and the text starts as Nothing.
    ''' </summary>
    Private AcknowledgedMixedDriveTypes As Boolean
    Private MixedCapacityWarningText As String

    ''' <summary>
    ''' The low-drive-quantity pair completes the third flag-plus-text set. It also starts as False
    ''' and Nothing.
    ''' </summary>
    Private AcknowledgedLowDriveQuantity As Boolean
    Private LowDriveQuantityWarningText As String
    '#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even when components.Dispose throws an
        ' exception. Without it, the form's own resources would not be released on that path.
        Try
            ' When disposing is False, managed objects are left untouched and only the base call
            ' runs. components can be Nothing, so the IsNot Nothing test keeps that case from
            ' throwing a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed to the base Form. It then releases its window
            ' handle and, when disposing is True, its child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
