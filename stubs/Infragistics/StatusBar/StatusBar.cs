// Stand-in for the control suite's status bar (Infragistics.Win.UltraWinStatusBar): own code written from the
// project's callers. The bar lays its panels out left to right (fixed width, sized to their text, or
// sharing the space left), draws their text and places each hosted control on its panel.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinStatusBar
{
    public enum PanelSizingMode { Default = 0, Automatic, Spring }

    public enum PanelStyle { Default = 0, Button, Control, ControlContainer, Marquee }

    public enum ViewStyle { Default = 0, Office2007 }

    public enum MarqueeStyle { Default = 0, Up }

    /// <summary>How a marquee panel scrolls its text (stored).</summary>
    public class MarqueeInfo
    {
        public int Delay { get; set; }
        public int MarqueeScrollAmount { get; set; }
        public MarqueeStyle MarqueeStyle { get; set; }
    }

    /// <summary>The progress shown by a progress panel.</summary>
    public class ProgressBarInfo
    {
        public Infragistics.Win.UltraWinProgressBar.ProgressBarStyle Style { get; set; }
        public int Value { get; set; }
    }

    /// <summary>One panel of the status bar.</summary>
    public class UltraStatusPanel : KeyedSubObjectBase
    {
        private string text;
        private bool visible = true;
        private int width = 100;
        private Control control;
        private AppearanceBase appearance;
        internal UltraStatusBar Bar;

        public UltraStatusPanel() { MarqueeInfo = new MarqueeInfo(); ProgressBarInfo = new ProgressBarInfo(); }

        public string Text { get { return text; } set { text = value; Changed(); } }
        public bool Visible { get { return visible; } set { visible = value; Changed(); } }
        public int Width { get { return width; } set { width = value; Changed(); } }
        public PanelSizingMode SizingMode { get; set; }
        /// <summary>
        /// Style is only stored, and neither layout nor painting reads it, so a Button panel gets
        /// no pressed look or click and a Marquee panel does not scroll, unlike the suite's panels;
        /// a hosted control shows whenever Control is set, whatever the style.
        /// </summary>
        public PanelStyle Style { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public MarqueeInfo MarqueeInfo { get; private set; }
        public ProgressBarInfo ProgressBarInfo { get; private set; }

        public AppearanceBase Appearance
        {
            get { if (appearance == null) appearance = new Appearance(); return appearance; }
            set { appearance = value; Changed(); }
        }

        /// <summary>A control shown on the panel.</summary>
        public Control Control { get { return control; } set { control = value; Changed(); } }

        internal Rectangle Bounds;

        private void Changed() { if (Bar != null) Bar.LayoutPanels(); }
    }

    public class StatusPanelsCollection : KeyedSubObjectsCollectionBase<UltraStatusPanel>
    {
        private readonly UltraStatusBar bar;
        internal StatusPanelsCollection(UltraStatusBar bar) { this.bar = bar; }

        protected override void OnAdded(UltraStatusPanel item) { item.Bar = bar; bar.LayoutPanels(); }
        protected override void OnRemoved(UltraStatusPanel item) { if (item.Bar == bar) item.Bar = null; bar.LayoutPanels(); }
    }

    /// <summary>A status bar of panels docked at the bottom of its form.</summary>
    public class UltraStatusBar : UltraControlBase
    {
        public UltraStatusBar()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint, true);
            Panels = new StatusPanelsCollection(this);
            Dock = DockStyle.Bottom;
            Height = 23;
        }

        public StatusPanelsCollection Panels { get; private set; }
        /// <summary>
        /// ViewStyle is only stored: the bar always paints flat panels with an optional sunken
        /// border, whereas the suite's Office2007 view style changes the whole look of the bar.
        /// </summary>
        public ViewStyle ViewStyle { get; set; }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            LayoutPanels();
        }

        internal void LayoutPanels()
        {
            UltraStatusPanel[] panels = Panels.ToArray();
            int fixedWidth = 0, springs = 0;
            using (Graphics g = CreateGraphics())
            {
                foreach (UltraStatusPanel p in panels)
                {
                    if (!p.Visible) continue;
                    if (p.SizingMode == PanelSizingMode.Spring) { springs++; continue; }
                    int w = p.Width;
                    if (p.SizingMode == PanelSizingMode.Automatic)
                        w = p.Control != null ? p.Control.PreferredSize.Width + 4 : TextRenderer.MeasureText(g, p.Text ?? "", Font).Width + 8;
                    p.Bounds.Width = w;
                    fixedWidth += w;
                }
            }
            int spring = springs == 0 ? 0 : Math.Max(0, (ClientSize.Width - fixedWidth) / springs);
            int x = 0;
            foreach (UltraStatusPanel p in panels)
            {
                if (!p.Visible) { if (p.Control != null) p.Control.Visible = false; continue; }
                int w = p.SizingMode == PanelSizingMode.Spring ? spring : p.Bounds.Width;
                p.Bounds = new Rectangle(x, 1, w, Math.Max(0, ClientSize.Height - 2));
                x += w;
                if (p.Control != null)
                {
                    if (p.Control.Parent != this) Controls.Add(p.Control);
                    p.Control.Bounds = Rectangle.Inflate(p.Bounds, -2, -1);
                    p.Control.Visible = true;
                }
            }
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            e.Graphics.Clear(BackColor);
            foreach (UltraStatusPanel p in Panels.ToArray())
            {
                if (!p.Visible || p.Bounds.Width <= 0) continue;
                Color fore = p.Appearance.ForeColor.IsEmpty ? ForeColor : p.Appearance.ForeColor;
                if (!p.Appearance.BackColor.IsEmpty)
                    using (var b = new SolidBrush(p.Appearance.BackColor)) e.Graphics.FillRectangle(b, p.Bounds);
                // Only the appearance's back and fore colours are used here; an appearance image
                // is not drawn, whereas the suite's panels show it.
                if (p.Control == null && !string.IsNullOrEmpty(p.Text))
                    TextRenderer.DrawText(e.Graphics, p.Text, Font, Rectangle.Inflate(p.Bounds, -3, 0), fore,
                        TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.EndEllipsis);
                if (p.BorderStyle != UIElementBorderStyle.None)
                    ControlPaint.DrawBorder3D(e.Graphics, p.Bounds, Border3DStyle.SunkenOuter);
            }
        }
    }
}
