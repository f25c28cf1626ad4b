' Edits an organisation chart on a Syncfusion diagram and mirrors it into a portfolio node tree
' shown in tvOrgChart. Toolbar handlers add groups for organisations, departments and people, add
' loose bitmap symbols, and save, load, print and export the diagram. RefreshTreeView goes from
' diagram to tree: it stores a SOAP snapshot of the model, reads parent links from line
' connectors, and has CreateGroupDataNode build one data node per top-level group, parents first.
' cloneFromData goes from tree to diagram: it reloads the snapshot if one exists, and otherwise
' rebuilds groups from older result data through CloneFromOldData and CreateGroupNode. The
' bDisableUpdateTreeView flag keeps the tree from being rebuilt until that load has finished.
Imports System.IO
Imports Syncfusion.Windows.Forms.Diagram
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.plugins.common

Public Class frmOrgChart
   Inherits SynergyForm
   ''' <summary>
   ''' Flipped by the AutoLayout toolbar button and copied into LayoutManager.AutoLayout; every
   ''' toolbar click also copies it into the pushed state of toolBarButtonAutoLayout.
   ''' </summary>
   Private AutoFormat As Boolean = False
   ''' <summary>
   ''' Set by cloneFromData while it loads, so RefreshTreeView returns at once; it is cleared just
   ''' before the final refresh.
   ''' </summary>
   Private bDisableUpdateTreeView As Boolean = False
   ''' <summary>
   ''' Holds the groups whose parent CreateGroupDataNode is resolving at the moment. A group whose
   ''' parent chain loops back to itself gets no data node, and the recursion stops instead of
   ''' running forever.
   ''' </summary>
   Private hashVisiting As New Hashtable
   ''' <summary>
   ''' Number format of the source portfolio's locale. CloneFromOldData sets it and CreateGroupNode
   ''' reads it to parse stored pin points; while it is Nothing, Double.Parse falls back to the
   ''' current culture.
   ''' </summary>
   Private fmtCloneLocale As System.Globalization.NumberFormatInfo = Nothing


#Region "Form Methods"
   ''' <summary>
   ''' Hands the plugin and the optional source root to SynergyForm. initializeForm and
   ''' cloneFromData override members of that base class.
   ''' </summary>
   Public Sub New(ByVal plugin As SynergyPlugin, Optional ByVal mpSource As MyPortfolioDataRootNode = Nothing)
      MyBase.New(plugin, mpSource)
   End Sub

   ''' <summary>
   ''' Builds the designer controls.
   ''' </summary>
   Protected Overrides Sub initializeForm()
      InitializeComponent()
   End Sub

#Region "Initialization"
   ''' <summary>
   ''' Sets diagram defaults, attaches the tree layout manager and sizes the canvas. Because
   ''' AcceptButton is btOk, pressing Enter runs the tree search.
   ''' </summary>
   Private Sub frmOrgChart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      tvOrgChart.ImageList = SynergyImages.myPortfolioImages
      Me.Cursor = Cursors.WaitCursor
      ' Enable Return Key to trigger Search
      Me.AcceptButton = Me.btOk

      ' Set Initial Diagrammer and Model Defaults
      Model.BoundaryConstraintsEnabled = False
      Model.RenderingStyle.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
      Model.BackgroundStyle.Color = Color.FromArgb(246, 249, 255)
      Model.MeasurementUnits = MeasureUnits.Inch
      Diagram1.View.Grid.Visible = False

      ' 500x500 is the canvas size that stays in place when no A4 paper is found below.
      Diagram1.Size = New System.Drawing.Size(500, 500)
      Diagram1.LayoutManager = CreateLayoutManager()

      ' Set Page Size
      Dim pgSettings As New System.Drawing.Printing.PageSettings
      pgSettings.PaperSize = Nothing
      Dim i As Integer
      Dim pz As System.Drawing.Printing.PaperSize
      ' Walks the default printer's paper sizes looking for one named exactly "A4". Only on a
      ' match are the margins zeroed, the page settings given to the view and the canvas resized.
      ' With no match, the view keeps its own page settings.
      For i = 0 To pgSettings.PrinterSettings.PaperSizes.Count - 1
         pz = pgSettings.PrinterSettings.PaperSizes(i)
         If pz.PaperName = "A4" Then
            pgSettings.PaperSize = pgSettings.PrinterSettings.PaperSizes(i)
            pgSettings.Margins.Top = 0
            pgSettings.Margins.Bottom = 0
            pgSettings.Margins.Left = 0
            pgSettings.Margins.Right = 0
            Diagram1.View.PageSettings = pgSettings
            ' PaperSize reports width and height in hundredths of an inch, so A4 gives a canvas of
            ' about 827 x 1169.
            Diagram1.Size = New System.Drawing.Size(pgSettings.PaperSize.Width, pgSettings.PaperSize.Height)
            Exit For
         End If
      Next
      Me.Cursor = Cursors.Default
   End Sub
   ''' <summary>
   ''' Builds a directed tree layout over Diagram1.Model. The load handler assigns it, and the
   ''' AutoLayout toolbar button refills its node list and reruns it.
   ''' </summary>
   Private Function CreateLayoutManager() As LayoutManager
      Dim m_LayoutManager As LayoutManager
      m_LayoutManager = New Syncfusion.Windows.Forms.Diagram.DirectedTreeLayoutManager(Diagram1.Model, 0, 60, 80)
      Return m_LayoutManager
   End Function
#End Region

#Region "Close the form"
   Private Sub bbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbClose.Click
      Me.Close()
   End Sub
#End Region

#Region "Save Diagram Methods"
   ''' <summary>
   ''' LoadBinary replaces the model with the file's contents. The tree is rebuilt even when the
   ''' dialog is cancelled, in which case it reflects the current diagram.
   ''' </summary>
   Private Sub bbOpenOrgChartFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbOpenOrgChartFile.Click
      ' Open an Org Chart File
      OpenFileDialog1.Filter = "Synergy Org Chart Diagram files (*.edd)|*.edd"

      If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
         Diagram1.LoadBinary(OpenFileDialog1.FileName)
         If Diagram1.Model IsNot Nothing Then
            Diagram1.Invalidate(True)

         End If
      End If
      RefreshTreeView()
      toolBar1.Focus()
   End Sub

   ''' <summary>
   ''' Writes the model in binary form to a user-chosen file. FileMode.Create replaces an existing
   ''' file.
   ''' </summary>
   Private Sub bbSaveOrgChartFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSaveOrgChartFile.Click
      ' Save a Org Chart File
      If Diagram1 IsNot Nothing Then
         SaveFileDialog1.Filter = "Synergy Org Chart Diagram files (*.edd)|*.edd"
         If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            Dim filename As String = SaveFileDialog1.FileName
            Dim fs As FileStream = Nothing

            ' Opening the file and serializing are kept in separate Try blocks so each failure
            ' shows its own message. A stream that failed to open is left as Nothing, and the save
            ' step is skipped.
            Try
               fs = New FileStream(filename, FileMode.Create)
            Catch ex As Exception
               fs = Nothing
               MessageBox.Show("Error opening " & filename & " - " & ex.Message)
            End Try

            If fs IsNot Nothing Then
               Try
                  Diagram1.SaveBinary(fs)
               Catch ex As Exception
                  MessageBox.Show("Serialization error - " & ex.Message)
               Finally
                  ' Runs even when SaveBinary throws, so the file handle is released.
                  fs.Close()
               End Try
            End If
         End If
      End If
      toolBar1.Focus()
   End Sub
#End Region

#Region "Chart View Methods"
   ''' <summary>
   ''' Tool names passed to ActivateTool are the diagram controller's registered tool names.
   ''' </summary>
   Private Sub bbSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSelect.Click
      ' Do Actions
      Diagram1.ActivateTool("SelectTool")
   End Sub
   Private Sub bbPan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbPan.Click
      ' Do Actions
      Diagram1.ActivateTool("PanTool")
   End Sub

   ''' <summary>
   ''' Each step multiplies the magnification by 1.25, for example 1.0 to 1.25 to 1.5625. Zoom out
   ''' divides by the same factor, so a zoom in followed by a zoom out restores the previous value
   ''' up to Single rounding.
   ''' </summary>
   Private Sub bbZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbZoomIn.Click
      ' Zoom In
      Diagram1.View.Magnification = CSng(Diagram1.View.Magnification * 1.25)
   End Sub
   Private Sub bbZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbZoomOut.Click
      ' Zoom Out
      Diagram1.View.Magnification = CSng(Diagram1.View.Magnification / 1.25)
   End Sub
   Private Sub bbGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbGroup.Click
      ' Group
      Diagram1.Controller.Group()
   End Sub
   Private Sub bbUngroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbUngroup.Click
      ' UnGroup
      Diagram1.Controller.UnGroup()
   End Sub

#Region "Toolbar functions"
   ''' <summary>
   ''' Shared handler for every toolbar button. It first unpushes all buttons, then activates the
   ''' diagram tool whose name equals the clicked button's Tag, and then handles the tags that need
   ''' extra work.
   ''' </summary>
   Private Sub toolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles toolBar1.ButtonClick

      Dim tag As String
      Dim tool As Tool

      If TypeOf sender Is ToolBar Then
         Dim tbar As ToolBar = CType(IIf(TypeOf sender Is ToolBar, sender, Nothing), ToolBar)

         Dim tbb As ToolBarButton
         For Each tbb In tbar.Buttons
            tbb.Pushed = False
         Next
      End If

      tag = CStr(e.Button.Tag)

      'Get the tool that matches the tag, and activate it:
      tool = Diagram1.Controller.GetTool(tag)

      ' SingleActionTool = False keeps the tool active after one use. The button stays pushed only
      ' when a tool with that name exists.
      If Not tool Is Nothing Then
         tool.SingleActionTool = False
         Diagram1.ActivateTool(tag)

         'Change the toolbar button state:
         e.Button.Pushed = True
      End If

      ' Display or Hide the Property Editor
      If e.Button.Tag.Equals("PropertyEditor") Then
         propertyEditor1.Visible = Not propertyEditor1.Visible
         If propertyEditor1.Visible Then
            e.Button.Pushed = True
         End If

      End If

      ' Do AutoLayout
      If e.Button.Tag.Equals("AutoLayout") Then
         ' Toggling auto layout refills the layout manager with every current model node before
         ' recomputing, so nodes added since the last layout are included.
         AutoFormat = Not AutoFormat
         Diagram1.LayoutManager.AutoLayout = AutoFormat
         Diagram1.LayoutManager.Nodes.Clear()
         Diagram1.LayoutManager.Nodes.AddRange(Diagram1.Model.Nodes)
         Diagram1.LayoutManager.UpdateLayout(sender)
      End If
      ' Runs after every click because the loop above unpushed all buttons, including this one;
      ' this line restores its state from AutoFormat.
      Me.toolBarButtonAutoLayout.Pushed = AutoFormat

      ' The DirectionalLink tag is not itself a tool name, so it is mapped here to the directed
      ' line link tool.
      If e.Button.Tag.Equals("DirectionalLink") Then
         Diagram1.ActivateTool("DirectedLineLinkTool")
      End If

   End Sub
