// Stand-in for Syncfusion's ProgressBarAdv: a plain ProgressBar that keeps the styling values the
// designers set. The waiting gradient is shown as the marquee style.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public enum ProgressBarStyles { System, Constant, Gradient, Tube, Segment, WaitingGradient }

    public class ProgressBarAdv : ProgressBar, ISupportInitialize
    {
        private ProgressBarStyles progressStyle = ProgressBarStyles.Constant;

        /// <summary>
        /// The colour, image, segment, text and waiting-gradient settings are only stored in this
        /// stub and nothing paints with them, unlike Syncfusion's ProgressBarAdv, which draws the
        /// bar from them.
        /// </summary>
        public Color BackGradientEndColor { get; set; }
        public Color BackGradientStartColor { get; set; }
        public Color[] BackMultipleColors { get; set; }
        public bool BackSegments { get; set; }
        public Color BackTubeEndColor { get; set; }
        public Color BackTubeStartColor { get; set; }
        public Color BorderColor { get; set; }
        public bool CustomWaitingRender { get; set; }
        public Color FontColor { get; set; }
        public Image ForegroundImage { get; set; }
        public Color GradientEndColor { get; set; }
        public Color GradientStartColor { get; set; }
        public Color[] MultipleColors { get; set; }
        public int SegmentWidth { get; set; }
        public bool TextVisible { get; set; }
        public bool ThemesEnabled { get; set; }
        public Color TubeEndColor { get; set; }
        public Color TubeStartColor { get; set; }
        public int WaitingGradientInterval { get; set; }
        public int WaitingGradientWidth { get; set; }

        public bool WaitingGradientEnabled
        {
            get { return Style == ProgressBarStyle.Marquee; }
            set { Style = value && progressStyle == ProgressBarStyles.WaitingGradient ? ProgressBarStyle.Marquee : ProgressBarStyle.Continuous; }
        }

        public ProgressBarStyles ProgressStyle
        {
            get { return progressStyle; }
            set { progressStyle = value; }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
