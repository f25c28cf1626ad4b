Imports ICreate.Controls.Bars
Imports System
Imports Microsoft
Imports System.Drawing.Printing
Partial Public Class frmProjectsPrint
	''' <summary>
	''' One PrinterSettings object lives as long as the form, so choices made in Page Setup carry
	''' over to every later preview and print from this window.
	''' </summary>
	Private PrintPageSettings As New PageSettings
	Private PrintPrinterSettings As New PrinterSettings
	Private PrintFont As New Font("Arial", 10)

	Private Sub bbSpecificationsPageSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbSpecificationsPageSetup.Click
		Try
			' The dialog edits these objects in place, so nothing has to be copied back after
			' ShowDialog returns.
			PageSetupDialog1.PageSettings = Me.PrintPageSettings
			PageSetupDialog1.PrinterSettings = Me.PrintPrinterSettings
			PageSetupDialog1.ShowDialog(Me)
		Catch ex As Exception
			' Errors are shown with the full exception text rather than ending the window.
			MessageBox.Show("Synergy - Error Printing: " & ex.ToString, "Synergy - Error Printing")
		End Try
	End Sub

    Private Sub bbSpecificationsPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbSpecificationsPrintPreview.Click
        Try
            ' PrintForm draws this form as it appears on screen, so the tree prints with its
            ' current expansion and scroll position.
            pfMyPortfolio.Form = Me
            pfMyPortfolio.PrinterSettings = Me.PrintPrinterSettings
            ' PrintAction is set on every click because the Print button shares this same
            ' PrintForm and switches it to PrintToPrinter.
            pfMyPortfolio.PrintAction = PrintAction.PrintToPreview
            pfMyPortfolio.Print()
        Catch ex As Exception
            MessageBox.Show("Synergy - Error Printing: " & ex.ToString, "Synergy - Error Printing")
        End Try
    End Sub

    Private Sub bbSpecificationsPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbSpecificationsPrint.Click
        Try
            pfMyPortfolio.Form = Me
            pfMyPortfolio.PrinterSettings = Me.PrintPrinterSettings
            ' Sets printing back to the printer, since a preview may have left this shared
            ' PrintForm on PrintToPreview.
            pfMyPortfolio.PrintAction = PrintAction.PrintToPrinter
            pfMyPortfolio.Print()
        Catch ex As Exception
            MessageBox.Show("Synergy - Error Printing: " & ex.ToString, "Synergy - Error Printing")
        End Try
    End Sub
End Class