#End Region

#End Region

#Region "Copy - Paste to Clipboard Methods"
   Private Sub bbCopyToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCopyToClipboard.Click
      ' Copy to Clipboard
      Diagram1.Controller.Copy()
   End Sub

   Private Sub bbPasteToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbPasteToClipboard.Click
      ' Paste from Clipboard
      Diagram1.Controller.Paste()
   End Sub
#End Region

#Region "Add Person Methods"
   ''' <summary>
   ''' Appends a centred, borderless 200x25 Arial 10 text node to grpParent and returns it. Nothing
   ''' text adds nothing and returns Nothing, so callers must check the result. Empty text is
   ''' replaced by a single space. The Tag set here is what CreateGroupDataNode reads to tell name,
   ''' title, email and phone apart.
   ''' </summary>
   Private Function do_AddTextNode(ByVal grpParent As Group, ByVal strText As String, ByVal strTagName As String, ByVal x As Integer, ByVal y As Integer) As TextNode
      ' Add a Text Node to the Diagram Model at Location X, Y
      Dim tNode As TextNode = Nothing
      If strText IsNot Nothing Then
         If strText.Length <= 0 Then
            strText = " "
         End If
         tNode = New TextNode(strText)
         With tNode
            .Tag = strTagName
            .Name = strTagName
            .Size = New System.Drawing.SizeF(200, 25)
            .FontStyle.Style = System.Drawing.FontStyle.Regular
            .FontStyle.Family = "Arial"
            .FontStyle.Size = 10
            .HorizontalAlignment = StringAlignment.Center
            .LineStyle.LineColor = Color.Transparent
            .PinPoint = New Point(x, y)
         End With
         grpParent.AppendChild(tNode)
      End If
      Return tNode
   End Function

   ''' <summary>
   ''' Builds one chart entry as a Group: a rounded 200x60 box, a name and title text node, email
   ''' and phone text nodes for people, and the kind's icon. The group's Name and Tag, strGroupName,
   ''' are what CreateGroupDataNode maps to a node type. The optional defaults appear as placeholder
   ''' labels until the user edits them.
   ''' </summary>
   Private Sub do_AddDiagramNode(ByVal strNodeText As String, ByVal strGroupName As String, ByVal strShapeName As String, ByVal imgNode As Image, ByVal bPerson As Boolean, Optional ByVal strTitle As String = "Title", Optional ByVal strEmail As String = "Email Address", Optional ByVal strPhone As String = "Phone Number")
      Dim nDefaultWidth As Integer = 100
      Dim nDefaultHeight As Integer = 50

      'Set the location of the object in the model
      Dim x As Integer = CInt(System.Math.Max(0, Diagram1.Origin.X + nDefaultWidth))
      ' New entries are placed at the view origin plus (100, 50), clamped at zero. For example,
      ' origin (-30, 20) gives (70, 70), and origin (-200, -100) gives (0, 0).
      Dim y As Integer = CInt(System.Math.Max(0, Diagram1.Origin.Y + nDefaultHeight))

      Dim grpData As New Group()
      With grpData
         .Name = strGroupName
         .Tag = strGroupName
         .DrawPorts = False
         ' The central port is where the connectors created in CreateGroupNode attach.
         .EnableCentralPort = True
         .PinPoint = New Point(x, y)
      End With

      Dim mPath As FilledPath = Nothing
      mPath = New RoundRect(0, 0, 200, 60, MeasureUnits.Pixel)

      With mPath
         .Tag = strShapeName
         .Name = strShapeName
         .ShadowStyle.Visible = True
         .ShadowStyle.OffsetX = 6
         .ShadowStyle.OffsetY = 6
         .LineStyle.LineColor = Color.SteelBlue
         .LineStyle.LineWidth = 2
         .FillStyle.Color = Color.WhiteSmoke
         .EditStyle.AllowSelect = True
         .EnableCentralPort = True
      End With

      'Add a shape to the group
      grpData.AppendChild(mPath)

      ' Add Text to the group
      Dim txtNode As TextNode = do_AddTextNode(grpData, strNodeText, "nodeNameText", 100, IIf(bPerson, 15, 20))
      Dim txtNodeTitle As TextNode = do_AddTextNode(grpData, strTitle, "nodeTitleText", 100, IIf(bPerson, 20, 50))

      ' Add Email and Phone Number if a person record
      Dim txtEmail As TextNode = Nothing
      Dim txtPhone As TextNode = Nothing
      If bPerson Then
         txtEmail = do_AddTextNode(grpData, strEmail, "nodeEmailAddressText", 100, 45)
         txtPhone = do_AddTextNode(grpData, strPhone, "nodePhoneNumberText", 100, 57)
      End If

      ' Add the Image
      Dim bmpNode As New BitmapNode(CType(imgNode, Bitmap))
      With bmpNode
         .Tag = "nodebmp"
         .Name = "nodebmp"
         .LineStyle.LineColor = Color.Transparent
         .PinPoint = New Point(5, 10)
      End With

      'Add a shape to the group
      grpData.AppendChild(bmpNode)

      ' Add the group to the diagram
      grpData.AppendChild(mPath)
      grpData.AppendChild(txtNode)
      grpData.AppendChild(txtNodeTitle)
      If bPerson Then
         grpData.AppendChild(txtEmail)
         grpData.AppendChild(txtPhone)

      End If
      grpData.AppendChild(bmpNode)
      ' Only the finished group goes into the model, so RefreshTreeView sees it as one top-level
      ' Group node.
      Diagram1.Model.AppendChild(grpData)
   End Sub
   Private Sub tbAddDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddDepartment.Click
      ' Departments and organisations pass bPerson False and get no email or phone lines.
      do_AddDiagramNode("New Department", "nodeGroupDepartment", "nodeShapeDepartment", pbDepartment.Image, False)

   End Sub

   Private Sub tbAddOrganization_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddOrganization.Click
      do_AddDiagramNode("New Organization", "nodeGroupOrganization", "nodeShapeOrganization", pbOrganization.Image, False)

   End Sub

   Private Sub tbAddContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddContact.Click
      ' Contacts, subject matter experts, information experts and professionals pass bPerson True,
      ' so they get email and phone lines.
      do_AddDiagramNode("New Contact", "nodeGroupContact", "nodeShapeContact", pbContact.Image, True)
   End Sub

   Private Sub tbAddSubjectMatterExpert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddSubjectMatterExpert.Click
      do_AddDiagramNode("New Subject Matter Expert", "nodeGroupSubjectMatterExpert", "nodeShapeSubjectMatterExpert", pbSubjectMatterExpert.Image, True)
   End Sub

   Private Sub tbAddInformationExpert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddInformationExpert.Click
      do_AddDiagramNode("New Information Expert", "nodeGroupInformationExpert", "nodeShapeInformationExpert", pbInformationExpert.Image, True)
   End Sub

   Private Sub tbAddProfessional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddProfessional.Click
      do_AddDiagramNode("New Professional", "nodeGroupProfessional", "nodeShapeProfessional", pbProfessional.Image, True)
   End Sub
   ''' <summary>
   ''' Opens the frmAddOutlookContact dialog and adds one person entry for each row still selected
   ''' when it closes. Columns 1 to 3 of the row are read as title, email and phone, so the list
   ''' must have at least four columns. The new entries share the contact icon and all land at the
   ''' same origin-based spot.
   ''' </summary>
   Private Sub tbAddOutlookContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddOutlookContact.Click
      Dim nCtr As Integer
      Dim strName As String
      Dim strEmail As String
      Dim strTitle As String
      Dim strPhone As String
      Dim frmAOC As New frmAddOutlookContact
      frmAOC.ShowDialog()
      For nCtr = 0 To frmAOC.ListView1.Items.Count - 1
         If frmAOC.ListView1.Items(nCtr).Selected = True Then
            strName = frmAOC.ListView1.Items(nCtr).Text
            strTitle = frmAOC.ListView1.Items(nCtr).SubItems(1).Text
            strEmail = frmAOC.ListView1.Items(nCtr).SubItems(2).Text
            strPhone = frmAOC.ListView1.Items(nCtr).SubItems(3).Text
            do_AddDiagramNode(strName, "nodeGroupOutlookContact", "nodeShapeOutlookContact", pbContact.Image, True, strTitle, strEmail, strPhone)
         End If
      Next

   End Sub
