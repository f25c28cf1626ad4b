Imports System.Web
Imports System.Web.UI
Imports System.Windows.Forms

' Dialog for displaying exception information
Public Class ExceptionDialog

  ''' <summary>
  ''' Shows an exception's message and stack trace in a fixed dialog. Both constructors build the
  ''' form first. Unless the error is informational, they send its text, URL-encoded, to logMetric
  ''' with code 999. Both then fill the text boxes through initialExceptionDialog. OK sets
  ''' DialogResult to OK before closing.
  ''' </summary>
  Private Sub OK_Button_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles OK_Button.Click
    Me.DialogResult = DialogResult.OK
    Me.Close()
  End Sub

  Public Sub New(ByVal ex As Exception, Optional ByVal information_level As Boolean = False)

    ' This call is required by the designer.
    InitializeComponent()

    ' Joins message and stack with vbLf; UrlEncode turns that line break into %0a in the logged
    ' value.
    Dim ex_message As String = ex.Message & vbLf & ex.StackTrace

    If Not information_level Then
      SDS_Globals.myPlugin.logMetric(999, HttpUtility.UrlEncode(ex_message))
    End If

    initialExceptionDialog(ex, information_level)
  End Sub

  Public Sub New(ByVal errMsg As String, Optional ByVal information_level As Boolean = False)
    ' This call is required by the designer.
    InitializeComponent()

    ' This exception is never thrown, so its StackTrace is Nothing and the stack-trace box stays
    ' empty.
    Dim ex As New Exception(errMsg)

    If Not information_level Then
      SDS_Globals.myPlugin.logMetric(999, HttpUtility.UrlEncode(errMsg))
    End If

    ' Add any initialization after the InitializeComponent() call.
    initialExceptionDialog(ex, information_level)
  End Sub

  Private Sub initialExceptionDialog(ByVal ex As Exception, Optional ByVal information_level As Boolean = False)
    TextBox_Summary.Text = ex.Message
    TextBox_StackTrace.Text = ex.StackTrace
    If information_level Then Label3.Text = "An error has occured."
  End Sub
End Class
