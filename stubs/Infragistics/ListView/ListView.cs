// Stand-in for the control suite's list view (Infragistics.Win.UltraWinListView): own code written from the
// project's callers. It holds items (a value, an appearance with an optional image), draws them as tiles
// (image above the value) or as a details list (one line each), selects the clicked item and keeps the
// selected items; DoubleClick is the control's own event.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinListView
{
    /// <summary>
    /// Each item keeps its layout rectangle in Bounds. LayoutItems recomputes these whenever the
    /// items, the view or the size change: 120 by 110 tiles wrapped across the width, or one
    /// full-width row per item in Details view. The scroll bar shows once the rows are taller than
    /// the control, and painting and hit testing shift Bounds by its value. The bar's width is
    /// always subtracted, so a 370-pixel control with a 17-pixel bar fits 353 / 120 = 2 tiles per
    /// row. A mouse press clears the selection unless Ctrl is held, then adds the item under the
    /// pointer. This enum has only Details and Tiles, where the library's also has List, Icons and
    /// Thumbnails.
    /// </summary>
    public enum UltraListViewStyle { Details = 0, Tiles }

    /// <summary>One item: its value, its appearance (image) and whether it is selected.</summary>
    public class UltraListViewItem
    {
        private AppearanceBase appearance;
        internal UltraListView Owner;
        internal Rectangle Bounds;

        public UltraListViewItem() { }
        public UltraListViewItem(object value) { Value = value; }

        public object Value { get; set; }

        internal string Text { get { return Value == null ? "" : Convert.ToString(Value); } }

        public AppearanceBase Appearance
        {
            get { if (appearance == null) appearance = new Appearance(); return appearance; }
            set { appearance = value; if (Owner != null) Owner.Invalidate(); }
        }

        public bool IsSelected { get { return Owner != null && Owner.SelectedItems.Contains(this); } }
    }

    /// <summary>The items of a list view; enumeration works on a snapshot.</summary>
    public class UltraListViewItemsCollection : IEnumerable<UltraListViewItem>
    {
        private readonly List<UltraListViewItem> list = new List<UltraListViewItem>();
        private readonly UltraListView owner;
        internal UltraListViewItemsCollection(UltraListView owner) { this.owner = owner; }

        public int Count { get { return list.Count; } }
        public UltraListViewItem this[int index] { get { return list[index]; } }

        public UltraListViewItem Add(UltraListViewItem item)
        {
            item.Owner = owner;
            list.Add(item);
            owner.ItemsChanged();
            return item;
        }

        public void Clear()
        {
            foreach (UltraListViewItem i in list) i.Owner = null;
            list.Clear();
            owner.SelectedItems.Clear();
            owner.ItemsChanged();
        }

        public IEnumerator<UltraListViewItem> GetEnumerator() { return ((IEnumerable<UltraListViewItem>)list.ToArray()).GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    /// <summary>The selected items, in the order they were selected.</summary>
    public class UltraListViewSelectedItemsCollection : IEnumerable<UltraListViewItem>
    {
        private readonly List<UltraListViewItem> list = new List<UltraListViewItem>();

        public int Count { get { return list.Count; } }
        public UltraListViewItem this[int index] { get { return list[index]; } }
        internal bool Contains(UltraListViewItem item) { return list.Contains(item); }
        internal void Add(UltraListViewItem item) { if (!list.Contains(item)) list.Add(item); }
        internal void Clear() { list.Clear(); }
        public IEnumerator<UltraListViewItem> GetEnumerator() { return ((IEnumerable<UltraListViewItem>)list.ToArray()).GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    /// <summary>A scrollable list of items shown as tiles or as a details list.</summary>
    public class UltraListView : UltraControlBase
    {
        private UltraListViewStyle view;
        private readonly VScrollBar scroll = new VScrollBar { Dock = DockStyle.Right, Visible = false };

        public UltraListView()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.Selectable, true);
            Items = new UltraListViewItemsCollection(this);
            SelectedItems = new UltraListViewSelectedItemsCollection();
            BackColor = SystemColors.Window;
            Controls.Add(scroll);
            scroll.ValueChanged += (s, e) => Invalidate();
        }

        public UltraListViewItemsCollection Items { get; private set; }
        public UltraListViewSelectedItemsCollection SelectedItems { get; private set; }

        public UltraListViewStyle View
        {
            get { return view; }
            set { view = value; ItemsChanged(); }
        }

        private Size TileSize { get { return view == UltraListViewStyle.Details ? new Size(Math.Max(10, ClientSize.Width - (scroll.Visible ? scroll.Width : 0)), Font.Height + 6) : new Size(120, 110); } }

        internal void ItemsChanged()
        {
            LayoutItems();
            Invalidate();
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            LayoutItems();
        }

        private void LayoutItems()
        {
            Size tile = TileSize;
            int width = Math.Max(1, ClientSize.Width - scroll.Width);
            int perRow = Math.Max(1, width / tile.Width);
            int x = 0, y = 0, i = 0;
            foreach (UltraListViewItem item in Items)
            {
                item.Bounds = new Rectangle(x * tile.Width, y * tile.Height, tile.Width, tile.Height);
                i++; x++;
                if (x >= perRow) { x = 0; y++; }
            }
            int total = (x == 0 ? y : y + 1) * tile.Height;
            scroll.Visible = total > ClientSize.Height;
            scroll.Maximum = Math.Max(0, total);
            scroll.LargeChange = Math.Max(1, ClientSize.Height);
            scroll.SmallChange = Math.Max(1, tile.Height / 2);
        }

        private UltraListViewItem ItemFromPoint(Point pt)
        {
            Point p = new Point(pt.X, pt.Y + (scroll.Visible ? scroll.Value : 0));
            foreach (UltraListViewItem item in Items)
                if (item.Bounds.Contains(p)) return item;
            return null;
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            Focus();
            UltraListViewItem item = ItemFromPoint(e.Location);
            if ((ModifierKeys & Keys.Control) == 0) SelectedItems.Clear();
            if (item != null) SelectedItems.Add(item);
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            e.Graphics.Clear(BackColor);
            int offset = scroll.Visible ? scroll.Value : 0;
            bool tiles = view == UltraListViewStyle.Tiles;
            foreach (UltraListViewItem item in Items)
            {
                Rectangle r = item.Bounds;
                r.Offset(0, -offset);
                if (!r.IntersectsWith(e.ClipRectangle)) continue;
                bool sel = SelectedItems.Contains(item);
                if (sel) e.Graphics.FillRectangle(SystemBrushes.Highlight, Rectangle.Inflate(r, -2, -2));
                Color fore = sel ? SystemColors.HighlightText : ForeColor;
                Image img = item.Appearance.Image as Image;
                if (tiles)
                {
                    Rectangle imgBox = new Rectangle(r.X + 6, r.Y + 4, r.Width - 12, r.Height - Font.Height - 12);
                    if (img != null) e.Graphics.DrawImage(img, Fit(img.Size, imgBox));
                    TextRenderer.DrawText(e.Graphics, item.Text, Font, new Rectangle(r.X, r.Bottom - Font.Height - 6, r.Width, Font.Height + 4), fore,
                        TextFormatFlags.HorizontalCenter | TextFormatFlags.EndEllipsis);
                }
                else
                {
                    int x = r.X + 4;
                    if (img != null) { e.Graphics.DrawImage(img, Fit(img.Size, new Rectangle(x, r.Y + 2, r.Height - 4, r.Height - 4))); x += r.Height; }
                    TextRenderer.DrawText(e.Graphics, item.Text, Font, new Rectangle(x, r.Y, r.Right - x, r.Height), fore,
                        TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
                }
            }
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid);
        }

        private static Rectangle Fit(Size image, Rectangle box)
        {
            if (image.Width <= 0 || image.Height <= 0 || box.Width <= 0 || box.Height <= 0) return box;
            double scale = Math.Min((double)box.Width / image.Width, (double)box.Height / image.Height);
            int w = (int)(image.Width * scale), h = (int)(image.Height * scale);
            return new Rectangle(box.X + (box.Width - w) / 2, box.Y + (box.Height - h) / 2, w, h);
        }
    }
}
