<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNowLogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNowLogin))
        Me.pbKey = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.pnlInstructions = New ICreate.Controls.Bars.SuperPanel
        Me.lblInstructions = New System.Windows.Forms.Label
        Me.pnlCredentials = New ICreate.Controls.Bars.SuperPanel
        Me.layoutCredentials = New System.Windows.Forms.TableLayoutPanel
        Me.lblUsername = New System.Windows.Forms.Label
        Me.txtUsername = New System.Windows.Forms.TextBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.chkSaveCredentials = New System.Windows.Forms.CheckBox
        Me.lnkForgotPassword = New ICreate.Controls.Bars.CommandLink
        Me.btnOK = New ICreate.Controls.Bars.CommandButton
        Me.btnCancel = New ICreate.Controls.Bars.CommandButton
        CType(Me.pbKey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlInstructions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInstructions.SuspendLayout()
        CType(Me.pnlCredentials, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCredentials.SuspendLayout()
        Me.layoutCredentials.SuspendLayout()
        CType(Me.lnkForgotPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbKey
        '
        Me.pbKey.Image = Global.com.galdalor.pelnevan.synergy.common.My.Resources.Resources.Key
        Me.pbKey.Location = New System.Drawing.Point(12, 36)
        Me.pbKey.Name = "pbKey"
        Me.pbKey.Size = New System.Drawing.Size(32, 32)
        Me.pbKey.TabIndex = 2
        Me.pbKey.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.Location = New System.Drawing.Point(61, 10)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(371, 85)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Log in to GaldaLor Synergy"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlInstructions
        '
        Me.pnlInstructions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlInstructions.Animation = CType(resources.GetObject("pnlInstructions.Animation"), ICreate.Controls.Bars.ImageSource)
        Me.pnlInstructions.AnimationBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.pnlInstructions.AnimationFile = False
        Me.pnlInstructions.BackColor = System.Drawing.Color.Transparent
        Me.pnlInstructions.BorderColor = System.Drawing.SystemColors.Control
        Me.pnlInstructions.Controls.Add(Me.lblInstructions)
        Me.pnlInstructions.ForeColor = System.Drawing.Color.White
        Me.pnlInstructions.Image = CType(resources.GetObject("pnlInstructions.Image"), ICreate.Controls.Bars.ImageSource)
        Me.pnlInstructions.ImageBounds = New System.Drawing.Rectangle(10, 10, 37, 37)
        Me.pnlInstructions.ImageFile = False
        Me.pnlInstructions.Location = New System.Drawing.Point(12, 108)
        Me.pnlInstructions.Name = "pnlInstructions"
        Me.pnlInstructions.RoundingCorners = CType(resources.GetObject("pnlInstructions.RoundingCorners"), ICreate.Controls.Bars.Rounding)
        Me.pnlInstructions.Size = New System.Drawing.Size(420, 150)
        Me.pnlInstructions.TabIndex = 1
        Me.pnlInstructions.TitleFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.pnlInstructions.TitleText = Nothing
        Me.pnlInstructions.Watermark = CType(resources.GetObject("pnlInstructions.Watermark"), ICreate.Controls.Bars.ImageSource)
        Me.pnlInstructions.WatermarkBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.pnlInstructions.WatermarkFile = False
        '
        'lblInstructions
        '
        Me.lblInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInstructions.Location = New System.Drawing.Point(0, 0)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(420, 150)
        Me.lblInstructions.TabIndex = 0
        Me.lblInstructions.Text = resources.GetString("lblInstructions.Text")
        Me.lblInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlCredentials
        '
        Me.pnlCredentials.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCredentials.Animation = CType(resources.GetObject("pnlCredentials.Animation"), ICreate.Controls.Bars.ImageSource)
        Me.pnlCredentials.AnimationBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.pnlCredentials.AnimationFile = False
        Me.pnlCredentials.BackColor = System.Drawing.Color.Transparent
        Me.pnlCredentials.BorderColor = System.Drawing.SystemColors.Control
        Me.pnlCredentials.Controls.Add(Me.layoutCredentials)
        Me.pnlCredentials.Image = CType(resources.GetObject("pnlCredentials.Image"), ICreate.Controls.Bars.ImageSource)
        Me.pnlCredentials.ImageBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.pnlCredentials.ImageFile = False
        Me.pnlCredentials.Location = New System.Drawing.Point(12, 272)
        Me.pnlCredentials.Name = "pnlCredentials"
        Me.pnlCredentials.RoundingCorners = CType(resources.GetObject("pnlCredentials.RoundingCorners"), ICreate.Controls.Bars.Rounding)
        Me.pnlCredentials.Size = New System.Drawing.Size(420, 182)
        Me.pnlCredentials.TabIndex = 2
        Me.pnlCredentials.TitleFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.pnlCredentials.TitleText = Nothing
        Me.pnlCredentials.Watermark = CType(resources.GetObject("pnlCredentials.Watermark"), ICreate.Controls.Bars.ImageSource)
        Me.pnlCredentials.WatermarkBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.pnlCredentials.WatermarkFile = False
        '
        'layoutCredentials
        '
        Me.layoutCredentials.ColumnCount = 5
        Me.layoutCredentials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.layoutCredentials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutCredentials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.layoutCredentials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutCredentials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.layoutCredentials.Controls.Add(Me.lblUsername, 1, 1)
        Me.layoutCredentials.Controls.Add(Me.txtUsername, 3, 1)
        Me.layoutCredentials.Controls.Add(Me.lblPassword, 1, 3)
        Me.layoutCredentials.Controls.Add(Me.txtPassword, 3, 3)
        Me.layoutCredentials.Controls.Add(Me.chkSaveCredentials, 1, 5)
        Me.layoutCredentials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutCredentials.Location = New System.Drawing.Point(0, 0)
        Me.layoutCredentials.Name = "layoutCredentials"
        Me.layoutCredentials.RowCount = 7
        Me.layoutCredentials.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.layoutCredentials.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutCredentials.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
        Me.layoutCredentials.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutCredentials.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.layoutCredentials.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutCredentials.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.layoutCredentials.Size = New System.Drawing.Size(420, 182)
        Me.layoutCredentials.TabIndex = 0
        '
        'lblUsername
        '
        Me.lblUsername.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUsername.AutoSize = True
        Me.lblUsername.Location = New System.Drawing.Point(27, 18)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(126, 32)
        Me.lblUsername.TabIndex = 0
        Me.lblUsername.Text = "NOW Username:"
        Me.lblUsername.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUsername
        '
        Me.txtUsername.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUsername.Location = New System.Drawing.Point(183, 21)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(210, 26)
        Me.txtUsername.TabIndex = 1
        '
        'lblPassword
        '
        Me.lblPassword.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(27, 62)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(126, 32)
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "NOW Password:"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.Location = New System.Drawing.Point(183, 65)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(210, 26)
        Me.txtPassword.TabIndex = 3
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'chkSaveCredentials
        '
        Me.chkSaveCredentials.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSaveCredentials.AutoSize = True
        Me.layoutCredentials.SetColumnSpan(Me.chkSaveCredentials, 3)
        Me.chkSaveCredentials.Enabled = False
        Me.chkSaveCredentials.Location = New System.Drawing.Point(27, 115)
        Me.chkSaveCredentials.Name = "chkSaveCredentials"
        Me.chkSaveCredentials.Size = New System.Drawing.Size(366, 46)
        Me.chkSaveCredentials.TabIndex = 4
        Me.chkSaveCredentials.Text = "Save my login information"
        Me.chkSaveCredentials.UseVisualStyleBackColor = True
        '
        'lnkForgotPassword
        '
        Me.lnkForgotPassword.AutomaticSize = False
        Me.lnkForgotPassword.HotTrackForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lnkForgotPassword.Location = New System.Drawing.Point(12, 459)
        Me.lnkForgotPassword.Name = "lnkForgotPassword"
        Me.lnkForgotPassword.Size = New System.Drawing.Size(194, 71)
        Me.lnkForgotPassword.TabIndex = 3
        Me.lnkForgotPassword.Text = "Forgot your Password?  Click here."
        Me.lnkForgotPassword.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnOK.ButtonStyle = ICreate.Controls.Bars.ButtonStyle.Image
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.HotTrackBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnOK.Image = Global.com.galdalor.pelnevan.synergy.common.My.Resources.Resources.OK48x48
        Me.btnOK.Location = New System.Drawing.Point(218, 467)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnOK.Size = New System.Drawing.Size(88, 60)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnCancel.ButtonStyle = ICreate.Controls.Bars.ButtonStyle.Image
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.HotTrackBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCancel.Image = Global.com.galdalor.pelnevan.synergy.common.My.Resources.Resources.Cancel48x48
        Me.btnCancel.Location = New System.Drawing.Point(318, 467)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCancel.Size = New System.Drawing.Size(114, 60)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'frmNowLogin
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(444, 534)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbKey)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.pnlInstructions)
        Me.Controls.Add(Me.pnlCredentials)
        Me.Controls.Add(Me.lnkForgotPassword)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNowLogin"
        Me.Text = "GaldaLor Synergy Authentication"
        CType(Me.pbKey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlInstructions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInstructions.ResumeLayout(False)
        CType(Me.pnlCredentials, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCredentials.ResumeLayout(False)
        Me.layoutCredentials.ResumeLayout(False)
        Me.layoutCredentials.PerformLayout()
        CType(Me.lnkForgotPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlInstructions As ICreate.Controls.Bars.SuperPanel
    Friend WithEvents pnlCredentials As ICreate.Controls.Bars.SuperPanel
    Friend WithEvents pbKey As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents layoutCredentials As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents chkSaveCredentials As System.Windows.Forms.CheckBox
    Friend WithEvents lblUsername As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents btnOK As ICreate.Controls.Bars.CommandButton
    Friend WithEvents btnCancel As ICreate.Controls.Bars.CommandButton
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents lnkForgotPassword As ICreate.Controls.Bars.CommandLink
End Class
