// Stand-in for the control suite's tab control (Infragistics.Win.UltraWinTabControl): own code written from
// the project's callers. Tabs are keyed; each shows its page control. The control draws a row of tab
// headers; clicking one (or setting SelectedTab / tab.Selected) shows that tab's page and hides the others.
// The controls of the shared page are shown on whichever page is selected.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinTabControl
{
    /// <summary>The page of one tab.</summary>
    public class UltraTabPageControl : Panel
    {
        public UltraTab Tab { get; internal set; }
    }

    /// <summary>The page whose controls appear on every tab.</summary>
    public class UltraTabSharedControlsPage : UltraTabPageControl { }

    /// <summary>One tab: a key, a caption and its page.</summary>
    public class UltraTab : KeyedSubObjectBase
    {
        private string text;
        private bool visible = true;
        private UltraTabPageControl tabPage;
        internal UltraTabControlBase Control;
        internal Rectangle HeaderBounds;

        public UltraTab() { }

        public string Text { get { return text; } set { text = value; if (Control != null) Control.LayoutTabs(); } }

        public bool Visible { get { return visible; } set { visible = value; if (Control != null) Control.LayoutTabs(); } }

        public UltraTabPageControl TabPage
        {
            get { return tabPage; }
            set
            {
                tabPage = value;
                if (value != null) value.Tab = this;
                if (Control != null) Control.LayoutTabs();
            }
        }

        /// <summary>True for the tab whose page is shown; setting it selects the tab.</summary>
        public bool Selected
        {
            get { return Control != null && Control.SelectedTab == this; }
            set
            {
                if (Control == null) { pendingSelect = value; return; }
                if (value) Control.SelectedTab = this;
            }
        }

        internal bool pendingSelect;
    }

    public class UltraTabsCollection : KeyedSubObjectsCollectionBase<UltraTab>
    {
        private readonly UltraTabControlBase owner;
        internal UltraTabsCollection(UltraTabControlBase owner) { this.owner = owner; }

        protected override void OnAdded(UltraTab item)
        {
            item.Control = owner;
            if (item.pendingSelect || owner.SelectedTab == null) { item.pendingSelect = false; owner.SelectedTab = item; }
            owner.LayoutTabs();
        }

        protected override void OnRemoved(UltraTab item)
        {
            if (owner.SelectedTab == item) owner.SelectedTab = Count > 0 ? this[0] : null;
            item.Control = null;
            owner.LayoutTabs();
        }
    }

    /// <summary>Tab headers on top, the selected tab's page below.</summary>
    public class UltraTabControlBase : UltraControlBase
    {
        private const int HeaderHeight = 22;
        private UltraTab selectedTab;
        private UltraTabSharedControlsPage sharedPage;
        private readonly List<Control> sharedControls = new List<Control>();

        public UltraTabControlBase()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint, true);
            Tabs = new UltraTabsCollection(this);
        }

        public UltraTabsCollection Tabs { get; private set; }

        public UltraTab SelectedTab
        {
            get { return selectedTab; }
            set
            {
                if (value != null && value.Control != this) throw new ArgumentException("The tab is not in this control.");
                if (selectedTab == value) return;
                // Changing the selection raises no event in this stub, unlike the suite's tab
                // control, which raises SelectedTabChanging and SelectedTabChanged.
                selectedTab = value;
                LayoutTabs();
            }
        }

        public UltraTabSharedControlsPage SharedControlsPage
        {
            get { return sharedPage; }
            set { sharedPage = value; LayoutTabs(); }
        }

        protected Rectangle PageBounds
        {
            get { return new Rectangle(1, HeaderHeight + 1, Math.Max(0, ClientSize.Width - 2), Math.Max(0, ClientSize.Height - HeaderHeight - 2)); }
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            LayoutTabs();
        }

        public override void EndInit()
        {
            base.EndInit();
            LayoutTabs();
        }

        internal void LayoutTabs()
        {
            if (Initializing) return;
            Rectangle page = PageBounds;
            int x = 2;
            using (Graphics g = CreateGraphics())
            {
                foreach (UltraTab t in Tabs)
                {
                    if (!t.Visible) { t.HeaderBounds = Rectangle.Empty; }
                    else
                    {
                        // Headers go in one row and simply run past the right edge when they do
                        // not fit, whereas the suite's control offers scroll buttons and other tab
                        // layouts for that case.
                        int w = TextRenderer.MeasureText(g, t.Text ?? t.Key ?? "", Font).Width + 16;
                        t.HeaderBounds = new Rectangle(x, 2, w, HeaderHeight - 2);
                        x += w;
                    }
                    UltraTabPageControl p = t.TabPage;
                    if (p == null) continue;
                    if (p.Parent != this) Controls.Add(p);
                    p.Bounds = page;
                    p.Visible = t == selectedTab && t.Visible;
                }
            }
            if (sharedPage != null)
            {
                if (sharedPage.Parent != this) Controls.Add(sharedPage);
                sharedPage.Bounds = page;
                foreach (Control c in sharedPage.Controls) if (!sharedControls.Contains(c)) sharedControls.Add(c);
                UltraTabPageControl target = selectedTab == null ? null : selectedTab.TabPage;
                if (target != null)
                    foreach (Control c in sharedControls.ToArray())
                        if (c.Parent != target) { target.Controls.Add(c); c.BringToFront(); }
                sharedPage.Visible = false;
            }
            Invalidate();
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            foreach (UltraTab t in Tabs)
                if (t.Visible && t.HeaderBounds.Contains(e.Location)) { SelectedTab = t; break; }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            e.Graphics.Clear(BackColor);
            Rectangle page = PageBounds;
            ControlPaint.DrawBorder(e.Graphics, Rectangle.Inflate(page, 1, 1), SystemColors.ControlDark, ButtonBorderStyle.Solid);
            foreach (UltraTab t in Tabs)
            {
                if (t.HeaderBounds.IsEmpty) continue;
                Rectangle r = t.HeaderBounds;
                // The selected header is drawn as a plain raised box in system colours; the
                // suite's tab appearance and style settings have no effect in this stub.
                if (t == selectedTab) { r.Y -= 2; r.Height += 3; e.Graphics.FillRectangle(SystemBrushes.Window, r); }
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1);
                TextRenderer.DrawText(e.Graphics, t.Text ?? t.Key ?? "", Font, r, ForeColor,
                    TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
            }
        }
    }

    public class UltraTabControl : UltraTabControlBase { }
}
