<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddNote
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddNote))
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.lblCharacterCount = New System.Windows.Forms.Label
        Me.bbSaveNote = New ICreate.Controls.Bars.ButtonBarButton
        Me.ButtonBarSeparator1 = New ICreate.Controls.Bars.ButtonBarSeparator
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rtbNote = New System.Windows.Forms.RichTextBox
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 595)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Bottom
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 3
        Me.ButtonBar1.Size = New System.Drawing.Size(657, 37)
        Me.ButtonBar1.TabIndex = 43
        Me.ButtonBar1.TabStop = False
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'lblCharacterCount
        '
        Me.lblCharacterCount.AutoSize = True
        Me.lblCharacterCount.BackColor = System.Drawing.SystemColors.Control
        Me.lblCharacterCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCharacterCount.Location = New System.Drawing.Point(129, 45)
        Me.lblCharacterCount.Name = "lblCharacterCount"
        Me.lblCharacterCount.Size = New System.Drawing.Size(93, 19)
        Me.lblCharacterCount.TabIndex = 0
        Me.lblCharacterCount.Text = "Empty Note"
        Me.lblCharacterCount.Visible = False
        '
        'bbSaveNote
        '
        Me.bbSaveNote.Image = CType(resources.GetObject("bbSaveNote.Image"), System.Drawing.Image)
        Me.bbSaveNote.Index = 0
        Me.bbSaveNote.MenuText = "Save Note"
        Me.bbSaveNote.Name = "bbSaveNote"
        Me.bbSaveNote.Parent = Me.ButtonBar1
        Me.bbSaveNote.Tag = Nothing
        Me.bbSaveNote.Text = "Save Note"
        '
        'ButtonBarSeparator1
        '
        Me.ButtonBarSeparator1.Index = 2
        Me.ButtonBarSeparator1.Name = "ButtonBarSeparator1"
        Me.ButtonBarSeparator1.Parent = Me.ButtonBar1
        Me.ButtonBarSeparator1.Tag = Nothing
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.rtbNote)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(6)
        Me.GroupBox1.Size = New System.Drawing.Size(657, 484)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Note"
        '
        'rtbNote
        '
        Me.rtbNote.BackColor = System.Drawing.Color.LightYellow
        Me.rtbNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbNote.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbNote.Location = New System.Drawing.Point(6, 25)
        Me.rtbNote.Name = "rtbNote"
        Me.rtbNote.Size = New System.Drawing.Size(645, 453)
        Me.rtbNote.TabIndex = 0
        Me.rtbNote.Text = ""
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
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.lblCharacterCount)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(657, 106)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Detailed Specifications"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 23)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 66)
        Me.PictureBox1.TabIndex = 50
        Me.PictureBox1.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Size = New System.Drawing.Size(657, 595)
        Me.SplitContainer1.SplitterDistance = 484
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 51
        '
        'frmAddNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(657, 632)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAddNote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Note"
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSaveNote As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents lblCharacterCount As System.Windows.Forms.Label
    Friend WithEvents ButtonBarSeparator1 As ICreate.Controls.Bars.ButtonBarSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rtbNote As System.Windows.Forms.RichTextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
End Class
