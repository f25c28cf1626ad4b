<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTips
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTips))
        Me.clCapacityWizard = New ICreate.Controls.Bars.CommandLink
        Me.cbShowTips = New System.Windows.Forms.CheckBox
        Me.clMyPortfolio = New ICreate.Controls.Bars.CommandLink
        Me.clGreenVisualizer = New ICreate.Controls.Bars.CommandLink
        Me.clAdHocCapacityVisualizer = New ICreate.Controls.Bars.CommandLink
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.SuperPanel1 = New ICreate.Controls.Bars.SuperPanel
        CType(Me.clCapacityWizard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clMyPortfolio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clGreenVisualizer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clAdHocCapacityVisualizer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'clCapacityWizard
        '
        Me.clCapacityWizard.ForeColor = System.Drawing.Color.White
        Me.clCapacityWizard.Image = CType(resources.GetObject("clCapacityWizard.Image"), System.Drawing.Image)
        Me.clCapacityWizard.Location = New System.Drawing.Point(177, 11)
        Me.clCapacityWizard.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clCapacityWizard.Name = "clCapacityWizard"
        Me.clCapacityWizard.Size = New System.Drawing.Size(129, 97)
        Me.clCapacityWizard.TabIndex = 0
        Me.clCapacityWizard.Text = "Capacity Wizard"
        Me.clCapacityWizard.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cbShowTips
        '
        Me.cbShowTips.AutoSize = True
        Me.cbShowTips.ForeColor = System.Drawing.Color.White
        Me.cbShowTips.Location = New System.Drawing.Point(452, 519)
        Me.cbShowTips.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbShowTips.Name = "cbShowTips"
        Me.cbShowTips.Size = New System.Drawing.Size(310, 23)
        Me.cbShowTips.TabIndex = 1
        Me.cbShowTips.Text = "Display this page when Synergy starts"
        Me.cbShowTips.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbShowTips.UseVisualStyleBackColor = True
        '
        'clMyPortfolio
        '
        Me.clMyPortfolio.ForeColor = System.Drawing.Color.White
        Me.clMyPortfolio.Image = CType(resources.GetObject("clMyPortfolio.Image"), System.Drawing.Image)
        Me.clMyPortfolio.Location = New System.Drawing.Point(38, 11)
        Me.clMyPortfolio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clMyPortfolio.Name = "clMyPortfolio"
        Me.clMyPortfolio.Size = New System.Drawing.Size(96, 97)
        Me.clMyPortfolio.TabIndex = 2
        Me.clMyPortfolio.Text = "My Portfolio"
        Me.clMyPortfolio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'clGreenVisualizer
        '
        Me.clGreenVisualizer.ForeColor = System.Drawing.Color.White
        Me.clGreenVisualizer.Image = CType(resources.GetObject("clGreenVisualizer.Image"), System.Drawing.Image)
        Me.clGreenVisualizer.Location = New System.Drawing.Point(581, 11)
        Me.clGreenVisualizer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clGreenVisualizer.Name = "clGreenVisualizer"
        Me.clGreenVisualizer.Size = New System.Drawing.Size(131, 97)
        Me.clGreenVisualizer.TabIndex = 5
        Me.clGreenVisualizer.Text = "Green Visualizer"
        Me.clGreenVisualizer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'clAdHocCapacityVisualizer
        '
        Me.clAdHocCapacityVisualizer.ForeColor = System.Drawing.Color.White
        Me.clAdHocCapacityVisualizer.Image = CType(resources.GetObject("clAdHocCapacityVisualizer.Image"), System.Drawing.Image)
        Me.clAdHocCapacityVisualizer.Location = New System.Drawing.Point(349, 11)
        Me.clAdHocCapacityVisualizer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clAdHocCapacityVisualizer.Name = "clAdHocCapacityVisualizer"
        Me.clAdHocCapacityVisualizer.Size = New System.Drawing.Size(206, 97)
        Me.clAdHocCapacityVisualizer.TabIndex = 3
        Me.clAdHocCapacityVisualizer.Text = "Ad Hoc Capacity Visualizer"
        Me.clAdHocCapacityVisualizer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(345, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Click on a button below to get started."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(7, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(405, 35)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Welcome to GaldaLor Synergy."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(16, 336)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(737, 23)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Need lots of help?  The Capacity Wizard is the easiest way to build a configurati" & _
            "on."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(16, 384)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(643, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Looking for immediate visual feedback?  The Ad Hoc Capacity Visualizer"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(16, 409)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(477, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "simplifies all configuration choices on one tidy screen."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(16, 477)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(624, 23)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Use the Green Visualizer to show important data center fundamentals."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(16, 452)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(678, 23)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Trying to figure out energy and floor space requirements for a configuration?"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(16, 238)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(673, 23)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "My Portfolio is your personal centralized collection of projects and solutions."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(16, 262)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(447, 23)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Store all of your solutions in one convenient place."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(16, 287)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(341, 23)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Collaborate with other Synergy users."
        '
        'SuperPanel1
        '
        Me.SuperPanel1.Animation = CType(resources.GetObject("SuperPanel1.Animation"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel1.AnimationBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel1.AnimationFile = False
        Me.SuperPanel1.BackColor = System.Drawing.Color.Transparent
        Me.SuperPanel1.BorderColor = System.Drawing.SystemColors.Control
        Me.SuperPanel1.Controls.Add(Me.clGreenVisualizer)
        Me.SuperPanel1.Controls.Add(Me.clAdHocCapacityVisualizer)
        Me.SuperPanel1.Controls.Add(Me.clMyPortfolio)
        Me.SuperPanel1.Controls.Add(Me.clCapacityWizard)
        Me.SuperPanel1.Image = CType(resources.GetObject("SuperPanel1.Image"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel1.ImageBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel1.ImageFile = False
        Me.SuperPanel1.Location = New System.Drawing.Point(12, 86)
        Me.SuperPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SuperPanel1.Name = "SuperPanel1"
        Me.SuperPanel1.RoundingCorners = CType(resources.GetObject("SuperPanel1.RoundingCorners"), ICreate.Controls.Bars.Rounding)
        Me.SuperPanel1.Size = New System.Drawing.Size(750, 128)
        Me.SuperPanel1.TabIndex = 14
        Me.SuperPanel1.TitleFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SuperPanel1.TitleText = Nothing
        Me.SuperPanel1.Watermark = CType(resources.GetObject("SuperPanel1.Watermark"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel1.WatermarkBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel1.WatermarkFile = False
        '
        'frmTips
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(774, 555)
        Me.Controls.Add(Me.SuperPanel1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbShowTips)
        Me.DefaultFloatingSize = New System.Drawing.Size(780, 583)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTips"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TabText = "Home"
        Me.Text = "Home"
        CType(Me.clCapacityWizard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clMyPortfolio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clGreenVisualizer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clAdHocCapacityVisualizer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents clCapacityWizard As ICreate.Controls.Bars.CommandLink
    Friend WithEvents cbShowTips As System.Windows.Forms.CheckBox
    Friend WithEvents clMyPortfolio As ICreate.Controls.Bars.CommandLink
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents clAdHocCapacityVisualizer As ICreate.Controls.Bars.CommandLink
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents clGreenVisualizer As ICreate.Controls.Bars.CommandLink
    Friend WithEvents SuperPanel1 As ICreate.Controls.Bars.SuperPanel
End Class
