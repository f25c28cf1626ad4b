<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTechnicalSupport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTechnicalSupport))
        Me.Label1 = New System.Windows.Forms.Label
        Me.pbHelpMan = New System.Windows.Forms.PictureBox
        Me.btnSEWeb = New System.Windows.Forms.Button
        Me.btnSynergyWebSite = New System.Windows.Forms.Button
        Me.btnPartnerCenterForums = New System.Windows.Forms.Button
        Me.btnOnlineSupport = New System.Windows.Forms.Button
        Me.SuperPanel1 = New ICreate.Controls.Bars.SuperPanel
        Me.btnSupportRegistrationHelp = New System.Windows.Forms.Button
        Me.SuperPanel2 = New ICreate.Controls.Bars.SuperPanel
        Me.SuperPanel3 = New ICreate.Controls.Bars.SuperPanel
        CType(Me.pbHelpMan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperPanel1.SuspendLayout()
        CType(Me.SuperPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperPanel2.SuspendLayout()
        CType(Me.SuperPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(99, 38)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Help is a mouse click away."
        '
        'pbHelpMan
        '
        Me.pbHelpMan.Image = CType(resources.GetObject("pbHelpMan.Image"), System.Drawing.Image)
        Me.pbHelpMan.Location = New System.Drawing.Point(18, 17)
        Me.pbHelpMan.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.pbHelpMan.Name = "pbHelpMan"
        Me.pbHelpMan.Size = New System.Drawing.Size(72, 66)
        Me.pbHelpMan.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbHelpMan.TabIndex = 43
        Me.pbHelpMan.TabStop = False
        '
        'btnSEWeb
        '
        Me.btnSEWeb.BackColor = System.Drawing.Color.White
        Me.btnSEWeb.Image = CType(resources.GetObject("btnSEWeb.Image"), System.Drawing.Image)
        Me.btnSEWeb.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSEWeb.Location = New System.Drawing.Point(265, 49)
        Me.btnSEWeb.Name = "btnSEWeb"
        Me.btnSEWeb.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.btnSEWeb.Size = New System.Drawing.Size(233, 80)
        Me.btnSEWeb.TabIndex = 0
        Me.btnSEWeb.Text = "GaldaLor Systems Engineering" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Web Site (SE-Web)"
        Me.btnSEWeb.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSEWeb.UseVisualStyleBackColor = False
        '
        'btnSynergyWebSite
        '
        Me.btnSynergyWebSite.BackColor = System.Drawing.Color.White
        Me.btnSynergyWebSite.Image = CType(resources.GetObject("btnSynergyWebSite.Image"), System.Drawing.Image)
        Me.btnSynergyWebSite.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSynergyWebSite.Location = New System.Drawing.Point(514, 49)
        Me.btnSynergyWebSite.Name = "btnSynergyWebSite"
        Me.btnSynergyWebSite.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.btnSynergyWebSite.Size = New System.Drawing.Size(233, 80)
        Me.btnSynergyWebSite.TabIndex = 2
        Me.btnSynergyWebSite.Text = "GaldaLor Synergy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Product Web Site"
        Me.btnSynergyWebSite.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSynergyWebSite.UseVisualStyleBackColor = False
        '
        'btnPartnerCenterForums
        '
        Me.btnPartnerCenterForums.BackColor = System.Drawing.Color.White
        Me.btnPartnerCenterForums.Image = CType(resources.GetObject("btnPartnerCenterForums.Image"), System.Drawing.Image)
        Me.btnPartnerCenterForums.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPartnerCenterForums.Location = New System.Drawing.Point(265, 49)
        Me.btnPartnerCenterForums.Name = "btnPartnerCenterForums"
        Me.btnPartnerCenterForums.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.btnPartnerCenterForums.Size = New System.Drawing.Size(233, 80)
        Me.btnPartnerCenterForums.TabIndex = 0
        Me.btnPartnerCenterForums.Text = "Partner Center" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Community Forums"
        Me.btnPartnerCenterForums.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPartnerCenterForums.UseVisualStyleBackColor = False
        '
        'btnOnlineSupport
        '
        Me.btnOnlineSupport.BackColor = System.Drawing.Color.White
        Me.btnOnlineSupport.Image = CType(resources.GetObject("btnOnlineSupport.Image"), System.Drawing.Image)
        Me.btnOnlineSupport.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOnlineSupport.Location = New System.Drawing.Point(16, 49)
        Me.btnOnlineSupport.Name = "btnOnlineSupport"
        Me.btnOnlineSupport.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.btnOnlineSupport.Size = New System.Drawing.Size(233, 80)
        Me.btnOnlineSupport.TabIndex = 0
        Me.btnOnlineSupport.Text = "GaldaLor Synergy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Online Support"
        Me.btnOnlineSupport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOnlineSupport.UseVisualStyleBackColor = False
        '
        'SuperPanel1
        '
        Me.SuperPanel1.Animation = CType(resources.GetObject("SuperPanel1.Animation"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel1.AnimationBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel1.AnimationFile = False
        Me.SuperPanel1.BackColor = System.Drawing.Color.Transparent
        Me.SuperPanel1.BorderColor = System.Drawing.SystemColors.Control
        Me.SuperPanel1.Controls.Add(Me.btnSynergyWebSite)
        Me.SuperPanel1.Controls.Add(Me.btnOnlineSupport)
        Me.SuperPanel1.Controls.Add(Me.btnSupportRegistrationHelp)
        Me.SuperPanel1.Image = CType(resources.GetObject("SuperPanel1.Image"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel1.ImageBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel1.ImageFile = False
        Me.SuperPanel1.Location = New System.Drawing.Point(12, 114)
        Me.SuperPanel1.Name = "SuperPanel1"
        Me.SuperPanel1.RoundingCorners = CType(resources.GetObject("SuperPanel1.RoundingCorners"), ICreate.Controls.Bars.Rounding)
        Me.SuperPanel1.Size = New System.Drawing.Size(770, 150)
        Me.SuperPanel1.TabIndex = 0
        Me.SuperPanel1.TitleFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SuperPanel1.TitleText = "If you're connected to the Internet"
        Me.SuperPanel1.Watermark = CType(resources.GetObject("SuperPanel1.Watermark"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel1.WatermarkBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel1.WatermarkFile = False
        '
        'btnSupportRegistrationHelp
        '
        Me.btnSupportRegistrationHelp.BackColor = System.Drawing.Color.White
        Me.btnSupportRegistrationHelp.Image = CType(resources.GetObject("btnSupportRegistrationHelp.Image"), System.Drawing.Image)
        Me.btnSupportRegistrationHelp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSupportRegistrationHelp.Location = New System.Drawing.Point(265, 49)
        Me.btnSupportRegistrationHelp.Name = "btnSupportRegistrationHelp"
        Me.btnSupportRegistrationHelp.Padding = New System.Windows.Forms.Padding(0, 5, 0, 3)
        Me.btnSupportRegistrationHelp.Size = New System.Drawing.Size(233, 80)
        Me.btnSupportRegistrationHelp.TabIndex = 1
        Me.btnSupportRegistrationHelp.Text = "Registration Instructions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for Online Support"
        Me.btnSupportRegistrationHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSupportRegistrationHelp.UseVisualStyleBackColor = False
        '
        'SuperPanel2
        '
        Me.SuperPanel2.Animation = CType(resources.GetObject("SuperPanel2.Animation"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel2.AnimationBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel2.AnimationFile = False
        Me.SuperPanel2.BackColor = System.Drawing.Color.Transparent
        Me.SuperPanel2.BorderColor = System.Drawing.SystemColors.Control
        Me.SuperPanel2.Controls.Add(Me.btnPartnerCenterForums)
        Me.SuperPanel2.Image = CType(resources.GetObject("SuperPanel2.Image"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel2.ImageBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel2.ImageFile = False
        Me.SuperPanel2.Location = New System.Drawing.Point(12, 284)
        Me.SuperPanel2.Name = "SuperPanel2"
        Me.SuperPanel2.RoundingCorners = CType(resources.GetObject("SuperPanel2.RoundingCorners"), ICreate.Controls.Bars.Rounding)
        Me.SuperPanel2.Size = New System.Drawing.Size(770, 150)
        Me.SuperPanel2.TabIndex = 1
        Me.SuperPanel2.TitleFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SuperPanel2.TitleText = "These options require Partner Center authentication"
        Me.SuperPanel2.Watermark = CType(resources.GetObject("SuperPanel2.Watermark"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel2.WatermarkBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel2.WatermarkFile = False
        '
        'SuperPanel3
        '
        Me.SuperPanel3.Animation = CType(resources.GetObject("SuperPanel3.Animation"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel3.AnimationBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel3.AnimationFile = False
        Me.SuperPanel3.BackColor = System.Drawing.Color.Transparent
        Me.SuperPanel3.BorderColor = System.Drawing.SystemColors.Control
        Me.SuperPanel3.Controls.Add(Me.btnSEWeb)
        Me.SuperPanel3.Image = CType(resources.GetObject("SuperPanel3.Image"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel3.ImageBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel3.ImageFile = False
        Me.SuperPanel3.Location = New System.Drawing.Point(12, 454)
        Me.SuperPanel3.Name = "SuperPanel3"
        Me.SuperPanel3.RoundingCorners = CType(resources.GetObject("SuperPanel3.RoundingCorners"), ICreate.Controls.Bars.Rounding)
        Me.SuperPanel3.Size = New System.Drawing.Size(770, 150)
        Me.SuperPanel3.TabIndex = 2
        Me.SuperPanel3.TitleFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SuperPanel3.TitleText = "These options are only available when connected to the GaldaLor Intranet"
        Me.SuperPanel3.Watermark = CType(resources.GetObject("SuperPanel3.Watermark"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel3.WatermarkBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel3.WatermarkFile = False
        '
        'frmTechnicalSupport
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 644)
        Me.Controls.Add(Me.SuperPanel3)
        Me.Controls.Add(Me.SuperPanel2)
        Me.Controls.Add(Me.SuperPanel1)
        Me.Controls.Add(Me.pbHelpMan)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTechnicalSupport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TabText = "Technical Support"
        Me.Text = "Technical Support"
        CType(Me.pbHelpMan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperPanel1.ResumeLayout(False)
        CType(Me.SuperPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperPanel2.ResumeLayout(False)
        CType(Me.SuperPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pbHelpMan As System.Windows.Forms.PictureBox
    Friend WithEvents btnSEWeb As System.Windows.Forms.Button
    Friend WithEvents btnSynergyWebSite As System.Windows.Forms.Button
    Friend WithEvents btnPartnerCenterForums As System.Windows.Forms.Button
    Friend WithEvents btnOnlineSupport As System.Windows.Forms.Button
    Friend WithEvents SuperPanel1 As ICreate.Controls.Bars.SuperPanel
    Friend WithEvents SuperPanel2 As ICreate.Controls.Bars.SuperPanel
    Friend WithEvents SuperPanel3 As ICreate.Controls.Bars.SuperPanel
    Friend WithEvents btnSupportRegistrationHelp As System.Windows.Forms.Button
End Class
