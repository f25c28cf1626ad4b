<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddSoftware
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddSoftware))
        Me.tbSoftwareName = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.gbVendor = New System.Windows.Forms.GroupBox
        Me.cbVendor = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.tbOriginalSoftwareName = New System.Windows.Forms.TextBox
        Me.lblSoftwareName = New System.Windows.Forms.Label
        Me.gbSoftwareSolution = New System.Windows.Forms.GroupBox
        Me.cbSoftwareSolution = New System.Windows.Forms.ComboBox
        Me.gbSoftwareSolutionSubCategory = New System.Windows.Forms.GroupBox
        Me.cbSoftwareSolutionSubCategory = New System.Windows.Forms.ComboBox
        Me.gbSoftware = New System.Windows.Forms.GroupBox
        Me.cbSoftware = New System.Windows.Forms.ComboBox
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.bbSave = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbVendor.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbSoftwareSolution.SuspendLayout()
        Me.gbSoftwareSolutionSubCategory.SuspendLayout()
        Me.gbSoftware.SuspendLayout()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbSoftwareName
        '
        Me.tbSoftwareName.Location = New System.Drawing.Point(7, 23)
        Me.tbSoftwareName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbSoftwareName.Name = "tbSoftwareName"
        Me.tbSoftwareName.Size = New System.Drawing.Size(382, 26)
        Me.tbSoftwareName.TabIndex = 0
        Me.tbSoftwareName.TabStop = False
        Me.tbSoftwareName.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 15)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(56, 59)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'gbVendor
        '
        Me.gbVendor.Controls.Add(Me.cbVendor)
        Me.gbVendor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbVendor.Location = New System.Drawing.Point(90, 15)
        Me.gbVendor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbVendor.Name = "gbVendor"
        Me.gbVendor.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbVendor.Size = New System.Drawing.Size(397, 70)
        Me.gbVendor.TabIndex = 1
        Me.gbVendor.TabStop = False
        Me.gbVendor.Text = "Vendor"
        '
        'cbVendor
        '
        Me.cbVendor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVendor.FormattingEnabled = True
        Me.cbVendor.Location = New System.Drawing.Point(7, 23)
        Me.cbVendor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbVendor.Name = "cbVendor"
        Me.cbVendor.Size = New System.Drawing.Size(382, 26)
        Me.cbVendor.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.tbOriginalSoftwareName)
        Me.GroupBox3.Controls.Add(Me.lblSoftwareName)
        Me.GroupBox3.Controls.Add(Me.tbSoftwareName)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(90, 325)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(397, 134)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Detailed Specifications"
        '
        'tbOriginalSoftwareName
        '
        Me.tbOriginalSoftwareName.Location = New System.Drawing.Point(7, 55)
        Me.tbOriginalSoftwareName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbOriginalSoftwareName.Name = "tbOriginalSoftwareName"
        Me.tbOriginalSoftwareName.Size = New System.Drawing.Size(382, 26)
        Me.tbOriginalSoftwareName.TabIndex = 5
        Me.tbOriginalSoftwareName.TabStop = False
        Me.tbOriginalSoftwareName.Visible = False
        '
        'lblSoftwareName
        '
        Me.lblSoftwareName.AutoSize = True
        Me.lblSoftwareName.Location = New System.Drawing.Point(14, 103)
        Me.lblSoftwareName.Name = "lblSoftwareName"
        Me.lblSoftwareName.Size = New System.Drawing.Size(131, 19)
        Me.lblSoftwareName.TabIndex = 4
        Me.lblSoftwareName.Text = "Software Not Set"
        '
        'gbSoftwareSolution
        '
        Me.gbSoftwareSolution.Controls.Add(Me.cbSoftwareSolution)
        Me.gbSoftwareSolution.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbSoftwareSolution.Location = New System.Drawing.Point(90, 92)
        Me.gbSoftwareSolution.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbSoftwareSolution.Name = "gbSoftwareSolution"
        Me.gbSoftwareSolution.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbSoftwareSolution.Size = New System.Drawing.Size(397, 70)
        Me.gbSoftwareSolution.TabIndex = 2
        Me.gbSoftwareSolution.TabStop = False
        Me.gbSoftwareSolution.Text = "Solution"
        '
        'cbSoftwareSolution
        '
        Me.cbSoftwareSolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSoftwareSolution.FormattingEnabled = True
        Me.cbSoftwareSolution.Location = New System.Drawing.Point(7, 23)
        Me.cbSoftwareSolution.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbSoftwareSolution.Name = "cbSoftwareSolution"
        Me.cbSoftwareSolution.Size = New System.Drawing.Size(382, 26)
        Me.cbSoftwareSolution.Sorted = True
        Me.cbSoftwareSolution.TabIndex = 0
        '
        'gbSoftwareSolutionSubCategory
        '
        Me.gbSoftwareSolutionSubCategory.Controls.Add(Me.cbSoftwareSolutionSubCategory)
        Me.gbSoftwareSolutionSubCategory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbSoftwareSolutionSubCategory.Location = New System.Drawing.Point(90, 170)
        Me.gbSoftwareSolutionSubCategory.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbSoftwareSolutionSubCategory.Name = "gbSoftwareSolutionSubCategory"
        Me.gbSoftwareSolutionSubCategory.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbSoftwareSolutionSubCategory.Size = New System.Drawing.Size(397, 70)
        Me.gbSoftwareSolutionSubCategory.TabIndex = 3
        Me.gbSoftwareSolutionSubCategory.TabStop = False
        Me.gbSoftwareSolutionSubCategory.Text = "Solution Sub Category"
        '
        'cbSoftwareSolutionSubCategory
        '
        Me.cbSoftwareSolutionSubCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSoftwareSolutionSubCategory.FormattingEnabled = True
        Me.cbSoftwareSolutionSubCategory.Location = New System.Drawing.Point(7, 23)
        Me.cbSoftwareSolutionSubCategory.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbSoftwareSolutionSubCategory.Name = "cbSoftwareSolutionSubCategory"
        Me.cbSoftwareSolutionSubCategory.Size = New System.Drawing.Size(382, 26)
        Me.cbSoftwareSolutionSubCategory.Sorted = True
        Me.cbSoftwareSolutionSubCategory.TabIndex = 0
        '
        'gbSoftware
        '
        Me.gbSoftware.Controls.Add(Me.cbSoftware)
        Me.gbSoftware.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbSoftware.Location = New System.Drawing.Point(90, 247)
        Me.gbSoftware.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbSoftware.Name = "gbSoftware"
        Me.gbSoftware.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbSoftware.Size = New System.Drawing.Size(397, 70)
        Me.gbSoftware.TabIndex = 4
        Me.gbSoftware.TabStop = False
        Me.gbSoftware.Text = "Software"
        '
        'cbSoftware
        '
        Me.cbSoftware.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSoftware.FormattingEnabled = True
        Me.cbSoftware.Location = New System.Drawing.Point(7, 23)
        Me.cbSoftware.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbSoftware.Name = "cbSoftware"
        Me.cbSoftware.Size = New System.Drawing.Size(382, 26)
        Me.cbSoftware.Sorted = True
        Me.cbSoftware.TabIndex = 0
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 485)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Bottom
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 2
        Me.ButtonBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonBar1.Size = New System.Drawing.Size(500, 37)
        Me.ButtonBar1.TabIndex = 47
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'bbSave
        '
        Me.bbSave.Image = CType(resources.GetObject("bbSave.Image"), System.Drawing.Image)
        Me.bbSave.Index = 0
        Me.bbSave.MenuText = "Save Software"
        Me.bbSave.Name = "bbSave"
        Me.bbSave.Parent = Me.ButtonBar1
        Me.bbSave.Tag = Nothing
        Me.bbSave.Text = "Save Software"
        '
        'bbCancel
        '
        Me.bbCancel.Image = CType(resources.GetObject("bbCancel.Image"), System.Drawing.Image)
        Me.bbCancel.Index = 1
        Me.bbCancel.MenuText = "Cancel"
        Me.bbCancel.Name = "bbCancel"
        Me.bbCancel.Parent = Me.ButtonBar1
        Me.bbCancel.Tag = Nothing
        Me.bbCancel.Text = "Cancel"
        '
        'frmAddSoftware
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(500, 522)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Controls.Add(Me.gbSoftware)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.gbSoftwareSolutionSubCategory)
        Me.Controls.Add(Me.gbVendor)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.gbSoftwareSolution)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddSoftware"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Software"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbVendor.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbSoftwareSolution.ResumeLayout(False)
        Me.gbSoftwareSolutionSubCategory.ResumeLayout(False)
        Me.gbSoftware.ResumeLayout(False)
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbSoftwareName As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents gbVendor As System.Windows.Forms.GroupBox
    Friend WithEvents cbVendor As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents gbSoftwareSolution As System.Windows.Forms.GroupBox
    Friend WithEvents cbSoftwareSolution As System.Windows.Forms.ComboBox
    Friend WithEvents gbSoftwareSolutionSubCategory As System.Windows.Forms.GroupBox
    Friend WithEvents cbSoftwareSolutionSubCategory As System.Windows.Forms.ComboBox
    Friend WithEvents gbSoftware As System.Windows.Forms.GroupBox
    Friend WithEvents cbSoftware As System.Windows.Forms.ComboBox
    Friend WithEvents lblSoftwareName As System.Windows.Forms.Label
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSave As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents tbOriginalSoftwareName As System.Windows.Forms.TextBox
End Class
