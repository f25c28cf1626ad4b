<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExport))
        Me.GradientPanelExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt
        Me.rbXML = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.rbImage = New System.Windows.Forms.RadioButton
        Me.rbSVG = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblExportOrgChart = New System.Windows.Forms.Label
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.bbExport = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton
        Me.ButtonBarSeparator1 = New ICreate.Controls.Bars.ButtonBarSeparator
        Me.lblExportAs = New System.Windows.Forms.Label
        CType(Me.GradientPanelExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GradientPanelExt1.SuspendLayout()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GradientPanelExt1
        '
        Me.GradientPanelExt1.BackColor = System.Drawing.SystemColors.Control
        Me.GradientPanelExt1.BorderColor = System.Drawing.Color.Black
        Me.GradientPanelExt1.BorderGap = 2
        Me.GradientPanelExt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanelExt1.Controls.Add(Me.rbXML)
        Me.GradientPanelExt1.Controls.Add(Me.Label9)
        Me.GradientPanelExt1.Controls.Add(Me.Label7)
        Me.GradientPanelExt1.Controls.Add(Me.Label6)
        Me.GradientPanelExt1.Controls.Add(Me.rbImage)
        Me.GradientPanelExt1.Controls.Add(Me.rbSVG)
        Me.GradientPanelExt1.Controls.Add(Me.Label1)
        Me.GradientPanelExt1.ExpandLocation = New System.Drawing.Point(0, 0)
        Me.GradientPanelExt1.ExpandSize = New System.Drawing.Size(0, 0)
        Me.GradientPanelExt1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GradientPanelExt1.Location = New System.Drawing.Point(35, 55)
        Me.GradientPanelExt1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GradientPanelExt1.Name = "GradientPanelExt1"
        Me.GradientPanelExt1.Size = New System.Drawing.Size(471, 356)
        Me.GradientPanelExt1.TabIndex = 0
        '
        'rbXML
        '
        Me.rbXML.AutoSize = True
        Me.rbXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbXML.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbXML.Location = New System.Drawing.Point(26, 242)
        Me.rbXML.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbXML.Name = "rbXML"
        Me.rbXML.Size = New System.Drawing.Size(336, 24)
        Me.rbXML.TabIndex = 2
        Me.rbXML.TabStop = True
        Me.rbXML.Text = "eXtensible Markup Language (Advanced)"
        Me.rbXML.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(64, 270)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(394, 69)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "Choose this option only if you need to import your Org Chart into XML aware appli" & _
            "cations."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(79, 207)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 19)
        Me.Label7.TabIndex = 51
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(64, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(394, 72)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Choose this option if you need to import your Org Chart into other software that i" & _
            "s only able to read simple BMP, GIF, TIFF, and JPG files."
        '
        'rbImage
        '
        Me.rbImage.AutoSize = True
        Me.rbImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbImage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbImage.Location = New System.Drawing.Point(26, 26)
        Me.rbImage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbImage.Name = "rbImage"
        Me.rbImage.Size = New System.Drawing.Size(204, 24)
        Me.rbImage.TabIndex = 0
        Me.rbImage.TabStop = True
        Me.rbImage.Text = "Simple Image (Easiest)"
        Me.rbImage.UseVisualStyleBackColor = True
        '
        'rbSVG
        '
        Me.rbSVG.AutoSize = True
        Me.rbSVG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSVG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbSVG.Location = New System.Drawing.Point(26, 134)
        Me.rbSVG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbSVG.Name = "rbSVG"
        Me.rbSVG.Size = New System.Drawing.Size(380, 24)
        Me.rbSVG.TabIndex = 1
        Me.rbSVG.TabStop = True
        Me.rbSVG.Text = "Scalable Vector Graphic (Visio Interoperability)"
        Me.rbSVG.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(64, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(394, 74)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Choose this option if you need to import your Org Chart into other software such " & _
            "as Adobe or Microsoft Visio."
        '
        'lblExportOrgChart
        '
        Me.lblExportOrgChart.AutoSize = True
        Me.lblExportOrgChart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExportOrgChart.Location = New System.Drawing.Point(14, 22)
        Me.lblExportOrgChart.Name = "lblExportOrgChart"
        Me.lblExportOrgChart.Size = New System.Drawing.Size(171, 19)
        Me.lblExportOrgChart.TabIndex = 1
        Me.lblExportOrgChart.Text = "Export Org Chart As..."
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 471)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Bottom
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 3
        Me.ButtonBar1.Size = New System.Drawing.Size(516, 37)
        Me.ButtonBar1.TabIndex = 44
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'bbExport
        '
        Me.bbExport.Image = CType(resources.GetObject("bbExport.Image"), System.Drawing.Image)
        Me.bbExport.Index = 0
        Me.bbExport.MenuText = "Export"
        Me.bbExport.Name = "bbExport"
        Me.bbExport.Parent = Me.ButtonBar1
        Me.bbExport.Tag = Nothing
        Me.bbExport.Text = "Export"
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
        'ButtonBarSeparator1
        '
        Me.ButtonBarSeparator1.Index = 2
        Me.ButtonBarSeparator1.Name = "ButtonBarSeparator1"
        Me.ButtonBarSeparator1.Parent = Me.ButtonBar1
        Me.ButtonBarSeparator1.Tag = Nothing
        '
        'lblExportAs
        '
        Me.lblExportAs.AutoSize = True
        Me.lblExportAs.ForeColor = System.Drawing.Color.Red
        Me.lblExportAs.Location = New System.Drawing.Point(409, 11)
        Me.lblExportAs.Name = "lblExportAs"
        Me.lblExportAs.Size = New System.Drawing.Size(64, 19)
        Me.lblExportAs.TabIndex = 45
        Me.lblExportAs.Text = "Nothing"
        Me.lblExportAs.Visible = False
        '
        'frmExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(516, 508)
        Me.Controls.Add(Me.lblExportAs)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Controls.Add(Me.lblExportOrgChart)
        Me.Controls.Add(Me.GradientPanelExt1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export Org Chart"
        CType(Me.GradientPanelExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GradientPanelExt1.ResumeLayout(False)
        Me.GradientPanelExt1.PerformLayout()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GradientPanelExt1 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents rbSVG As System.Windows.Forms.RadioButton
    Friend WithEvents lblExportOrgChart As System.Windows.Forms.Label
    Friend WithEvents rbImage As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbExport As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents ButtonBarSeparator1 As ICreate.Controls.Bars.ButtonBarSeparator
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblExportAs As System.Windows.Forms.Label
    Friend WithEvents rbXML As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
