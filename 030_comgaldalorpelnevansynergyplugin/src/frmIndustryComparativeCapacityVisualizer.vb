Imports System.Windows.Forms
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.plugins.common

Partial Public Class frmIndustryComparativeCapacityVisualizer
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

#Region "Constructor"

    Public Sub New(plugin As pluginAPI.SynergyPlugin, Optional mpSource As pluginAPI.MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)

    End Sub

#End Region

#Region "Abstract method implementation"

    Protected Overrides Sub initializeForm()

        Me.InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Fills every chart and gauge from four fixed six-element arrays, one per block: presales
    ''' GaldaLor, presales competition, best-practice GaldaLor and best-practice competition. Each
    ''' block first sets one point per capacity series, then two gauges, then two two-slice pies
    ''' that read back the gauge values. Series are looked up by name and points by index, so the
    ''' designer must already have created series with these exact names, with at least one point
    ''' each, and pies with two points. Otherwise the lookups fail when the form loads.
    ''' </summary>
    Private Sub frmIndustryComparativeCapacityVisualizer_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Presales GaldaLor charts
        ' ======================

        Dim values As Double() = {16.8, 15.316, 12.3075, 1.23158025, 0, 11.07591975}

        ' The array order is fixed: index 0 Marketing, 1 Right Sized, 2 Usable, 3 System, 4
        ' Snapshot, 5 Net Usable. The bars show values rounded to two decimals, for example
        ' 1.23158025 becomes 1.23. Math.Round uses round-half-to-even by default.
        chartPresalesGaldaLor.Series("Marketing").Points(0).YValues(0) = Math.Round(values(0), 2)
        chartPresalesGaldaLor.Series("Right Sized").Points(0).YValues(0) = Math.Round(values(1), 2)
        chartPresalesGaldaLor.Series("Usable").Points(0).YValues(0) = Math.Round(values(2), 2)
        chartPresalesGaldaLor.Series("System").Points(0).YValues(0) = Math.Round(values(3), 2)
        chartPresalesGaldaLor.Series("Snapshot").Points(0).YValues(0) = Math.Round(values(4), 2)
        ' In this array the net usable figure is usable minus system minus snapshot: 12.3075 -
        ' 1.23158025 - 0 = 11.07591975. It is entered directly, not computed, so editing one
        ' element does not update the others.
        chartPresalesGaldaLor.Series("Net Usable").Points(0).YValues(0) = Math.Round(values(5), 2)

        ' Efficiency Pie Charts
        gcPreSalesGaldaLorNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value = 100 * (values(5) / values(0))
        ' Each gauge gets an unrounded percentage, net usable over marketing or over right-sized
        ' capacity, for example 100 * 11.07591975 / 15.316 ≈ 72.316. These are plain Double
        ' divisions, so a zero divisor gives Infinity or NaN rather than an exception.
        gcPreSalesGaldaLorNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value = 100 * (values(5) / values(1))

        ' Point 1 is the efficiency slice and point 0 the remainder up to 100. Both slices are
        ' rounded from the same unrounded gauge value, so they still sum to 100. For marketing,
        ' 65.928 gives 65.93 and 34.07. XValue and YValues(0) get the same number.
        chartPreSalesGaldaLorNetUsableEfficiencyMarketing.Series("Default").Points(1).XValue = Math.Round(gcPreSalesGaldaLorNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
        chartPreSalesGaldaLorNetUsableEfficiencyMarketing.Series("Default").Points(1).YValues(0) = Math.Round(gcPreSalesGaldaLorNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
        chartPreSalesGaldaLorNetUsableEfficiencyMarketing.Series("Default").Points(0).XValue = Math.Round((100 - gcPreSalesGaldaLorNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value), 2)
        chartPreSalesGaldaLorNetUsableEfficiencyMarketing.Series("Default").Points(0).YValues(0) = Math.Round((100 - gcPreSalesGaldaLorNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value), 2)

        ' Same pattern against right-sized capacity: 72.316 gives slices of 72.32 and 27.68.
        chartPreSalesGaldaLorNetUsableEfficiencyRightSized.Series("Default").Points(1).XValue = Math.Round(gcPreSalesGaldaLorNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
        chartPreSalesGaldaLorNetUsableEfficiencyRightSized.Series("Default").Points(1).YValues(0) = Math.Round(gcPreSalesGaldaLorNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
        chartPreSalesGaldaLorNetUsableEfficiencyRightSized.Series("Default").Points(0).XValue = Math.Round((100 - gcPreSalesGaldaLorNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value), 2)
        chartPreSalesGaldaLorNetUsableEfficiencyRightSized.Series("Default").Points(0).YValues(0) = Math.Round((100 - gcPreSalesGaldaLorNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value), 2)

        ' Presales Competition charts
        ' ===========================

        values = {18, 16.1022, 14.76035, 1.47704975, 0, 13.28330025}

        ' The competition's presales figures go through the same series names. Here net usable is
        ' 14.76035 - 1.47704975 - 0 = 13.28330025, shown as 13.28.
        chartPresalesCompetition.Series("Marketing").Points(0).YValues(0) = Math.Round(values(0), 2)
        chartPresalesCompetition.Series("Right Sized").Points(0).YValues(0) = Math.Round(values(1), 2)
        chartPresalesCompetition.Series("Usable").Points(0).YValues(0) = Math.Round(values(2), 2)
        chartPresalesCompetition.Series("System").Points(0).YValues(0) = Math.Round(values(3), 2)
        chartPresalesCompetition.Series("Snapshot").Points(0).YValues(0) = Math.Round(values(4), 2)
        chartPresalesCompetition.Series("Net Usable").Points(0).YValues(0) = Math.Round(values(5), 2)

        ' Efficiency Pie Charts
        gcPreSalesCompetitionNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value = 100 * (values(5) / values(0))
        ' Marketing efficiency is 100 * 13.28330025 / 18 = 73.796, and right-sized efficiency is
        ' 100 * 13.28330025 / 16.1022 ≈ 82.494.
        gcPreSalesCompetitionNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value = 100 * (values(5) / values(1))

        ' The pie shows 73.80 against 26.20. The right-sized pie below shows 82.49 against 17.51.
        chartPreSalesCompetitionNetUsableEfficiencyMarketing.Series("Default").Points(1).XValue = Math.Round(gcPreSalesCompetitionNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
        chartPreSalesCompetitionNetUsableEfficiencyMarketing.Series("Default").Points(1).YValues(0) = Math.Round(gcPreSalesCompetitionNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
        chartPreSalesCompetitionNetUsableEfficiencyMarketing.Series("Default").Points(0).XValue = Math.Round((100 - gcPreSalesCompetitionNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value), 2)
        chartPreSalesCompetitionNetUsableEfficiencyMarketing.Series("Default").Points(0).YValues(0) = Math.Round((100 - gcPreSalesCompetitionNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value), 2)

        chartPreSalesCompetitionNetUsableEfficiencyRightSized.Series("Default").Points(1).XValue = Math.Round(gcPreSalesCompetitionNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
        chartPreSalesCompetitionNetUsableEfficiencyRightSized.Series("Default").Points(1).YValues(0) = Math.Round(gcPreSalesCompetitionNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
        chartPreSalesCompetitionNetUsableEfficiencyRightSized.Series("Default").Points(0).XValue = Math.Round((100 - gcPreSalesCompetitionNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value), 2)
        chartPreSalesCompetitionNetUsableEfficiencyRightSized.Series("Default").Points(0).YValues(0) = Math.Round((100 - gcPreSalesCompetitionNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value), 2)

        ' Best Practices GaldaLor charts
        ' ============================

        values = {16.8, 15.316, 12.034, 1.2042118, 2.16595764, 8.66383056}

        ' This is the first set with a non-zero snapshot. Net usable 8.66383056 equals 12.034 -
        ' 1.2042118 - 2.16595764, so the snapshot reserve lowers net usable here, unlike the
        ' presales block.
        chartBestPracticesGaldaLor.Series("Marketing").Points(0).YValues(0) = Math.Round(values(0), 2)
        chartBestPracticesGaldaLor.Series("Right Sized").Points(0).YValues(0) = Math.Round(values(1), 2)
        chartBestPracticesGaldaLor.Series("Usable").Points(0).YValues(0) = Math.Round(values(2), 2)
        chartBestPracticesGaldaLor.Series("System").Points(0).YValues(0) = Math.Round(values(3), 2)
        chartBestPracticesGaldaLor.Series("Snapshot").Points(0).YValues(0) = Math.Round(values(4), 2)
        chartBestPracticesGaldaLor.Series("Net Usable").Points(0).YValues(0) = Math.Round(values(5), 2)

        ' Efficiency Pie Charts
        gcBestPracticesGaldaLorNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value = 100 * (values(5) / values(0))
        ' Right-sized efficiency is 100 * 8.66383056 / 15.316 ≈ 56.567, and marketing efficiency
        ' is 100 * 8.66383056 / 16.8 ≈ 51.570.
        gcBestPracticesGaldaLorNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value = 100 * (values(5) / values(1))

        ' The marketing pie shows 51.57 against 48.43, and the right-sized pie 56.57 against
        ' 43.43.
        chartBestPracticesGaldaLorNetUsableEfficiencyMarketing.Series("Default").Points(1).XValue = Math.Round(gcBestPracticesGaldaLorNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
        chartBestPracticesGaldaLorNetUsableEfficiencyMarketing.Series("Default").Points(1).YValues(0) = Math.Round(gcBestPracticesGaldaLorNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
        chartBestPracticesGaldaLorNetUsableEfficiencyMarketing.Series("Default").Points(0).XValue = Math.Round((100 - gcBestPracticesGaldaLorNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value), 2)
        chartBestPracticesGaldaLorNetUsableEfficiencyMarketing.Series("Default").Points(0).YValues(0) = Math.Round((100 - gcBestPracticesGaldaLorNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value), 2)

        chartBestPracticesGaldaLorNetUsableEfficiencyRightSized.Series("Default").Points(1).XValue = Math.Round(gcBestPracticesGaldaLorNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
        chartBestPracticesGaldaLorNetUsableEfficiencyRightSized.Series("Default").Points(1).YValues(0) = Math.Round(gcBestPracticesGaldaLorNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
        chartBestPracticesGaldaLorNetUsableEfficiencyRightSized.Series("Default").Points(0).XValue = Math.Round((100 - gcBestPracticesGaldaLorNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value), 2)
        chartBestPracticesGaldaLorNetUsableEfficiencyRightSized.Series("Default").Points(0).YValues(0) = Math.Round((100 - gcBestPracticesGaldaLorNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value), 2)

        ' Best Practices Competition charts
        ' =================================

        values = {18, 16.1022, 6.70925, 0.67138625, 0, 6.03786375}

        ' The competition's best-practice values are plotted as given. Snapshot is 0, and net
        ' usable 6.70925 - 0.67138625 - 0 = 6.03786375 is rounded to 6.04.
        chartBestPracticesCompetition.Series("Marketing").Points(0).YValues(0) = Math.Round(values(0), 2)
        chartBestPracticesCompetition.Series("Right Sized").Points(0).YValues(0) = Math.Round(values(1), 2)
        chartBestPracticesCompetition.Series("Usable").Points(0).YValues(0) = Math.Round(values(2), 2)
        chartBestPracticesCompetition.Series("System").Points(0).YValues(0) = Math.Round(values(3), 2)
        chartBestPracticesCompetition.Series("Snapshot").Points(0).YValues(0) = Math.Round(values(4), 2)
        chartBestPracticesCompetition.Series("Net Usable").Points(0).YValues(0) = Math.Round(values(5), 2)

        ' Efficiency Pie Charts
        gcBestPracticesCompetitionNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value = 100 * (values(5) / values(0))
        ' Marketing efficiency is 100 * 6.03786375 / 18 ≈ 33.544, and right-sized efficiency is
        ' 100 * 6.03786375 / 16.1022 ≈ 37.497.
        gcBestPracticesCompetitionNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value = 100 * (values(5) / values(1))

        chartBestPracticesCompetitionNetUsableEfficiencyMarketing.Series("Default").Points(1).XValue = Math.Round(gcBestPracticesCompetitionNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
        chartBestPracticesCompetitionNetUsableEfficiencyMarketing.Series("Default").Points(1).YValues(0) = Math.Round(gcBestPracticesCompetitionNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value, 2)
        chartBestPracticesCompetitionNetUsableEfficiencyMarketing.Series("Default").Points(0).XValue = Math.Round((100 - gcBestPracticesCompetitionNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value), 2)
        chartBestPracticesCompetitionNetUsableEfficiencyMarketing.Series("Default").Points(0).YValues(0) = Math.Round((100 - gcBestPracticesCompetitionNetUsableEfficiencyMarketing.NumericIndicators("Indicator1").Value), 2)

        ' The right-sized pie rounds 37.497 up to 37.50 and 62.503 down to 62.50, so the slices
        ' total exactly 100.00.
        chartBestPracticesCompetitionNetUsableEfficiencyRightSized.Series("Default").Points(1).XValue = Math.Round(gcBestPracticesCompetitionNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
        chartBestPracticesCompetitionNetUsableEfficiencyRightSized.Series("Default").Points(1).YValues(0) = Math.Round(gcBestPracticesCompetitionNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value, 2)
        chartBestPracticesCompetitionNetUsableEfficiencyRightSized.Series("Default").Points(0).XValue = Math.Round((100 - gcBestPracticesCompetitionNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value), 2)
        chartBestPracticesCompetitionNetUsableEfficiencyRightSized.Series("Default").Points(0).YValues(0) = Math.Round((100 - gcBestPracticesCompetitionNetUsableEfficiencyRightSized.NumericIndicators("Indicator1").Value), 2)

    End Sub

    ''' <summary>
    ''' Closing the form discards the chart and gauge values. They are rebuilt from the fixed arrays
    ''' the next time the form loads.
    ''' </summary>
    Private Sub bbCancel_Click(sender As System.Object, e As System.EventArgs) Handles bbCancel.Click
        ' Handles the "Cancel" button
        Me.Close()
    End Sub

End Class
