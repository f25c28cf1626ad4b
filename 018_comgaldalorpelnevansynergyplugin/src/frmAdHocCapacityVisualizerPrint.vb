Imports System.Drawing
Imports System.Drawing.Printing
Public Class frmAdHocCapacityVisualizerPrint


    ''' <summary>
    ''' Splits StringToPrint into pages, one call per page. Each call measures how much of the
    ''' remaining text fits inside the margins, draws that part, and cuts it off the front of
    ''' StringToPrint. The string is used up as pages print, so the callers reset it from tbNumbers
    ''' before every print or preview.
    ''' </summary>
    Private Sub pdTextandNumbers_PrintPage(ByVal sender As Object, _
   ByVal e As PrintPageEventArgs) Handles pdTextandNumbers.PrintPage

        Dim numChars, numLines As Integer
        Dim rectPrintingArea As RectangleF
        Dim measureArea As SizeF
        Dim fmt As New StringFormat

        rectPrintingArea = New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)

        ' The measuring area is one line shorter than the drawing rectangle, so the last measured
        ' line is not clipped when drawn. For example, a 900-unit margin height with a 16-unit
        ' line height gives a measuring height of 884.
        measureArea = New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - PrintFont.GetHeight(e.Graphics))

        ' Word trimming makes MeasureString stop at a whole word, so a page break never splits a
        ' word. The same fmt is passed to DrawString, so the drawn text breaks where it was
        ' measured.
        fmt.Trimming = StringTrimming.Word

        ' numChars comes back ByRef with the count of leading characters of StringToPrint that fit
        ' in measureArea.
        e.Graphics.MeasureString(StringToPrint, PrintFont, measureArea, fmt, numChars, numLines)

        Dim stringForPage As String = StringToPrint.Substring(0, numChars)

        e.Graphics.DrawString(stringForPage, PrintFont, Brushes.Black, rectPrintingArea, fmt)

        ' Suppose the text has 5000 characters and 2100 fit on this page. StringToPrint keeps the
        ' last 2900 and another page is requested. The next call measures from what was character
        ' 2101. Empty text gives numChars 0, so one blank page prints and printing stops.
        If numChars < StringToPrint.Length Then
            StringToPrint = StringToPrint.Substring(numChars)
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            StringToPrint = Me.tbNumbers.Text
        End If

    End Sub

    ''' <summary>
    ''' Holds the text still to be printed. It is set by the text tab's print and preview handlers
    ''' and shortened by PrintPage.
    ''' </summary>
    Private StringToPrint As String
    ''' <summary>
    ''' One PageSettings and one PrinterSettings are shared by every tab. A page setup on any tab
    ''' changes the next print or preview on all of them.
    ''' </summary>
    Private PrintPageSettings As New Drawing.Printing.PageSettings
    Private PrintPrinterSettings As New Drawing.Printing.PrinterSettings

    ''' <summary>
    ''' The same font is used for both measuring and drawing. If they differed, the character counts
    ''' would not match what is drawn.
    ''' </summary>
    Private PrintFont As New Font("Arial", 10)

    ''' <summary>
    ''' The shared settings are copied onto the document and the text is loaded before the dialog
    ''' opens. The document prints only when the user confirms the print dialog.
    ''' </summary>
    Private Sub bbNumbersPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbNumbersPrint.Click
        Try
            pdTextandNumbers.DefaultPageSettings = PrintPageSettings
            pdTextandNumbers.PrinterSettings = PrintPrinterSettings
            PrintDialog1.Document = pdTextandNumbers
            StringToPrint = Me.tbNumbers.Text

            Dim result As DialogResult = PrintDialog1.ShowDialog()

            If result = DialogResult.OK Then
                Me.pdTextandNumbers.Print()
            End If
        Catch ex As Exception
            ' Every handler in this class reports failures the same way, showing the full
            ' exception text including its stack trace.
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    ''' <summary>
    ''' The preview dialog runs PrintPage to build its pages, which uses up StringToPrint. Resetting
    ''' it here means every preview starts from the full text box contents.
    ''' </summary>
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

    ''' <summary>
    ''' PageSetupDialog edits the objects it is given in place, so the shared settings change
    ''' directly. The dialog result is not checked.
    ''' </summary>
    Private Sub bbNumbersPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbNumbersPageSetup.Click
        Try
            PageSetupDialog1.PageSettings = PrintPageSettings
            PageSetupDialog1.PrinterSettings = PrintPrinterSettings

            PageSetupDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    ''' <summary>
    ''' Same as the text tab's page setup. It edits the shared settings used by every tab.
    ''' </summary>
    Private Sub bbDiskAllocationsPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbDiskAllocationsPageSetup.Click

        Try
            PageSetupDialog1.PageSettings = PrintPageSettings
            PageSetupDialog1.PrinterSettings = PrintPrinterSettings

            PageSetupDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    ''' <summary>
    ''' Same shared page setup as the other tabs.
    ''' </summary>
    Private Sub bbCapacityPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCapacityPageSetup.Click
        Try
            PageSetupDialog1.PageSettings = PrintPageSettings
            PageSetupDialog1.PrinterSettings = PrintPrinterSettings

            PageSetupDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    ''' <summary>
    ''' Same shared page setup as the other tabs.
    ''' </summary>
    Private Sub bbCapacityAllocationsPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCapacityAllocationsPageSetup.Click
        Try
            PageSetupDialog1.PageSettings = PrintPageSettings
            PageSetupDialog1.PrinterSettings = PrintPrinterSettings

            PageSetupDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    ''' <summary>
    ''' The settings go onto pdDiskAllocations, while the dialog shows whatever document the tab's
    ''' preview control holds. They reach the preview only when both are the same object.
    ''' </summary>
    Private Sub bbDiskAllocationsPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbDiskAllocationsPrintPreview.Click
        Try
            pdDiskAllocations.DefaultPageSettings = PrintPageSettings
            pdDiskAllocations.PrinterSettings = PrintPrinterSettings
            PrintPreviewDialog1.Document = ppvDiskAllocations.Document

            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    Private Sub bbCapacityPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCapacityPrintPreview.Click
        Try
            pdCapacity.DefaultPageSettings = PrintPageSettings
            pdCapacity.PrinterSettings = PrintPrinterSettings
            PrintPreviewDialog1.Document = ppvCapacity.Document
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    Private Sub bbCapacityAllocationsPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCapacityAllocationsPrintPreview.Click
        Try
            pdCapacityAllocations.DefaultPageSettings = PrintPageSettings
            pdCapacityAllocations.PrinterSettings = PrintPrinterSettings
            PrintPreviewDialog1.Document = ppvCapacityAllocations.Document
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    Private Sub bbDiskAllocationsPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbDiskAllocationsPrint.Click
        Try
            pdDiskAllocations.DefaultPageSettings = PrintPageSettings
            pdDiskAllocations.PrinterSettings = PrintPrinterSettings
            pdDiskAllocations = ppvDiskAllocations.Document
            pdDiskAllocations.PrintController = New StandardPrintController() ' the preview control leaves its own on the document
            pdDiskAllocations.Print()

        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as the disk allocations print: settings first, then the field is pointed at the
    ''' preview control's document, then it prints without a dialog.
    ''' </summary>
    Private Sub bbCapacityPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCapacityPrint.Click
        Try
            pdCapacity.DefaultPageSettings = PrintPageSettings
            pdCapacity.PrinterSettings = PrintPrinterSettings
            pdCapacity = ppvCapacity.Document
            pdCapacity.PrintController = New StandardPrintController() ' the preview control leaves its own on the document
            pdCapacity.Print()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the other chart prints; it prints whatever document ppvCapacityAllocations
    ''' currently holds.
    ''' </summary>
    Private Sub bbCapacityAllocationsPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCapacityAllocationsPrint.Click
        Try
            pdCapacityAllocations.DefaultPageSettings = PrintPageSettings
            pdCapacityAllocations.PrinterSettings = PrintPrinterSettings
            pdCapacityAllocations = ppvCapacityAllocations.Document
            pdCapacityAllocations.PrintController = New StandardPrintController() ' the preview control leaves its own on the document
            pdCapacityAllocations.Print()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    Private Sub frmAdHocCapacityVisualizerPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' PrintForm prints the form as shown on screen, so every tree node is expanded first to make
    ''' collapsed branches appear. Only the printer settings are passed on; the shared page settings
    ''' are not.
    ''' </summary>
    Private Sub bbSpecificationsPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSpecificationsPrint.Click
        Try
            TreeView1.ExpandAll()
            Me.pfSpecs.Form = Me
            Me.pfSpecs.PrinterSettings = PrintPrinterSettings
            ' The same PrintForm serves both print and preview, and the preview handler leaves it
            ' on PrintToPreview. The action must therefore be set again on every click.
            Me.pfSpecs.PrintAction = Drawing.Printing.PrintAction.PrintToPrinter
            pfSpecs.Print()

        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    ''' <summary>
    ''' Expands the tree and sends the form image to a preview window instead of the printer.
    ''' </summary>
    Private Sub bbSpecificationsPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSpecificationsPrintPreview.Click

        Try
            TreeView1.ExpandAll()
            Me.pfSpecs.Form = Me
            Me.pfSpecs.PrinterSettings = PrintPrinterSettings
            Me.pfSpecs.PrintAction = Drawing.Printing.PrintAction.PrintToPreview
            pfSpecs.Print()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    ''' <summary>
    ''' Edits the shared page settings. The specifications print path passes only the printer
    ''' settings on.
    ''' </summary>
    Private Sub bbSpecificationsPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSpecificationsPageSetup.Click
        Try
            PageSetupDialog1.PageSettings = PrintPageSettings
            PageSetupDialog1.PrinterSettings = PrintPrinterSettings

            PageSetupDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    ''' <summary>
    ''' Same shared page setup as the other tabs.
    ''' </summary>
    Private Sub bbEfficiencyPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbEfficiencyPageSetup.Click
        Try
            PageSetupDialog1.PageSettings = PrintPageSettings
            PageSetupDialog1.PrinterSettings = PrintPrinterSettings

            PageSetupDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    ''' <summary>
    ''' Works like the other chart previews: settings go onto pdEfficiency, and the dialog shows
    ''' ppvEfficiency's document.
    ''' </summary>
    Private Sub bbEfficiencyPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbEfficiencyPrintPreview.Click
        Try
            pdEfficiency.DefaultPageSettings = PrintPageSettings
            pdEfficiency.PrinterSettings = PrintPrinterSettings
            PrintPreviewDialog1.Document = ppvEfficiency.Document

            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try

    End Sub

    ''' <summary>
    ''' Prints ppvEfficiency's document directly with no dialog, after putting the settings onto
    ''' whatever pdEfficiency refers to at that moment.
    ''' </summary>
    Private Sub bbEfficiencyPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbEfficiencyPrint.Click
        Try
            pdEfficiency.DefaultPageSettings = PrintPageSettings
            pdEfficiency.PrinterSettings = PrintPrinterSettings
            pdEfficiency = ppvEfficiency.Document
            pdEfficiency.PrintController = New StandardPrintController() ' the preview control leaves its own on the document
            pdEfficiency.Print()
        Catch ex As Exception
            MessageBox.Show("GaldaLor Synergy - Error Printing: " & ex.ToString, "GaldaLor Synergy - Error Printing")
        End Try
    End Sub
End Class