#End Region

#Region "Add Symbols ..."
   ''' <summary>
   ''' Adds a free-standing bitmap symbol at the origin plus (50, 50), clamped at zero. It is not a
   ''' Group and gets no Tag, so RefreshTreeView creates no data node for it.
   ''' </summary>
   Private Sub do_AddDiagramShape(ByVal imgShape As Image)
      'Create an instance of the Bitmapnode class
      Dim bmpNode As New BitmapNode(CType(imgShape, Bitmap))

      'Set the location of the object in the model
      Dim nDefaultWidth As Integer = 50
      Dim nDefaultHeight As Integer = 50
      Dim x As Integer = CInt(System.Math.Max(0, Diagram1.Origin.X + nDefaultWidth))
      Dim y As Integer = CInt(System.Math.Max(0, Diagram1.Origin.Y + nDefaultHeight))

      With bmpNode
         .LineStyle.LineColor = Color.Transparent
         .PinPoint = New Point(x, y)
      End With
      Diagram1.Model.AppendChild(bmpNode)

   End Sub
   Private Sub tbAddKeyShape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddKeyShape.Click
      do_AddDiagramShape(Me.pbKey.Image)

   End Sub
   Private Sub tbAddHappyFaceShape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddHappyFaceShape.Click
      do_AddDiagramShape(Me.pbHappyFace.Image)

   End Sub
   Private Sub tbAddUnHappyFaceShape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddUnHappyFaceShape.Click
      do_AddDiagramShape(Me.pbUnHappyFace.Image)

   End Sub
   Private Sub tbAddCoinsShape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddCoinsShape.Click
      do_AddDiagramShape(Me.pbCoins.Image)

   End Sub
   Private Sub tbAddPinShape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAddPinShape.Click
      do_AddDiagramShape(Me.pbPin.Image)

   End Sub
#End Region

#Region "Bring To Front - Send To Back Methods"
   Private Sub bbBringToFront_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbBringToFront.Click
      Diagram1.Controller.BringToFront()
   End Sub

   Private Sub bbSendToBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSendToBack.Click
      Diagram1.Controller.SendToBack()
   End Sub
#End Region

