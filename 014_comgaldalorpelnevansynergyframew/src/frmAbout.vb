''' <summary>
''' Help › About window: product name, framework version, company and copyright. One shared
''' instance is shown modally by frmMainSynergy.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Private Shared frmInstance As frmAbout = Nothing

    ''' <summary>
    ''' Builds the form on first use, and again after the previous one was disposed, because a
    ''' disposed form cannot be shown again.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As frmAbout
        Get
            If frmInstance Is Nothing OrElse frmInstance.IsDisposed Then
                frmInstance = New frmAbout
            End If
            Return frmInstance
        End Get
    End Property

    Private Sub New()
        Dim asm As Reflection.Assembly = GetType(frmAbout).Assembly
        Dim copyright As Reflection.AssemblyCopyrightAttribute = Attribute.GetCustomAttribute(asm, GetType(Reflection.AssemblyCopyrightAttribute))
        Me.Text = "About " & Application.ProductName
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(380, 190)
        ' Joins four entries with blank lines between them. The version is read from this
        ' assembly, not from the application.
        Dim lblInfo As New Label With {.AutoSize = False, .Location = New Point(20, 20), .Size = New Size(340, 110), _
            .Text = String.Join(vbCrLf & vbCrLf, New String() {Application.ProductName, String.Format("Version {0}", asm.GetName().Version), _
                Application.CompanyName, If(copyright Is Nothing, "", copyright.Copyright)})}
        Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(285, 150)}
        Me.Controls.AddRange(New Control() {lblInfo, btnOK})
        Me.AcceptButton = btnOK
        ' OK is both the accept and cancel button, so Enter and Escape both close the dialog with
        ' OK.
        Me.CancelButton = btnOK
    End Sub
End Class
