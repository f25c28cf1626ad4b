/*
 * The wizard's list of its visible pages: each page's status text beside an icon for its
 * validation state, the active page in bold.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;

namespace GaldaLor.Synergy.Wizard
{
    public class WizardStatusPanel : Panel
    {
        public enum PageValidationStatus
        {
            Empty,
            Valid,
            Invalid,
            Warning,
            Complete
        }

        /// <summary>
        /// This is the Wizard's own list, not a copy, so pages it adds or removes show on the next
        /// paint; the Wizard calls Invalidate after each change.
        /// </summary>
        private readonly IList<WizardPage> pages;

        public WizardStatusPanel(IList<WizardPage> pages)
        {
            this.pages = pages;
            DoubleBuffered = true;
        }

        public WizardPage ActivePage { get; set; }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            // Rows start 8 pixels down and are 22 pixels apart, and hidden pages take no row: with
            // the second page hidden, the third is drawn at y = 30.
            int y = 8;
            using (var bold = new Font(Font, FontStyle.Bold))
                foreach (WizardPage page in pages)
                {
                    if (!page.VisibleInWizard)
                        continue;
                    // The active page always shows the Active icon, whatever its validation state.
                    Image icon = page == ActivePage ? Resources.Active : IconFor(page.ValidationStatus);
                    if (icon != null)
                        e.Graphics.DrawImage(icon, 4, y, 16, 16);
                    TextRenderer.DrawText(e.Graphics, page.StatusText, page == ActivePage ? bold : Font, new Point(24, y), ForeColor);
                    y += 22;
                }
        }

        private static Image IconFor(PageValidationStatus status)
        {
            switch (status)
            {
                case PageValidationStatus.Valid:
                // Complete shares the Valid icon; Empty, and any value not listed, falls to the
                // Empty icon.
                case PageValidationStatus.Complete:
                    return Resources.Valid;
                case PageValidationStatus.Invalid:
                    return Resources.Invalid;
                case PageValidationStatus.Warning:
                    return Resources.Warning;
                default:
                    return Resources.Empty;
            }
        }
    }
}
