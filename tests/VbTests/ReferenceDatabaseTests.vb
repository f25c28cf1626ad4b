' Tests the hardware catalogue browser form by driving its designer controls through reflection,
' since they are Friend to the plug-in assembly. PluginForms reads a control property by name,
' raises a control's protected OnClick, calls a non-public method, or polls with a timer until a
' form of a given type is open. The tests open the form, type search terms, press OK and collect
' the yellow-highlighted tree nodes. A subclass replaces the export handler with a counter, and
' the EasterEggUnlocked flag is set around that test and reset in Finally.
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.plugins.referenceDatabases

' Designer controls of the plug-in forms are Friend to their assembly: reach them by name.
Friend Module PluginForms
    Public Function C(ByVal f As Object, ByVal name As String) As Object
        ' Public and non-public instance properties are both searched; an unknown name makes
        ' GetProperty return Nothing, so the chained GetValue throws NullReferenceException
        ' instead of a clearer error.
        Return f.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(f, Nothing)
    End Function
    Public Sub Click(ByVal ctl As Object)
        ' OnClick is looked up on Control itself, so this works for any control type, including
        ' those without PerformClick, and raises its Click event.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ctl, {EventArgs.Empty})
    End Sub
    Public Function CallPrivate(ByVal o As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' Only non-public instance methods are searched, so a public or Shared method of that name
        ' is not found.
        Return o.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(o, args)
    End Function
    ' Runs act on the first open form of type T (that fits where, when given) once a modal dialog is up.
    Public Sub WhenShown(Of T As Form)(ByVal act As Action(Of T), Optional ByVal where As Func(Of T, Boolean) = Nothing)
        ' A Windows Forms timer ticks on the UI thread only while a message loop runs, such as the
        ' one inside a modal ShowDialog, so act runs while the dialog is up.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                ' With no where given, the filter accepts every form and the first
                                ' open T is taken.
                                Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(If(where, Function(x) True))
                                ' The timer is stopped before act runs, so act runs once even if
                                ' it pumps messages or leaves the form open.
                                If f IsNot Nothing Then tm.Stop() : act(f)
                            End Sub
        tm.Start()
    End Sub
End Module

' 002: the hardware catalogue browser.
Public Class ReferenceDatabaseTests
    ''' <summary>
    ''' The export handler is overridden to count calls instead of exporting, so the test sees how
    ''' many times one click reaches it.
    ''' </summary>
    Private Class CountingForm
        Inherits frmDatabaseHardwareXML
        Public Exports As Integer
        Public Sub New()
            MyBase.New(New HardwareDatabaseXmlPlugin(), Nothing)
        End Sub
        Protected Overrides Sub bbExportToXML_Click(sender As Object, e As EventArgs)
            Exports += 1
        End Sub
    End Class

    ''' <summary>
    ''' The walk is depth-first with parents before children. A name appearing under several nodes
    ''' is listed once per node, so callers use Distinct where they need unique names.
    ''' </summary>
    Private Shared Function Yellow(nodes As TreeNodeCollection) As List(Of String)
        Dim found As New List(Of String)
        For Each n As TreeNode In nodes
            If n.BackColor = Color.Yellow Then found.Add(n.Text)
            found.AddRange(Yellow(n.Nodes))
        Next
        Return found
    End Function

    <Fact>
    Public Sub CatalogueTreeLeavesOutSolutionsAndSearchHighlightsMatches()
        Using f As New frmDatabaseHardwareXML(New HardwareDatabaseXmlPlugin(), Nothing)
            f.Show()
            Dim tv As TreeView = C(f, "tvHardware")
            ' Only the children of the first root are compared, in tree order; any other category
            ' among them would change the array.
            Assert.Equal({"GaldaLor", "EMC"}, tv.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
            C(f, "tbSearch").Text = "cx500"
            C(f, "btOK").PerformClick()
            ' Distinct is needed because the same platform name sits under more than one node, as
            ' the XML count below shows.
            Assert.Equal({"CLARiiON-CX500"}, Yellow(tv.Nodes).Distinct().ToArray())
            C(f, "tbSearch").Text = "databases"
            C(f, "btOK").PerformClick()
            Assert.Empty(Yellow(tv.Nodes))
            C(f, "tbSearch").Text = "FAS2050"
            C(f, "btOK").PerformClick()
            Assert.DoesNotContain("CLARiiON-CX500", Yellow(tv.Nodes))
            ' The tree is exported to XML and the nodePlatform elements whose text child equals
            ' that name are counted: two, so the name stays in the tree even when the current
            ' search no longer highlights it.
            Assert.Equal(2, modXmlExport.makeXmlDocumentFromTreeView(tv, Nothing, Nothing).SelectNodes("//nodePlatform[text='CLARiiON-CX500']").Count)
        End Using
    End Sub

    <Fact>
    Public Sub ExportRunsOncePerClick()
        ' The flag is set before the form is built and reset in Finally, so a failed assertion
        ' does not leave it True for later tests.
        modCommon.EasterEggUnlocked = True
        Try
            Using f As New CountingForm()
                f.Show()
                C(f, "bbExportToXML").PerformClick()
                ' A count of 2 or more would mean that one click ran the handler more than once.
                Assert.Equal(1, f.Exports)
            End Using
        Finally
            modCommon.EasterEggUnlocked = False
        End Try
    End Sub
End Class
