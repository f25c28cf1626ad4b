/*
 * Extends the standard print preview dialog with Page Setup and Print buttons inserted at the
 * front of its built-in tool strip, shows one page at a time, and resizes itself to a central band
 * of the screen when first shown. The caller assigns Document and then calls
 * setDefaultPrinterSettings before showing it; both buttons read and write that document's printer
 * and page settings.
 */
using System;
using System.Drawing.Printing;
using System.Windows.Forms;
using System.Drawing;

namespace com.galdalor.pelnevan.synergy.plugin.util.print {
    public class PrintPreviewDialogEx : PrintPreviewDialog {

        private ToolStripButton btnPageSetup;
        private ToolStripButton btnPrint;

        public PrintPreviewDialogEx() {
            this.Shown += new EventHandler(handle_Shown);
            setupToolStrip();
            this.Name = "ppvDialog";
            base.UseAntiAlias = true;
            base.PrintPreviewControl.Columns = 1;
            base.PrintPreviewControl.StartPage = 0;
        }

        /// <summary>
        /// Allows and preselects pages 1 to nPageCount; nothing changes when no document or printer
        /// settings exist.
        /// </summary>
        public void setDefaultPrinterSettings(int nPageCount) {
            if (base.Document != null && base.Document.PrinterSettings != null) {
                base.Document.PrinterSettings.MinimumPage = 1;
                base.Document.PrinterSettings.MaximumPage = nPageCount;
                base.Document.PrinterSettings.FromPage = 1;
                base.Document.PrinterSettings.ToPage = nPageCount;
            }
        }

        /// <summary>
        /// The first item is captured before the inserts; when it is a ToolStripButton, Print
        /// borrows its image and that built-in button, which prints at once, is hidden.
        /// </summary>
        private void setupToolStrip() {
            ToolStrip tsMain = null;
            foreach (Control ctrl in this.Controls) {
                if (ctrl is ToolStrip) {
                    tsMain = (ToolStrip)ctrl;
                    break;
                }
            }
            if (tsMain != null) {
                btnPageSetup = new ToolStripButton("Page &Setup");
                btnPageSetup.ToolTipText = "Page Setup";
                btnPageSetup.Name = "btnPageSetup";
                btnPageSetup.Click += new EventHandler(btnPageSetup_Click);
                btnPrint = new ToolStripButton("&Print");
                btnPrint.ToolTipText = "Print";
                btnPrint.Name = "btnPrint";
                btnPrint.Click += new EventHandler(btnPrint_Click);
                ToolStripButton btnPrev = tsMain.Items[0] as ToolStripButton;
                tsMain.Items.Insert(0, btnPageSetup);
                tsMain.Items.Insert(1, btnPrint);
                if (btnPrev != null) {
                    btnPrint.Image = btnPrev.Image;
                    btnPrint.DisplayStyle = btnPrev.DisplayStyle;
                    btnPrev.Visible = false;
                }
            }
        }

        /// <summary>
        /// The window takes 54% x 92% of the work area, offset 23% and 4%; for 1920 x 1040 that
        /// gives x 441, y 41, size 1036 x 956. Pages are then rendered again.
        /// </summary>
        void handle_Shown(object sender, EventArgs e) {
            Rectangle rect = Screen.FromControl(this).WorkingArea;
            this.SetDesktopBounds(
                (int)(rect.Width * .23), (int)(rect.Height * .04),
                (int)(rect.Width * .54), (int)(rect.Height * .92));
            base.PrintPreviewControl.InvalidatePreview();
        }

        /// <summary>
        /// Settings are written back and the preview redrawn only on OK; any exception is shown in
        /// a message box instead of propagating.
        /// </summary>
        private void btnPageSetup_Click(object sender, EventArgs e) {
            try {
                PageSetupDialog pageSetupDialog1 = new PageSetupDialog();
                pageSetupDialog1.PageSettings = Document.DefaultPageSettings;
                pageSetupDialog1.PrinterSettings = Document.PrinterSettings;
                DialogResult drPGSetup = pageSetupDialog1.ShowDialog(this);
                if (drPGSetup == DialogResult.OK) {
                    this.Document.PrinterSettings = pageSetupDialog1.PrinterSettings;
                    this.Document.DefaultPageSettings = pageSetupDialog1.PageSettings;
                    this.PrintPreviewControl.InvalidatePreview();
                }
            } catch (Exception excp) {
                string strErrMsg = string.Format("GaldaLor Synergy - Error Printing: {0}", excp.ToString());
                MessageBox.Show(strErrMsg, "GaldaLor Synergy - Error Printing");
            }
        }
        /// <summary>
        /// The dialog starts from the document's current settings so the last page range reappears;
        /// after printing, the range resets to all pages.
        /// </summary>
        private void btnPrint_Click(object sender, EventArgs e) {
            PrintDialog pd = new PrintDialog();
            pd.Document = this.Document;
            pd.AllowCurrentPage = false;
            pd.AllowSelection = false;
            pd.AllowSomePages = true;
            pd.PrinterSettings = this.Document.PrinterSettings; //set last used page range
            if (pd.ShowDialog(this) == DialogResult.OK) {
                this.Document.PrinterSettings = pd.PrinterSettings;
                this.Document.Print();
                this.Document.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages;
            }
        }
    }
}
