<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrgChart
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrgChart))
        Me.bbSolutionComparisonReport = New ICreate.Controls.Bars.ButtonBar
        Me.bbCopyToMyPortfolio = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbClose = New ICreate.Controls.Bars.ButtonBarButton
        Me.SuperPanel1 = New ICreate.Controls.Bars.SuperPanel
        Me.TaskBar1 = New ICreate.Controls.Bars.TaskBar
        Me.tbPeopleAndPlaces = New ICreate.Controls.Bars.TaskBar
        Me.pbUnHappyFace = New System.Windows.Forms.PictureBox
        Me.pbHappyFace = New System.Windows.Forms.PictureBox
        Me.pbKey = New System.Windows.Forms.PictureBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.OrgChartDiagram = New System.Windows.Forms.TabPage
        Me.Diagram1 = New Syncfusion.Windows.Forms.Diagram.Controls.Diagram(Me.components)
        Me.Model = New Syncfusion.Windows.Forms.Diagram.Model(Me.components)
        Me.propertyEditor1 = New Syncfusion.Windows.Forms.Diagram.Controls.PropertyEditor(Me.components)
        Me.pbInformationExpert = New System.Windows.Forms.PictureBox
        Me.pbSubjectMatterExpert = New System.Windows.Forms.PictureBox
        Me.pbProfessional = New System.Windows.Forms.PictureBox
        Me.pbContact = New System.Windows.Forms.PictureBox
        Me.pbDepartment = New System.Windows.Forms.PictureBox
        Me.pbOrganization = New System.Windows.Forms.PictureBox
        Me.pbPin = New System.Windows.Forms.PictureBox
        Me.pbCoins = New System.Windows.Forms.PictureBox
        Me.toolBar1 = New System.Windows.Forms.ToolBar
        Me.toolBarButtonSelect = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonDirectionalLink = New System.Windows.Forms.ToolBarButton
        Me.toolBarButtonAutoLayout = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_PropertyEditor = New System.Windows.Forms.ToolBarButton
        Me.toolBarButtonDrawLine = New System.Windows.Forms.ToolBarButton
        Me.toolBarButtonDrawPolyline = New System.Windows.Forms.ToolBarButton
        Me.toolBarButtonDrawOrthogonalLine = New System.Windows.Forms.ToolBarButton
        Me.toolBarButtonDrawRectangle = New System.Windows.Forms.ToolBarButton
        Me.toolBarButtonDrawRoundRect = New System.Windows.Forms.ToolBarButton
        Me.toolBarButtonDrawPolygon = New System.Windows.Forms.ToolBarButton
        Me.toolBarButtonDrawCurve = New System.Windows.Forms.ToolBarButton
        Me.toolBarButtonDrawClosedCurve = New System.Windows.Forms.ToolBarButton
        Me.toolBarButtonDrawArc = New System.Windows.Forms.ToolBarButton
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.bbChartView = New ICreate.Controls.Bars.ButtonBar
        Me.Specifications = New System.Windows.Forms.TabPage
        Me.tvOrgChart = New System.Windows.Forms.TreeView
        Me.bbSearchMyPortfolio = New ICreate.Controls.Bars.ButtonBar
        Me.tbSearch = New System.Windows.Forms.TextBox
        Me.btOk = New System.Windows.Forms.Button
        Me.bbSearch = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbExpand = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCollapse = New ICreate.Controls.Bars.ButtonBarButton
        Me.tbAddOrganization = New ICreate.Controls.Bars.TaskBarItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.bbOpenOrgChartFile = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSaveOrgChartFile = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSelect = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbPan = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbZoomIn = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbGroup = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbUngroup = New ICreate.Controls.Bars.ButtonBarButton
        Me.tbAddDepartment = New ICreate.Controls.Bars.TaskBarItem
        Me.tbAddContact = New ICreate.Controls.Bars.TaskBarItem
        Me.tbAddKeyShape = New ICreate.Controls.Bars.TaskBarItem
        Me.tbAddHappyFaceShape = New ICreate.Controls.Bars.TaskBarItem
        Me.tbAddInformationExpert = New ICreate.Controls.Bars.TaskBarItem
        Me.tbAddSubjectMatterExpert = New ICreate.Controls.Bars.TaskBarItem
        Me.tbAddProfessional = New ICreate.Controls.Bars.TaskBarItem
        Me.tbAddUnHappyFaceShape = New ICreate.Controls.Bars.TaskBarItem
        Me.tbAddCoinsShape = New ICreate.Controls.Bars.TaskBarItem
        Me.tbAddPinShape = New ICreate.Controls.Bars.TaskBarItem
        Me.bbBringToFront = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSendToBack = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbPrint = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbPrintPreview = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbExport = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCopyToClipboard = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbPasteToClipboard = New ICreate.Controls.Bars.ButtonBarButton
        Me.tbAddOutlookContact = New ICreate.Controls.Bars.TaskBarItem
        Me.ButtonBarSeparator1 = New ICreate.Controls.Bars.ButtonBarSeparator
        Me.ButtonBarSeparator2 = New ICreate.Controls.Bars.ButtonBarSeparator
        Me.ButtonBarSeparator3 = New ICreate.Controls.Bars.ButtonBarSeparator
        Me.layoutForm = New System.Windows.Forms.TableLayoutPanel
        Me.bbZoomOut = New ICreate.Controls.Bars.ButtonBarButton
        CType(Me.bbSolutionComparisonReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperPanel1.SuspendLayout()
        CType(Me.TaskBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPeopleAndPlaces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbUnHappyFace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbHappyFace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbKey, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.OrgChartDiagram.SuspendLayout()
        CType(Me.Diagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Model, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.propertyEditor1.SuspendLayout()
        CType(Me.pbInformationExpert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSubjectMatterExpert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProfessional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOrganization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCoins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bbChartView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Specifications.SuspendLayout()
        CType(Me.bbSearchMyPortfolio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bbSearchMyPortfolio.SuspendLayout()
        Me.layoutForm.SuspendLayout()
        Me.SuspendLayout()
        '
        'bbSolutionComparisonReport
        '
        Me.bbSolutionComparisonReport.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.layoutForm.SetColumnSpan(Me.bbSolutionComparisonReport, 2)
        Me.bbSolutionComparisonReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bbSolutionComparisonReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bbSolutionComparisonReport.Location = New System.Drawing.Point(3, 591)
        Me.bbSolutionComparisonReport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bbSolutionComparisonReport.MenuPosition = ICreate.Controls.Bars.Position.Right
        Me.bbSolutionComparisonReport.Name = "bbSolutionComparisonReport"
        Me.bbSolutionComparisonReport.NumberOfDesignTimeItems = 7
        Me.bbSolutionComparisonReport.Size = New System.Drawing.Size(776, 37)
        Me.bbSolutionComparisonReport.TabIndex = 49
        Me.bbSolutionComparisonReport.Text = "ButtonBar1"
        '
        'bbCopyToMyPortfolio
        '
        Me.bbCopyToMyPortfolio.Image = CType(resources.GetObject("bbCopyToMyPortfolio.Image"), System.Drawing.Image)
        Me.bbCopyToMyPortfolio.Index = 5
        Me.bbCopyToMyPortfolio.MenuText = "Copy Tree View to My Portfolio"
        Me.bbCopyToMyPortfolio.Name = "bbCopyToMyPortfolio"
        Me.bbCopyToMyPortfolio.Parent = Me.bbSolutionComparisonReport
        Me.bbCopyToMyPortfolio.Tag = Nothing
        Me.bbCopyToMyPortfolio.Text = "Copy to My Portfolio"
        Me.bbCopyToMyPortfolio.Tip = "Copy Tree View to My Portfolio"
        '
        'bbClose
        '
        Me.bbClose.Image = CType(resources.GetObject("bbClose.Image"), System.Drawing.Image)
        Me.bbClose.Index = 6
        Me.bbClose.MenuText = "Close"
        Me.bbClose.Name = "bbClose"
        Me.bbClose.Parent = Me.bbSolutionComparisonReport
        Me.bbClose.Tag = Nothing
        Me.bbClose.Text = "Close"
        '
        'SuperPanel1
        '
        Me.SuperPanel1.Animation = CType(resources.GetObject("SuperPanel1.Animation"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel1.AnimationBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel1.AnimationFile = False
        Me.SuperPanel1.BackColor = System.Drawing.Color.Gray
        Me.SuperPanel1.BorderColor = System.Drawing.SystemColors.Control
        Me.SuperPanel1.BorderWidth = ICreate.Controls.Bars.BorderWidth.None
        Me.SuperPanel1.Controls.Add(Me.TaskBar1)
        Me.SuperPanel1.Controls.Add(Me.tbPeopleAndPlaces)
        Me.SuperPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperPanel1.Edge = 3
        Me.SuperPanel1.Image = CType(resources.GetObject("SuperPanel1.Image"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel1.ImageBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel1.ImageFile = False
        Me.SuperPanel1.Location = New System.Drawing.Point(3, 4)
        Me.SuperPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SuperPanel1.Name = "SuperPanel1"
        Me.SuperPanel1.Padding = New System.Windows.Forms.Padding(5)
        Me.SuperPanel1.Rounding = 0
        Me.SuperPanel1.RoundingCorners = CType(resources.GetObject("SuperPanel1.RoundingCorners"), ICreate.Controls.Bars.Rounding)
        Me.SuperPanel1.Size = New System.Drawing.Size(202, 579)
        Me.SuperPanel1.TabIndex = 55
        Me.SuperPanel1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.SuperPanel1.TitleFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SuperPanel1.TitleText = Nothing
        Me.SuperPanel1.Watermark = CType(resources.GetObject("SuperPanel1.Watermark"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel1.WatermarkBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel1.WatermarkFile = False
        '
        'TaskBar1
        '
        Me.TaskBar1.Animate = True
        Me.TaskBar1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TaskBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TaskBar1.ExpandedHeight = 234
        Me.TaskBar1.Location = New System.Drawing.Point(5, 345)
        Me.TaskBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TaskBar1.Name = "TaskBar1"
        Me.TaskBar1.NumberOfDesignTimeItems = 5
        Me.TaskBar1.Padding = New System.Windows.Forms.Padding(12, 6, 12, 0)
        Me.TaskBar1.Size = New System.Drawing.Size(192, 234)
        Me.TaskBar1.Style = ICreate.Controls.Bars.TaskBarStyle.Office2007
        Me.TaskBar1.TabIndex = 1
        Me.TaskBar1.Text = "Pictures"
        Me.TaskBar1.TitleFont = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TaskBar1.TitleImage = CType(resources.GetObject("TaskBar1.TitleImage"), System.Drawing.Image)
        Me.TaskBar1.Watermark = CType(resources.GetObject("TaskBar1.Watermark"), System.Drawing.Image)
        Me.TaskBar1.WatermarkBounds = New System.Drawing.Rectangle(310, 519, 37, 37)
        '
        'tbPeopleAndPlaces
        '
        Me.tbPeopleAndPlaces.Animate = True
        Me.tbPeopleAndPlaces.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbPeopleAndPlaces.Dock = System.Windows.Forms.DockStyle.Top
        Me.tbPeopleAndPlaces.ExpandedHeight = 340
        Me.tbPeopleAndPlaces.Location = New System.Drawing.Point(5, 5)
        Me.tbPeopleAndPlaces.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbPeopleAndPlaces.Name = "tbPeopleAndPlaces"
        Me.tbPeopleAndPlaces.NumberOfDesignTimeItems = 7
        Me.tbPeopleAndPlaces.Padding = New System.Windows.Forms.Padding(12, 6, 12, 0)
        Me.tbPeopleAndPlaces.Size = New System.Drawing.Size(192, 340)
        Me.tbPeopleAndPlaces.Style = ICreate.Controls.Bars.TaskBarStyle.Office2007
        Me.tbPeopleAndPlaces.TabIndex = 0
        Me.tbPeopleAndPlaces.Text = "People and Places"
        Me.tbPeopleAndPlaces.TitleFont = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.tbPeopleAndPlaces.TitleImage = CType(resources.GetObject("tbPeopleAndPlaces.TitleImage"), System.Drawing.Image)
        Me.tbPeopleAndPlaces.Watermark = CType(resources.GetObject("tbPeopleAndPlaces.Watermark"), System.Drawing.Image)
        Me.tbPeopleAndPlaces.WatermarkBounds = New System.Drawing.Rectangle(133, 1014, 37, 37)
        '
        'pbUnHappyFace
        '
        Me.pbUnHappyFace.Image = CType(resources.GetObject("pbUnHappyFace.Image"), System.Drawing.Image)
        Me.pbUnHappyFace.Location = New System.Drawing.Point(38, 385)
        Me.pbUnHappyFace.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbUnHappyFace.Name = "pbUnHappyFace"
        Me.pbUnHappyFace.Size = New System.Drawing.Size(37, 39)
        Me.pbUnHappyFace.TabIndex = 4
        Me.pbUnHappyFace.TabStop = False
        Me.pbUnHappyFace.Visible = False
        '
        'pbHappyFace
        '
        Me.pbHappyFace.Image = CType(resources.GetObject("pbHappyFace.Image"), System.Drawing.Image)
        Me.pbHappyFace.Location = New System.Drawing.Point(38, 338)
        Me.pbHappyFace.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbHappyFace.Name = "pbHappyFace"
        Me.pbHappyFace.Size = New System.Drawing.Size(37, 39)
        Me.pbHappyFace.TabIndex = 3
        Me.pbHappyFace.TabStop = False
        Me.pbHappyFace.Visible = False
        '
        'pbKey
        '
        Me.pbKey.Image = CType(resources.GetObject("pbKey.Image"), System.Drawing.Image)
        Me.pbKey.Location = New System.Drawing.Point(83, 338)
        Me.pbKey.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbKey.Name = "pbKey"
        Me.pbKey.Size = New System.Drawing.Size(37, 39)
        Me.pbKey.TabIndex = 2
        Me.pbKey.TabStop = False
        Me.pbKey.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.AllowDrop = True
        Me.TabControl1.Controls.Add(Me.OrgChartDiagram)
        Me.TabControl1.Controls.Add(Me.Specifications)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(211, 4)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(568, 579)
        Me.TabControl1.TabIndex = 56
        '
        'OrgChartDiagram
        '
        Me.OrgChartDiagram.Controls.Add(Me.Diagram1)
        Me.OrgChartDiagram.Controls.Add(Me.propertyEditor1)
        Me.OrgChartDiagram.Controls.Add(Me.toolBar1)
        Me.OrgChartDiagram.Controls.Add(Me.bbChartView)
        Me.OrgChartDiagram.ImageIndex = 25
        Me.OrgChartDiagram.Location = New System.Drawing.Point(4, 27)
        Me.OrgChartDiagram.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OrgChartDiagram.Name = "OrgChartDiagram"
        Me.OrgChartDiagram.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OrgChartDiagram.Size = New System.Drawing.Size(560, 548)
        Me.OrgChartDiagram.TabIndex = 1
        Me.OrgChartDiagram.Text = "Org Chart Diagram"
        Me.OrgChartDiagram.UseVisualStyleBackColor = True
        '
        'Diagram1
        '
        Me.Diagram1.AllowDrop = True
        Me.Diagram1.Controller.PasteOffset = New System.Drawing.SizeF(10.0!, 10.0!)
        Me.Diagram1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Diagram1.HScroll = True
        Me.Diagram1.LayoutManager = Nothing
        Me.Diagram1.Location = New System.Drawing.Point(3, 49)
        Me.Diagram1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Diagram1.Model = Me.Model
        Me.Diagram1.Name = "Diagram1"
        Me.Diagram1.Office2007ScrollBars = True
        Me.Diagram1.ScrollGranularity = 0.1!
        Me.Diagram1.ShowRulers = True
        Me.Diagram1.Size = New System.Drawing.Size(442, 439)
        Me.Diagram1.SmartSizeBox = False
        Me.Diagram1.TabIndex = 0
        Me.Diagram1.Text = "Diagram1"
        Me.Diagram1.View.Grid.HorizontalSpacing = 10.0!
        Me.Diagram1.View.Grid.VerticalSpacing = 10.0!
        Me.Diagram1.View.MouseTrackingEnabled = False
        Me.Diagram1.View.PageBorderStyle.BorderColor = System.Drawing.Color.Transparent
        Me.Diagram1.VScroll = True
        '
        'Model
        '
        Me.Model.BackgroundStyle.Color = System.Drawing.Color.White
        Me.Model.BackgroundStyle.MeasureUnit = Syncfusion.Windows.Forms.Diagram.MeasureUnits.Inch
        Me.Model.BackgroundStyle.PathBrushStyle = Syncfusion.Windows.Forms.Diagram.PathGradientBrushStyle.LightToDark
        Me.Model.CanUngroup = False
        Me.Model.HeaderFooterData.Footer.AutoBounds = False
        Me.Model.HeaderFooterData.Footer.BorderStyle.Color = System.Drawing.Color.Transparent
        Me.Model.HeaderFooterData.Header.AutoBounds = False
        Me.Model.HeaderFooterData.Header.BorderStyle.Color = System.Drawing.Color.Transparent
        Me.Model.LineBridgeSize = 0.0!
        Me.Model.MeasurementUnits = Syncfusion.Windows.Forms.Diagram.MeasureUnits.Inch
        Me.Model.ShadowStyle.Color = System.Drawing.Color.DimGray
        Me.Model.ShadowStyle.ForeColor = System.Drawing.Color.DimGray
        Me.Model.ShadowStyle.MeasureUnit = Syncfusion.Windows.Forms.Diagram.MeasureUnits.Inch
        Me.Model.ShadowStyle.OffsetX = 0.08333334!
        Me.Model.ShadowStyle.OffsetY = 0.08333334!
        Me.Model.Size = New System.Drawing.SizeF(17.0!, 22.0!)
        '
        'propertyEditor1
        '
        Me.propertyEditor1.Controls.Add(Me.pbInformationExpert)
        Me.propertyEditor1.Controls.Add(Me.pbSubjectMatterExpert)
        Me.propertyEditor1.Controls.Add(Me.pbProfessional)
        Me.propertyEditor1.Controls.Add(Me.pbContact)
        Me.propertyEditor1.Controls.Add(Me.pbDepartment)
        Me.propertyEditor1.Controls.Add(Me.pbOrganization)
        Me.propertyEditor1.Controls.Add(Me.pbPin)
        Me.propertyEditor1.Controls.Add(Me.pbCoins)
        Me.propertyEditor1.Controls.Add(Me.pbHappyFace)
        Me.propertyEditor1.Controls.Add(Me.pbUnHappyFace)
        Me.propertyEditor1.Controls.Add(Me.pbKey)
        Me.propertyEditor1.Diagram = Me.Diagram1
        Me.propertyEditor1.Dock = System.Windows.Forms.DockStyle.Right
        Me.propertyEditor1.Location = New System.Drawing.Point(445, 49)
        Me.propertyEditor1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.propertyEditor1.Name = "propertyEditor1"
        Me.propertyEditor1.Size = New System.Drawing.Size(112, 439)
        Me.propertyEditor1.TabIndex = 16
        Me.propertyEditor1.Visible = False
        '
        'pbInformationExpert
        '
        Me.pbInformationExpert.Image = CType(resources.GetObject("pbInformationExpert.Image"), System.Drawing.Image)
        Me.pbInformationExpert.Location = New System.Drawing.Point(127, 176)
        Me.pbInformationExpert.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbInformationExpert.Name = "pbInformationExpert"
        Me.pbInformationExpert.Size = New System.Drawing.Size(37, 39)
        Me.pbInformationExpert.TabIndex = 12
        Me.pbInformationExpert.TabStop = False
        Me.pbInformationExpert.Visible = False
        '
        'pbSubjectMatterExpert
        '
        Me.pbSubjectMatterExpert.Image = CType(resources.GetObject("pbSubjectMatterExpert.Image"), System.Drawing.Image)
        Me.pbSubjectMatterExpert.Location = New System.Drawing.Point(83, 176)
        Me.pbSubjectMatterExpert.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbSubjectMatterExpert.Name = "pbSubjectMatterExpert"
        Me.pbSubjectMatterExpert.Size = New System.Drawing.Size(37, 39)
        Me.pbSubjectMatterExpert.TabIndex = 11
        Me.pbSubjectMatterExpert.TabStop = False
        Me.pbSubjectMatterExpert.Visible = False
        '
        'pbProfessional
        '
        Me.pbProfessional.Image = CType(resources.GetObject("pbProfessional.Image"), System.Drawing.Image)
        Me.pbProfessional.Location = New System.Drawing.Point(38, 176)
        Me.pbProfessional.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbProfessional.Name = "pbProfessional"
        Me.pbProfessional.Size = New System.Drawing.Size(37, 39)
        Me.pbProfessional.TabIndex = 10
        Me.pbProfessional.TabStop = False
        Me.pbProfessional.Visible = False
        '
        'pbContact
        '
        Me.pbContact.Image = CType(resources.GetObject("pbContact.Image"), System.Drawing.Image)
        Me.pbContact.Location = New System.Drawing.Point(127, 129)
        Me.pbContact.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbContact.Name = "pbContact"
        Me.pbContact.Size = New System.Drawing.Size(37, 39)
        Me.pbContact.TabIndex = 9
        Me.pbContact.TabStop = False
        Me.pbContact.Visible = False
        '
        'pbDepartment
        '
        Me.pbDepartment.Image = CType(resources.GetObject("pbDepartment.Image"), System.Drawing.Image)
        Me.pbDepartment.Location = New System.Drawing.Point(83, 129)
        Me.pbDepartment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbDepartment.Name = "pbDepartment"
        Me.pbDepartment.Size = New System.Drawing.Size(37, 39)
        Me.pbDepartment.TabIndex = 8
        Me.pbDepartment.TabStop = False
        Me.pbDepartment.Visible = False
        '
        'pbOrganization
        '
        Me.pbOrganization.Image = CType(resources.GetObject("pbOrganization.Image"), System.Drawing.Image)
        Me.pbOrganization.Location = New System.Drawing.Point(38, 129)
        Me.pbOrganization.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbOrganization.Name = "pbOrganization"
        Me.pbOrganization.Size = New System.Drawing.Size(37, 39)
        Me.pbOrganization.TabIndex = 7
        Me.pbOrganization.TabStop = False
        Me.pbOrganization.Visible = False
        '
        'pbPin
        '
        Me.pbPin.Image = CType(resources.GetObject("pbPin.Image"), System.Drawing.Image)
        Me.pbPin.Location = New System.Drawing.Point(127, 338)
        Me.pbPin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbPin.Name = "pbPin"
        Me.pbPin.Size = New System.Drawing.Size(37, 39)
        Me.pbPin.TabIndex = 6
        Me.pbPin.TabStop = False
        Me.pbPin.Visible = False
        '
        'pbCoins
        '
        Me.pbCoins.Image = CType(resources.GetObject("pbCoins.Image"), System.Drawing.Image)
        Me.pbCoins.Location = New System.Drawing.Point(83, 385)
        Me.pbCoins.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbCoins.Name = "pbCoins"
        Me.pbCoins.Size = New System.Drawing.Size(37, 39)
        Me.pbCoins.TabIndex = 5
        Me.pbCoins.TabStop = False
        Me.pbCoins.Visible = False
        '
        'toolBar1
        '
        Me.toolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.toolBarButtonSelect, Me.ToolBarButtonDirectionalLink, Me.toolBarButtonAutoLayout, Me.ToolBarButton_PropertyEditor, Me.toolBarButtonDrawLine, Me.toolBarButtonDrawPolyline, Me.toolBarButtonDrawOrthogonalLine, Me.toolBarButtonDrawRectangle, Me.toolBarButtonDrawRoundRect, Me.toolBarButtonDrawPolygon, Me.toolBarButtonDrawCurve, Me.toolBarButtonDrawClosedCurve, Me.toolBarButtonDrawArc})
        Me.toolBar1.DropDownArrows = True
        Me.toolBar1.ImageList = Me.imageList1
        Me.toolBar1.Location = New System.Drawing.Point(3, 4)
        Me.toolBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.toolBar1.Name = "toolBar1"
        Me.toolBar1.ShowToolTips = True
        Me.toolBar1.Size = New System.Drawing.Size(554, 45)
        Me.toolBar1.TabIndex = 15
        '
        'toolBarButtonSelect
        '
        Me.toolBarButtonSelect.ImageIndex = 0
        Me.toolBarButtonSelect.Name = "toolBarButtonSelect"
        Me.toolBarButtonSelect.Pushed = True
        Me.toolBarButtonSelect.Tag = "SelectTool"
        Me.toolBarButtonSelect.ToolTipText = "Select"
        '
        'ToolBarButtonDirectionalLink
        '
        Me.ToolBarButtonDirectionalLink.ImageIndex = 12
        Me.ToolBarButtonDirectionalLink.Name = "ToolBarButtonDirectionalLink"
        Me.ToolBarButtonDirectionalLink.Tag = "DirectionalLink"
        Me.ToolBarButtonDirectionalLink.Text = "Dir. Link"
        Me.ToolBarButtonDirectionalLink.ToolTipText = "Directional Link"
        '
        'toolBarButtonAutoLayout
        '
        Me.toolBarButtonAutoLayout.ImageIndex = 11
        Me.toolBarButtonAutoLayout.Name = "toolBarButtonAutoLayout"
        Me.toolBarButtonAutoLayout.Tag = "AutoLayout"
        Me.toolBarButtonAutoLayout.Text = "Auto Layout"
        '
        'ToolBarButton_PropertyEditor
        '
        Me.ToolBarButton_PropertyEditor.ImageIndex = 10
        Me.ToolBarButton_PropertyEditor.Name = "ToolBarButton_PropertyEditor"
        Me.ToolBarButton_PropertyEditor.Tag = "PropertyEditor"
        Me.ToolBarButton_PropertyEditor.Text = "Property Editor"
        '
        'toolBarButtonDrawLine
        '
        Me.toolBarButtonDrawLine.ImageIndex = 1
        Me.toolBarButtonDrawLine.Name = "toolBarButtonDrawLine"
        Me.toolBarButtonDrawLine.Tag = "LineTool"
        Me.toolBarButtonDrawLine.ToolTipText = "Line"
        '
        'toolBarButtonDrawPolyline
        '
        Me.toolBarButtonDrawPolyline.ImageIndex = 2
        Me.toolBarButtonDrawPolyline.Name = "toolBarButtonDrawPolyline"
        Me.toolBarButtonDrawPolyline.Tag = "PolyLineTool"
        Me.toolBarButtonDrawPolyline.ToolTipText = "Polyline"
        '
        'toolBarButtonDrawOrthogonalLine
        '
        Me.toolBarButtonDrawOrthogonalLine.ImageIndex = 3
        Me.toolBarButtonDrawOrthogonalLine.Name = "toolBarButtonDrawOrthogonalLine"
        Me.toolBarButtonDrawOrthogonalLine.Tag = "OrthogonalLinkTool"
        Me.toolBarButtonDrawOrthogonalLine.ToolTipText = "Orthogonal Line"
        '
        'toolBarButtonDrawRectangle
        '
        Me.toolBarButtonDrawRectangle.ImageIndex = 4
        Me.toolBarButtonDrawRectangle.Name = "toolBarButtonDrawRectangle"
        Me.toolBarButtonDrawRectangle.Tag = "RectangleTool"
        Me.toolBarButtonDrawRectangle.ToolTipText = "Rectangle"
        '
        'toolBarButtonDrawRoundRect
        '
        Me.toolBarButtonDrawRoundRect.ImageIndex = 5
        Me.toolBarButtonDrawRoundRect.Name = "toolBarButtonDrawRoundRect"
        Me.toolBarButtonDrawRoundRect.Tag = "RoundRectTool"
        Me.toolBarButtonDrawRoundRect.ToolTipText = "Rounded Rectangle"
        '
        'toolBarButtonDrawPolygon
        '
        Me.toolBarButtonDrawPolygon.ImageIndex = 6
        Me.toolBarButtonDrawPolygon.Name = "toolBarButtonDrawPolygon"
        Me.toolBarButtonDrawPolygon.Tag = "PolygonTool"
        Me.toolBarButtonDrawPolygon.ToolTipText = "Polygon"
        '
        'toolBarButtonDrawCurve
        '
        Me.toolBarButtonDrawCurve.ImageIndex = 7
        Me.toolBarButtonDrawCurve.Name = "toolBarButtonDrawCurve"
        Me.toolBarButtonDrawCurve.Tag = "CurveTool"
        Me.toolBarButtonDrawCurve.ToolTipText = "Curve"
        '
        'toolBarButtonDrawClosedCurve
        '
        Me.toolBarButtonDrawClosedCurve.ImageIndex = 8
        Me.toolBarButtonDrawClosedCurve.Name = "toolBarButtonDrawClosedCurve"
        Me.toolBarButtonDrawClosedCurve.Tag = "ClosedCurveTool"
        Me.toolBarButtonDrawClosedCurve.ToolTipText = "Closed Curve"
        '
        'toolBarButtonDrawArc
        '
        Me.toolBarButtonDrawArc.ImageIndex = 9
        Me.toolBarButtonDrawArc.Name = "toolBarButtonDrawArc"
        Me.toolBarButtonDrawArc.Tag = "SplineTool"
        Me.toolBarButtonDrawArc.ToolTipText = "Spline"
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Fuchsia
        Me.imageList1.Images.SetKeyName(0, "arrow.png")
        Me.imageList1.Images.SetKeyName(1, "line_tool.png")
        Me.imageList1.Images.SetKeyName(2, "polyline_tool.png")
        Me.imageList1.Images.SetKeyName(3, "orthogonalline_tool.png")
        Me.imageList1.Images.SetKeyName(4, "rectangle_tool.png")
        Me.imageList1.Images.SetKeyName(5, "roundedrec_tool.png")
        Me.imageList1.Images.SetKeyName(6, "polygon_tool.png")
        Me.imageList1.Images.SetKeyName(7, "spline_tool.png")
        Me.imageList1.Images.SetKeyName(8, "closedcurve_tool.png")
        Me.imageList1.Images.SetKeyName(9, "spline_tool.png")
        Me.imageList1.Images.SetKeyName(10, "property_editor.png")
        Me.imageList1.Images.SetKeyName(11, "Wizard 16 h p.png")
        Me.imageList1.Images.SetKeyName(12, "Link 16 h p.png")
        '
        'bbChartView
        '
        Me.bbChartView.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.bbChartView.Animate = True
        Me.bbChartView.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.bbChartView.CheckedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bbChartView.Cursor = System.Windows.Forms.Cursors.Default
        Me.bbChartView.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bbChartView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bbChartView.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.bbChartView.Location = New System.Drawing.Point(3, 488)
        Me.bbChartView.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bbChartView.MenuPosition = ICreate.Controls.Bars.Position.Right
        Me.bbChartView.Name = "bbChartView"
        Me.bbChartView.NumberOfDesignTimeItems = 13
        Me.bbChartView.Size = New System.Drawing.Size(554, 56)
        Me.bbChartView.Style = ICreate.Controls.Bars.ButtonBarStyle.Office2007
        Me.bbChartView.TabIndex = 14
        Me.bbChartView.Text = "ButtonBar2"
        '
        'Specifications
        '
        Me.Specifications.Controls.Add(Me.tvOrgChart)
        Me.Specifications.Controls.Add(Me.bbSearchMyPortfolio)
        Me.Specifications.ImageIndex = 0
        Me.Specifications.Location = New System.Drawing.Point(4, 25)
        Me.Specifications.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Specifications.Name = "Specifications"
        Me.Specifications.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Specifications.Size = New System.Drawing.Size(560, 550)
        Me.Specifications.TabIndex = 0
        Me.Specifications.Text = "Specifications"
        Me.Specifications.UseVisualStyleBackColor = True
        '
        'tvOrgChart
        '
        Me.tvOrgChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvOrgChart.Location = New System.Drawing.Point(3, 4)
        Me.tvOrgChart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tvOrgChart.Name = "tvOrgChart"
        Me.tvOrgChart.Size = New System.Drawing.Size(554, 503)
        Me.tvOrgChart.TabIndex = 0
        '
        'bbSearchMyPortfolio
        '
        Me.bbSearchMyPortfolio.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.bbSearchMyPortfolio.Animate = True
        Me.bbSearchMyPortfolio.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.bbSearchMyPortfolio.CheckedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bbSearchMyPortfolio.Controls.Add(Me.tbSearch)
        Me.bbSearchMyPortfolio.Controls.Add(Me.btOk)
        Me.bbSearchMyPortfolio.Cursor = System.Windows.Forms.Cursors.Default
        Me.bbSearchMyPortfolio.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bbSearchMyPortfolio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bbSearchMyPortfolio.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.bbSearchMyPortfolio.Location = New System.Drawing.Point(3, 507)
        Me.bbSearchMyPortfolio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bbSearchMyPortfolio.MenuPosition = ICreate.Controls.Bars.Position.Right
        Me.bbSearchMyPortfolio.Name = "bbSearchMyPortfolio"
        Me.bbSearchMyPortfolio.NumberOfDesignTimeItems = 3
        Me.bbSearchMyPortfolio.Size = New System.Drawing.Size(554, 39)
        Me.bbSearchMyPortfolio.Style = ICreate.Controls.Bars.ButtonBarStyle.Office2007
        Me.bbSearchMyPortfolio.TabIndex = 13
        Me.bbSearchMyPortfolio.Text = "ButtonBar2"
        '
        'tbSearch
        '
        Me.tbSearch.Location = New System.Drawing.Point(377, 8)
        Me.tbSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbSearch.Name = "tbSearch"
        Me.tbSearch.Size = New System.Drawing.Size(150, 26)
        Me.tbSearch.TabIndex = 13
        '
        'btOk
        '
        Me.btOk.Image = CType(resources.GetObject("btOk.Image"), System.Drawing.Image)
        Me.btOk.Location = New System.Drawing.Point(533, 8)
        Me.btOk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btOk.Name = "btOk"
        Me.btOk.Size = New System.Drawing.Size(28, 30)
        Me.btOk.TabIndex = 14
        Me.btOk.UseVisualStyleBackColor = True
        '
        'bbSearch
        '
        Me.bbSearch.Image = CType(resources.GetObject("bbSearch.Image"), System.Drawing.Image)
        Me.bbSearch.Index = 2
        Me.bbSearch.MenuText = "Search in My Portfolio"
        Me.bbSearch.Name = "bbSearch"
        Me.bbSearch.Parent = Me.bbSearchMyPortfolio
        Me.bbSearch.Tag = Nothing
        Me.bbSearch.Text = "Search Org Chart"
        '
        'bbExpand
        '
        Me.bbExpand.Image = CType(resources.GetObject("bbExpand.Image"), System.Drawing.Image)
        Me.bbExpand.Index = 0
        Me.bbExpand.MenuText = "ButtonBarButton1"
        Me.bbExpand.Name = "bbExpand"
        Me.bbExpand.Parent = Me.bbSearchMyPortfolio
        Me.bbExpand.Tag = Nothing
        Me.bbExpand.Text = "Expand"
        '
        'bbCollapse
        '
        Me.bbCollapse.Image = CType(resources.GetObject("bbCollapse.Image"), System.Drawing.Image)
        Me.bbCollapse.Index = 1
        Me.bbCollapse.MenuText = "ButtonBarButton1"
        Me.bbCollapse.Name = "bbCollapse"
        Me.bbCollapse.Parent = Me.bbSearchMyPortfolio
        Me.bbCollapse.Tag = Nothing
        Me.bbCollapse.Text = "Collapse"
        '
        'tbAddOrganization
        '
        Me.tbAddOrganization.Image = CType(resources.GetObject("tbAddOrganization.Image"), System.Drawing.Image)
        Me.tbAddOrganization.Index = 0
        Me.tbAddOrganization.Name = "tbAddOrganization"
        Me.tbAddOrganization.Parent = Me.tbPeopleAndPlaces
        Me.tbAddOrganization.Tag = Nothing
        Me.tbAddOrganization.Text = "Add Organization"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'bbOpenOrgChartFile
        '
        Me.bbOpenOrgChartFile.Image = CType(resources.GetObject("bbOpenOrgChartFile.Image"), System.Drawing.Image)
        Me.bbOpenOrgChartFile.Index = 0
        Me.bbOpenOrgChartFile.MenuText = "Open File"
        Me.bbOpenOrgChartFile.Name = "bbOpenOrgChartFile"
        Me.bbOpenOrgChartFile.Parent = Me.bbSolutionComparisonReport
        Me.bbOpenOrgChartFile.Tag = Nothing
        Me.bbOpenOrgChartFile.Text = "Open"
        Me.bbOpenOrgChartFile.Tip = "Open Org Chart File"
        '
        'bbSaveOrgChartFile
        '
        Me.bbSaveOrgChartFile.Image = CType(resources.GetObject("bbSaveOrgChartFile.Image"), System.Drawing.Image)
        Me.bbSaveOrgChartFile.Index = 1
        Me.bbSaveOrgChartFile.MenuText = "Save File"
        Me.bbSaveOrgChartFile.Name = "bbSaveOrgChartFile"
        Me.bbSaveOrgChartFile.Parent = Me.bbSolutionComparisonReport
        Me.bbSaveOrgChartFile.Tag = Nothing
        Me.bbSaveOrgChartFile.Text = "Save"
        Me.bbSaveOrgChartFile.Tip = "Save Org Chart File"
        '
        'bbSelect
        '
        Me.bbSelect.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbSelect.Image = CType(resources.GetObject("bbSelect.Image"), System.Drawing.Image)
        Me.bbSelect.Index = 6
        Me.bbSelect.MenuText = "Select"
        Me.bbSelect.Name = "bbSelect"
        Me.bbSelect.Parent = Me.bbChartView
        Me.bbSelect.Tag = Nothing
        Me.bbSelect.Text = "Select"
        Me.bbSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'bbPan
        '
        Me.bbPan.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbPan.Image = CType(resources.GetObject("bbPan.Image"), System.Drawing.Image)
        Me.bbPan.Index = 10
        Me.bbPan.MenuText = "Pan"
        Me.bbPan.Name = "bbPan"
        Me.bbPan.Parent = Me.bbChartView
        Me.bbPan.Tag = Nothing
        Me.bbPan.Text = "Pan"
        Me.bbPan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'bbZoomIn
        '
        Me.bbZoomIn.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbZoomIn.Image = CType(resources.GetObject("bbZoomIn.Image"), System.Drawing.Image)
        Me.bbZoomIn.Index = 11
        Me.bbZoomIn.MenuText = "Zoom In"
        Me.bbZoomIn.Name = "bbZoomIn"
        Me.bbZoomIn.Parent = Me.bbChartView
        Me.bbZoomIn.Tag = Nothing
        Me.bbZoomIn.Text = "Zoom In"
        Me.bbZoomIn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'bbGroup
        '
        Me.bbGroup.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbGroup.Image = CType(resources.GetObject("bbGroup.Image"), System.Drawing.Image)
        Me.bbGroup.Index = 7
        Me.bbGroup.MenuText = "Group"
        Me.bbGroup.Name = "bbGroup"
        Me.bbGroup.Parent = Me.bbChartView
        Me.bbGroup.Tag = Nothing
        Me.bbGroup.Text = "Group"
        Me.bbGroup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'bbUngroup
        '
        Me.bbUngroup.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbUngroup.Image = CType(resources.GetObject("bbUngroup.Image"), System.Drawing.Image)
        Me.bbUngroup.Index = 8
        Me.bbUngroup.MenuText = "Ungroup"
        Me.bbUngroup.Name = "bbUngroup"
        Me.bbUngroup.Parent = Me.bbChartView
        Me.bbUngroup.Tag = Nothing
        Me.bbUngroup.Text = "Ungroup"
        Me.bbUngroup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbAddDepartment
        '
        Me.tbAddDepartment.Image = CType(resources.GetObject("tbAddDepartment.Image"), System.Drawing.Image)
        Me.tbAddDepartment.Index = 1
        Me.tbAddDepartment.Name = "tbAddDepartment"
        Me.tbAddDepartment.Parent = Me.tbPeopleAndPlaces
        Me.tbAddDepartment.Tag = Nothing
        Me.tbAddDepartment.Text = "Add Department"
        '
        'tbAddContact
        '
        Me.tbAddContact.Image = CType(resources.GetObject("tbAddContact.Image"), System.Drawing.Image)
        Me.tbAddContact.Index = 2
        Me.tbAddContact.Name = "tbAddContact"
        Me.tbAddContact.Parent = Me.tbPeopleAndPlaces
        Me.tbAddContact.Tag = Nothing
        Me.tbAddContact.Text = "Add Contact"
        '
        'tbAddKeyShape
        '
        Me.tbAddKeyShape.Image = CType(resources.GetObject("tbAddKeyShape.Image"), System.Drawing.Image)
        Me.tbAddKeyShape.Index = 1
        Me.tbAddKeyShape.Name = "tbAddKeyShape"
        Me.tbAddKeyShape.Parent = Me.TaskBar1
        Me.tbAddKeyShape.Tag = Nothing
        Me.tbAddKeyShape.Text = "Add Key"
        '
        'tbAddHappyFaceShape
        '
        Me.tbAddHappyFaceShape.Image = CType(resources.GetObject("tbAddHappyFaceShape.Image"), System.Drawing.Image)
        Me.tbAddHappyFaceShape.Index = 3
        Me.tbAddHappyFaceShape.Name = "tbAddHappyFaceShape"
        Me.tbAddHappyFaceShape.Parent = Me.TaskBar1
        Me.tbAddHappyFaceShape.Tag = Nothing
        Me.tbAddHappyFaceShape.Text = "Add Happy Face"
        '
        'tbAddInformationExpert
        '
        Me.tbAddInformationExpert.Image = CType(resources.GetObject("tbAddInformationExpert.Image"), System.Drawing.Image)
        Me.tbAddInformationExpert.Index = 5
        Me.tbAddInformationExpert.Name = "tbAddInformationExpert"
        Me.tbAddInformationExpert.Parent = Me.tbPeopleAndPlaces
        Me.tbAddInformationExpert.Tag = Nothing
        Me.tbAddInformationExpert.Text = "Add Information Expert"
        '
        'tbAddSubjectMatterExpert
        '
        Me.tbAddSubjectMatterExpert.Image = CType(resources.GetObject("tbAddSubjectMatterExpert.Image"), System.Drawing.Image)
        Me.tbAddSubjectMatterExpert.Index = 4
        Me.tbAddSubjectMatterExpert.Name = "tbAddSubjectMatterExpert"
        Me.tbAddSubjectMatterExpert.Parent = Me.tbPeopleAndPlaces
        Me.tbAddSubjectMatterExpert.Tag = Nothing
        Me.tbAddSubjectMatterExpert.Text = "Add Subject Matter Expert"
        '
        'tbAddProfessional
        '
        Me.tbAddProfessional.Image = CType(resources.GetObject("tbAddProfessional.Image"), System.Drawing.Image)
        Me.tbAddProfessional.Index = 3
        Me.tbAddProfessional.Name = "tbAddProfessional"
        Me.tbAddProfessional.Parent = Me.tbPeopleAndPlaces
        Me.tbAddProfessional.Tag = Nothing
        Me.tbAddProfessional.Text = "Add Professional"
        '
        'tbAddUnHappyFaceShape
        '
        Me.tbAddUnHappyFaceShape.Image = CType(resources.GetObject("tbAddUnHappyFaceShape.Image"), System.Drawing.Image)
        Me.tbAddUnHappyFaceShape.Index = 4
        Me.tbAddUnHappyFaceShape.Name = "tbAddUnHappyFaceShape"
        Me.tbAddUnHappyFaceShape.Parent = Me.TaskBar1
        Me.tbAddUnHappyFaceShape.Tag = Nothing
        Me.tbAddUnHappyFaceShape.Text = "Add Un Happy Face"
        '
        'tbAddCoinsShape
        '
        Me.tbAddCoinsShape.Image = CType(resources.GetObject("tbAddCoinsShape.Image"), System.Drawing.Image)
        Me.tbAddCoinsShape.Index = 2
        Me.tbAddCoinsShape.Name = "tbAddCoinsShape"
        Me.tbAddCoinsShape.Parent = Me.TaskBar1
        Me.tbAddCoinsShape.Tag = Nothing
        Me.tbAddCoinsShape.Text = "Add Coins"
        '
        'tbAddPinShape
        '
        Me.tbAddPinShape.Image = CType(resources.GetObject("tbAddPinShape.Image"), System.Drawing.Image)
        Me.tbAddPinShape.Index = 0
        Me.tbAddPinShape.Name = "tbAddPinShape"
        Me.tbAddPinShape.Parent = Me.TaskBar1
        Me.tbAddPinShape.Tag = Nothing
        Me.tbAddPinShape.Text = "Add Pin"
        '
        'bbBringToFront
        '
        Me.bbBringToFront.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbBringToFront.Image = CType(resources.GetObject("bbBringToFront.Image"), System.Drawing.Image)
        Me.bbBringToFront.Index = 3
        Me.bbBringToFront.MenuText = "Bring to Front"
        Me.bbBringToFront.Name = "bbBringToFront"
        Me.bbBringToFront.Parent = Me.bbChartView
        Me.bbBringToFront.Tag = Nothing
        Me.bbBringToFront.Text = "Bring to Front"
        Me.bbBringToFront.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'bbSendToBack
        '
        Me.bbSendToBack.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbSendToBack.Image = CType(resources.GetObject("bbSendToBack.Image"), System.Drawing.Image)
        Me.bbSendToBack.Index = 4
        Me.bbSendToBack.MenuText = "Send to Back"
        Me.bbSendToBack.Name = "bbSendToBack"
        Me.bbSendToBack.Parent = Me.bbChartView
        Me.bbSendToBack.Tag = Nothing
        Me.bbSendToBack.Text = "Send to Back"
        Me.bbSendToBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'bbPrint
        '
        Me.bbPrint.Image = CType(resources.GetObject("bbPrint.Image"), System.Drawing.Image)
        Me.bbPrint.Index = 4
        Me.bbPrint.MenuText = "Print"
        Me.bbPrint.Name = "bbPrint"
        Me.bbPrint.Parent = Me.bbSolutionComparisonReport
        Me.bbPrint.Tag = Nothing
        Me.bbPrint.Text = "Print"
        '
        'bbPrintPreview
        '
        Me.bbPrintPreview.Image = CType(resources.GetObject("bbPrintPreview.Image"), System.Drawing.Image)
        Me.bbPrintPreview.Index = 3
        Me.bbPrintPreview.MenuText = "Print Preview"
        Me.bbPrintPreview.Name = "bbPrintPreview"
        Me.bbPrintPreview.Parent = Me.bbSolutionComparisonReport
        Me.bbPrintPreview.Tag = Nothing
        Me.bbPrintPreview.Text = "Print Preview"
        '
        'bbExport
        '
        Me.bbExport.Image = CType(resources.GetObject("bbExport.Image"), System.Drawing.Image)
        Me.bbExport.Index = 2
        Me.bbExport.MenuText = "Export"
        Me.bbExport.Name = "bbExport"
        Me.bbExport.Parent = Me.bbSolutionComparisonReport
        Me.bbExport.Tag = Nothing
        Me.bbExport.Text = "Export"
        '
        'bbCopyToClipboard
        '
        Me.bbCopyToClipboard.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbCopyToClipboard.Image = CType(resources.GetObject("bbCopyToClipboard.Image"), System.Drawing.Image)
        Me.bbCopyToClipboard.Index = 0
        Me.bbCopyToClipboard.MenuText = "Copy"
        Me.bbCopyToClipboard.Name = "bbCopyToClipboard"
        Me.bbCopyToClipboard.Parent = Me.bbChartView
        Me.bbCopyToClipboard.Tag = Nothing
        Me.bbCopyToClipboard.Text = "Copy"
        Me.bbCopyToClipboard.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'bbPasteToClipboard
        '
        Me.bbPasteToClipboard.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbPasteToClipboard.Image = CType(resources.GetObject("bbPasteToClipboard.Image"), System.Drawing.Image)
        Me.bbPasteToClipboard.Index = 1
        Me.bbPasteToClipboard.MenuText = "Paste"
        Me.bbPasteToClipboard.Name = "bbPasteToClipboard"
        Me.bbPasteToClipboard.Parent = Me.bbChartView
        Me.bbPasteToClipboard.Tag = Nothing
        Me.bbPasteToClipboard.Text = "Paste"
        Me.bbPasteToClipboard.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbAddOutlookContact
        '
        Me.tbAddOutlookContact.Image = CType(resources.GetObject("tbAddOutlookContact.Image"), System.Drawing.Image)
        Me.tbAddOutlookContact.Index = 6
        Me.tbAddOutlookContact.Name = "tbAddOutlookContact"
        Me.tbAddOutlookContact.Parent = Me.tbPeopleAndPlaces
        Me.tbAddOutlookContact.Tag = Nothing
        Me.tbAddOutlookContact.Text = "Add Outlook Contact"
        '
        'ButtonBarSeparator1
        '
        Me.ButtonBarSeparator1.Index = 2
        Me.ButtonBarSeparator1.Name = "ButtonBarSeparator1"
        Me.ButtonBarSeparator1.Parent = Me.bbChartView
        Me.ButtonBarSeparator1.Tag = Nothing
        '
        'ButtonBarSeparator2
        '
        Me.ButtonBarSeparator2.Index = 5
        Me.ButtonBarSeparator2.Name = "ButtonBarSeparator2"
        Me.ButtonBarSeparator2.Parent = Me.bbChartView
        Me.ButtonBarSeparator2.Tag = Nothing
        '
        'ButtonBarSeparator3
        '
        Me.ButtonBarSeparator3.Index = 9
        Me.ButtonBarSeparator3.Name = "ButtonBarSeparator3"
        Me.ButtonBarSeparator3.Parent = Me.bbChartView
        Me.ButtonBarSeparator3.Tag = Nothing
        '
        'layoutForm
        '
        Me.layoutForm.AutoScroll = True
        Me.layoutForm.AutoScrollMinSize = New System.Drawing.Size(760, 600)
        Me.layoutForm.ColumnCount = 2
        Me.layoutForm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutForm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutForm.Controls.Add(Me.bbSolutionComparisonReport, 0, 1)
        Me.layoutForm.Controls.Add(Me.TabControl1, 1, 0)
        Me.layoutForm.Controls.Add(Me.SuperPanel1, 0, 0)
        Me.layoutForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutForm.Location = New System.Drawing.Point(0, 0)
        Me.layoutForm.Name = "layoutForm"
        Me.layoutForm.RowCount = 2
        Me.layoutForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutForm.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutForm.Size = New System.Drawing.Size(782, 632)
        Me.layoutForm.TabIndex = 59
        '
        'bbZoomOut
        '
        Me.bbZoomOut.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbZoomOut.Image = CType(resources.GetObject("bbZoomOut.Image"), System.Drawing.Image)
        Me.bbZoomOut.Index = 12
        Me.bbZoomOut.MenuText = "Zoom Out"
        Me.bbZoomOut.Name = "bbZoomOut"
        Me.bbZoomOut.Parent = Me.bbChartView
        Me.bbZoomOut.Tag = Nothing
        Me.bbZoomOut.Text = "Zoom Out"
        Me.bbZoomOut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frmOrgChart
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(782, 632)
        Me.Controls.Add(Me.layoutForm)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmOrgChart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabText = "Org Chart Builder v1.0.0"
        Me.Text = "Org Chart Builder v1.0.0"
        CType(Me.bbSolutionComparisonReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperPanel1.ResumeLayout(False)
        CType(Me.TaskBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPeopleAndPlaces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbUnHappyFace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbHappyFace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbKey, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.OrgChartDiagram.ResumeLayout(False)
        Me.OrgChartDiagram.PerformLayout()
        CType(Me.Diagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Model, System.ComponentModel.ISupportInitialize).EndInit()
        Me.propertyEditor1.ResumeLayout(False)
        CType(Me.pbInformationExpert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSubjectMatterExpert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProfessional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOrganization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCoins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bbChartView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Specifications.ResumeLayout(False)
        CType(Me.bbSearchMyPortfolio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bbSearchMyPortfolio.ResumeLayout(False)
        Me.bbSearchMyPortfolio.PerformLayout()
        Me.layoutForm.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Model As Syncfusion.Windows.Forms.Diagram.Model
    Friend WithEvents bbSolutionComparisonReport As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbCopyToMyPortfolio As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbClose As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents SuperPanel1 As ICreate.Controls.Bars.SuperPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Specifications As System.Windows.Forms.TabPage
    Friend WithEvents tvOrgChart As System.Windows.Forms.TreeView
    Friend WithEvents OrgChartDiagram As System.Windows.Forms.TabPage
    Friend WithEvents bbSearchMyPortfolio As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents tbSearch As System.Windows.Forms.TextBox
    Friend WithEvents btOk As System.Windows.Forms.Button
    Friend WithEvents Diagram1 As Syncfusion.Windows.Forms.Diagram.Controls.Diagram
    Friend WithEvents bbSearch As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbExpand As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCollapse As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents tbPeopleAndPlaces As ICreate.Controls.Bars.TaskBar
    Friend WithEvents tbAddOrganization As ICreate.Controls.Bars.TaskBarItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents bbOpenOrgChartFile As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSaveOrgChartFile As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbChartView As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSelect As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbPan As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbZoomIn As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbGroup As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbUngroup As ICreate.Controls.Bars.ButtonBarButton
    Private WithEvents imageList1 As System.Windows.Forms.ImageList
    Private WithEvents toolBar1 As System.Windows.Forms.ToolBar
    Private WithEvents toolBarButtonSelect As System.Windows.Forms.ToolBarButton
    Private WithEvents toolBarButtonDrawLine As System.Windows.Forms.ToolBarButton
    Private WithEvents toolBarButtonDrawPolyline As System.Windows.Forms.ToolBarButton
    Private WithEvents toolBarButtonDrawOrthogonalLine As System.Windows.Forms.ToolBarButton
    Private WithEvents toolBarButtonDrawRectangle As System.Windows.Forms.ToolBarButton
    Private WithEvents toolBarButtonDrawRoundRect As System.Windows.Forms.ToolBarButton
    Private WithEvents toolBarButtonDrawPolygon As System.Windows.Forms.ToolBarButton
    Private WithEvents toolBarButtonDrawCurve As System.Windows.Forms.ToolBarButton
    Private WithEvents toolBarButtonDrawClosedCurve As System.Windows.Forms.ToolBarButton
    Private WithEvents toolBarButtonDrawArc As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_PropertyEditor As System.Windows.Forms.ToolBarButton
    Private WithEvents propertyEditor1 As Syncfusion.Windows.Forms.Diagram.Controls.PropertyEditor
    Friend WithEvents toolBarButtonAutoLayout As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbAddDepartment As ICreate.Controls.Bars.TaskBarItem
    Friend WithEvents tbAddContact As ICreate.Controls.Bars.TaskBarItem
    Friend WithEvents ToolBarButtonDirectionalLink As System.Windows.Forms.ToolBarButton
    Friend WithEvents TaskBar1 As ICreate.Controls.Bars.TaskBar
    Friend WithEvents tbAddKeyShape As ICreate.Controls.Bars.TaskBarItem
    Friend WithEvents tbAddHappyFaceShape As ICreate.Controls.Bars.TaskBarItem
    Friend WithEvents tbAddInformationExpert As ICreate.Controls.Bars.TaskBarItem
    Friend WithEvents tbAddSubjectMatterExpert As ICreate.Controls.Bars.TaskBarItem
    Friend WithEvents tbAddProfessional As ICreate.Controls.Bars.TaskBarItem
    Friend WithEvents tbAddUnHappyFaceShape As ICreate.Controls.Bars.TaskBarItem
    Friend WithEvents pbKey As System.Windows.Forms.PictureBox
    Friend WithEvents pbUnHappyFace As System.Windows.Forms.PictureBox
    Friend WithEvents pbHappyFace As System.Windows.Forms.PictureBox
    Friend WithEvents pbPin As System.Windows.Forms.PictureBox
    Friend WithEvents pbCoins As System.Windows.Forms.PictureBox
    Friend WithEvents tbAddCoinsShape As ICreate.Controls.Bars.TaskBarItem
    Friend WithEvents tbAddPinShape As ICreate.Controls.Bars.TaskBarItem
    Friend WithEvents pbInformationExpert As System.Windows.Forms.PictureBox
    Friend WithEvents pbSubjectMatterExpert As System.Windows.Forms.PictureBox
    Friend WithEvents pbProfessional As System.Windows.Forms.PictureBox
    Friend WithEvents pbContact As System.Windows.Forms.PictureBox
    Friend WithEvents pbDepartment As System.Windows.Forms.PictureBox
    Friend WithEvents pbOrganization As System.Windows.Forms.PictureBox
    Friend WithEvents bbBringToFront As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSendToBack As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbPrint As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbPrintPreview As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbExport As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCopyToClipboard As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbPasteToClipboard As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents tbAddOutlookContact As ICreate.Controls.Bars.TaskBarItem
    Friend WithEvents ButtonBarSeparator1 As ICreate.Controls.Bars.ButtonBarSeparator
    Friend WithEvents ButtonBarSeparator2 As ICreate.Controls.Bars.ButtonBarSeparator
    Friend WithEvents ButtonBarSeparator3 As ICreate.Controls.Bars.ButtonBarSeparator
    Friend WithEvents layoutForm As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents bbZoomOut As ICreate.Controls.Bars.ButtonBarButton
End Class
