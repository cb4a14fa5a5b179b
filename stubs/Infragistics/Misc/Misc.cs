// Stand-in for the control suite's small controls (Infragistics.Win.Misc) and its application styling
// component (Infragistics.Win.AppStyling.Runtime): own code written from the project's callers. The panel
// is a container whose children live in its ClientArea; the splitter resizes the control docked beside it;
// the label and group box show their text; the styling component applies no style.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    /// <summary>A panel whose child controls are added to its ClientArea.</summary>
    public class UltraPanel : UltraControlBase
    {
        private readonly Panel clientArea = new Panel { Dock = DockStyle.Fill, Name = "ClientArea" };

        public UltraPanel()
        {
            Controls.Add(clientArea);
        }

        public Panel ClientArea { get { return clientArea; } }
    }

    /// <summary>
    /// A splitter: dragging it resizes the control docked on the same side just before it.
    /// </summary>
    public class UltraSplitter : Splitter
    {
        public int ButtonExtent { get; set; }
        public int RestoreExtent { get; set; }
        public AlphaBlendMode AlphaBlendMode { get; set; }
        public new UIElementBorderStyle BorderStyle { get; set; }

        private AppearanceBase hotTrackingAppearance, hotTrackingButtonAppearance;

        public AppearanceBase HotTrackingAppearance
        {
            get { if (hotTrackingAppearance == null) hotTrackingAppearance = new Appearance(); return hotTrackingAppearance; }
            set { hotTrackingAppearance = value; }
        }

        public AppearanceBase HotTrackingButtonAppearance
        {
            get { if (hotTrackingButtonAppearance == null) hotTrackingButtonAppearance = new Appearance(); return hotTrackingButtonAppearance; }
            set { hotTrackingButtonAppearance = value; }
        }
    }

    /// <summary>A label drawn with its appearance's colours and alignment.</summary>
    public class UltraLabel : UltraControlBase
    {
        public UltraLabel()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.SupportsTransparentBackColor, true);
            SetStyle(ControlStyles.Selectable, false);
        }

        public override Size GetPreferredSize(Size proposedSize)
        {
            Size s = TextRenderer.MeasureText(Text ?? "", Font);
            return new Size(s.Width + Padding.Horizontal + 2, s.Height + Padding.Vertical + 2);
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (AutoSize) Size = GetPreferredSize(Size.Empty);
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            TextFormatFlags flags = TextFormatFlags.WordBreak | TextFormatFlags.EndEllipsis;
            HAlign h = Appearance.TextHAlign;
            VAlign v = Appearance.TextVAlign;
            flags |= h == HAlign.Center ? TextFormatFlags.HorizontalCenter : h == HAlign.Right ? TextFormatFlags.Right : TextFormatFlags.Left;
            flags |= v == VAlign.Middle ? TextFormatFlags.VerticalCenter : v == VAlign.Bottom ? TextFormatFlags.Bottom : TextFormatFlags.Top;
            Font font = Appearance.HasFontData ? Appearance.FontData.ToFont(Font) : Font;
            TextRenderer.DrawText(e.Graphics, Text, font, ClientRectangle, ForeColor, flags);
        }
    }

    /// <summary>A framed group of controls with a caption.</summary>
    public class UltraGroupBox : GroupBox { }
}

namespace Infragistics.Win.AppStyling.Runtime
{
    /// <summary>Loads application style libraries; the project names none, so no style is applied.</summary>
    public class AppStylistRuntime : Component
    {
        public AppStylistRuntime() { }
        public AppStylistRuntime(IContainer container) : this() { if (container != null) container.Add(this); }
    }
}
