// Stand-in for the control suite's progress bar (Infragistics.Win.UltraWinProgressBar): own code written from
// the project's callers. Minimum, Maximum, Value, Step and PerformStep, drawn as a filled bar.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinProgressBar
{
    /// <summary>
    /// The fill width is (width − 2) × (Value − Minimum) / (Maximum − Minimum), so a 102-pixel bar
    /// at Value 25 of 0..100 fills 25 pixels. PerformStep clamps Value + Step into the range before
    /// assigning it. Setting Minimum or Maximum reassigns the current Value through the range
    /// check.
    /// </summary>
    public enum ProgressBarStyle { Default = 0, Continuous }

    /// <summary>A progress bar: Minimum, Maximum, Value and Step, drawn as a filled bar.</summary>
    public class UltraProgressBar : UltraControlBase
    {
        private int minimum, maximum = 100, value, step = 10;
        private AppearanceBase fillAppearance;

        public UltraProgressBar()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint, true);
        }

        public int Minimum
        {
            get { return minimum; }
            set { minimum = value; if (maximum < value) maximum = value; Value = this.value; }
        }

        public int Maximum
        {
            get { return maximum; }
            set { maximum = value; if (minimum > value) minimum = value; Value = this.value; }
        }

        /// <summary>The position; outside Minimum..Maximum it throws, as a progress bar does.</summary>
        public int Value
        {
            get { return value; }
            set
            {
                if (value < minimum || value > maximum)
                    throw new ArgumentOutOfRangeException("Value", value, "Value must lie between Minimum and Maximum.");
                this.value = value;
                Invalidate();
            }
        }

        public int Step { get { return step; } set { step = value; } }

        public AppearanceBase FillAppearance
        {
            get { if (fillAppearance == null) fillAppearance = new Appearance(); return fillAppearance; }
            set { fillAppearance = value; Invalidate(); }
        }

        public void PerformStep() { Value = Math.Min(maximum, Math.Max(minimum, value + step)); }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Rectangle r = ClientRectangle;
            e.Graphics.Clear(BackColor);
            int span = maximum - minimum;
            int w = span <= 0 ? 0 : (int)((long)(r.Width - 2) * (value - minimum) / span);
            Color fill = fillAppearance != null && !fillAppearance.BackColor.IsEmpty ? fillAppearance.BackColor : SystemColors.Highlight;
            using (var b = new SolidBrush(fill)) e.Graphics.FillRectangle(b, r.X + 1, r.Y + 1, w, r.Height - 2);
            ControlPaint.DrawBorder(e.Graphics, r, SystemColors.ControlDark, ButtonBorderStyle.Solid);
            if (!string.IsNullOrEmpty(Text))
                TextRenderer.DrawText(e.Graphics, Text, Font, r, ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
        }
    }
}
