' Shows the report text in a read-only monospace box and prints it through one PrintDocument.
' Print and Print Preview first copy the box's text into StringToPrint and attach the form's
' shared page and printer settings. The PrintPage handler then uses up StringToPrint one page at a
' time. Page Setup is handed those same two settings objects, so whatever it changes applies to
' the next print or preview. Any exception from these steps is shown in a message box.
Imports System.Drawing.Printing

''' <summary>
''' The wizard's print dialog: shows the report text (tbNumbers) and prints it, previews it or sets
''' up the page, as the Ad Hoc Capacity Visualizer's print form does for its text tab.
''' </summary>
Public Class frmCapacityWizardPrint
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbNumbers As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Font = New Font("Courier New", 9)}
    Friend WithEvents ButtonBar1 As New ICreate.Controls.Bars.ButtonBar With {.Dock = DockStyle.Bottom}
    Friend WithEvents bbNumbersPrint As New ICreate.Controls.Bars.ButtonBarButton With {.Text = "Print", .MenuText = "Print", .Index = 0}
    Friend WithEvents bbNumbersPrintPreview As New ICreate.Controls.Bars.ButtonBarButton With {.Text = "Print Preview", .MenuText = "Print Preview", .Index = 1}
    Friend WithEvents bbNumbersPageSetup As New ICreate.Controls.Bars.ButtonBarButton With {.Text = "Page Setup", .MenuText = "Page Setup", .Index = 2}
    Friend WithEvents bbClose As New ICreate.Controls.Bars.ButtonBarButton With {.Text = "Close", .MenuText = "Close", .Index = 3}
    Friend WithEvents pdTextandNumbers As New PrintDocument
    Friend PrintDialog1 As New PrintDialog With {.UseEXDialog = True}
    Friend PrintPreviewDialog1 As New PrintPreviewDialog
    Friend PageSetupDialog1 As New PageSetupDialog

    ''' <summary>
    ''' Holds the text still to be printed. PrintPage cuts off each finished page, so every print or
    ''' preview must reload it from tbNumbers before starting, as both button handlers do.
    ''' </summary>
    Private StringToPrint As String
    Private PrintPageSettings As New PageSettings
    Private PrintPrinterSettings As New PrinterSettings
    Private PrintFont As New Font("Arial", 10)

    Public Sub New()
        For Each bb In {bbNumbersPrint, bbNumbersPrintPreview, bbNumbersPageSetup, bbClose}
            bb.Parent = ButtonBar1
        Next
        Controls.Add(tbNumbers)
        Controls.Add(ButtonBar1)
        ClientSize = New Size(640, 560)
        StartPosition = FormStartPosition.CenterParent
        Text = "Capacity Wizard - Print Results"
    End Sub

    ''' <summary>
    ''' One page per call: the part of the remaining text that fits inside the margins, cut at a
    ''' whole word.
    ''' </summary>
    Private Sub pdTextandNumbers_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles pdTextandNumbers.PrintPage
        Dim numChars, numLines As Integer
        Dim rectPrintingArea As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
        ' The measuring box is one PrintFont line shorter than the margin rectangle, so the
        ' characters counted here fit inside the rectangle that DrawString fills.
        Dim measureArea As New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - PrintFont.GetHeight(e.Graphics))
        Dim fmt As New StringFormat With {.Trimming = StringTrimming.Word}

        ' With word trimming, numChars receives how many leading characters fit in measureArea,
        ' and the page draws exactly that prefix.
        e.Graphics.MeasureString(StringToPrint, PrintFont, measureArea, fmt, numChars, numLines)
        e.Graphics.DrawString(StringToPrint.Substring(0, numChars), PrintFont, Brushes.Black, rectPrintingArea, fmt)

        ' If 5000 characters remain and 1800 fit, the last 3200 are kept and another page is
        ' requested. Empty text gives numChars 0, so one blank page prints and printing stops.
        If numChars < StringToPrint.Length Then
            StringToPrint = StringToPrint.Substring(numChars)
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub bbNumbersPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbNumbersPrint.Click
        Try
            pdTextandNumbers.DefaultPageSettings = PrintPageSettings
            pdTextandNumbers.PrinterSettings = PrintPrinterSettings
            PrintDialog1.Document = pdTextandNumbers
            StringToPrint = Me.tbNumbers.Text
            ' Printing starts only when the dialog returns OK. A cancel prints nothing but keeps
            ' the settings already assigned.
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                Me.pdTextandNumbers.Print()
            End If
        Catch ex As Exception
            ' The full exception text, stack included, is shown in place of letting the error
            ' leave the click handler.
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try
    End Sub

    Private Sub bbNumbersPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbNumbersPrintPreview.Click
        Try
            pdTextandNumbers.DefaultPageSettings = PrintPageSettings
            pdTextandNumbers.PrinterSettings = PrintPrinterSettings
            StringToPrint = Me.tbNumbers.Text
            PrintPreviewDialog1.Document = pdTextandNumbers
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try
    End Sub

    Private Sub bbNumbersPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbNumbersPageSetup.Click
        Try
            PageSetupDialog1.PageSettings = PrintPageSettings
            PageSetupDialog1.PrinterSettings = PrintPrinterSettings
            PageSetupDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try
    End Sub

    Private Sub bbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbClose.Click
        Me.Close()
    End Sub

End Class