#Region "Print Methods"
   ''' <summary>
   ''' Shows the current page settings and print zoom in a setup dialog. They are written back and
   ''' the page layout refreshed only if the user presses OK.
   ''' </summary>
   Private Sub PageSetup()
      Dim diag As PrintSetupDialog
      If Not Diagram1 Is Nothing AndAlso Diagram1.Model IsNot Nothing Then
         diag = New PrintSetupDialog()
         diag.PageSettings = Diagram1.View.PageSettings
         diag.PrintZoom = Diagram1.View.PrintZoom

         If diag.ShowDialog() = DialogResult.OK Then
            Diagram1.View.PageSettings = diag.PageSettings
            Diagram1.View.PrintZoom = diag.PrintZoom
            Diagram1.View.RefreshPageSettings()
         End If
      End If
   End Sub

   ''' <summary>
   ''' Creates a print document from the diagram and shows it in a modal preview dialog.
   ''' </summary>
   Private Sub PrintPreview()
      If Diagram1 IsNot Nothing Then

         Dim doc As System.Drawing.Printing.PrintDocument = Diagram1.CreatePrintDocument()
         Dim preview As New PrintPreviewDialog()
         doc.PrinterSettings.FromPage = 0
         doc.PrinterSettings.ToPage = 0
         doc.PrinterSettings.PrintRange = Printing.PrintRange.AllPages
         preview.Document = doc
         preview.ShowDialog(Me)
      End If
   End Sub

   ''' <summary>
   ''' The user may pick a page range. The chosen printer settings, range included, are copied onto
   ''' the document before printing, and nothing prints on cancel.
   ''' </summary>
   Private Sub Print()
      If Diagram1 IsNot Nothing Then
         Dim doc As System.Drawing.Printing.PrintDocument = Diagram1.CreatePrintDocument()
         Dim dlg As New PrintDialog()
         dlg.Document = doc
         dlg.AllowSomePages = True


         If dlg.ShowDialog(Me) = DialogResult.OK Then
            doc.PrinterSettings = dlg.PrinterSettings
            doc.Print()
         End If
      End If
   End Sub
   Private Sub bbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbPrint.Click
      ' After printing or previewing, focus returns to the toolbar.
      Print()
      toolBar1.Focus()

   End Sub

   Private Sub bbPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbPrintPreview.Click
      PrintPreview()
      toolBar1.Focus()

   End Sub
#End Region

#Region "Export Methods"
   ''' <summary>
   ''' frmExport reports the chosen format through the text of lblExportAs. "Nothing" leaves at
   ''' once; any other value that matches no Case falls through and only refocuses the toolbar.
   ''' </summary>
   Private Sub bbExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbExport.Click
      Dim frmX As New frmExport
      frmX.ShowDialog()
      Select Case frmX.lblExportAs.Text
         Case "Nothing"
            Exit Sub
         Case "SVG"
            If Diagram1 IsNot Nothing Then
               ' Save Diagram as SVG File
               SaveFileDialog1.Filter = "SVG files (*.svg)|*.svg"
               SaveFileDialog1.Title = "Export Org Chart As SVG"
               If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
                  Dim strFileName As String = SaveFileDialog1.FileName
                  Dim svg As New Syncfusion.SVG.IO.ToSvg
                  ' The SVG canvas is sized to the model's bounding rectangle, with each side
                  ' truncated to whole units before drawing.
                  Dim rect As RectangleF = Diagram1.Model.GetBoundingRect()
                  Dim g As Graphics = svg.GetRealGraphics(New Size(CInt(rect.Width), CInt(rect.Height)))
                  Diagram1.ExportDiagramToGraphics(g)

                  ' Save the Diagram
                  svg.Save(strFileName)
               End If
            End If

         Case "Image"
            ExportDiagram()

         Case "XML"
            ' The tree is rebuilt first so that the root exported to XML matches the current
            ' diagram.
            RefreshTreeView()
            PluginUtil.exportToXML(CType(tvOrgChart.Nodes(0).Tag, MyPortfolioNode), "Export Org Chart to XML")
      End Select

      toolBar1.Focus()
   End Sub

   ''' <summary>
   ''' Lets the user pick a raster or EMF file and saves the diagram in that format. A caption node
   ''' is added only for the duration of the save.
   ''' </summary>
   Private Sub ExportDiagram()

      Dim saveFileDialog As New System.Windows.Forms.SaveFileDialog()

      ' Set Filter Text
      saveFileDialog.Filter = "Windows Bitmap(*.bmp)|*.bmp|" & _
         "Exchangeable Image Format(*.exif)|*.exif|" & _
         "Graphics Interchange Format(*.gif)|*.gif|" & _
         "Windows Icon Image(*.ico)|*.ico|" & _
         "Joint Photographic Experts Group(*.jpeg)|*.jpeg|" & _
         "W3C Portable Network Graphics(*.png)|*.png|" & _
         "Tag Image File Format(*.tiff)|*.tiff|" & _
         "Enhanced Metafile Format(*.emf)|*.emf"
      saveFileDialog.Title = "Export Org Chart As:"

      'Set the Image Format to Bmp as default
      Dim imageFormat As System.Drawing.Imaging.ImageFormat = System.Drawing.Imaging.ImageFormat.Bmp

      If saveFileDialog.ShowDialog() = DialogResult.OK Then

         ' FilterIndex is 1-based and follows the order of the filter string above. For example,
         ' choosing the PNG entry gives index 6 and ImageFormat.Png; any index outside 1 to 8
         ' keeps the Bmp default.
         Select Case saveFileDialog.FilterIndex
            Case 1
               imageFormat = System.Drawing.Imaging.ImageFormat.Bmp
               Exit Select
            Case 2
               imageFormat = System.Drawing.Imaging.ImageFormat.Exif
               Exit Select
            Case 3
               imageFormat = System.Drawing.Imaging.ImageFormat.Gif
               Exit Select
            Case 4
               imageFormat = System.Drawing.Imaging.ImageFormat.Icon
               Exit Select
            Case 5
               imageFormat = System.Drawing.Imaging.ImageFormat.Jpeg
               Exit Select
            Case 6
               imageFormat = System.Drawing.Imaging.ImageFormat.Png
               Exit Select
            Case 7
               imageFormat = System.Drawing.Imaging.ImageFormat.Tiff
               Exit Select
            Case 8
               imageFormat = System.Drawing.Imaging.ImageFormat.Emf
               Exit Select
         End Select
         ' The caption must be in the model before rendering. The Finally removes it even when the
         ' save throws, so it never remains in the edited chart.
         AddInfotoImage()
         Try
            SaveImage(saveFileDialog.FileName, imageFormat)
         Finally
            RemoveInfofromImage()
         End Try
      End If
   End Sub

   ''' <summary>
   ''' Raster formats are rendered to an image by the view and saved, and the image is disposed
   ''' afterwards. The test compares against the ImageFormat.Emf instance that ExportDiagram assigns
   ''' for filter 8, and that case goes to the metafile writer.
   ''' </summary>
   Private Sub SaveImage(ByVal filename As String, ByVal imageformat As System.Drawing.Imaging.ImageFormat)

      If imageformat IsNot System.Drawing.Imaging.ImageFormat.Emf Then
         Dim image As System.Drawing.Image = Diagram1.View.ExportDiagramAsImage(True)
         Try
            image.Save(filename, imageformat)
         Finally
            image.Dispose()
         End Try
      Else
         SaveDiagramAsEmf(filename)
      End If

   End Sub

   ''' <summary>
   ''' A GDI+ Metafile needs a reference device context, so a 1x1 bitmap's Graphics supplies one.
   ''' The diagram is then drawn onto a Graphics bound to the metafile, which records the drawing
   ''' calls into the file.
   ''' </summary>
   Private Sub SaveDiagramAsEmf(ByVal filename As String)
      Dim image As System.Drawing.Image = New System.Drawing.Bitmap(1, 1, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
      Dim initialGraphic As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(image)

      'DeviceContext Handle
      Dim hdc As System.IntPtr = initialGraphic.GetHdc()
      Dim metafile As New System.Drawing.Imaging.Metafile(filename, hdc, System.Drawing.Imaging.EmfType.EmfOnly)
      Dim gx As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(metafile)

      'Draw  the diagram using the graphics object in metafile
      Diagram1.ExportDiagramToGraphics(gx)

      'Release all resources
      initialGraphic.ReleaseHdc(hdc)
      ' The metafile's Graphics is disposed before the metafile itself, so its recorded drawing is
      ' flushed to the file before the metafile is released.
      initialGraphic.Dispose()
      gx.Dispose()
      image.Dispose()
      metafile.Dispose()
   End Sub

#Region "Add Text if Exporting"
   ''' <summary>
   ''' Adds a caption with today's date, sized to its text and named "ImageInfo" so
   ''' RemoveInfofromImage can find it. It is centred horizontally and pinned two caption heights
   ''' above the model's bottom edge. For example, an 850x1100 model with a 20-high caption puts the
   ''' pin point at (425, 1060).
   ''' </summary>
   Private Sub AddInfotoImage()
      'Add a simple object that displays the date
      Dim txtInfo As TextNode
      txtInfo = New TextNode("Org Chart created using GaldaLor Synergy - " & Today.Date)
      txtInfo.LineStyle.LineColor = Color.Transparent
      txtInfo.Name = "ImageInfo"
      txtInfo.BackgroundStyle.Color = Color.Azure
      txtInfo.FontStyle.Family = "Verdana"
      txtInfo.SizeToText(New SizeF(0.0, 0.0))
      'Set the location of the object in the model

      Dim ptNew As System.Drawing.PointF = New PointF(Diagram1.Model.Size.Width / 2, Diagram1.Model.Size.Height - 2 * txtInfo.Size.Height)
      txtInfo.PinPoint = ptNew

      'Add to model
      Diagram1.Controller.Model.AppendChild(txtInfo)
   End Sub

   ''' <summary>
   ''' Looks up the caption by the name AddInfotoImage gave it and removes it if present. When
   ''' nothing has that name, the model is left unchanged.
   ''' </summary>
   Private Sub RemoveInfofromImage()
      Dim nd As TextNode
      nd = Diagram1.Controller.Model.Nodes.FindNodeByName("ImageInfo")
      If Not nd Is Nothing Then
         Diagram1.Controller.Model.RemoveChild(nd)
      End If
   End Sub

#End Region

#End Region

   ''' <summary>
   ''' Only the tab titled "Specifications" triggers a rebuild, so the tree is fresh when that tab
   ''' is shown.
   ''' </summary>
   Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
      'Refresh Portfolio TreeView if User Selects the portfolio Tab
      If TabControl1.SelectedTab.Text = "Specifications" Then
         RefreshTreeView()
      End If
   End Sub

   ''' <summary>
   ''' Rebuilds the portfolio tree from the diagram. It reuses the existing root, or creates one,
   ''' then stores a SOAP snapshot under UserSelections and one data node per top-level group under
   ''' Results. It does nothing while cloneFromData has the refresh disabled.
   ''' </summary>
   Private Sub RefreshTreeView()
      If bDisableUpdateTreeView = True Then Exit Sub
      ' Refresh TreeView based on contents of Diagram

      Dim mpRoot As MyPortfolioDataRootNode = Nothing
      Dim mpFactory As MyPortfolioNodeFactory = MyPortfolioNodeFactory.Instance

      ' Retrieve or Create the Root node
      If tvOrgChart.Nodes IsNot Nothing AndAlso tvOrgChart.Nodes.Count > 0 AndAlso tvOrgChart.Nodes(0).Tag.GetType Is GetType(MyPortfolioDataRootNode) Then
         mpRoot = tvOrgChart.Nodes(0).Tag
         mpRoot.UserSelections.Children.Clear()
         mpRoot.Results.Children.Clear()

         '  Update Specifications to make sure we are up-to-date
         mpRoot.Specifications.updateSpecs(myPlugin, myPlugin.getPluginName(), myPlugin.getPluginVersion.ToString)
      End If
      ' With no reusable root, the factory creates a new one, and its database source is set to
      ' the plugin's name.
      If mpRoot Is Nothing Then
         mpRoot = mpFactory.createDataRootNode(myPlugin)
         '  Set the Database Source
         mpRoot.Specifications.DatabaseSource = myPlugin.getPluginName()
      End If

      ' We have a root Node - now time to create the children
      mpRoot.ImageIndex = 22
      mpRoot.SelectedImageIndex = mpRoot.ImageIndex

      ' Store Serialized Data
      Dim strModelStream As New MemoryStream
      Diagram1.SaveSoap(strModelStream)
      Dim byteStream() As Byte = strModelStream.ToArray()
      mpFactory.createByteDataNode(mpRoot.UserSelections, "nodeSerializedData", 0, Nothing, "Serialized Data", byteStream)

      ' Begin recursively processing the Shapes in the Model
      Dim hashParents As New Hashtable
      Dim diagNode As Node
      For Each diagNode In Diagram1.Model.Nodes
         Dim dnType = diagNode.GetType
         If dnType Is GetType(LineConnector) Then
            ' Let's work with the Line Connectors
            Dim link As LineConnector = diagNode
            Dim nodeFrom As Node = link.FromNode
            Dim nodeTo As Node = link.ToNode
            If nodeTo IsNot Nothing AndAlso nodeFrom IsNot Nothing Then
               If hashParents(nodeTo) IsNot Nothing Then
                  hashParents.Remove(nodeTo)
               End If
               hashParents.Add(nodeTo, nodeFrom)
            End If
         Else
            ' Not a LineConnector - make sure we are added to the Hashtable as a possible Parent Node without a Connector
            ' This could be either a Group shape or a regular shape
            If hashParents(diagNode) Is Nothing Then
               hashParents.Add(diagNode, mpRoot.Results)
            End If
         End If
      Next
      ' Seeding Results as its own created node lets groups whose parent is Results resolve at
      ' once in CreateGroupDataNode.
      Dim hashCreatedNodes As New Hashtable
      hashCreatedNodes.Add(mpRoot.Results, mpRoot.Results)
      ' Only top-level Group nodes become data nodes; connectors and loose bitmap symbols are
      ' skipped.
      For Each diagNode In Diagram1.Model.Nodes
         Dim dnType = diagNode.GetType
         If dnType Is GetType(Group) Then
            ' Recursively create all of the Org Data Nodes
            Dim gx As Group = diagNode
            CreateGroupDataNode(gx, hashCreatedNodes, hashParents)
         End If
      Next

      ' Assign the TreeView Nodes
      Dim tn As TreeNode = mpFactory.createTreeNode(mpRoot, Nothing, True, True)

      ' BeginUpdate and EndUpdate suppress redrawing while the whole tree is replaced, and the new
      ' root is expanded, selected and scrolled into view.
      tvOrgChart.BeginUpdate()
      tvOrgChart.Nodes.Clear()
      tvOrgChart.Nodes.Add(tn)
      tvOrgChart.ExpandAll()
      tvOrgChart.SelectedNode = tn
      tn.EnsureVisible()
      tvOrgChart.EndUpdate()
   End Sub

   ''' <summary>
   ''' Returns the data node for grpNode and creates it on first request. The result is cached in
   ''' hashCreatedNodes, so each group is built once. The parent is resolved first, recursively if
   ''' it is a group not yet built, so parents exist before children whatever the model order. For
   ''' example, if child C comes before parent P, handling C builds P under Results, then C under P;
   ''' the later visit to P returns the cached node.
   ''' </summary>
   Private Function CreateGroupDataNode(ByVal grpNode As Group, ByVal hashCreatedNodes As Hashtable, ByVal hashParents As Hashtable) As MyPortfolioNode
      Dim mpnode As MyPortfolioNode = Nothing
      Dim mpParent As MyPortfolioNode = Nothing
      Dim parentObject As Object = Nothing

      If Not grpNode Is Nothing Then
         mpnode = hashCreatedNodes(grpNode)
         If mpnode Is Nothing Then
            parentObject = hashParents(grpNode)
            mpParent = Nothing
            If Not parentObject Is Nothing Then
               mpParent = hashCreatedNodes(parentObject)
            End If
            If mpParent Is Nothing Then
               ' Type checks are exact. A parent that is neither a MyPortfolioNode nor a Group,
               ' such as a connector end on a loose symbol, leaves mpParent Nothing, and the group
               ' gets no data node.
               If parentObject.GetType Is GetType(MyPortfolioNode) Then
                  Dim mp As MyPortfolioNode = parentObject
                  mpParent = mp
               ElseIf parentObject.GetType Is GetType(Group) AndAlso Not hashVisiting.Contains(grpNode) Then
                  Dim grp As Group = parentObject
                  hashVisiting.Add(grpNode, grpNode)
                  Try
                     mpParent = CreateGroupDataNode(grp, hashCreatedNodes, hashParents)
                  Finally
                     hashVisiting.Remove(grpNode)
                  End Try

               End If
            End If
            If Not mpParent Is Nothing Then
               Dim intNodeType As Integer = 0
               ' Tags map to the node type codes the factory expects. Outlook contacts share the
               ' plain contact's code, and any unlisted tag gives 0.
               Select Case grpNode.Tag
                  Case "nodeGroupOrganization"
                     intNodeType = 26
                  Case "nodeGroupDepartment"
                     intNodeType = 27
                  Case "nodeGroupContact"
                     intNodeType = 28
                  Case "nodeGroupProfessional"
                     intNodeType = 29
                  Case "nodeGroupSubjectMatterExpert"
                     intNodeType = 30
                  Case "nodeGroupInformationExpert"
                     intNodeType = 31
                  Case "nodeGroupOutlookContact"
                     intNodeType = 28
               End Select
               Dim mpFactory As MyPortfolioNodeFactory = MyPortfolioNodeFactory.Instance
               mpnode = mpFactory.createDataNode(mpParent, CStr(grpNode.Tag), intNodeType, Nothing, "", "")
               ' Each group's data node holds an "Org Chart Selections" child. It carries a hidden
               ' pin point node and one node per text field, and CreateGroupNode reads these back.
               Dim mpOCSource As MyPortfolioNode = mpFactory.createDataNode(mpnode, "nodeOrgChartSelectionsRoot", 0, Nothing, "Org Chart Selections", Nothing)
               ' PointF.ToString gives text such as "{X=215, Y=50}" in the current culture.
               ' CreateGroupNode parses this exact shape.
               Dim mpLoc As MyPortfolioNode = mpFactory.createDataNode(mpOCSource, "nodeLocationPinPoint", 0, "Location.PinPoint", grpNode.PinPoint.ToString, grpNode.PinPoint.ToString)
               mpLoc.HideNode = True
               Dim nCtr As Integer
               Dim strTextData As String
               Dim strNodeType As String
               ' Only TextNode children are copied, as type 32 nodes labelled by their Tag. The
               ' name text is also copied onto the group's own node so the tree shows the entry's
               ' name.
               For nCtr = 0 To grpNode.ChildCount - 1
                  strTextData = ""
                  strNodeType = ""
                  Dim nodeShape As Node = grpNode.GetChild(nCtr)
                  If nodeShape.GetType Is GetType(TextNode) Then
                     ' Add the Text to the MyPortfolioNode
                     Dim tn As TextNode = nodeShape
                     Select Case tn.Tag
                        Case "nodeNameText"
                           strNodeType = "nodeNameText"
                           strTextData = "Name"
                        Case "nodeTitleText"
                           strNodeType = "nodeTitleText"
                           strTextData = "Title"
                        Case "nodeEmailAddressText"
                           strNodeType = "nodeEmailAddressText"
                           strTextData = "Email Address"
                        Case "nodePhoneNumberText"
                           strNodeType = "nodePhoneNumberText"
                           strTextData = "Phone Number"
                     End Select
                     Dim strNewText As String = CleanString(tn.Text)
                     Dim mpText As MyPortfolioNode = mpFactory.createDataNode(mpOCSource, CStr(tn.Tag), 32, strTextData, strNewText, strNewText)
                     If nodeShape.Tag = "nodeNameText" Then
                        ' Copy the Name back to the Parent
                        mpnode.Label = mpText.Label
                        mpnode.TextData = mpText.TextData
                     End If
                  End If
               Next

               ' The node is cached only once it is complete. A group whose parent could not be
               ' resolved is not cached and is tried again on a later call.
               hashCreatedNodes.Add(grpNode, mpnode)
            End If
         End If
      End If
      Return mpnode
   End Function
   ''' <summary>
   ''' Strips one trailing CR LF pair, then trims leading and trailing spaces. For example, "Sales "
   ''' followed by CR LF becomes "Sales".
   ''' </summary>
   Private Function CleanString(ByVal originalString As String) As Object
      'Remove Carriage Returns from the Line Feeds
      If originalString.EndsWith(vbCrLf) Then
         CleanString = Trim(Mid(originalString, 1, Len(originalString) - 2))
      Else
         CleanString = Trim(originalString)
      End If
   End Function

   ''' <summary>
   ''' Rebuilds the tree first so the root handed to the plugin reflects the current diagram.
   ''' </summary>
   Private Sub bbCopyToMyPortfolio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCopyToMyPortfolio.Click
      '  Copy the contents of the TreeView to My Portfolio
      RefreshTreeView()
      Dim mpTree As MyPortfolioDataRootNode = tvOrgChart.Nodes(0).Tag
      myPlugin.copyDataToMyPortfolio(mpTree)

   End Sub

   ''' <summary>
   ''' Recreates one chart entry from an older data node. It reads name, title, email, phone and pin
   ''' point from the node's "Org Chart Selections" child, falling back to the default labels when a
   ''' field is missing. It builds the same group layout as do_AddDiagramNode, then moves it to the
   ''' stored location and links it to groupParent.
   ''' </summary>
   Private Function CreateGroupNode(ByVal mpCurrent As MyPortfolioNode, ByVal strGroupName As String, ByVal strGroupTag As String, ByVal strShapeName As String, ByVal imgNode As Image, ByVal mpParent As MyPortfolioNode, ByVal groupParent As Group, ByVal bPerson As Boolean) As Group
      ' Create a New GroupNode and return the Object that represents it

      ' Location Values
      Dim x As Double = 0.0
      Dim X1 As Integer
      Dim y As Double = 0.0
      Dim Y1 As Integer

      ' Default Labels
      Dim strNodeName As String = "Name"
      Dim strNodeTitle As String = "Title"
      Dim strNodeEmail As String = "Email Address"
      Dim strNodePhone As String = "Phone Number"

      ' Look through the Children for the Default Labels
      For Each mpNode As MyPortfolioNode In mpCurrent.Children
         Select Case mpNode.NodeType
            Case "nodeOrgChartSelectionsRoot"
               For Each mpSub As MyPortfolioNode In mpNode.Children
                  Select Case mpSub.NodeType
                     Case "nodeNameText"
                        strNodeName = mpSub.TextData
                     Case "nodeTitleText"
                        strNodeTitle = mpSub.TextData
                     Case "nodeEmailAddressText"
                        strNodeEmail = mpSub.TextData
                     Case "nodePhoneNumberText"
                        strNodePhone = mpSub.TextData
                     ' The stored text has the form "{X=..., Y=...}". For "{X=215.5, Y=40}", "{X="
                     ' is at 1, ", Y=" at 9 and "}" at 15, so X is Mid(4, 5) = "215.5" and Y is
                     ' Mid(13, 2) = "40". Both are parsed with the source locale's number format.
                     Case "nodeLocationPinPoint"
                        Dim strData As String = mpSub.TextData
                        Dim nCommaLocation As Integer
                        Dim nStartYLocation As Integer
                        Dim nEndYLocation As Integer
                        nStartYLocation = InStr(strData, "{X=", CompareMethod.Binary)
                        nCommaLocation = InStr(strData, ", Y=", CompareMethod.Binary)
                        nEndYLocation = InStr(strData, "}", CompareMethod.Binary)
                        x = Double.Parse(Mid(strData, nStartYLocation + 3, nCommaLocation - (nStartYLocation + 3)), fmtCloneLocale)
                        y = Double.Parse(Mid(strData, nCommaLocation + 4, nEndYLocation - (nCommaLocation + 4)), fmtCloneLocale)
                  End Select
               Next
         End Select
      Next

      'Set the location of the object in the model
      X1 = 215
      Y1 = 50

      Dim grpData As New Group()
      With grpData
         .Name = strGroupName
         .Tag = strGroupName
         .DrawPorts = False
         .EnableCentralPort = True
         .PinPoint = New Point(X1, Y1)
      End With

      Dim mPath As FilledPath = Nothing
      mPath = New RoundRect(0, 0, 200, 60, MeasureUnits.Pixel)

      With mPath
         .Tag = strShapeName
         .Name = strShapeName
         .ShadowStyle.Visible = True
         .ShadowStyle.OffsetX = 6
         .ShadowStyle.OffsetY = 6
         .LineStyle.LineColor = Color.SteelBlue
         .LineStyle.LineWidth = 2
         .FillStyle.Color = Color.WhiteSmoke
         .EditStyle.AllowSelect = True
         .EnableCentralPort = True
      End With

      'Add a shape to the group
      grpData.AppendChild(mPath)

      ' Add Text to the group
      Dim txtNode As TextNode = do_AddTextNode(grpData, strNodeName, "nodeNameText", 100, CInt(IIf(bPerson, Y1 - 35, Y1 - 30)))
      Dim txtNodeTitle As TextNode = do_AddTextNode(grpData, strNodeTitle, "nodeTitleText", 100, CInt(IIf(bPerson, Y1 - 20, Y1)))

      ' Add Email and Phone Number if a person record
      Dim txtEmail As TextNode = Nothing
      Dim txtPhone As TextNode = Nothing
      If bPerson Then
         txtEmail = do_AddTextNode(grpData, strNodeEmail, "nodeEmailAddressText", X1 - 115, Y1 - 5)
         txtPhone = do_AddTextNode(grpData, strNodePhone, "nodePhoneNumberText", X1 - 115, Y1 + 7)
      End If

      ' Add the Image
      Dim bmpNode As New BitmapNode(CType(imgNode, Bitmap))
      With bmpNode
         .Tag = "nodebmp"
         .Name = "nodebmp"
         .LineStyle.LineColor = Color.Transparent
         .PinPoint = New Point(X1 - 210, Y1 - 40)
      End With

      'Add a shape to the group
      grpData.AppendChild(bmpNode)

      ' Add the group to the diagram
      grpData.AppendChild(mPath)
      If Not txtNode Is Nothing Then
         grpData.AppendChild(txtNode)
      End If
      If Not txtNodeTitle Is Nothing Then
         grpData.AppendChild(txtNodeTitle)
      End If

      If bPerson And Not txtEmail Is Nothing Then
         grpData.AppendChild(txtEmail)
      End If
      If bPerson And Not txtPhone Is Nothing Then
         grpData.AppendChild(txtPhone)
      End If
      grpData.AppendChild(bmpNode)
      Diagram1.Model.AppendChild(grpData)
      With grpData
         .PinPoint = New System.Drawing.PointF(CSng(x), CSng(y))
      End With

      ' Create Link from Parent to Child
      If mpParent.NodeType <> "" Then
         Dim link As New LineConnector(groupParent.PinPoint, grpData.PinPoint)
         link.HeadDecorator.DecoratorShape = DecoratorShape.ArrowHead
         Diagram1.Model.AppendChild(link)
         grpData.CentralPort.TryConnect(link.HeadEndPoint)
         groupParent.CentralPort.TryConnect(link.TailEndPoint)
      End If

      Return grpData
   End Function
   ''' <summary>
   ''' Loads a saved chart into the form, but only when the source node's NodeType equals the plugin
   ''' id. A placeholder tree node tagged with the source becomes the root that RefreshTreeView
   ''' reuses. The SOAP snapshot is preferred; without one, the groups are rebuilt from Results
   ''' using the locale recorded in Specifications.
   ''' </summary>
   Protected Overrides Sub cloneFromData(ByVal mpSource As MyPortfolioDataRootNode)
      If mpSource Is Nothing = False Then
         ' Make sure that this is the correct Node Type
         If mpSource.NodeType = myPlugin.getPluginId Then
            bDisableUpdateTreeView = True
            Me.tvOrgChart.Nodes.Clear()
            Me.tvOrgChart.Nodes.Add(New TreeNode)
            Me.tvOrgChart.Nodes(0).Tag = mpSource

            ' Look for the presence of data
            Dim mpSerialNode As MyPortfolioNode = mpSource.UserSelections.FindChildNodeByType("nodeSerializedData", False)
            Dim bBuiltNode As Boolean = False
            If mpSerialNode Is Nothing = False Then
               Dim bNullByteData As Boolean = False
               ' A snapshot with Nothing or zero-length bytes counts as empty. Such a snapshot is
               ' next checked for URL-encoded SOAP text.
               If mpSerialNode.ByteData Is Nothing Then
                  bNullByteData = True
               ElseIf mpSerialNode.ByteData.Length <= 0 Then
                  bNullByteData = True
               End If
               If bNullByteData Then
                  ' Check to see if we are loading from Caesar.
                  If mpSerialNode.TextData Is Nothing = False AndAlso mpSerialNode.TextData.StartsWith("%3cSOAP-ENV%") Then
                     ' Decodes URL-encoded SOAP text into the byte field and clears the text, so
                     ' the byte path below loads it.
                     mpSerialNode.ByteData = System.Web.HttpUtility.UrlDecodeToBytes(mpSerialNode.TextData)
                     mpSerialNode.TextData = String.Empty
                  End If
               End If

               If mpSerialNode.ByteData Is Nothing = False AndAlso mpSerialNode.ByteData.Length > 0 Then
                  Dim strModelStream As New MemoryStream(mpSerialNode.ByteData)

                  Diagram1.LoadSoap(strModelStream)
                  bBuiltNode = True
               End If
            End If
            If bBuiltNode = False Then
               Dim strDBInPortfolio As String = mpSource.Specifications.Locale
               Dim culDBCult As System.Globalization.CultureInfo = System.Globalization.CultureInfo.GetCultureInfo(strDBInPortfolio)
               Dim fmtLocale As System.Globalization.NumberFormatInfo = culDBCult.NumberFormat
               ' Rebuilds groups from the Results hierarchy, starting with no parent group.
               CloneFromOldData(mpSource.Results, Nothing, fmtLocale)
            End If
         End If
         ' Runs for any non-Nothing source, even one with the wrong NodeType, so the tree is
         ' always rebuilt from whatever the diagram then holds.
         bDisableUpdateTreeView = False
         RefreshTreeView()
      End If
   End Sub
   ''' <summary>
   ''' Walks the data nodes depth first. Each recognised group type becomes a diagram group linked
   ''' to groupParent and becomes the parent for its own children. An unrecognised node passes
   ''' groupParent down, so its children attach to the nearest group ancestor. At the top level that
   ''' parent is Nothing, and the unrecognised node's subtree is skipped.
   ''' </summary>
   Private Sub CloneFromOldData(ByVal mpSource As MyPortfolioNode, ByVal groupParent As Group, ByVal fmtLocale As System.Globalization.NumberFormatInfo)
      fmtCloneLocale = fmtLocale
      ' Loop through all of the Child Nodes
      If mpSource Is Nothing = False Then
         For Each mpNode As MyPortfolioNode In mpSource.Children
            Dim strNodeType As String = mpNode.NodeType
            Dim grpNode As Group = Nothing
            Select Case strNodeType
               Case "nodeGroupOrganization"
                  grpNode = CreateGroupNode(mpNode, strNodeType, strNodeType, "nodeShapeOrganization", pbOrganization.Image, mpSource, groupParent, False)
               Case "nodeGroupDepartment"
                  grpNode = CreateGroupNode(mpNode, strNodeType, strNodeType, "nodeShapeDepartment", pbDepartment.Image, mpSource, groupParent, False)
               Case "nodeGroupContact"
                  grpNode = CreateGroupNode(mpNode, strNodeType, strNodeType, "nodeShapeContact", pbContact.Image, mpSource, groupParent, True)
               Case "nodeGroupProfessional"
                  grpNode = CreateGroupNode(mpNode, strNodeType, strNodeType, "nodeShapeProfessional", pbProfessional.Image, mpSource, groupParent, True)
               Case "nodeGroupSubjectMatterExpert"
                  grpNode = CreateGroupNode(mpNode, strNodeType, strNodeType, "nodeShapeSubjectMatterExpert", pbSubjectMatterExpert.Image, mpSource, groupParent, True)
               Case "nodeGroupInformationExpert"
                  grpNode = CreateGroupNode(mpNode, strNodeType, strNodeType, "nodeShapeInformationExpert", pbInformationExpert.Image, mpSource, groupParent, True)
               Case "nodeGroupOutlookContact"
                  grpNode = CreateGroupNode(mpNode, strNodeType, strNodeType, "nodeShapeOutlookContact", pbContact.Image, mpSource, groupParent, True)
               Case Else
                  grpNode = groupParent
            End Select
            ' Recursively Process the New Children Nodes
            If grpNode Is Nothing = False Then
               CloneFromOldData(mpNode, grpNode, fmtLocale)
            End If
         Next
      End If
   End Sub
