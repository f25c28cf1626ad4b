''' <summary>
''' Shows a window with no control box whose title and message come from the constructor; the label
''' and the initially hidden progress bar are public so callers can update them directly.
''' </summary>
Public Class frmStatus
    Public Sub New(ByVal strTitle As String, ByVal strMessage As String)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = strTitle
        lblMessage.Text = strMessage
    End Sub

    Private Sub frmStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub frmStatus_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    End Sub

    Private Sub pbStatus_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbStatus.HandleCreated
    End Sub
End Class
