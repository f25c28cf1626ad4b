<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddServices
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddServices))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.tbOriginalServiceName = New System.Windows.Forms.TextBox
        Me.lblServiceName = New System.Windows.Forms.Label
        Me.tbServiceName = New System.Windows.Forms.TextBox
        Me.gbVendor = New System.Windows.Forms.GroupBox
        Me.cbVendor = New System.Windows.Forms.ComboBox
        Me.gbSoftwareSolution = New System.Windows.Forms.GroupBox
        Me.cbService = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbServiceSubCategory = New System.Windows.Forms.ComboBox
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.bbSave = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.gbVendor.SuspendLayout()
        Me.gbSoftwareSolution.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 15)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 66)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.tbOriginalServiceName)
        Me.GroupBox3.Controls.Add(Me.lblServiceName)
        Me.GroupBox3.Controls.Add(Me.tbServiceName)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(90, 247)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(397, 212)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Detailed Specifications"
        '
        'tbOriginalServiceName
        '
        Me.tbOriginalServiceName.Location = New System.Drawing.Point(113, 66)
        Me.tbOriginalServiceName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbOriginalServiceName.Name = "tbOriginalServiceName"
        Me.tbOriginalServiceName.Size = New System.Drawing.Size(261, 26)
        Me.tbOriginalServiceName.TabIndex = 6
        Me.tbOriginalServiceName.TabStop = False
        Me.tbOriginalServiceName.Visible = False
        '
        'lblServiceName
        '
        Me.lblServiceName.AutoSize = True
        Me.lblServiceName.Location = New System.Drawing.Point(14, 103)
        Me.lblServiceName.Name = "lblServiceName"
        Me.lblServiceName.Size = New System.Drawing.Size(130, 19)
        Me.lblServiceName.TabIndex = 4
        Me.lblServiceName.Text = "Services Not Set"
        '
        'tbServiceName
        '
        Me.tbServiceName.Location = New System.Drawing.Point(113, 34)
        Me.tbServiceName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbServiceName.Name = "tbServiceName"
        Me.tbServiceName.Size = New System.Drawing.Size(261, 26)
        Me.tbServiceName.TabIndex = 0
        Me.tbServiceName.TabStop = False
        Me.tbServiceName.Visible = False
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
        'gbSoftwareSolution
        '
        Me.gbSoftwareSolution.Controls.Add(Me.cbService)
        Me.gbSoftwareSolution.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbSoftwareSolution.Location = New System.Drawing.Point(90, 92)
        Me.gbSoftwareSolution.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbSoftwareSolution.Name = "gbSoftwareSolution"
        Me.gbSoftwareSolution.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbSoftwareSolution.Size = New System.Drawing.Size(397, 70)
        Me.gbSoftwareSolution.TabIndex = 2
        Me.gbSoftwareSolution.TabStop = False
        Me.gbSoftwareSolution.Text = "Service"
        '
        'cbService
        '
        Me.cbService.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbService.FormattingEnabled = True
        Me.cbService.Location = New System.Drawing.Point(7, 23)
        Me.cbService.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbService.Name = "cbService"
        Me.cbService.Size = New System.Drawing.Size(382, 26)
        Me.cbService.Sorted = True
        Me.cbService.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbServiceSubCategory)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(90, 170)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(397, 70)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Service Sub Category"
        '
        'cbServiceSubCategory
        '
        Me.cbServiceSubCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbServiceSubCategory.FormattingEnabled = True
        Me.cbServiceSubCategory.Location = New System.Drawing.Point(7, 23)
        Me.cbServiceSubCategory.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbServiceSubCategory.Name = "cbServiceSubCategory"
        Me.cbServiceSubCategory.Size = New System.Drawing.Size(382, 26)
        Me.cbServiceSubCategory.Sorted = True
        Me.cbServiceSubCategory.TabIndex = 0
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Auto
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 482)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Top
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 2
        Me.ButtonBar1.Size = New System.Drawing.Size(498, 37)
        Me.ButtonBar1.TabIndex = 48
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'bbSave
        '
        Me.bbSave.Image = CType(resources.GetObject("bbSave.Image"), System.Drawing.Image)
        Me.bbSave.Index = 0
        Me.bbSave.MenuText = "Save Service"
        Me.bbSave.Name = "bbSave"
        Me.bbSave.Parent = Me.ButtonBar1
        Me.bbSave.Tag = Nothing
        Me.bbSave.Text = "Save Service"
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
        'frmAddServices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(498, 519)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbVendor)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.gbSoftwareSolution)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmAddServices"
        Me.Text = "Add Services"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbVendor.ResumeLayout(False)
        Me.gbSoftwareSolution.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblServiceName As System.Windows.Forms.Label
    Friend WithEvents tbServiceName As System.Windows.Forms.TextBox
    Friend WithEvents gbVendor As System.Windows.Forms.GroupBox
    Friend WithEvents cbVendor As System.Windows.Forms.ComboBox
    Friend WithEvents gbSoftwareSolution As System.Windows.Forms.GroupBox
    Friend WithEvents cbService As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbServiceSubCategory As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSave As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents tbOriginalServiceName As System.Windows.Forms.TextBox
End Class
