''' <summary>
''' Asked when the core Synergy licence key is missing or expired (frmMainSynergy Shown, frmOptions
''' closing). Yes goes on to enter a licence key in Options; No declines. bKeyExpired is True
''' when a key exists but has expired.
''' </summary>
Public Class NoKeyFoundDialog
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal bKeyExpired As Boolean)
        Me.Text = "GaldaLor Synergy License"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(420, 150)
        Dim lblMessage As New Label With {.AutoSize = False, .Location = New Point(20, 20), .Size = New Size(380, 70)}
        If bKeyExpired Then
            lblMessage.Text = "Your GaldaLor Synergy license key has expired."
        Else
            lblMessage.Text = "No license key was found for GaldaLor Synergy."
        End If
        lblMessage.Text &= vbCrLf & vbCrLf & "Would you like to enter a license key now?"
        Dim btnYes As New Button With {.Text = "&Yes", .DialogResult = DialogResult.Yes, .Location = New Point(220, 110)}
        Dim btnNo As New Button With {.Text = "&No", .DialogResult = DialogResult.No, .Location = New Point(320, 110)}
        Me.Controls.AddRange(New Control() {lblMessage, btnYes, btnNo})
        Me.AcceptButton = btnYes
        Me.CancelButton = btnNo
    End Sub
End Class
