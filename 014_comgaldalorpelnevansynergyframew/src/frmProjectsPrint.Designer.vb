<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProjectsPrint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProjectsPrint))
        Me.tcPrint = New System.Windows.Forms.TabControl
        Me.MyPortfolio = New System.Windows.Forms.TabPage
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonBar5 = New ICreate.Controls.Bars.ButtonBar
        Me.bbSpecificationsPageSetup = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSpecificationsPrintPreview = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSpecificationsPrint = New ICreate.Controls.Bars.ButtonBarButton
        Me.pfMyPortfolio = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.tcPrint.SuspendLayout()
        Me.MyPortfolio.SuspendLayout()
        CType(Me.ButtonBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcPrint
        '
        Me.tcPrint.Controls.Add(Me.MyPortfolio)
        Me.tcPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcPrint.Location = New System.Drawing.Point(0, 0)
        Me.tcPrint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tcPrint.Name = "tcPrint"
        Me.tcPrint.SelectedIndex = 0
        Me.tcPrint.Size = New System.Drawing.Size(742, 632)
        Me.tcPrint.TabIndex = 4
        '
        'MyPortfolio
        '
        Me.MyPortfolio.Controls.Add(Me.TreeView1)
        Me.MyPortfolio.Controls.Add(Me.ButtonBar5)
        Me.MyPortfolio.ImageIndex = 0
        Me.MyPortfolio.Location = New System.Drawing.Point(4, 27)
        Me.MyPortfolio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyPortfolio.Name = "MyPortfolio"
        Me.MyPortfolio.Size = New System.Drawing.Size(734, 601)
        Me.MyPortfolio.TabIndex = 4
        Me.MyPortfolio.Text = "My Portfolio"
        Me.MyPortfolio.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(0, 37)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.Size = New System.Drawing.Size(734, 564)
        Me.TreeView1.TabIndex = 2
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Cog 2 16 h p.png")
        Me.ImageList1.Images.SetKeyName(1, "Server 16 h p.png")
        Me.ImageList1.Images.SetKeyName(2, "Database 16 h p.png")
        Me.ImageList1.Images.SetKeyName(3, "Hard Disk Drive 16 h p.png")
        Me.ImageList1.Images.SetKeyName(4, "Calculator 16 h p.png")
        Me.ImageList1.Images.SetKeyName(5, "TraditionalVol 16x16.png")
        Me.ImageList1.Images.SetKeyName(6, "Aggregate 16x16.png")
        Me.ImageList1.Images.SetKeyName(7, "FlexVol 16x16.png")
        Me.ImageList1.Images.SetKeyName(8, "Lun 16x16.png")
        Me.ImageList1.Images.SetKeyName(9, "Pin Black 16 h p.png")
        Me.ImageList1.Images.SetKeyName(10, "Pin Red 16 h p.png")
        Me.ImageList1.Images.SetKeyName(11, "Pin Blue 16 h p.png")
        Me.ImageList1.Images.SetKeyName(12, "Pin Green 16 h p.png")
        Me.ImageList1.Images.SetKeyName(13, "MetaLun 16x16.png")
        Me.ImageList1.Images.SetKeyName(14, "Pie Chart 3-way Split 16 h p.png")
        Me.ImageList1.Images.SetKeyName(15, "Line Graph 16 h p.png")
        Me.ImageList1.Images.SetKeyName(16, "Folder Closed Oblique 16 h p.png")
        Me.ImageList1.Images.SetKeyName(17, "Folder Open Oblique 16 h p.png")
        Me.ImageList1.Images.SetKeyName(18, "Triangle Blue 16 h p.png")
        Me.ImageList1.Images.SetKeyName(19, "Pencil and Document 16 h p.png")
        Me.ImageList1.Images.SetKeyName(20, "Appointment 16 h p.png")
        Me.ImageList1.Images.SetKeyName(21, "Floppy Disk Drive 16 h p.png")
        Me.ImageList1.Images.SetKeyName(22, "User Group 1 16 h p.png")
        '
        'ButtonBar5
        '
        Me.ButtonBar5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar5.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar5.Name = "ButtonBar5"
        Me.ButtonBar5.NumberOfDesignTimeItems = 3
        Me.ButtonBar5.Size = New System.Drawing.Size(734, 37)
        Me.ButtonBar5.TabIndex = 1
        Me.ButtonBar5.Text = "ButtonBar5"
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
        'pfMyPortfolio
        '
        Me.pfMyPortfolio.DocumentName = "document"
        Me.pfMyPortfolio.Form = Me
        Me.pfMyPortfolio.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.pfMyPortfolio.PrinterSettings = CType(resources.GetObject("pfMyPortfolio.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.pfMyPortfolio.PrintFileName = Nothing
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
        'frmProjectsPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(742, 632)
        Me.Controls.Add(Me.tcPrint)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmProjectsPrint"
        Me.Text = "My Portfolio Print"
        Me.tcPrint.ResumeLayout(False)
        Me.MyPortfolio.ResumeLayout(False)
        CType(Me.ButtonBar5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tcPrint As System.Windows.Forms.TabControl
    Friend WithEvents MyPortfolio As System.Windows.Forms.TabPage
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ButtonBar5 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSpecificationsPageSetup As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSpecificationsPrintPreview As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSpecificationsPrint As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents pfMyPortfolio As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
