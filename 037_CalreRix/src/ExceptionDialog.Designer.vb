<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExceptionDialog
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExceptionDialog))
    Me.OK_Button = New System.Windows.Forms.Button
    Me.TextBox_Summary = New System.Windows.Forms.TextBox
    Me.TextBox_StackTrace = New System.Windows.Forms.TextBox
    Me.Label1 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.SuspendLayout()
    '
    'OK_Button
    '
    Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.OK_Button.Location = New System.Drawing.Point(170, 346)
    Me.OK_Button.Name = "OK_Button"
    Me.OK_Button.Size = New System.Drawing.Size(49, 23)
    Me.OK_Button.TabIndex = 0
    Me.OK_Button.Text = "OK"
    '
    'TextBox_Summary
    '
    Me.TextBox_Summary.Location = New System.Drawing.Point(12, 97)
    Me.TextBox_Summary.Multiline = True
    Me.TextBox_Summary.Name = "TextBox_Summary"
    Me.TextBox_Summary.Size = New System.Drawing.Size(407, 66)
    Me.TextBox_Summary.TabIndex = 1
    '
    'TextBox_StackTrace
    '
    Me.TextBox_StackTrace.Location = New System.Drawing.Point(12, 197)
    Me.TextBox_StackTrace.Multiline = True
    Me.TextBox_StackTrace.Name = "TextBox_StackTrace"
    Me.TextBox_StackTrace.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.TextBox_StackTrace.Size = New System.Drawing.Size(407, 137)
    Me.TextBox_StackTrace.TabIndex = 2
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(13, 181)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(94, 13)
    Me.Label1.TabIndex = 3
    Me.Label1.Text = "Error Stack Trace:"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(13, 9)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(411, 52)
    Me.Label2.TabIndex = 4
    Me.Label2.Text = resources.GetString("Label2.Text")
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(12, 81)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(78, 13)
    Me.Label3.TabIndex = 5
    Me.Label3.Text = "Error Summary:"
    '
    'ExceptionDialog
    '
    Me.AcceptButton = Me.OK_Button
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(435, 381)
    Me.Controls.Add(Me.OK_Button)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.TextBox_StackTrace)
    Me.Controls.Add(Me.TextBox_Summary)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "ExceptionDialog"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Exception Dialog"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents OK_Button As System.Windows.Forms.Button
  Friend WithEvents TextBox_Summary As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_StackTrace As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
