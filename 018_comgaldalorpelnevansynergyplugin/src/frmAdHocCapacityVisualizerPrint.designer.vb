<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdHocCapacityVisualizerPrint
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdHocCapacityVisualizerPrint))
        Me.tcPrint = New System.Windows.Forms.TabControl
        Me.TextandNumbers = New System.Windows.Forms.TabPage
        Me.tbNumbers = New System.Windows.Forms.TextBox
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.DiskAllocations = New System.Windows.Forms.TabPage
        Me.ButtonBar2 = New ICreate.Controls.Bars.ButtonBar
        Me.ppvDiskAllocations = New System.Windows.Forms.PrintPreviewControl
        Me.Capacity = New System.Windows.Forms.TabPage
        Me.ppvCapacity = New System.Windows.Forms.PrintPreviewControl
        Me.ButtonBar3 = New ICreate.Controls.Bars.ButtonBar
        Me.CapacityAllocations = New System.Windows.Forms.TabPage
        Me.ppvCapacityAllocations = New System.Windows.Forms.PrintPreviewControl
        Me.ButtonBar4 = New ICreate.Controls.Bars.ButtonBar
        Me.Specifications = New System.Windows.Forms.TabPage
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonBar5 = New ICreate.Controls.Bars.ButtonBar
        Me.Efficiency = New System.Windows.Forms.TabPage
        Me.ppvEfficiency = New System.Windows.Forms.PrintPreviewControl
        Me.ButtonBar6 = New ICreate.Controls.Bars.ButtonBar
        Me.bbNumbersPageSetup = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbNumbersPrintPreview = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbNumbersPrint = New ICreate.Controls.Bars.ButtonBarButton
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.pdTextandNumbers = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.bbDiskAllocationsPageSetup = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbDiskAllocationsPrint = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCapacityPageSetup = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCapacityPrint = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCapacityAllocationsPageSetup = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCapacityAllocationsPrint = New ICreate.Controls.Bars.ButtonBarButton
        Me.pdDiskAllocations = New System.Drawing.Printing.PrintDocument
        Me.pdCapacity = New System.Drawing.Printing.PrintDocument
        Me.pdCapacityAllocations = New System.Drawing.Printing.PrintDocument
        Me.bbDiskAllocationsPrintPreview = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCapacityPrintPreview = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCapacityAllocationsPrintPreview = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSpecificationsPageSetup = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSpecificationsPrintPreview = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSpecificationsPrint = New ICreate.Controls.Bars.ButtonBarButton
        Me.pdSpecifications = New System.Drawing.Printing.PrintDocument
        Me.pfSpecs = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.pdEfficiency = New System.Drawing.Printing.PrintDocument
        Me.bbEfficiencyPageSetup = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbEfficiencyPrintPreview = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbEfficiencyPrint = New ICreate.Controls.Bars.ButtonBarButton
        Me.tcPrint.SuspendLayout()
        Me.TextandNumbers.SuspendLayout()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DiskAllocations.SuspendLayout()
        CType(Me.ButtonBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Capacity.SuspendLayout()
        CType(Me.ButtonBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CapacityAllocations.SuspendLayout()
        CType(Me.ButtonBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Specifications.SuspendLayout()
        CType(Me.ButtonBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Efficiency.SuspendLayout()
        CType(Me.ButtonBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcPrint
        '
        Me.tcPrint.Controls.Add(Me.TextandNumbers)
        Me.tcPrint.Controls.Add(Me.DiskAllocations)
        Me.tcPrint.Controls.Add(Me.Capacity)
        Me.tcPrint.Controls.Add(Me.CapacityAllocations)
        Me.tcPrint.Controls.Add(Me.Specifications)
        Me.tcPrint.Controls.Add(Me.Efficiency)
        Me.tcPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcPrint.ImageList = Me.ImageList1
        Me.tcPrint.Location = New System.Drawing.Point(0, 0)
        Me.tcPrint.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tcPrint.Name = "tcPrint"
        Me.tcPrint.SelectedIndex = 0
        Me.tcPrint.Size = New System.Drawing.Size(782, 632)
        Me.tcPrint.TabIndex = 3
        '
        'TextandNumbers
        '
        Me.TextandNumbers.Controls.Add(Me.tbNumbers)
        Me.TextandNumbers.Controls.Add(Me.ButtonBar1)
        Me.TextandNumbers.ImageIndex = 4
        Me.TextandNumbers.Location = New System.Drawing.Point(4, 25)
        Me.TextandNumbers.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextandNumbers.Name = "TextandNumbers"
        Me.TextandNumbers.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextandNumbers.Size = New System.Drawing.Size(774, 603)
        Me.TextandNumbers.TabIndex = 0
        Me.TextandNumbers.Text = "Text and Numbers"
        Me.TextandNumbers.UseVisualStyleBackColor = True
        '
        'tbNumbers
        '
        Me.tbNumbers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbNumbers.Location = New System.Drawing.Point(4, 41)
        Me.tbNumbers.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNumbers.Multiline = True
        Me.tbNumbers.Name = "tbNumbers"
        Me.tbNumbers.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbNumbers.Size = New System.Drawing.Size(766, 558)
        Me.tbNumbers.TabIndex = 1
        '
        'ButtonBar1
        '
        Me.ButtonBar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.Location = New System.Drawing.Point(4, 4)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 3
        Me.ButtonBar1.Size = New System.Drawing.Size(766, 37)
        Me.ButtonBar1.TabIndex = 0
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'DiskAllocations
        '
        Me.DiskAllocations.Controls.Add(Me.ButtonBar2)
        Me.DiskAllocations.Controls.Add(Me.ppvDiskAllocations)
        Me.DiskAllocations.ImageIndex = 14
        Me.DiskAllocations.Location = New System.Drawing.Point(4, 25)
        Me.DiskAllocations.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DiskAllocations.Name = "DiskAllocations"
        Me.DiskAllocations.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DiskAllocations.Size = New System.Drawing.Size(774, 603)
        Me.DiskAllocations.TabIndex = 1
        Me.DiskAllocations.Text = "Disk Allocations"
        Me.DiskAllocations.UseVisualStyleBackColor = True
        '
        'ButtonBar2
        '
        Me.ButtonBar2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar2.Location = New System.Drawing.Point(4, 4)
        Me.ButtonBar2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonBar2.Name = "ButtonBar2"
        Me.ButtonBar2.NumberOfDesignTimeItems = 3
        Me.ButtonBar2.Size = New System.Drawing.Size(766, 37)
        Me.ButtonBar2.TabIndex = 1
        Me.ButtonBar2.Text = "ButtonBar2"
        '
        'ppvDiskAllocations
        '
        Me.ppvDiskAllocations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ppvDiskAllocations.Location = New System.Drawing.Point(4, 4)
        Me.ppvDiskAllocations.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ppvDiskAllocations.Name = "ppvDiskAllocations"
        Me.ppvDiskAllocations.Size = New System.Drawing.Size(766, 595)
        Me.ppvDiskAllocations.TabIndex = 0
        '
        'Capacity
        '
        Me.Capacity.Controls.Add(Me.ppvCapacity)
        Me.Capacity.Controls.Add(Me.ButtonBar3)
        Me.Capacity.ImageIndex = 14
        Me.Capacity.Location = New System.Drawing.Point(4, 25)
        Me.Capacity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Capacity.Name = "Capacity"
        Me.Capacity.Size = New System.Drawing.Size(774, 603)
        Me.Capacity.TabIndex = 2
        Me.Capacity.Text = "Capacity"
        Me.Capacity.UseVisualStyleBackColor = True
        '
        'ppvCapacity
        '
        Me.ppvCapacity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ppvCapacity.Location = New System.Drawing.Point(0, 37)
        Me.ppvCapacity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ppvCapacity.Name = "ppvCapacity"
        Me.ppvCapacity.Size = New System.Drawing.Size(774, 566)
        Me.ppvCapacity.TabIndex = 2
        '
        'ButtonBar3
        '
        Me.ButtonBar3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar3.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonBar3.Name = "ButtonBar3"
        Me.ButtonBar3.NumberOfDesignTimeItems = 3
        Me.ButtonBar3.Size = New System.Drawing.Size(774, 37)
        Me.ButtonBar3.TabIndex = 1
        Me.ButtonBar3.Text = "ButtonBar3"
        '
        'CapacityAllocations
        '
        Me.CapacityAllocations.Controls.Add(Me.ppvCapacityAllocations)
        Me.CapacityAllocations.Controls.Add(Me.ButtonBar4)
        Me.CapacityAllocations.ImageIndex = 14
        Me.CapacityAllocations.Location = New System.Drawing.Point(4, 25)
        Me.CapacityAllocations.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CapacityAllocations.Name = "CapacityAllocations"
        Me.CapacityAllocations.Size = New System.Drawing.Size(774, 603)
        Me.CapacityAllocations.TabIndex = 3
        Me.CapacityAllocations.Text = "Capacity Allocations"
        Me.CapacityAllocations.UseVisualStyleBackColor = True
        '
        'ppvCapacityAllocations
        '
        Me.ppvCapacityAllocations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ppvCapacityAllocations.Location = New System.Drawing.Point(0, 37)
        Me.ppvCapacityAllocations.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ppvCapacityAllocations.Name = "ppvCapacityAllocations"
        Me.ppvCapacityAllocations.Size = New System.Drawing.Size(774, 566)
        Me.ppvCapacityAllocations.TabIndex = 2
        '
        'ButtonBar4
        '
        Me.ButtonBar4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar4.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonBar4.Name = "ButtonBar4"
        Me.ButtonBar4.NumberOfDesignTimeItems = 3
        Me.ButtonBar4.Size = New System.Drawing.Size(774, 37)
        Me.ButtonBar4.TabIndex = 1
        Me.ButtonBar4.Text = "ButtonBar4"
        '
        'Specifications
        '
        Me.Specifications.Controls.Add(Me.TreeView1)
        Me.Specifications.Controls.Add(Me.ButtonBar5)
        Me.Specifications.ImageIndex = 0
        Me.Specifications.Location = New System.Drawing.Point(4, 25)
        Me.Specifications.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Specifications.Name = "Specifications"
        Me.Specifications.Size = New System.Drawing.Size(774, 603)
        Me.Specifications.TabIndex = 4
        Me.Specifications.Text = "Specifications"
        Me.Specifications.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(0, 37)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.Size = New System.Drawing.Size(774, 566)
        Me.TreeView1.TabIndex = 2
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        Me.ImageList1.Images.SetKeyName(9, "")
        Me.ImageList1.Images.SetKeyName(10, "")
        Me.ImageList1.Images.SetKeyName(11, "")
        Me.ImageList1.Images.SetKeyName(12, "")
        Me.ImageList1.Images.SetKeyName(13, "")
        Me.ImageList1.Images.SetKeyName(14, "")
        Me.ImageList1.Images.SetKeyName(15, "Line Graph 16 h p.png")
        '
        'ButtonBar5
        '
        Me.ButtonBar5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar5.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonBar5.Name = "ButtonBar5"
        Me.ButtonBar5.NumberOfDesignTimeItems = 3
        Me.ButtonBar5.Size = New System.Drawing.Size(774, 37)
        Me.ButtonBar5.TabIndex = 1
        Me.ButtonBar5.Text = "ButtonBar5"
        '
        'Efficiency
        '
        Me.Efficiency.Controls.Add(Me.ppvEfficiency)
        Me.Efficiency.Controls.Add(Me.ButtonBar6)
        Me.Efficiency.ImageIndex = 15
        Me.Efficiency.Location = New System.Drawing.Point(4, 25)
        Me.Efficiency.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Efficiency.Name = "Efficiency"
        Me.Efficiency.Size = New System.Drawing.Size(774, 603)
        Me.Efficiency.TabIndex = 5
        Me.Efficiency.Text = "Efficiency"
        Me.Efficiency.UseVisualStyleBackColor = True
        '
        'ppvEfficiency
        '
        Me.ppvEfficiency.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ppvEfficiency.Location = New System.Drawing.Point(0, 37)
        Me.ppvEfficiency.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ppvEfficiency.Name = "ppvEfficiency"
        Me.ppvEfficiency.Size = New System.Drawing.Size(774, 566)
        Me.ppvEfficiency.TabIndex = 3
        '
        'ButtonBar6
        '
        Me.ButtonBar6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar6.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonBar6.Name = "ButtonBar6"
        Me.ButtonBar6.NumberOfDesignTimeItems = 3
        Me.ButtonBar6.Size = New System.Drawing.Size(774, 37)
        Me.ButtonBar6.TabIndex = 2
        Me.ButtonBar6.Text = "ButtonBar6"
        '
        'bbNumbersPageSetup
        '
        Me.bbNumbersPageSetup.Image = CType(resources.GetObject("bbNumbersPageSetup.Image"), System.Drawing.Image)
        Me.bbNumbersPageSetup.Index = -1
        Me.bbNumbersPageSetup.MenuText = "Page Setup"
        Me.bbNumbersPageSetup.Name = "bbNumbersPageSetup"
        Me.bbNumbersPageSetup.Parent = Me.ButtonBar1
        Me.bbNumbersPageSetup.Tag = Nothing
        Me.bbNumbersPageSetup.Text = "Page Setup"
        '
        'bbNumbersPrintPreview
        '
        Me.bbNumbersPrintPreview.Image = CType(resources.GetObject("bbNumbersPrintPreview.Image"), System.Drawing.Image)
        Me.bbNumbersPrintPreview.Index = 0
        Me.bbNumbersPrintPreview.MenuText = "Print Preview"
        Me.bbNumbersPrintPreview.Name = "bbNumbersPrintPreview"
        Me.bbNumbersPrintPreview.Parent = Me.ButtonBar1
        Me.bbNumbersPrintPreview.Tag = Nothing
        Me.bbNumbersPrintPreview.Text = "Print Preview"
        '
        'bbNumbersPrint
        '
        Me.bbNumbersPrint.Image = CType(resources.GetObject("bbNumbersPrint.Image"), System.Drawing.Image)
        Me.bbNumbersPrint.Index = 1
        Me.bbNumbersPrint.MenuText = "Print"
        Me.bbNumbersPrint.Name = "bbNumbersPrint"
        Me.bbNumbersPrint.Parent = Me.ButtonBar1
        Me.bbNumbersPrint.Tag = Nothing
        Me.bbNumbersPrint.Text = "Print"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'bbDiskAllocationsPageSetup
        '
        Me.bbDiskAllocationsPageSetup.Image = CType(resources.GetObject("bbDiskAllocationsPageSetup.Image"), System.Drawing.Image)
        Me.bbDiskAllocationsPageSetup.Index = 0
        Me.bbDiskAllocationsPageSetup.MenuText = "Page Setup"
        Me.bbDiskAllocationsPageSetup.Name = "bbDiskAllocationsPageSetup"
        Me.bbDiskAllocationsPageSetup.Parent = Me.ButtonBar2
        Me.bbDiskAllocationsPageSetup.Tag = Nothing
        Me.bbDiskAllocationsPageSetup.Text = "Page Setup"
        '
        'bbDiskAllocationsPrint
        '
        Me.bbDiskAllocationsPrint.Image = CType(resources.GetObject("bbDiskAllocationsPrint.Image"), System.Drawing.Image)
        Me.bbDiskAllocationsPrint.Index = 2
        Me.bbDiskAllocationsPrint.MenuText = "Print"
        Me.bbDiskAllocationsPrint.Name = "bbDiskAllocationsPrint"
        Me.bbDiskAllocationsPrint.Parent = Me.ButtonBar2
        Me.bbDiskAllocationsPrint.Tag = Nothing
        Me.bbDiskAllocationsPrint.Text = "Print"
        '
        'bbCapacityPageSetup
        '
        Me.bbCapacityPageSetup.Image = CType(resources.GetObject("bbCapacityPageSetup.Image"), System.Drawing.Image)
        Me.bbCapacityPageSetup.Index = 0
        Me.bbCapacityPageSetup.MenuText = "Page Setup"
        Me.bbCapacityPageSetup.Name = "bbCapacityPageSetup"
        Me.bbCapacityPageSetup.Parent = Me.ButtonBar3
        Me.bbCapacityPageSetup.Tag = Nothing
        Me.bbCapacityPageSetup.Text = "Page Setup"
        '
        'bbCapacityPrint
        '
        Me.bbCapacityPrint.Image = CType(resources.GetObject("bbCapacityPrint.Image"), System.Drawing.Image)
        Me.bbCapacityPrint.Index = 2
        Me.bbCapacityPrint.MenuText = "Print"
        Me.bbCapacityPrint.Name = "bbCapacityPrint"
        Me.bbCapacityPrint.Parent = Me.ButtonBar3
        Me.bbCapacityPrint.Tag = Nothing
        Me.bbCapacityPrint.Text = "Print"
        '
        'bbCapacityAllocationsPageSetup
        '
        Me.bbCapacityAllocationsPageSetup.Image = CType(resources.GetObject("bbCapacityAllocationsPageSetup.Image"), System.Drawing.Image)
        Me.bbCapacityAllocationsPageSetup.Index = 0
        Me.bbCapacityAllocationsPageSetup.MenuText = "Page Setup"
        Me.bbCapacityAllocationsPageSetup.Name = "bbCapacityAllocationsPageSetup"
        Me.bbCapacityAllocationsPageSetup.Parent = Me.ButtonBar4
        Me.bbCapacityAllocationsPageSetup.Tag = Nothing
        Me.bbCapacityAllocationsPageSetup.Text = "Page Setup"
        '
        'bbCapacityAllocationsPrint
        '
        Me.bbCapacityAllocationsPrint.Image = CType(resources.GetObject("bbCapacityAllocationsPrint.Image"), System.Drawing.Image)
        Me.bbCapacityAllocationsPrint.Index = 2
        Me.bbCapacityAllocationsPrint.MenuText = "Print"
        Me.bbCapacityAllocationsPrint.Name = "bbCapacityAllocationsPrint"
        Me.bbCapacityAllocationsPrint.Parent = Me.ButtonBar4
        Me.bbCapacityAllocationsPrint.Tag = Nothing
        Me.bbCapacityAllocationsPrint.Text = "Print"
        '
        'bbDiskAllocationsPrintPreview
        '
        Me.bbDiskAllocationsPrintPreview.Image = CType(resources.GetObject("bbDiskAllocationsPrintPreview.Image"), System.Drawing.Image)
        Me.bbDiskAllocationsPrintPreview.Index = 1
        Me.bbDiskAllocationsPrintPreview.MenuText = "Print Preview"
        Me.bbDiskAllocationsPrintPreview.Name = "bbDiskAllocationsPrintPreview"
        Me.bbDiskAllocationsPrintPreview.Parent = Me.ButtonBar2
        Me.bbDiskAllocationsPrintPreview.Tag = Nothing
        Me.bbDiskAllocationsPrintPreview.Text = "Print Preview"
        '
        'bbCapacityPrintPreview
        '
        Me.bbCapacityPrintPreview.Image = CType(resources.GetObject("bbCapacityPrintPreview.Image"), System.Drawing.Image)
        Me.bbCapacityPrintPreview.Index = 1
        Me.bbCapacityPrintPreview.MenuText = "Print Preview"
        Me.bbCapacityPrintPreview.Name = "bbCapacityPrintPreview"
        Me.bbCapacityPrintPreview.Parent = Me.ButtonBar3
        Me.bbCapacityPrintPreview.Tag = Nothing
        Me.bbCapacityPrintPreview.Text = "Print Preview"
        '
        'bbCapacityAllocationsPrintPreview
        '
        Me.bbCapacityAllocationsPrintPreview.Image = CType(resources.GetObject("bbCapacityAllocationsPrintPreview.Image"), System.Drawing.Image)
        Me.bbCapacityAllocationsPrintPreview.Index = 1
        Me.bbCapacityAllocationsPrintPreview.MenuText = "Print Preview"
        Me.bbCapacityAllocationsPrintPreview.Name = "bbCapacityAllocationsPrintPreview"
        Me.bbCapacityAllocationsPrintPreview.Parent = Me.ButtonBar4
        Me.bbCapacityAllocationsPrintPreview.Tag = Nothing
        Me.bbCapacityAllocationsPrintPreview.Text = "Print Preview"
        '
        'bbSpecificationsPageSetup
        '
        Me.bbSpecificationsPageSetup.Image = CType(resources.GetObject("bbSpecificationsPageSetup.Image"), System.Drawing.Image)
        Me.bbSpecificationsPageSetup.Index = -1
        Me.bbSpecificationsPageSetup.MenuText = "Page Setup"
        Me.bbSpecificationsPageSetup.Name = "bbSpecificationsPageSetup"
        Me.bbSpecificationsPageSetup.Parent = Me.ButtonBar5
        Me.bbSpecificationsPageSetup.Tag = Nothing
        Me.bbSpecificationsPageSetup.Text = "Page Setup"
        '
        'bbSpecificationsPrintPreview
        '
        Me.bbSpecificationsPrintPreview.Image = CType(resources.GetObject("bbSpecificationsPrintPreview.Image"), System.Drawing.Image)
        Me.bbSpecificationsPrintPreview.Index = 0
        Me.bbSpecificationsPrintPreview.MenuText = "Print Preview"
        Me.bbSpecificationsPrintPreview.Name = "bbSpecificationsPrintPreview"
        Me.bbSpecificationsPrintPreview.Parent = Me.ButtonBar5
        Me.bbSpecificationsPrintPreview.Tag = Nothing
        Me.bbSpecificationsPrintPreview.Text = "Print Preview"
        '
        'bbSpecificationsPrint
        '
        Me.bbSpecificationsPrint.Image = CType(resources.GetObject("bbSpecificationsPrint.Image"), System.Drawing.Image)
        Me.bbSpecificationsPrint.Index = 1
        Me.bbSpecificationsPrint.MenuText = "Print"
        Me.bbSpecificationsPrint.Name = "bbSpecificationsPrint"
        Me.bbSpecificationsPrint.Parent = Me.ButtonBar5
        Me.bbSpecificationsPrint.Tag = Nothing
        Me.bbSpecificationsPrint.Text = "Print"
        '
        'pfSpecs
        '
        Me.pfSpecs.DocumentName = "document"
        Me.pfSpecs.Form = Me
        Me.pfSpecs.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        Me.pfSpecs.PrinterSettings = CType(resources.GetObject("pfSpecs.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.pfSpecs.PrintFileName = Nothing
        '
        'bbEfficiencyPageSetup
        '
        Me.bbEfficiencyPageSetup.Image = CType(resources.GetObject("bbEfficiencyPageSetup.Image"), System.Drawing.Image)
        Me.bbEfficiencyPageSetup.Index = -1
        Me.bbEfficiencyPageSetup.MenuText = "Page Setup"
        Me.bbEfficiencyPageSetup.Name = "bbEfficiencyPageSetup"
        Me.bbEfficiencyPageSetup.Parent = Me.ButtonBar6
        Me.bbEfficiencyPageSetup.Tag = Nothing
        Me.bbEfficiencyPageSetup.Text = "Page Setup"
        '
        'bbEfficiencyPrintPreview
        '
        Me.bbEfficiencyPrintPreview.Image = CType(resources.GetObject("bbEfficiencyPrintPreview.Image"), System.Drawing.Image)
        Me.bbEfficiencyPrintPreview.Index = 0
        Me.bbEfficiencyPrintPreview.MenuText = "Print Preview"
        Me.bbEfficiencyPrintPreview.Name = "bbEfficiencyPrintPreview"
        Me.bbEfficiencyPrintPreview.Parent = Me.ButtonBar6
        Me.bbEfficiencyPrintPreview.Tag = Nothing
        Me.bbEfficiencyPrintPreview.Text = "Print Preview"
        '
        'bbEfficiencyPrint
        '
        Me.bbEfficiencyPrint.Image = CType(resources.GetObject("bbEfficiencyPrint.Image"), System.Drawing.Image)
        Me.bbEfficiencyPrint.Index = 1
        Me.bbEfficiencyPrint.MenuText = "Print"
        Me.bbEfficiencyPrint.Name = "bbEfficiencyPrint"
        Me.bbEfficiencyPrint.Parent = Me.ButtonBar6
        Me.bbEfficiencyPrint.Tag = Nothing
        Me.bbEfficiencyPrint.Text = "Print"
        '
        'frmAdHocCapacityVisualizerPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 632)
        Me.Controls.Add(Me.tcPrint)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmAdHocCapacityVisualizerPrint"
        Me.Text = "Ad Hoc Capacity Visualizer Print"
        Me.tcPrint.ResumeLayout(False)
        Me.TextandNumbers.ResumeLayout(False)
        Me.TextandNumbers.PerformLayout()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DiskAllocations.ResumeLayout(False)
        CType(Me.ButtonBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Capacity.ResumeLayout(False)
        CType(Me.ButtonBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CapacityAllocations.ResumeLayout(False)
        CType(Me.ButtonBar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Specifications.ResumeLayout(False)
        CType(Me.ButtonBar5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Efficiency.ResumeLayout(False)
        CType(Me.ButtonBar6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tcPrint As System.Windows.Forms.TabControl
    Friend WithEvents TextandNumbers As System.Windows.Forms.TabPage
    Friend WithEvents tbNumbers As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents DiskAllocations As System.Windows.Forms.TabPage
    Friend WithEvents bbNumbersPageSetup As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbNumbersPrintPreview As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbNumbersPrint As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents pdTextandNumbers As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ppvDiskAllocations As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents Capacity As System.Windows.Forms.TabPage
    Friend WithEvents CapacityAllocations As System.Windows.Forms.TabPage
    Friend WithEvents ButtonBar2 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents ButtonBar3 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents ButtonBar4 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbDiskAllocationsPageSetup As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbDiskAllocationsPrint As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCapacityPageSetup As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCapacityPrint As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCapacityAllocationsPageSetup As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCapacityAllocationsPrint As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents ppvCapacity As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents ppvCapacityAllocations As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents pdDiskAllocations As System.Drawing.Printing.PrintDocument
    Friend WithEvents pdCapacity As System.Drawing.Printing.PrintDocument
    Friend WithEvents pdCapacityAllocations As System.Drawing.Printing.PrintDocument
    Friend WithEvents bbDiskAllocationsPrintPreview As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCapacityPrintPreview As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCapacityAllocationsPrintPreview As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents Specifications As System.Windows.Forms.TabPage
    Friend WithEvents ButtonBar5 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSpecificationsPageSetup As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSpecificationsPrintPreview As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSpecificationsPrint As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents pdSpecifications As System.Drawing.Printing.PrintDocument
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents pfSpecs As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents Efficiency As System.Windows.Forms.TabPage
    Friend WithEvents ppvEfficiency As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents ButtonBar6 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents pdEfficiency As System.Drawing.Printing.PrintDocument
    Friend WithEvents bbEfficiencyPageSetup As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbEfficiencyPrintPreview As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbEfficiencyPrint As ICreate.Controls.Bars.ButtonBarButton
End Class
