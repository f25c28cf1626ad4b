<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDatabase
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDatabase))
        Me.tvHardware = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar()
        Me.tbSearch = New System.Windows.Forms.TextBox()
        Me.btOK = New System.Windows.Forms.Button()
        Me.bbClose = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbExpandAll = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbCollapseTree = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbSearch = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbExportToXML = New ICreate.Controls.Bars.ButtonBarButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonBar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tvHardware
        '
        Me.tvHardware.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvHardware.ImageIndex = 0
        Me.tvHardware.ImageList = Me.ImageList1
        Me.tvHardware.Location = New System.Drawing.Point(0, 0)
        Me.tvHardware.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tvHardware.Name = "tvHardware"
        Me.tvHardware.SelectedImageIndex = 0
        Me.tvHardware.Size = New System.Drawing.Size(782, 449)
        Me.tvHardware.TabIndex = 10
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
        Me.ImageList1.Images.SetKeyName(14, "CD 16 h p.png")
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.ButtonBar1.Animate = True
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Top
        Me.ButtonBar1.CheckedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonBar1.Controls.Add(Me.tbSearch)
        Me.ButtonBar1.Controls.Add(Me.btOK)
        Me.ButtonBar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 449)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Bottom
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 5
        Me.ButtonBar1.Size = New System.Drawing.Size(782, 39)
        Me.ButtonBar1.Style = ICreate.Controls.Bars.ButtonBarStyle.Professional
        Me.ButtonBar1.TabIndex = 8
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'tbSearch
        '
        Me.tbSearch.Location = New System.Drawing.Point(543, 6)
        Me.tbSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbSearch.Name = "tbSearch"
        Me.tbSearch.Size = New System.Drawing.Size(193, 26)
        Me.tbSearch.TabIndex = 1
        '
        'btOK
        '
        Me.btOK.Image = CType(resources.GetObject("btOK.Image"), System.Drawing.Image)
        Me.btOK.Location = New System.Drawing.Point(742, 6)
        Me.btOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(28, 30)
        Me.btOK.TabIndex = 12
        Me.btOK.UseVisualStyleBackColor = True
        '
        'bbClose
        '
        Me.bbClose.Image = CType(resources.GetObject("bbClose.Image"), System.Drawing.Image)
        Me.bbClose.Index = 2
        Me.bbClose.MenuText = "Close"
        Me.bbClose.Name = "bbClose"
        Me.bbClose.Parent = Me.ButtonBar1
        Me.bbClose.Tag = Nothing
        Me.bbClose.Text = "Close"
        '
        'bbExpandAll
        '
        Me.bbExpandAll.Image = CType(resources.GetObject("bbExpandAll.Image"), System.Drawing.Image)
        Me.bbExpandAll.Index = 0
        Me.bbExpandAll.MenuText = "Expand Tree"
        Me.bbExpandAll.Name = "bbExpandAll"
        Me.bbExpandAll.Parent = Me.ButtonBar1
        Me.bbExpandAll.Tag = Nothing
        Me.bbExpandAll.Text = "Expand"
        '
        'bbCollapseTree
        '
        Me.bbCollapseTree.Image = CType(resources.GetObject("bbCollapseTree.Image"), System.Drawing.Image)
        Me.bbCollapseTree.Index = 1
        Me.bbCollapseTree.MenuText = "Collapse Tree"
        Me.bbCollapseTree.Name = "bbCollapseTree"
        Me.bbCollapseTree.Parent = Me.ButtonBar1
        Me.bbCollapseTree.Tag = Nothing
        Me.bbCollapseTree.Text = "Collapse"
        '
        'bbSearch
        '
        Me.bbSearch.Image = CType(resources.GetObject("bbSearch.Image"), System.Drawing.Image)
        Me.bbSearch.Index = 4
        Me.bbSearch.MenuText = "Search"
        Me.bbSearch.Name = "bbSearch"
        Me.bbSearch.Parent = Me.ButtonBar1
        Me.bbSearch.Tag = Nothing
        Me.bbSearch.Text = "Search"
        '
        'bbExportToXML
        '
        Me.bbExportToXML.Enabled = False
        Me.bbExportToXML.Image = CType(resources.GetObject("bbExportToXML.Image"), System.Drawing.Image)
        Me.bbExportToXML.Index = 3
        Me.bbExportToXML.MenuText = "Export to XML"
        Me.bbExportToXML.Name = "bbExportToXML"
        Me.bbExportToXML.Parent = Me.ButtonBar1
        Me.bbExportToXML.Tag = Nothing
        Me.bbExportToXML.Text = "Export to XML"
        '
        'frmDatabase
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScrollMinSize = New System.Drawing.Size(780, 100)
        Me.ClientSize = New System.Drawing.Size(782, 488)
        Me.Controls.Add(Me.tvHardware)
        Me.Controls.Add(Me.ButtonBar1)
        Me.DefaultFloatingSize = New System.Drawing.Size(800, 531)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmDatabase"
        Me.TabText = "Hardware Database (XML)"
        Me.Text = "Hardware Database (XML)"
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonBar1.ResumeLayout(False)
        Me.ButtonBar1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tvHardware As System.Windows.Forms.TreeView
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbClose As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents bbExpandAll As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCollapseTree As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents tbSearch As System.Windows.Forms.TextBox
    Friend WithEvents btOK As System.Windows.Forms.Button
    Friend WithEvents bbSearch As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbExportToXML As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
