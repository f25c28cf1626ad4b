' Builds a portfolio with two comparison data roots, turns one into an ad hoc visualizer result by
' rewriting its plugin id in the saved XML, and checks the capacity report form against that file.
' With the other result selected, the add-to-report button stays hidden. With the ad hoc result
' selected, the result is added and a Word document is generated, and that document carries the
' report heading, the label and the value. Find walks the report form's project tree so nodes can
' be picked by their label.
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.plugins.comparisonReports

' 027: saved ad hoc results picked from a portfolio file go into a Word document (the Word stand-in).
Public Class ComparisonReportTests

    ''' <summary>
    ''' Depth-first search: each node is tested before its children and the first match in the whole
    ''' subtree wins; Nothing comes back when no node matches.
    ''' </summary>
    Private Shared Function Find(nodes As TreeNodeCollection, pred As Func(Of TreeNode, Boolean)) As TreeNode
        For Each n As TreeNode In nodes
            If pred(n) Then Return n
            Dim hit = Find(n.Nodes, pred)
            If hit IsNot Nothing Then Return hit
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub AdHocResultGoesIntoTheWordDocument()
        Dim plugin As New CapacityComparisonReportPlugin()
        Dim factory = MyPortfolioNodeFactory.Instance
        Dim root As MyPortfolioRoot = factory.createNewPortfolio()
        ' Both roots are created by the comparison plugin and hold the same Net Usable Capacity
        ' value, so only the plugin id rewritten below tells them apart.
        For Each label In {"AdHoc", "Other"}
            Dim data As MyPortfolioDataRootNode = factory.createDataRootNode(plugin)
            data.Label = label
            data.Parent = root.Children(0)
            factory.createDataNode(data.Results, "nodeNet", 0, "Net Usable Capacity", "12.5 TB")
        Next
        Dim file As String = IO.Path.GetTempFileName()
        Dim xml As String = root.toXML()
        ' IndexOf finds only the first occurrence of the plugin id, and the test relies on it
        ' belonging to the AdHoc root created first, so the Other root keeps the comparison plugin
        ' id.
        Dim first As Integer = xml.IndexOf(CapacityComparisonReportPlugin.PLUGIN_ID)
        IO.File.WriteAllText(file, xml.Substring(0, first) & "com.galdalor.pelnevan.synergy.AdHocCapacityVisualizerPlugin" & xml.Substring(first + CapacityComparisonReportPlugin.PLUGIN_ID.Length))

        Using f As New frmCapacityReport(plugin, Nothing)
            ' The path of the rewritten file reaches the form through Tag, set before Show.
            f.Tag = file
            f.Show()
            Dim projects As TreeView = C(f, "tvProjects")
            projects.SelectedNode = Find(projects.Nodes, Function(n) n.Text.StartsWith("Other"))
            ' The unchanged comparison result offers no way into the report; only the rewritten ad
            ' hoc result makes the button usable.
            Assert.False(CType(C(f, "bbModelingResulttoReport"), Control).Visible)
            projects.SelectedNode = Find(projects.Nodes, Function(n) n.Text.StartsWith("AdHoc"))
            Click(C(f, "bbModelingResulttoReport"))
            Click(C(f, "bbGenerateMSWordDoc"))
            ' Last picks the newest window with this title in case earlier ones are still open;
            ' its first TextBox holds the generated text.
            Dim word As Form = Application.OpenForms.Cast(Of Form).Last(Function(w) w.Text = "Document - Word")
            Dim text As String = word.Controls.OfType(Of TextBox).First().Text
            word.Close()
            Assert.Contains("Capacity Comparison Report Resource #1", text)
            ' The label is expected indented by two tabs in the document text.
            Assert.Contains(vbTab & vbTab & "AdHoc", text)
            Assert.Contains("12.5 TB", text)
        End Using
    End Sub
End Class
