<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEasterEgg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEasterEgg))
        Me.clOk = New ICreate.Controls.Bars.CommandLink()
        Me.tbSecret = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pbLocked = New System.Windows.Forms.PictureBox()
        Me.pbUnlocked = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblDesigner = New System.Windows.Forms.Label()
        Me.lblUnlockedHeader = New System.Windows.Forms.Label()
        Me.clClose = New ICreate.Controls.Bars.CommandLink()
        CType(Me.clOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLocked, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbUnlocked, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.clClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'clOk
        '
        Me.clOk.Image = CType(resources.GetObject("clOk.Image"), System.Drawing.Image)
        Me.clOk.Location = New System.Drawing.Point(330, 23)
        Me.clOk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clOk.Name = "clOk"
        Me.clOk.Size = New System.Drawing.Size(42, 42)
        Me.clOk.TabIndex = 0
        '
        'tbSecret
        '
        Me.tbSecret.Location = New System.Drawing.Point(18, 41)
        Me.tbSecret.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbSecret.Name = "tbSecret"
        Me.tbSecret.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbSecret.Size = New System.Drawing.Size(295, 26)
        Me.tbSecret.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(15, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Phrase"
        '
        'pbLocked
        '
        Me.pbLocked.Image = CType(resources.GetObject("pbLocked.Image"), System.Drawing.Image)
        Me.pbLocked.Location = New System.Drawing.Point(7, 23)
        Me.pbLocked.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbLocked.Name = "pbLocked"
        Me.pbLocked.Size = New System.Drawing.Size(56, 59)
        Me.pbLocked.TabIndex = 3
        Me.pbLocked.TabStop = False
        '
        'pbUnlocked
        '
        Me.pbUnlocked.Image = CType(resources.GetObject("pbUnlocked.Image"), System.Drawing.Image)
        Me.pbUnlocked.Location = New System.Drawing.Point(7, 23)
        Me.pbUnlocked.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbUnlocked.Name = "pbUnlocked"
        Me.pbUnlocked.Size = New System.Drawing.Size(56, 59)
        Me.pbUnlocked.TabIndex = 4
        Me.pbUnlocked.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tbSecret)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.clOk)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(14, 15)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(379, 91)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Secret"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblDesigner)
        Me.GroupBox2.Controls.Add(Me.lblUnlockedHeader)
        Me.GroupBox2.Controls.Add(Me.pbUnlocked)
        Me.GroupBox2.Controls.Add(Me.pbLocked)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(14, 114)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(379, 176)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Status"
        '
        'lblDesigner
        '
        Me.lblDesigner.AutoSize = True
        Me.lblDesigner.BackColor = System.Drawing.SystemColors.Control
        Me.lblDesigner.Location = New System.Drawing.Point(92, 50)
        Me.lblDesigner.Name = "lblDesigner"
        Me.lblDesigner.Size = New System.Drawing.Size(255, 19)
        Me.lblDesigner.TabIndex = 6
        Me.lblDesigner.Text = "1.  Advanced XML Export Feature"
        '
        'lblUnlockedHeader
        '
        Me.lblUnlockedHeader.AutoSize = True
        Me.lblUnlockedHeader.Location = New System.Drawing.Point(70, 23)
        Me.lblUnlockedHeader.Name = "lblUnlockedHeader"
        Me.lblUnlockedHeader.Size = New System.Drawing.Size(239, 19)
        Me.lblUnlockedHeader.TabIndex = 5
        Me.lblUnlockedHeader.Text = "Your passphrase has unlocked:"
        '
        'clClose
        '
        Me.clClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.clClose.Image = CType(resources.GetObject("clClose.Image"), System.Drawing.Image)
        Me.clClose.Location = New System.Drawing.Point(349, 298)
        Me.clClose.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clClose.Name = "clClose"
        Me.clClose.Size = New System.Drawing.Size(52, 65)
        Me.clClose.TabIndex = 7
        Me.clClose.Text = "Close"
        Me.clClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frmEasterEgg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(407, 373)
        Me.Controls.Add(Me.clClose)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEasterEgg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Synergy"
        CType(Me.clOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLocked, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbUnlocked, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.clClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents clOk As ICreate.Controls.Bars.CommandLink
    Friend WithEvents tbSecret As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pbLocked As System.Windows.Forms.PictureBox
    Friend WithEvents pbUnlocked As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDesigner As System.Windows.Forms.Label
    Friend WithEvents lblUnlockedHeader As System.Windows.Forms.Label
    Friend WithEvents clClose As ICreate.Controls.Bars.CommandLink
End Class
