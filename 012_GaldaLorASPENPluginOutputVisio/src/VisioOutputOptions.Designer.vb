<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisioOutputOptions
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.CheckBox_ResizeA4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CB_LogicalStorageView = New System.Windows.Forms.CheckBox()
        Me.CB_RearView1 = New System.Windows.Forms.CheckBox()
        Me.CB_CabinetView = New System.Windows.Forms.CheckBox()
        Me.chklstStorageSystem = New System.Windows.Forms.CheckedListBox()
        Me.lnkSelectAll = New System.Windows.Forms.LinkLabel()
        Me.lnkUnSelectAll = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 274)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'CheckBox_ResizeA4
        '
        Me.CheckBox_ResizeA4.AutoSize = True
        Me.CheckBox_ResizeA4.Enabled = False
        Me.CheckBox_ResizeA4.Location = New System.Drawing.Point(12, 239)
        Me.CheckBox_ResizeA4.Name = "CheckBox_ResizeA4"
        Me.CheckBox_ResizeA4.Size = New System.Drawing.Size(145, 17)
        Me.CheckBox_ResizeA4.TabIndex = 12
        Me.CheckBox_ResizeA4.Text = "Resize Each Sheet to A4"
        Me.CheckBox_ResizeA4.UseVisualStyleBackColor = True
        Me.CheckBox_ResizeA4.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Location = New System.Drawing.Point(12, 127)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(126, 17)
        Me.CheckBox2.TabIndex = 11
        Me.CheckBox2.Text = "SAN Zoning Diagram"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(12, 105)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(122, 17)
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Text = "SAN Fabric Diagram"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'CB_LogicalStorageView
        '
        Me.CB_LogicalStorageView.AutoSize = True
        Me.CB_LogicalStorageView.Checked = True
        Me.CB_LogicalStorageView.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_LogicalStorageView.Location = New System.Drawing.Point(12, 82)
        Me.CB_LogicalStorageView.Name = "CB_LogicalStorageView"
        Me.CB_LogicalStorageView.Size = New System.Drawing.Size(126, 17)
        Me.CB_LogicalStorageView.TabIndex = 9
        Me.CB_LogicalStorageView.Text = "Logical Storage View"
        Me.CB_LogicalStorageView.UseVisualStyleBackColor = True
        '
        'CB_RearView1
        '
        Me.CB_RearView1.AutoSize = True
        Me.CB_RearView1.Checked = True
        Me.CB_RearView1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_RearView1.Location = New System.Drawing.Point(12, 59)
        Me.CB_RearView1.Name = "CB_RearView1"
        Me.CB_RearView1.Size = New System.Drawing.Size(170, 17)
        Me.CB_RearView1.TabIndex = 8
        Me.CB_RearView1.Text = "Disk Shelf Cabling (Rear View)"
        Me.CB_RearView1.UseVisualStyleBackColor = True
        '
        'CB_CabinetView
        '
        Me.CB_CabinetView.AutoSize = True
        Me.CB_CabinetView.Checked = True
        Me.CB_CabinetView.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_CabinetView.Location = New System.Drawing.Point(12, 36)
        Me.CB_CabinetView.Name = "CB_CabinetView"
        Me.CB_CabinetView.Size = New System.Drawing.Size(88, 17)
        Me.CB_CabinetView.TabIndex = 7
        Me.CB_CabinetView.Text = "Cabinet View"
        Me.CB_CabinetView.UseVisualStyleBackColor = True
        '
        'chklstStorageSystem
        '
        Me.chklstStorageSystem.FormattingEnabled = True
        Me.chklstStorageSystem.HorizontalScrollbar = True
        Me.chklstStorageSystem.Location = New System.Drawing.Point(219, 36)
        Me.chklstStorageSystem.Name = "chklstStorageSystem"
        Me.chklstStorageSystem.Size = New System.Drawing.Size(201, 214)
        Me.chklstStorageSystem.TabIndex = 13
        '
        'lnkSelectAll
        '
        Me.lnkSelectAll.AutoSize = True
        Me.lnkSelectAll.Location = New System.Drawing.Point(216, 17)
        Me.lnkSelectAll.Name = "lnkSelectAll"
        Me.lnkSelectAll.Size = New System.Drawing.Size(51, 13)
        Me.lnkSelectAll.TabIndex = 14
        Me.lnkSelectAll.TabStop = True
        Me.lnkSelectAll.Text = "Select All"
        '
        'lnkUnSelectAll
        '
        Me.lnkUnSelectAll.AutoSize = True
        Me.lnkUnSelectAll.Location = New System.Drawing.Point(360, 17)
        Me.lnkUnSelectAll.Name = "lnkUnSelectAll"
        Me.lnkUnSelectAll.Size = New System.Drawing.Size(60, 13)
        Me.lnkUnSelectAll.TabIndex = 15
        Me.lnkUnSelectAll.TabStop = True
        Me.lnkUnSelectAll.Text = "UnselectAll"
        '
        'VisioOutputOptions
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 315)
        Me.Controls.Add(Me.lnkUnSelectAll)
        Me.Controls.Add(Me.lnkSelectAll)
        Me.Controls.Add(Me.chklstStorageSystem)
        Me.Controls.Add(Me.CheckBox_ResizeA4)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CB_LogicalStorageView)
        Me.Controls.Add(Me.CB_RearView1)
        Me.Controls.Add(Me.CB_CabinetView)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VisioOutputOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "VisioOutputOptions"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents CheckBox_ResizeA4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_LogicalStorageView As System.Windows.Forms.CheckBox
    Friend WithEvents CB_RearView1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_CabinetView As System.Windows.Forms.CheckBox
    Friend WithEvents chklstStorageSystem As System.Windows.Forms.CheckedListBox
    Friend WithEvents lnkSelectAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkUnSelectAll As System.Windows.Forms.LinkLabel

End Class
