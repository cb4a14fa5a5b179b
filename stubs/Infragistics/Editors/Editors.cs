// Stand-in for the control suite's editors (Infragistics.Win.UltraWinEditors): own code written from the
// project's callers. The text editor is a text box with editor buttons on its right that raise
// EditorButtonClick; the colour picker holds a Color (also as an HTML string, ColorHtml) and lets the user
// pick one with the colour dialog.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinEditors
{
    public delegate void EditorButtonEventHandler(object sender, EditorButtonEventArgs e);

    /// <summary>Arguments of EditorButtonClick: the button that was pressed.</summary>
    public class EditorButtonEventArgs : EventArgs
    {
        public EditorButtonEventArgs(UltraEditorButtonBase button) { Button = button; }
        public UltraEditorButtonBase Button { get; private set; }
    }

    /// <summary>A button shown inside an editor.</summary>
    public abstract class UltraEditorButtonBase : KeyedSubObjectBase
    {
        private AppearanceBase appearance;
        protected UltraEditorButtonBase(string key) : base(key) { }

        public AppearanceBase Appearance
        {
            get { if (appearance == null) appearance = new Appearance(); return appearance; }
            set { appearance = value; }
        }
    }

    /// <summary>A push button inside an editor.</summary>
    public class EditorButton : UltraEditorButtonBase
    {
        public EditorButton(string key) : base(key) { }
        public UIElementButtonStyle ButtonStyle { get; set; }
    }

    /// <summary>The buttons on one side of an editor.</summary>
    public class EditorButtonsCollection : KeyedSubObjectsCollectionBase<UltraEditorButtonBase>
    {
        private readonly UltraEditorBase owner;
        internal EditorButtonsCollection(UltraEditorBase owner) { this.owner = owner; }

        protected override void OnAdded(UltraEditorButtonBase item) { owner.LayoutButtons(); }
        protected override void OnRemoved(UltraEditorButtonBase item) { owner.LayoutButtons(); }
    }

    /// <summary>Base of the editors: a value, buttons on the right and EditorButtonClick.</summary>
    public abstract class UltraEditorBase : UltraControlBase
    {
        private readonly List<Button> buttonControls = new List<Button>();

        protected UltraEditorBase()
        {
            ButtonsRight = new EditorButtonsCollection(this);
        }

        public event EditorButtonEventHandler EditorButtonClick;

        public EditorButtonsCollection ButtonsRight { get; private set; }

        public abstract object Value { get; set; }

        protected virtual void OnEditorButtonClick(EditorButtonEventArgs e)
        {
            EditorButtonEventHandler h = EditorButtonClick;
            if (h != null) h(this, e);
        }

        /// <summary>The area left for the editing part once the buttons are placed.</summary>
        protected Rectangle EditArea
        {
            get
            {
                int w = buttonControls.Count * ButtonWidth;
                return new Rectangle(0, 0, Math.Max(0, ClientSize.Width - w), ClientSize.Height);
            }
        }

        private int ButtonWidth { get { return Math.Max(16, ClientSize.Height); } }

        internal void LayoutButtons()
        {
            foreach (Button b in buttonControls) { Controls.Remove(b); b.Dispose(); }
            buttonControls.Clear();
            foreach (UltraEditorButtonBase eb in ButtonsRight)
            {
                var b = new Button { Text = "...", TabStop = false };
                if (eb.Appearance.Image is Image) { b.Image = (Image)eb.Appearance.Image; b.Text = ""; }
                UltraEditorButtonBase pressed = eb;
                b.Click += (s, e) => OnEditorButtonClick(new EditorButtonEventArgs(pressed));
                buttonControls.Add(b);
                Controls.Add(b);
            }
            OnLayout(new LayoutEventArgs(this, "Buttons"));
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            int x = ClientSize.Width;
            for (int i = buttonControls.Count - 1; i >= 0; i--)
            {
                x -= ButtonWidth;
                buttonControls[i].Bounds = new Rectangle(x, 0, ButtonWidth, ClientSize.Height);
            }
            LayoutEditArea(EditArea);
        }

        protected virtual void LayoutEditArea(Rectangle area) { }
    }

    /// <summary>A text box with optional editor buttons.</summary>
    public class UltraTextEditor : UltraEditorBase
    {
        private readonly TextBox box = new TextBox { BorderStyle = BorderStyle.Fixed3D };

        public UltraTextEditor()
        {
            Controls.Add(box);
            box.TextChanged += (s, e) => base.Text = box.Text;
            box.KeyPress += (s, e) => OnKeyPress(e);
            box.KeyDown += (s, e) => OnKeyDown(e);
            box.KeyUp += (s, e) => OnKeyUp(e);
            box.Enter += (s, e) => OnEnter(e);
            box.Leave += (s, e) => OnLeave(e);
            Size = new Size(100, box.PreferredHeight);
        }

        public override string Text
        {
            get { return box.Text; }
            set { box.Text = value; }
        }

        public override object Value
        {
            get { return box.Text; }
            set { box.Text = value == null || value == DBNull.Value ? "" : Convert.ToString(value); }
        }

        public override Font Font
        {
            get { return base.Font; }
            set { base.Font = value; box.Font = value; }
        }

        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); box.Focus(); }

        protected override void LayoutEditArea(Rectangle area)
        {
            box.Bounds = new Rectangle(area.X, area.Y, area.Width, area.Height);
        }
    }

    /// <summary>A colour value with a swatch and a button that opens the colour dialog.</summary>
    public class UltraColorPicker : UltraEditorBase
    {
        private Color color = Color.Empty;

        public UltraColorPicker()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer, true);
            var pick = new EditorButton("pick");
            ButtonsRight.Add(pick);
            EditorButtonClick += (s, e) => { if (e.Button == pick) ChooseColor(); };
        }

        public Color Color
        {
            get { return color; }
            set
            {
                color = value;
                Invalidate();
            }
        }

        /// <summary>The colour as an HTML string (a name for named colours, else #RRGGBB).</summary>
        public string ColorHtml
        {
            get { return ColorTranslator.ToHtml(color); }
            set { Color = string.IsNullOrEmpty(value) ? Color.Empty : ColorTranslator.FromHtml(value); }
        }

        public override object Value
        {
            get { return color; }
            set
            {
                if (value == null || value == DBNull.Value) Color = Color.Empty;
                else if (value is Color) Color = (Color)value;
                else ColorHtml = Convert.ToString(value);
            }
        }

        /// <summary>
        /// Picking opens the standard ColorDialog in this stub, unlike UltraColorPicker, whose
        /// button drops down its own colour palette.
        /// </summary>
        private void ChooseColor()
        {
            using (var dlg = new ColorDialog { Color = color, FullOpen = true })
            {
                if (dlg.ShowDialog(FindForm()) == DialogResult.OK) Color = dlg.Color;
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Rectangle area = EditArea;
            area.Width -= 1; area.Height -= 1;
            if (area.Width <= 0 || area.Height <= 0) return;
            Rectangle swatch = new Rectangle(area.X + 2, area.Y + 2, Math.Min(area.Height - 4, area.Width - 4), area.Height - 4);
            if (!color.IsEmpty)
                using (var b = new SolidBrush(color)) e.Graphics.FillRectangle(b, swatch);
            e.Graphics.DrawRectangle(Pens.Gray, swatch);
            TextRenderer.DrawText(e.Graphics, color.IsEmpty ? "" : ColorHtml, Font,
                new Rectangle(swatch.Right + 4, area.Y, area.Width - swatch.Width - 6, area.Height), ForeColor,
                TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.EndEllipsis);
            e.Graphics.DrawRectangle(SystemPens.ControlDark, area);
        }
    }
}
