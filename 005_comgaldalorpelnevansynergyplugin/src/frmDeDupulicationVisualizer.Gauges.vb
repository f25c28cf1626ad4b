#Region "Imports statements"

Imports com.galdalor.pelnevan.synergy.pluginAPI

Imports com.galdalor.pelnevan.synergy.commonForms

Imports System.Drawing.Printing
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Printing
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Threading.Thread
Imports Microsoft.Win32

#End Region

Partial Public Class frmDeDupulicationVisualizer
    Inherits SynergyForm
    ''' <summary>
    ''' Held by the form but not read or written by any code in this class.
    ''' </summary>
    Private objLock As New Object
    Private bMovedBoxes As Boolean = False


    ''' <summary>
    ''' Sets the hover hints, seeds every gauge with 10, then runs Recalculate so the charts,
    ''' labels and percentage agree with those defaults before the form is first shown.
    ''' </summary>
    Private Sub frmDeDupulicationVisualizer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ToolTip1.SetToolTip(pbEnterData, "Mouse click on any of the numeric guages to enter a number.")
        ToolTip1.SetToolTip(gcVMware, "Mouse click here enter a number.")
        ToolTip1.SetToolTip(gcGeoseismic, "Mouse click here to enter a number.")
        ToolTip1.SetToolTip(gcDatabase, "Mouse click here to enter a number.")
        ToolTip1.SetToolTip(gcHomeDirs, "Mouse click here to enter a number.")
        ToolTip1.SetToolTip(gcCIFSShares, "Mouse click here to enter a number.")
        ToolTip1.SetToolTip(gcEmailPSTs, "Mouse click here to enter a number.")
        ToolTip1.SetToolTip(gcMixedEnterpriseData, "Mouse click here to enter a number.")
        ToolTip1.SetToolTip(gcDocumentArchivals, "Mouse click here to enter a number.")
        ToolTip1.SetToolTip(gcEngineeringArchivals, "Mouse click here to enter a number.")

        ' The long text is built with explicit newlines because the tooltip does not wrap it.
        ToolTip1.SetToolTip(pbTotalStorageSaved, "The result is clear." & ControlChars.NewLine & ControlChars.NewLine & _
                            "While many of us find data capacities growing" & ControlChars.NewLine _
                            & "dramatically, much of our data is duplicate data that" & ControlChars.NewLine _
                            & "unnecessarily increases our storage costs.  Galdalor" & ControlChars.NewLine _
                            & "storage solutions with data deduplication" & ControlChars.NewLine _
                            & "technology can help you use far less storage than" & ControlChars.NewLine _
                            & "than traditional disk storage uses.  It does this by" & ControlChars.NewLine _
                            & "eliminating redundant data - without impacting" & ControlChars.NewLine _
                            & "performance or changing how data is accessed." & ControlChars.NewLine _
                            & "Combined with additional GaldaLor space saving" & ControlChars.NewLine _
                            & "technologies such as thin provisioning, zero" & ControlChars.NewLine _
                            & "capacity cloning, and dual-parity RAID, GaldaLor" & ControlChars.NewLine _
                            & "deduplication can help you significantly reduce your" & ControlChars.NewLine _
                            & "overall cost of storage.")

        ' With all nine gauges at 10 the before total is 90 TB and the after total is 54 TB,
        ' so the form opens showing 40 % saved.
        gcVMware.NumericIndicators.Item("Indicator1").Value = 10.0
        gcGeoseismic.NumericIndicators.Item("Indicator1").Value = 10.0
        gcDatabase.NumericIndicators.Item("Indicator1").Value = 10.0
        gcHomeDirs.NumericIndicators.Item("Indicator1").Value = 10.0
        gcCIFSShares.NumericIndicators.Item("Indicator1").Value = 10.0
        gcEmailPSTs.NumericIndicators.Item("Indicator1").Value = 10.0
        gcMixedEnterpriseData.NumericIndicators.Item("Indicator1").Value = 10.0
        gcMixedEnterpriseData.NumericIndicators.Item("Indicator1").Value = 10.0
        gcDocumentArchivals.NumericIndicators.Item("Indicator1").Value = 10.0
        gcEngineeringArchivals.NumericIndicators.Item("Indicator1").Value = 10.0

        ' Must run after the seeding above, because Recalculate reads the gauge values and
        ' would otherwise show whatever the designer left in the indicators.
        Recalculate()

    End Sub

    ''' <summary>
    ''' Passes the plugin and the optional portfolio source straight to the SynergyForm base;
    ''' this class keeps neither.
    ''' </summary>
    Public Sub New(ByVal plugin As SynergyPlugin, Optional ByVal mpSource As MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)
    End Sub

    ''' <summary>
    ''' Designer controls are created in this override, not in New. Until InitializeComponent
    ''' has run, the WithEvents fields are empty and no Handles clause is wired.
    ''' </summary>
    Protected Overrides Sub initializeForm()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each of the nine gauge click handlers follows the same pattern: open a modal entry
    ''' dialog, and only if it returns a value, write it into the gauge and rebuild every
    ''' derived display.
    ''' </summary>
    Private Sub gcVMware_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcVMware.Click

        Dim frm As frmEnterNumber = New frmEnterNumber(0, 1000)
        ' ShowDialog blocks until the user closes the dialog, so getValue is read only after
        ' the entry is finished.
        frm.ShowDialog()

        ' A value equal to Nothing leaves the gauge and all totals unchanged, so cancelling
        ' the dialog has no effect.
        If frm.getValue() <> Nothing Then

            ' CInt rounds a fractional entry to the nearest whole number, with halves going to
            ' the even number, so 2.5 becomes 2 and 3.5 becomes 4.
            Dim number As Integer = CInt(frm.getValue())
            gcVMware.NumericIndicators.Item("Indicator1").Value = number
            ' Only the changed gauge is written; Recalculate then re-reads all nine, so the
            ' totals never go stale.
            Recalculate()
        End If
        ' Closed on both paths, whether or not a value was accepted.
        frm.Close()
        frm.Dispose()


    End Sub

    ''' <summary>
    ''' Same entry pattern as the VMware gauge, feeding the 0.45 factor in Recalculate.
    ''' </summary>
    Private Sub gcGeoseismic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcGeoseismic.Click
        Dim frm As frmEnterNumber = New frmEnterNumber(0, 1000)
        frm.ShowDialog()

        If frm.getValue() <> Nothing Then

            Dim number As Integer = CInt(frm.getValue())
            gcGeoseismic.NumericIndicators.Item("Indicator1").Value = number
            Recalculate()
        End If
        frm.Close()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Same entry pattern, feeding the 0.45 factor in Recalculate.
    ''' </summary>
    Private Sub gcDatabase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcDatabase.Click
        Dim frm As frmEnterNumber = New frmEnterNumber(0, 1000)
        frm.ShowDialog()

        If frm.getValue() <> Nothing Then

            Dim number As Integer = CInt(frm.getValue())
            gcDatabase.NumericIndicators.Item("Indicator1").Value = number
            Recalculate()
        End If
        frm.Close()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Same entry pattern, feeding the 0.65 factor in Recalculate.
    ''' </summary>
    Private Sub gcHomeDirs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcHomeDirs.Click
        Dim frm As frmEnterNumber = New frmEnterNumber(0, 1000)
        frm.ShowDialog()

        If frm.getValue() <> Nothing Then

            Dim number As Integer = CInt(frm.getValue())
            gcHomeDirs.NumericIndicators.Item("Indicator1").Value = number
            Recalculate()
        End If
        frm.Close()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Same entry pattern, feeding the 0.65 factor in Recalculate.
    ''' </summary>
    Private Sub gcCIFSShares_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcCIFSShares.Click
        Dim frm As frmEnterNumber = New frmEnterNumber(0, 1000)
        frm.ShowDialog()

        If frm.getValue() <> Nothing Then

            Dim number As Integer = CInt(frm.getValue())
            gcCIFSShares.NumericIndicators.Item("Indicator1").Value = number
            Recalculate()
        End If
        frm.Close()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Same entry pattern, feeding the 0.7 factor in Recalculate.
    ''' </summary>
    Private Sub gcEmailPSTs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcEmailPSTs.Click
        Dim frm As frmEnterNumber = New frmEnterNumber(0, 1000)
        frm.ShowDialog()

        If frm.getValue() <> Nothing Then

            Dim number As Integer = CInt(frm.getValue())
            gcEmailPSTs.NumericIndicators.Item("Indicator1").Value = number
            Recalculate()
        End If
        frm.Close()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Same entry pattern, feeding the 0.7 factor in Recalculate.
    ''' </summary>
    Private Sub gcMixedEnterpriseData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcMixedEnterpriseData.Click
        Dim frm As frmEnterNumber = New frmEnterNumber(0, 1000)
        frm.ShowDialog()

        If frm.getValue() <> Nothing Then

            Dim number As Integer = CInt(frm.getValue())
            gcMixedEnterpriseData.NumericIndicators.Item("Indicator1").Value = number
            Recalculate()
        End If
        frm.Close()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Same entry pattern, feeding the 0.75 factor in Recalculate.
    ''' </summary>
    Private Sub gcDocumentArchivals_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcDocumentArchivals.Click
        Dim frm As frmEnterNumber = New frmEnterNumber(0, 1000)
        frm.ShowDialog()

        If frm.getValue() <> Nothing Then

            Dim number As Integer = CInt(frm.getValue())
            gcDocumentArchivals.NumericIndicators.Item("Indicator1").Value = number
            Recalculate()
        End If
        frm.Close()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Same entry pattern, feeding the 0.75 factor in Recalculate.
    ''' </summary>
    Private Sub gcEngineeringArchivals_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcEngineeringArchivals.Click
        Dim frm As frmEnterNumber = New frmEnterNumber(0, 1000)
        frm.ShowDialog()

        If frm.getValue() <> Nothing Then

            Dim number As Integer = CInt(frm.getValue())
            gcEngineeringArchivals.NumericIndicators.Item("Indicator1").Value = number
            Recalculate()

        End If
        frm.Close()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Rebuilds every derived display from the nine gauge values. It scales each value to a
    ''' post-deduplication size, pushes those sizes into the bar chart tooltips and per-workload
    ''' labels, sums raw and scaled totals into the capacity chart, and derives the percentage
    ''' saved.
    ''' </summary>
    Private Sub Recalculate()

        ' Each factor is the fraction of data left after deduplication, equal to one minus the
        ' midpoint of the range in the trailing comment. For example, 50-90% has a midpoint of
        ' 70%, leaving 0.3, so 10 TB becomes 3 TB. Math.Round to 2 places uses
        ' round-half-to-even.
        Dim vmware As Double = Math.Round((0.3 * gcVMware.NumericIndicators.Item("Indicator1").Value), 2)            '50-90%
        ' A 40-70% range has a midpoint of 55%, leaving 0.45, so 10 TB becomes 4.5 TB.
        Dim geoseismic As Double = Math.Round((0.45 * gcGeoseismic.NumericIndicators.Item("Indicator1").Value), 2) '40-70%
        Dim database As Double = Math.Round((0.45 * gcDatabase.NumericIndicators.Item("Indicator1").Value), 2)      '40-70%
        ' A 20-50% range has a midpoint of 35%, leaving 0.65, so 10 TB becomes 6.5 TB.
        Dim homedirs As Double = Math.Round((0.65 * gcHomeDirs.NumericIndicators.Item("Indicator1").Value), 2)    '20-50%
        Dim cifsshares As Double = Math.Round((0.65 * gcCIFSShares.NumericIndicators.Item("Indicator1").Value), 2)  '20-50%
        ' A 20-40% range has a midpoint of 30%, leaving 0.7, so 10 TB becomes 7 TB.
        Dim emailpsts As Double = Math.Round((0.7 * gcEmailPSTs.NumericIndicators.Item("Indicator1").Value), 2)         '20-40%
        Dim mixedEnterprise As Double = Math.Round((0.7 * gcMixedEnterpriseData.NumericIndicators.Item("Indicator1").Value), 2) '20-40% 
        ' A 20-30% range has a midpoint of 25%, leaving 0.75, so 10 TB becomes 7.5 TB.
        Dim docarchivals As Double = Math.Round((0.75 * gcDocumentArchivals.NumericIndicators.Item("Indicator1").Value), 2)          '20-30%
        Dim engrarchivals As Double = Math.Round((0.75 * gcEngineeringArchivals.NumericIndicators.Item("Indicator1").Value), 2)   '20-30%

        ' Point indices 0 to 8 must match the order of the workload points defined on the
        ' chart. Reordering either side would attach each tooltip to the wrong bar.
        chartPrimaryArchivalData.Series.Item("Series1").Points.Item(0).ToolTip = "Data Type: VMware" & ControlChars.NewLine & "GaldaLor Savings: " & vmware & " TB" & ControlChars.NewLine & "Range: 50-90%"
        chartPrimaryArchivalData.Series.Item("Series1").Points.Item(1).ToolTip = "Data Type: Geoseismic" & ControlChars.NewLine & "GaldaLor Savings: " & geoseismic & " TB" & ControlChars.NewLine & "Range: 40-70%"
        chartPrimaryArchivalData.Series.Item("Series1").Points.Item(2).ToolTip = "Data Type: Database" & ControlChars.NewLine & "GaldaLor Savings: " & database & " TB" & ControlChars.NewLine & "Range: 40-70%"
        chartPrimaryArchivalData.Series.Item("Series1").Points.Item(3).ToolTip = "Data Type: Home Dirs" & ControlChars.NewLine & "GaldaLor Savings: " & homedirs & " TB" & ControlChars.NewLine & "Range: 20-50%"
        chartPrimaryArchivalData.Series.Item("Series1").Points.Item(4).ToolTip = "Data Type: CIFS Shares" & ControlChars.NewLine & "GaldaLor Savings: " & cifsshares & " TB" & ControlChars.NewLine & "Range: 20-50%"
        chartPrimaryArchivalData.Series.Item("Series1").Points.Item(5).ToolTip = "Data Type: Email PSTs" & ControlChars.NewLine & "GaldaLor Savings: " & emailpsts & " TB" & ControlChars.NewLine & "Range: 20-40%"
        chartPrimaryArchivalData.Series.Item("Series1").Points.Item(6).ToolTip = "Data Type: Mixed Enterprise Data" & ControlChars.NewLine & "GaldaLor Savings: " & mixedEnterprise & " TB" & ControlChars.NewLine & "Range: 20-40%"
        chartPrimaryArchivalData.Series.Item("Series1").Points.Item(7).ToolTip = "Data Type: Document Archivals" & ControlChars.NewLine & "GaldaLor Savings: " & docarchivals & " TB" & ControlChars.NewLine & "Range: 20-30%"
        chartPrimaryArchivalData.Series.Item("Series1").Points.Item(8).ToolTip = "Data Type: Engineering Archivals" & ControlChars.NewLine & "GaldaLor Savings: " & engrarchivals & " TB" & ControlChars.NewLine & "Range: 20-30%"

        ' The same text is copied to the matching point of the second series, so hovering
        ' either bar at a position shows identical details.
        chartPrimaryArchivalData.Series.Item("Series2").Points.Item(0).ToolTip = chartPrimaryArchivalData.Series.Item("Series1").Points.Item(0).ToolTip
        chartPrimaryArchivalData.Series.Item("Series2").Points.Item(1).ToolTip = chartPrimaryArchivalData.Series.Item("Series1").Points.Item(1).ToolTip
        chartPrimaryArchivalData.Series.Item("Series2").Points.Item(2).ToolTip = chartPrimaryArchivalData.Series.Item("Series1").Points.Item(2).ToolTip
        chartPrimaryArchivalData.Series.Item("Series2").Points.Item(3).ToolTip = chartPrimaryArchivalData.Series.Item("Series1").Points.Item(3).ToolTip
        chartPrimaryArchivalData.Series.Item("Series2").Points.Item(4).ToolTip = chartPrimaryArchivalData.Series.Item("Series1").Points.Item(4).ToolTip
        chartPrimaryArchivalData.Series.Item("Series2").Points.Item(5).ToolTip = chartPrimaryArchivalData.Series.Item("Series1").Points.Item(5).ToolTip
        chartPrimaryArchivalData.Series.Item("Series2").Points.Item(6).ToolTip = chartPrimaryArchivalData.Series.Item("Series1").Points.Item(6).ToolTip
        chartPrimaryArchivalData.Series.Item("Series2").Points.Item(7).ToolTip = chartPrimaryArchivalData.Series.Item("Series1").Points.Item(7).ToolTip
        chartPrimaryArchivalData.Series.Item("Series2").Points.Item(8).ToolTip = chartPrimaryArchivalData.Series.Item("Series1").Points.Item(8).ToolTip

        ' The Double is converted to text implicitly, using the current culture's number
        ' format and no unit suffix.
        lblVMwareTB.Text = vmware
        lblGeoseismicTB.Text = geoseismic
        lblDatabaseTB.Text = database
        lblHomeDirsTB.Text = homedirs
        lblCIFSSharesTB.Text = cifsshares
        lblEmailPSTsTB.Text = emailpsts
        lblMixedEnterpriseDataTB.Text = mixedEnterprise
        lblDocumentArchivalsTB.Text = docarchivals
        lblEngineeringArchivalsTB.Text = engrarchivals


        ' The before total sums the raw gauge values, not the rounded scaled ones.
        Dim before As Double
        before = gcVMware.NumericIndicators.Item("Indicator1").Value + _
                gcGeoseismic.NumericIndicators.Item("Indicator1").Value + _
                gcDatabase.NumericIndicators.Item("Indicator1").Value + _
                gcHomeDirs.NumericIndicators.Item("Indicator1").Value + _
                gcCIFSShares.NumericIndicators.Item("Indicator1").Value + _
                gcEmailPSTs.NumericIndicators.Item("Indicator1").Value + _
                gcMixedEnterpriseData.NumericIndicators.Item("Indicator1").Value + _
                gcDocumentArchivals.NumericIndicators.Item("Indicator1").Value + _
                gcEngineeringArchivals.NumericIndicators.Item("Indicator1").Value

        ' With all gauges at 10, before is 90 and this bar is set to 90.
        chartCapacity.Series("Before").Points.Item(0).YValues(0) = before
        lblBeforeTB.Text = before & " TB"

        ' The after total sums the already rounded per-workload sizes, so it can differ
        ' slightly from scaling the before total directly.
        Dim after As Double
        after = vmware + _
                geoseismic + _
                database + _
                homedirs + _
                cifsshares + _
                emailpsts + _
                mixedEnterprise + _
                docarchivals + _
                engrarchivals

        chartCapacity.Series("After").Points.Item(0).YValues(0) = after
        lblAfterTB.Text = after & " TB"
        ' Setting the axis maximum to the before total makes the Before bar fill the axis, so
        ' the After bar's length reads directly as the remaining fraction.
        chartCapacity.ChartAreas("Default").AxisY.Maximum = before
        ' Refresh repaints the chart at once with the new point values and axis limit.
        chartCapacity.Refresh()

        ' This branch guards the division below. With every gauge at zero, after is 0 and
        ' before is 0. Because every factor is positive, a positive after implies a positive
        ' before.
        If after > 0 Then
            ' The percentage saved is 100 minus the rounded after-to-before ratio. For
            ' example, 54 / 90 = 0.6, which gives 60, and 100 - 60 = 40 %. Rounding to a whole
            ' number uses round-half-to-even, so a ratio of 62.5 becomes 62 and gives 38 %.
            lblTotalStorageSavedPercent.Text = (100 - Math.Round(((after / before) * 100))) & " %"
            lblTotalStorageSavedPercent.Visible = True
            lblTotalStorageSaved.Visible = True
            lblBeforeTB.Visible = True
            lblAfterTB.Visible = True
            chartCapacity.Visible = True
            pbTotalStorageSaved.Visible = True
        Else
            ' The text is reset even though it is hidden, so the label never keeps a stale
            ' percentage when it is shown again.
            lblTotalStorageSavedPercent.Text = "0 %"
            lblTotalStorageSavedPercent.Visible = False
            lblTotalStorageSaved.Visible = False
            lblBeforeTB.Visible = False
            lblAfterTB.Visible = False
            chartCapacity.Visible = False
            pbTotalStorageSaved.Visible = False
        End If
        ' Forces an immediate repaint of the whole form, so every label and control updated
        ' above shows its new value together.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Closes the form without any further processing of the entered values.
    ''' </summary>
    Private Sub bbCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbCancel.Click
        Me.Close()
    End Sub

End Class
