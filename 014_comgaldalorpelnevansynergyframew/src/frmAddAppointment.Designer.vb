<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddAppointment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddAppointment))
        Me.dtpAppointmentDate = New System.Windows.Forms.DateTimePicker()
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar()
        Me.bbSave = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cbRemindMe = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tbAppointmentName = New System.Windows.Forms.TextBox()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtpAppointmentDate
        '
        Me.dtpAppointmentDate.Location = New System.Drawing.Point(86, 23)
        Me.dtpAppointmentDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpAppointmentDate.Name = "dtpAppointmentDate"
        Me.dtpAppointmentDate.Size = New System.Drawing.Size(303, 26)
        Me.dtpAppointmentDate.TabIndex = 0
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Right
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 482)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.[Position].Right
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 2
        Me.ButtonBar1.Size = New System.Drawing.Size(422, 37)
        Me.ButtonBar1.TabIndex = 51
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'bbSave
        '
        Me.bbSave.Image = CType(resources.GetObject("bbSave.Image"), System.Drawing.Image)
        Me.bbSave.Index = 0
        Me.bbSave.MenuText = "Save Appointment"
        Me.bbSave.Name = "bbSave"
        Me.bbSave.Parent = Me.ButtonBar1
        Me.bbSave.Tag = Nothing
        Me.bbSave.Text = "Save Appointment"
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
        Me.GroupBox3.Controls.Add(Me.cbRemindMe)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.dtpAppointmentDate)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(14, 92)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(397, 359)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Appointment Specifications"
        '
        'cbRemindMe
        '
        Me.cbRemindMe.AutoSize = True
        Me.cbRemindMe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbRemindMe.Location = New System.Drawing.Point(276, 57)
        Me.cbRemindMe.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbRemindMe.Name = "cbRemindMe"
        Me.cbRemindMe.Size = New System.Drawing.Size(113, 23)
        Me.cbRemindMe.TabIndex = 4
        Me.cbRemindMe.Text = "Remind Me"
        Me.cbRemindMe.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 23)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 66)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tbAppointmentName)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(14, 15)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(397, 70)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Appointment Name"
        '
        'tbAppointmentName
        '
        Me.tbAppointmentName.Location = New System.Drawing.Point(7, 23)
        Me.tbAppointmentName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbAppointmentName.Name = "tbAppointmentName"
        Me.tbAppointmentName.Size = New System.Drawing.Size(382, 26)
        Me.tbAppointmentName.TabIndex = 0
        '
        'frmAddAppointment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(422, 519)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddAppointment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Appointment"
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtpAppointmentDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSave As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbAppointmentName As System.Windows.Forms.TextBox
    Friend WithEvents cbRemindMe As System.Windows.Forms.CheckBox
End Class