#End Region

#Region "Expand - Collapse Treenode Methods"
   Private Sub bbExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbExpand.Click
      Me.tvOrgChart.ExpandAll()
   End Sub

   Private Sub bbCollapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCollapse.Click
      Me.tvOrgChart.CollapseAll()
   End Sub
#End Region

#Region "Search Org Chart Methods"
   ''' <summary>
   ''' Resets the search highlight on every node below the roots. Root nodes themselves are never
   ''' reset, matching FindRecursive, which never tests them.
   ''' </summary>
   Private Sub ClearBackColor()
      Dim treeNodeChild As TreeNode
      Dim treeCollection As TreeNodeCollection = Me.tvOrgChart.Nodes
      For Each treeNodeChild In treeCollection
         ClearRecursive(treeNodeChild)
      Next
   End Sub

   Private Sub ClearRecursive(ByVal treeNode As TreeNode)
      Dim tNodeOption As TreeNode
      For Each tNodeOption In treeNode.Nodes
         ' Clear the Background 
         tNodeOption.BackColor = Color.White

         ' Loop Through the Child Nodes
         ClearRecursive(tNodeOption)
      Next
   End Sub

   ''' <summary>
   ''' Does nothing when the search box is empty or holds only spaces. Otherwise it scans every node
   ''' below each root.
   ''' </summary>
   Private Sub FindByText()
      Dim treeNodeChild As TreeNode
      Dim treeCollection As TreeNodeCollection
      If Len(Trim(Me.tbSearch.Text)) > 0 Then
         treeCollection = Me.tvOrgChart.Nodes
         For Each treeNodeChild In treeCollection
            FindRecursive(treeNodeChild)
         Next
      End If
   End Sub

   ''' <summary>
   ''' Matching is a case-insensitive substring test against the untrimmed search text, so a leading
   ''' space is part of the pattern. Every match is highlighted yellow and scrolled into view, and
   ''' its ancestors are expanded.
   ''' </summary>
   Private Sub FindRecursive(ByVal tNode As TreeNode)
      Dim tNodeOption As TreeNode
      For Each tNodeOption In tNode.Nodes
         ' Check for the Search Text
         If InStr(LCase(tNodeOption.Text), LCase(Me.tbSearch.Text)) > 0 Then
            ' If we have the text, highlight the Node and make visible
            tNodeOption.BackColor = Color.Yellow
            tNodeOption.EnsureVisible()
         End If

         'Loop Through the Child Nodes
         FindRecursive(tNodeOption)
      Next
   End Sub

   Private Sub bbSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSearch.Click
      ' Old highlights are cleared first, so only matches for the current text stay yellow.
      ClearBackColor()
      FindByText()
   End Sub

   Private Sub btOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOk.Click
      ' btOk is the form's AcceptButton, so pressing Enter runs the same clear-then-search as the
      ' search button.
      ClearBackColor()
      FindByText()
   End Sub
#End Region
End Class
