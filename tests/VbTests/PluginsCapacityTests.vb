Imports System.Runtime.Remoting.Messaging
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.plugins.deduplicationVisualizer
Imports com.galdalor.pelnevan.synergy.plugins.performanceSizingTools

' Host stand-in for the capacity plug-ins: answers every call with Nothing (showForm included).
Friend Class NullOwner
    Inherits System.Runtime.Remoting.Proxies.RealProxy
    Public Sub New()
        MyBase.New(GetType(ISynergyPluginOwner))
    End Sub
    Public Overrides Function Invoke(msg As IMessage) As IMessage
        Return New ReturnMessage(Nothing, Nothing, 0, Nothing, CType(msg, IMethodCallMessage))
    End Function
    Public Shared Function Started(Of T As {SynergyPlugin, New})() As T
        Dim p As New T()
        p.startPlugin(CType(New NullOwner().GetTransparentProxy(), ISynergyPluginOwner))
        Return p
    End Function
End Class

' 017: each sizing tool opens its own page form from the main window's link.
Public Class PerformanceSizingToolsTests
    <Fact>
    Public Sub EachToolOpensItsOwnForm()
        Dim forms As SynergyForm() = {NullOwner.Started(Of ExchangeSizingTool)().openNewForm(),
                                      NullOwner.Started(Of DatabaseSizingTool)().openNewForm(),
                                      NullOwner.Started(Of CIFSSizingTool)().openNewForm(),
                                      NullOwner.Started(Of CustomApplicationsSizingToolPlugin)().openNewForm()}
        Assert.Equal({"frmPerformanceSizingExchange", "frmPerformanceSizingDatabase", "frmPerformanceSizingCIFS", "frmPerformanceSizingCustomApplications"},
                     forms.Select(Function(f) f.GetType().Name))
        For Each f In forms : f.Dispose() : Next
    End Sub
End Class

' 005: data sizes by type give the size after deduplication and the share saved.
Public Class DeduplicationVisualizerTests
    Private Shared ReadOnly Gauges As String() = {"gcVMware", "gcGeoseismic", "gcDatabase", "gcHomeDirs", "gcCIFSShares",
                                                  "gcEmailPSTs", "gcMixedEnterpriseData", "gcDocumentArchivals", "gcEngineeringArchivals"}

    Private Shared Function Calc(ParamArray tb() As Double) As frmDeDupulicationVisualizer
        Dim f As New frmDeDupulicationVisualizer(New DeduplicationVisualizerPlugin())
        For i = 0 To 8
            C(f, Gauges(i)).NumericIndicators.Item("Indicator1").Value = tb(i)
        Next
        CallPrivate(f, "Recalculate")
        Return f
    End Function

    <Fact>
    Public Sub SavingFollowsEachDataTypesFactor()
        ' 100 TB VMware keeps 30, 10 TB database 4.5, 50 TB e-mail 35, 20 TB engineering 15:
        ' 84.5 of 180 TB left, 53 % saved.
        Using f = Calc(100, 0, 10, 0, 0, 50, 0, 0, 20)
            Assert.Equal("4.5", C(f, "lblDatabaseTB").Text)
            Assert.Equal("180 TB", C(f, "lblBeforeTB").Text)
            Assert.Equal("84.5 TB", C(f, "lblAfterTB").Text)
            Assert.Equal("53 %", C(f, "lblTotalStorageSavedPercent").Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoDataHidesTheResult()
        Using f = Calc(0, 0, 0, 0, 0, 0, 0, 0, 0)
            Assert.Equal("0 %", C(f, "lblTotalStorageSavedPercent").Text)
            Assert.False(C(f, "chartCapacity").Visible)
        End Using
    End Sub
End Class

' 030: the industry comparison fills its bars, efficiency gauges and pies when it opens.
Public Class IndustryComparativeCapacityVisualizerTests
    <Fact>
    Public Sub OpeningShowsTheComparisonFigures()
        Using f As New com.galdalor.pelnevan.synergy.plugins.industryComparativeCapacityVisualizer.frmIndustryComparativeCapacityVisualizer(
                New com.galdalor.pelnevan.synergy.plugins.industryComparativeCapacityVisualizer.IndustryComparativeCapacityVisualizerPlugin())
            f.Show()
            Assert.Equal(8.66, C(f, "chartBestPracticesGaldaLor").Series("Net Usable").Points(0).YValues(0))
            Assert.Equal(51.57, Math.Round(C(f, "gcBestPracticesGaldaLorNetUsableEfficiencyMarketing").NumericIndicators("Indicator1").Value, 2))
            Dim pie = C(f, "chartBestPracticesCompetitionNetUsableEfficiencyRightSized").Series("Default")
            Assert.Equal({62.5, 37.5}, {pie.Points(0).YValues(0), pie.Points(1).YValues(0)})
        End Using
    End Sub
End Class
