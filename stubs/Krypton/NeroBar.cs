// Stand-in for the NeroBar control, which no package registry serves. Written from SyroDex's
// designer alone: a bar control that keeps the members its designer sets and paints an empty bar.
using System.Drawing;
using System.Windows.Forms;

namespace NeroBar
{
    public class NeroBar : UserControl
    {
        public enum NeroBarColorChangeModes { Gradient, DiscreteThreshold }
        public enum NeroBarPercentageCalculationModes { UsingMaximumValue, UsingRange }

        public NeroBarColorChangeModes ColorChangeMode { get; set; }
        public NeroBarPercentageCalculationModes PercentageBasedOn { get; set; }
        public bool DrawThresholds { get; set; }
        public int GlowPause { get; set; }
        public Color Segment1Color { get; set; }
        public Color Segment2Color { get; set; }
        public Color Segment3Color { get; set; }
        public double Segment2StartThreshold { get; set; }
        public ContentAlignment TextAlign { get; set; }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1);
        }
    }
}
