Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports System.ComponentModel
Imports System.Windows
Imports Microsoft.Win32
Imports Syncfusion.Windows.Forms.Tools
Imports Dundas.Gauges.WinControl
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDeDupulicationVisualizer
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Chart2 As Dundas.Charting.WinControl.Chart
    Friend WithEvents SuperPanel1 As ICreate.Controls.Bars.SuperPanel
    Friend WithEvents SuperPanel2 As ICreate.Controls.Bars.SuperPanel
    ''' <summary>
    ''' There is one Dundas GaugeContainer per data type, in the same order as the Units labels. A
    ''' container can hold several gauges, so a type's pointer is reached through the container's
    ''' gauge collections rather than through this field.
    ''' </summary>
    Friend WithEvents gcEngineeringArchivals As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcDocumentArchivals As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcMixedEnterpriseData As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcEmailPSTs As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcCIFSShares As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcHomeDirs As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcDatabase As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcGeoseismic As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcVMware As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents SuperPanel3 As ICreate.Controls.Bars.SuperPanel
    ''' <summary>
    ''' These four labels hold their values only as Text. Any total shown in them has to be
    ''' recomputed from its sources, or parsed back from the string, before it can be used in
    ''' arithmetic.
    ''' </summary>
    Friend WithEvents lblAfterTB As System.Windows.Forms.Label
    Friend WithEvents lblBeforeTB As System.Windows.Forms.Label
    Friend WithEvents lblTotalStorageSaved As System.Windows.Forms.Label
    Friend WithEvents lblTotalStorageSavedPercent As System.Windows.Forms.Label
    Friend WithEvents chartCapacity As Dundas.Charting.WinControl.Chart
    ''' <summary>
    ''' A single ToolTip component serves every control on the form. Each control's tip text is
    ''' registered on this component per control through SetToolTip, not stored on the control
    ''' itself.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pbEnterData As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pbTotalStorageSaved As System.Windows.Forms.PictureBox

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the components throws, so the
        ' base form still releases its own resources.
        Try
            ' disposing is False when the call comes from the finalizer. In that case other
            ' managed objects may already be finalized, so the container is left untouched.
            ' components is Nothing when no component was ever added to it, which is why it is
            ' checked first.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base class is called last so that this class releases its own components while
            ' the form and its controls are still intact.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
