<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HtmlMessageBox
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
        Me.wbMessage = New System.Windows.Forms.WebBrowser
        Me.layoutButtons = New System.Windows.Forms.TableLayoutPanel
        Me.SuspendLayout()
        '
        'wbMessage
        '
        Me.wbMessage.AllowWebBrowserDrop = False
        Me.wbMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wbMessage.IsWebBrowserContextMenuEnabled = False
        Me.wbMessage.Location = New System.Drawing.Point(14, 15)
        Me.wbMessage.MinimumSize = New System.Drawing.Size(23, 25)
        Me.wbMessage.Name = "wbMessage"
        Me.wbMessage.ScrollBarsEnabled = False
        Me.wbMessage.Size = New System.Drawing.Size(616, 221)
        Me.wbMessage.TabIndex = 0
        Me.wbMessage.Visible = False
        Me.wbMessage.WebBrowserShortcutsEnabled = False
        '
        'layoutButtons
        '
        Me.layoutButtons.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.layoutButtons.AutoSize = True
        Me.layoutButtons.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutButtons.ColumnCount = 1
        Me.layoutButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutButtons.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.AddColumns
        Me.layoutButtons.Location = New System.Drawing.Point(276, 281)
        Me.layoutButtons.Name = "layoutButtons"
        Me.layoutButtons.RowCount = 1
        Me.layoutButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutButtons.Size = New System.Drawing.Size(0, 0)
        Me.layoutButtons.TabIndex = 1
        '
        'HtmlMessageBox
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(644, 289)
        Me.Controls.Add(Me.layoutButtons)
        Me.Controls.Add(Me.wbMessage)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HtmlMessageBox"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents wbMessage As System.Windows.Forms.WebBrowser
    Friend WithEvents layoutButtons As System.Windows.Forms.TableLayoutPanel
End Class
