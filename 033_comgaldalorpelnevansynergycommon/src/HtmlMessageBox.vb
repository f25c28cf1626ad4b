Imports System.Drawing
Imports System.Windows.Forms

Public Class HtmlMessageBox

    Private strTitle As String = String.Empty
    Private strMessage As String = String.Empty
    ''' <summary>
    ''' Defaults to a single OK button whose label comes from the resources. It is replaced only
    ''' when the caller passes a buttons array.
    ''' </summary>
    Private arrButtonLabels As String() = New String() {My.Resources.BTN_OK}
    Private nDefaultButton As Integer = 0
    ''' <summary>
    ''' Stays -1 unless a labelled button is clicked, so closing the dialog any other way reports
    ''' -1.
    ''' </summary>
    Private nClickedButton As Integer = -1
    ''' <summary>
    ''' Created in Load, assigned as the form's CancelButton and wired to handleCancel.
    ''' </summary>
    Private btnCancel As Button = Nothing

    Public Shared Function ShowMessage(ByVal title As String, ByVal message As String, Optional ByVal buttons() As String = Nothing, Optional ByVal defaultButton As Integer = 0) As Integer 'result is index into buttons array of the one that was clicked, or -1 if the user clicked the close icon (X)
        ' Passing Nothing as owner makes ShowDialog fall back to the parameterless base overload.
        Return HtmlMessageBox.ShowMessage(Nothing, title, message, buttons, defaultButton)
    End Function

    ''' <summary>
    ''' The kind of message a caller shows; the box looks the same for each kind.
    ''' </summary>
    Public Enum MESSAGE_TYPE
        INFORMATION
        WARNING
    End Enum

    Public Shared Function ShowMessage(ByVal owner As System.Windows.Forms.IWin32Window, ByVal title As String, ByVal message As String, ByVal buttons() As String, ByVal messageType As MESSAGE_TYPE) As Integer
        Return HtmlMessageBox.ShowMessage(owner, title, message, buttons, 0)
    End Function

    Public Shared Function ShowMessage(ByVal owner As System.Windows.Forms.IWin32Window, ByVal title As String, ByVal message As String, Optional ByVal buttons() As String = Nothing, Optional ByVal defaultButton As Integer = 0) As Integer 'result is index into buttons array of the one that was clicked, or -1 if the user clicked the close icon (X)
        ' Each call builds a fresh dialog. The value returned is the clicked button index, not a
        ' DialogResult.
        Using msgbox As HtmlMessageBox = New HtmlMessageBox(title, message, buttons, defaultButton)
            Return msgbox.ShowDialog(owner)
        End Using
    End Function

    Public Sub New(ByVal title As String, ByVal message As String, Optional ByVal buttons() As String = Nothing, Optional ByVal defaultButton As Integer = 0)
        strTitle = title
        strMessage = message
        If Not (buttons Is Nothing) Then
            arrButtonLabels = buttons
            ' The defaultButton argument is honoured only together with a buttons array. Otherwise
            ' the index stays 0.
            nDefaultButton = defaultButton
        End If
        ' Clamps the default index into the array bounds. For example, defaultButton 5 with three
        ' labels becomes 2, and -3 becomes 0.
        nDefaultButton = Math.Min(nDefaultButton, arrButtonLabels.GetUpperBound(0))
        nDefaultButton = Math.Max(nDefaultButton, arrButtonLabels.GetLowerBound(0))
    End Sub

    ''' <summary>
    ''' Shadows Form.ShowDialog to return an Integer. InitializeComponent runs here rather than in a
    ''' constructor, so the controls exist only once the dialog is about to be shown.
    ''' </summary>
    Public Function ShowDialog(Optional owner As IWin32Window = Nothing) As Integer
        InitializeComponent()
        Dim result As DialogResult = DialogResult.OK
        If Not (owner Is Nothing) Then
            result = MyBase.ShowDialog(owner)
        Else
            result = MyBase.ShowDialog()
        End If
        Return nClickedButton 'has the effect of ignoring the automatic dialogresult, which is always set to OK (in response to the first clicked button)
    End Function

    Private Sub handleCancel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        nClickedButton = -1
        Close()
    End Sub

    Private Sub handleButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TypeOf (sender) Is Button Then
            Dim btn As Button = CType(sender, Button)
            ' Maps the clicked button back to its index by comparing its text with the labels.
            ' With duplicate labels, the first matching index wins.
            For i As Integer = arrButtonLabels.GetLowerBound(0) To arrButtonLabels.GetUpperBound(0)
                If btn.Text = arrButtonLabels(i) Then
                    nClickedButton = i
                    Close()
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub HtmlMessageBox_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = strTitle
        ' Navigating to about:blank first gives the browser a Document that the HTML can then be
        ' written into.
        wbMessage.Navigate("about:blank")
        ' Mono's WebBrowser has no Document: there the message goes in through DocumentText.
        If wbMessage.Document Is Nothing Then
            wbMessage.DocumentText = strMessage
        Else
        wbMessage.Document.Write(strMessage)
        wbMessage.Document.BackColor = Me.BackColor

        If (Not (CObj(wbMessage.Document.Body) Is Nothing)) Then
            wbMessage.Document.Body.Style = "font-family: arial"
            Dim scrollHeight As Integer = wbMessage.Document.Body.ScrollRectangle.Height
            Dim clientHeight As Integer = wbMessage.Document.Body.ClientRectangle.Height
            ' Grows the form by the body's hidden overflow. For example, a scroll height of 300
            ' with a client height of 221 adds 79 pixels.
            Dim overHeight As Integer = scrollHeight - clientHeight
            Me.Height = Me.Height + overHeight
        End If
        End If

        ' The layout panel grows by columns, so the buttons line up in one row in label order.
        For i As Integer = arrButtonLabels.GetLowerBound(0) To arrButtonLabels.GetUpperBound(0)
            Dim btn As Button = New Button()
            btn.Text = arrButtonLabels(i)
            layoutButtons.Controls.Add(btn)
            ' Making this button the AcceptButton lets Enter click the default button.
            If (i = nDefaultButton) Then
                Me.AcceptButton = btn
            End If
            AddHandler btn.Click, New EventHandler(AddressOf handleButtonClick)
        Next
        ' Centres the auto-sized button strip. For example, a client width of 644 and a strip
        ' width of 160 give Left 242.
        layoutButtons.Left = (Me.ClientRectangle.Width - layoutButtons.Width) / 2
        btnCancel = New Button()
        Me.CancelButton = btnCancel
        AddHandler btnCancel.Click, New EventHandler(AddressOf handleCancel)
        ' The browser stays hidden until its content is written and the form has been resized.
        wbMessage.Visible = True
    End Sub

    ''' <summary>
    ''' Runs once loading finishes, when the sizes measured in Load may be stale. It reapplies the
    ''' background colour and resizes again only if the body still overflows.
    ''' </summary>
    Private Sub wbMessage_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wbMessage.DocumentCompleted
        If wbMessage.Document Is Nothing Then Return
        If wbMessage.Document.BackColor <> Me.BackColor Then
            wbMessage.Document.BackColor = Me.BackColor
        End If

        If (Not (CObj(wbMessage.Document.Body) Is Nothing)) Then
            Dim scrollHeight As Integer = wbMessage.Document.Body.ScrollRectangle.Height
            Dim clientHeight As Integer = wbMessage.Document.Body.ClientRectangle.Height
            If scrollHeight <> clientHeight Then
                wbMessage.Document.Body.Style = "font-family: arial"
                Dim overHeight As Integer = scrollHeight - clientHeight
                Me.Height = Me.Height + overHeight
            End If
        End If
    End Sub
End Class
