<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessageOfTheDay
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMessageOfTheDay))
        Me.messageDisplay = New System.Windows.Forms.WebBrowser()
        Me.cmdBtnPrevious = New ICreate.Controls.Bars.CommandButton()
        Me.cmdBtnNext = New ICreate.Controls.Bars.CommandButton()
        Me.cmdBtnOk = New ICreate.Controls.Bars.CommandButton()
        Me.lblDevDebug = New System.Windows.Forms.Label()
        Me.cmdBtnAck = New ICreate.Controls.Bars.CommandButton()
        Me.grpInstructions = New System.Windows.Forms.GroupBox()
        Me.lblInstructions = New System.Windows.Forms.Label()
        Me.BorderLayout1 = New Syncfusion.Windows.Forms.Tools.BorderLayout(Me.components)
        Me.lytForm = New System.Windows.Forms.TableLayoutPanel()
        Me.lytInstructions = New System.Windows.Forms.TableLayoutPanel()
        CType(Me.cmdBtnPrevious, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdBtnNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdBtnOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdBtnAck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInstructions.SuspendLayout()
        CType(Me.BorderLayout1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lytForm.SuspendLayout()
        Me.lytInstructions.SuspendLayout()
        Me.SuspendLayout()
        '
        'messageDisplay
        '
        Me.messageDisplay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lytForm.SetColumnSpan(Me.messageDisplay, 5)
        Me.messageDisplay.Location = New System.Drawing.Point(13, 85)
        Me.messageDisplay.MinimumSize = New System.Drawing.Size(640, 25)
        Me.messageDisplay.Name = "messageDisplay"
        Me.messageDisplay.Size = New System.Drawing.Size(666, 353)
        Me.messageDisplay.TabIndex = 2
        '
        'cmdBtnPrevious
        '
        Me.cmdBtnPrevious.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBtnPrevious.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBtnPrevious.Image = CType(resources.GetObject("cmdBtnPrevious.Image"), System.Drawing.Image)
        Me.cmdBtnPrevious.Location = New System.Drawing.Point(13, 454)
        Me.cmdBtnPrevious.Name = "cmdBtnPrevious"
        Me.cmdBtnPrevious.Size = New System.Drawing.Size(77, 44)
        Me.cmdBtnPrevious.TabIndex = 5
        Me.cmdBtnPrevious.Text = "Back"
        '
        'cmdBtnNext
        '
        Me.cmdBtnNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBtnNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBtnNext.Image = CType(resources.GetObject("cmdBtnNext.Image"), System.Drawing.Image)
        Me.cmdBtnNext.Location = New System.Drawing.Point(106, 454)
        Me.cmdBtnNext.Name = "cmdBtnNext"
        Me.cmdBtnNext.Size = New System.Drawing.Size(75, 44)
        Me.cmdBtnNext.TabIndex = 6
        Me.cmdBtnNext.Text = "Next"
        Me.cmdBtnNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'cmdBtnOk
        '
        Me.cmdBtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBtnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBtnOk.Enabled = False
        Me.cmdBtnOk.Image = CType(resources.GetObject("cmdBtnOk.Image"), System.Drawing.Image)
        Me.cmdBtnOk.Location = New System.Drawing.Point(597, 454)
        Me.cmdBtnOk.Name = "cmdBtnOk"
        Me.cmdBtnOk.Size = New System.Drawing.Size(82, 44)
        Me.cmdBtnOk.TabIndex = 7
        Me.cmdBtnOk.Text = "Close"
        '
        'lblDevDebug
        '
        Me.lblDevDebug.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDevDebug.AutoSize = True
        Me.lblDevDebug.Location = New System.Drawing.Point(187, 451)
        Me.lblDevDebug.Name = "lblDevDebug"
        Me.lblDevDebug.Size = New System.Drawing.Size(404, 50)
        Me.lblDevDebug.TabIndex = 9
        Me.lblDevDebug.Text = "DevDebug"
        Me.lblDevDebug.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdBtnAck
        '
        Me.cmdBtnAck.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBtnAck.CheckOnClick = True
        Me.cmdBtnAck.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBtnAck.Location = New System.Drawing.Point(562, 0)
        Me.cmdBtnAck.Margin = New System.Windows.Forms.Padding(3, 0, 6, 6)
        Me.cmdBtnAck.Name = "cmdBtnAck"
        Me.cmdBtnAck.Size = New System.Drawing.Size(92, 29)
        Me.cmdBtnAck.TabIndex = 11
        Me.cmdBtnAck.Text = "Acknowledge"
        '
        'grpInstructions
        '
        Me.grpInstructions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpInstructions.AutoSize = True
        Me.grpInstructions.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.lytForm.SetColumnSpan(Me.grpInstructions, 5)
        Me.grpInstructions.Controls.Add(Me.lytInstructions)
        Me.grpInstructions.Location = New System.Drawing.Point(13, 13)
        Me.grpInstructions.Name = "grpInstructions"
        Me.grpInstructions.Size = New System.Drawing.Size(666, 56)
        Me.grpInstructions.TabIndex = 12
        Me.grpInstructions.TabStop = False
        '
        'lblInstructions
        '
        Me.lblInstructions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstructions.AutoSize = True
        Me.lblInstructions.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblInstructions.Location = New System.Drawing.Point(6, 0)
        Me.lblInstructions.Margin = New System.Windows.Forms.Padding(6, 0, 6, 6)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(547, 29)
        Me.lblInstructions.TabIndex = 10
        '
        'BorderLayout1
        '
        Me.BorderLayout1.HGap = 0
        Me.BorderLayout1.VGap = 0
        '
        'lytForm
        '
        Me.lytForm.ColumnCount = 5
        Me.lytForm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.lytForm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.lytForm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.lytForm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.lytForm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.lytForm.Controls.Add(Me.cmdBtnPrevious, 0, 4)
        Me.lytForm.Controls.Add(Me.messageDisplay, 0, 2)
        Me.lytForm.Controls.Add(Me.grpInstructions, 0, 0)
        Me.lytForm.Controls.Add(Me.cmdBtnNext, 2, 4)
        Me.lytForm.Controls.Add(Me.cmdBtnOk, 4, 4)
        Me.lytForm.Controls.Add(Me.lblDevDebug, 3, 4)
        Me.lytForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lytForm.Location = New System.Drawing.Point(0, 0)
        Me.lytForm.Name = "lytForm"
        Me.lytForm.Padding = New System.Windows.Forms.Padding(10)
        Me.lytForm.RowCount = 5
        Me.lytForm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.lytForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.lytForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.lytForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.lytForm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.lytForm.Size = New System.Drawing.Size(692, 511)
        Me.lytForm.TabIndex = 13
        '
        'lytInstructions
        '
        Me.lytInstructions.AutoSize = True
        Me.lytInstructions.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.lytInstructions.ColumnCount = 2
        Me.lytInstructions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.lytInstructions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.lytInstructions.Controls.Add(Me.lblInstructions, 0, 0)
        Me.lytInstructions.Controls.Add(Me.cmdBtnAck, 1, 0)
        Me.lytInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lytInstructions.Location = New System.Drawing.Point(3, 18)
        Me.lytInstructions.Name = "lytInstructions"
        Me.lytInstructions.RowCount = 1
        Me.lytInstructions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.lytInstructions.Size = New System.Drawing.Size(660, 35)
        Me.lytInstructions.TabIndex = 12
        '
        'frmMessageOfTheDay
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(692, 511)
        Me.Controls.Add(Me.lytForm)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMessageOfTheDay"
        Me.Text = "Message of the Day"
        Me.TopMost = True
        CType(Me.cmdBtnPrevious, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdBtnNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdBtnOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdBtnAck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInstructions.ResumeLayout(False)
        Me.grpInstructions.PerformLayout()
        CType(Me.BorderLayout1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lytForm.ResumeLayout(False)
        Me.lytForm.PerformLayout()
        Me.lytInstructions.ResumeLayout(False)
        Me.lytInstructions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents messageDisplay As System.Windows.Forms.WebBrowser
    Friend WithEvents cmdBtnPrevious As ICreate.Controls.Bars.CommandButton
    Friend WithEvents cmdBtnNext As ICreate.Controls.Bars.CommandButton
    Friend WithEvents cmdBtnOk As ICreate.Controls.Bars.CommandButton
    Friend WithEvents lblDevDebug As System.Windows.Forms.Label
    Friend WithEvents cmdBtnAck As ICreate.Controls.Bars.CommandButton
    Friend WithEvents grpInstructions As System.Windows.Forms.GroupBox
    Friend WithEvents BorderLayout1 As Syncfusion.Windows.Forms.Tools.BorderLayout
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents lytForm As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lytInstructions As System.Windows.Forms.TableLayoutPanel
End Class
