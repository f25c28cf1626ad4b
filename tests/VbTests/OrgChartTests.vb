' Drives the org chart form and its contact-picking dialog through their controls: toolbar clicks
' add shapes, the diagram's group names are checked, and the chart's data is round-tripped through
' XML into a second form. Groups is how every chart assertion sees the shapes. OpenOutlookDialog
' writes the given contact lines to a text file beside the test binaries before the dialog is
' created. It then shows the dialog and runs its Activated handler, so the list is filled from
' exactly that text. The export checks register their form handlers before the click that opens
' those forms.
Imports System.Xml
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.plugins.orgChartBuilder
Imports Syncfusion.Windows.Forms.Diagram

' 034: org chart of departments and contacts, contacts read from the Outlook stand-in.
Public Class OrgChartTests

    ''' <summary>
    ''' Only Group nodes are taken, in model order, so comparing against a two-name array also
    ''' proves there is no third group.
    ''' </summary>
    Private Shared Function Groups(f As frmOrgChart) As String()
        Dim d As Controls.Diagram = C(f, "Diagram1")
        Return d.Model.Nodes.OfType(Of Group)().Select(Function(g) g.Name).ToArray()
    End Function

    ''' <summary>
    ''' The file must exist before the handler runs, because the handler is what loads the list. The
    ''' tests pass one contact per line with tab-separated fields.
    ''' </summary>
    Private Shared Function OpenOutlookDialog(contacts As String) As frmAddOutlookContact
        IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "OutlookContacts.txt"), contacts)
        Dim dlg As New frmAddOutlookContact()
        dlg.Show()
        CallPrivate(dlg, "frmAddOutlookContact_Activated", dlg, EventArgs.Empty)
        Return dlg
    End Function

    <Fact>
    Public Sub ChartSavesReopensAndExports()
        Dim plugin As New OrgChartBuilderPlugin()
        Using f As New frmOrgChart(plugin, Nothing)
            f.Show()
            Click(C(f, "tbAddDepartment"))
            Click(C(f, "tbAddContact"))
            ' One click on each toolbar button gives one group each, named after its node type,
            ' with the department first.
            Assert.Equal({"nodeGroupDepartment", "nodeGroupContact"}, Groups(f))

            ' The tree view is rebuilt before its first node's Tag is read, and that Tag is taken
            ' as the chart's data root.
            CallPrivate(f, "RefreshTreeView")
            Dim data As MyPortfolioDataRootNode = CType(C(f, "tvOrgChart"), TreeView).Nodes(0).Tag
            Dim doc As New XmlDocument()
            doc.LoadXml(data.toXML())
            ' The data root is rebuilt from its own XML and passed to a new form. The same group
            ' names in that form show that the shapes survive the round trip.
            Using reopened As New frmOrgChart(plugin, MyPortfolioNodeFactory.Instance.createNodeFromXmlDocument(doc))
                Assert.Equal({"nodeGroupDepartment", "nodeGroupContact"}, Groups(reopened))
            End Using

            ' GetTempFileName creates an empty file, which SaveImage then overwrites. The width
            ' check only proves that a picture wider than 200 pixels was written.
            Dim png As String = IO.Path.GetTempFileName()
            CallPrivate(f, "SaveImage", png, Drawing.Imaging.ImageFormat.Png)
            Using img As Image = Image.FromFile(png)
                Assert.True(img.Width > 200)
            End Using

            ' Export › Scalable Vector Graphic: the chart, away from the page's corner, fills the picture of its size.
            Dim svg As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".svg")
            ' Presetting the save dialog's file name makes the export write to a unique path that
            ' the test can read back.
            CType(C(f, "SaveFileDialog1"), SaveFileDialog).FileName = svg
            ' When the export form appears, SVG is chosen and exported, which opens a further
            ' modal form whose accept button is pressed. The predicate keeps the export form
            ' itself from matching.
            WhenShown(Of frmExport)(Sub(x)
                                        CType(C(x, "rbSVG"), RadioButton).Checked = True
                                        Click(C(x, "bbExport"))
                                        WhenShown(Of Form)(Sub(d) d.AcceptButton.PerformClick(), Function(d) d.Modal AndAlso d IsNot x)
                                    End Sub)
            Click(C(f, "bbExport"))
            ' The SVG carries the picture as a base64 data URI. The regex takes the text up to the
            ' next double quote, decodes it and loads it as a bitmap, whose centre pixel must not
            ' be white.
            Using img As New Bitmap(New IO.MemoryStream(Convert.FromBase64String(Text.RegularExpressions.Regex.Match(IO.File.ReadAllText(svg), "base64,([^""]+)").Groups(1).Value)))
                Assert.NotEqual(Color.White.ToArgb(), img.GetPixel(img.Width \ 2, img.Height \ 2).ToArgb())
            End Using
        End Using
    End Sub

    ' A chart kept in the older form and saved on a German system reopens with its shapes in place.
    <Fact>
    Public Sub OlderChartSavedInGermanReopensInPlace()
        Dim plugin As New OrgChartBuilderPlugin()
        Dim factory As MyPortfolioNodeFactory = MyPortfolioNodeFactory.Instance
        Dim data As MyPortfolioDataRootNode = factory.createDataRootNode(plugin)
        data.Specifications.SetChildNodeData("specs.locale", "de-DE")
        Dim dept As MyPortfolioNode = factory.createDataNode(data.Results, "nodeGroupDepartment", 27, Nothing, "", "")
        Dim sel As MyPortfolioNode = factory.createDataNode(dept, "nodeOrgChartSelectionsRoot", 0, Nothing, "Org Chart Selections", Nothing)
        ' Both text values write 250.5 with a comma as the decimal separator. Reading back an X of
        ' exactly 250.5 proves that the comma is parsed using the de-DE locale stored in the
        ' specifications.
        factory.createDataNode(sel, "nodeLocationPinPoint", 0, "Location.PinPoint", "{X=250,5, Y=100}", "{X=250,5, Y=100}")
        Using f As New frmOrgChart(plugin, data)
            Dim d As Controls.Diagram = C(f, "Diagram1")
            Assert.Equal(250.5F, d.Model.Nodes.OfType(Of Group)().Single().PinPoint.X)
        End Using
    End Sub

    <Fact>
    Public Sub OutlookContactsAreListedWithPlaceholdersForMissingFields()
        ' The first line has all fields, with an empty fourth field between e-mail and phone. The
        ' second line has only a name.
        Using dlg = OpenOutlookDialog("Zoe Quinn" & vbTab & "Architect" & vbTab & "zoe@example.com" & vbTab & vbTab & "555-0100" & vbLf & "Adam Bell" & vbLf)
            Dim lv As ListView = C(dlg, "ListView1")
            ' Adam Bell is listed before Zoe Quinn although he comes second in the file. Each
            ' missing field gets its own placeholder text.
            Assert.Equal({"Adam Bell", "Title Not Found", "Email Address Not Found", "Phone Number Not Found"}, lv.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
            ' The phone number gains the prefix shown, and the empty fourth field does not appear
            ' as a column.
            Assert.Equal({"Zoe Quinn", "Architect", "zoe@example.com", "(b) 555-0100"}, lv.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub CancelLeavesNoContactSelected()
        Using dlg = OpenOutlookDialog("Zoe Quinn" & vbLf)
            Dim lv As ListView = C(dlg, "ListView1")
            lv.Items(0).Selected = True
            ' Cancel must clear the selection, so code that reads SelectedItems after the dialog
            ' closes finds no contact.
            Click(C(dlg, "bbCancel"))
            Assert.Empty(lv.SelectedItems)
        End Using
    End Sub
End Class
