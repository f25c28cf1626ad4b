''' <summary>
''' Hands the chosen format back as the text of the hidden lblExportAs, which the caller reads once
''' the form closes.
''' </summary>
Public Class frmExport

    Private Sub frmExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    ''' <summary>
    ''' Resetting to "Nothing" makes a cancel override any format stored by an earlier Export click
    ''' on this instance.
    ''' </summary>
    Private Sub bbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCancel.Click
        lblExportAs.Text = "Nothing"
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks Image, then SVG, then XML; if none is checked, lblExportAs keeps its current text,
    ''' initially "Nothing".
    ''' </summary>
    Private Sub bbExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbExport.Click
        If (rbImage.Checked) Then

            lblExportAs.Text = "Image"

        ElseIf (rbSVG.Checked) Then

            lblExportAs.Text = "SVG"

        ElseIf (rbXML.Checked) Then

            lblExportAs.Text = "XML"

        End If

        Me.Close()
    End Sub

    Private Sub rbImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbImage.CheckedChanged

    End Sub
End Class
