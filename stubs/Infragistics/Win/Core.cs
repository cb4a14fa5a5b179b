// Stand-in for the control suite's shared Infragistics.Win types: appearances (stored; the grid, print and
// export code read colours, alignment and font from them), font data, the common enums and a control base.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
    /// <summary>
    /// Enums, font data, appearances and a control base that hold display settings, where Default,
    /// Color.Empty, null, an empty name or a size of zero or less mean "not set". FontData.ToFont
    /// applies the set style flags, name and size to a base font, using Control.DefaultFont when
    /// the base font is null, and returns the base font itself when nothing changes.
    /// AppearanceBase.MergeInto copies set colours, alignment, image and font values onto another
    /// appearance. UltraControlBase copies its appearance's back and fore colours onto the control
    /// whenever the appearance is assigned or EndInit runs.
    /// </summary>
    public enum DefaultableBoolean { Default = 0, True = 1, False = 2 }

    public enum HAlign { Default = 0, Left = 1, Center = 2, Right = 3, General = 4 }

    public enum VAlign { Default = 0, Top = 1, Middle = 2, Bottom = 3 }

    public enum UIElementBorderStyle
    {
        Default = 0, None, Solid, Dotted, Dashed, Etched, Inset, InsetSoft, Raised, RaisedSoft, Rounded1, Rounded4,
        TwoColor, WindowsXPCommand
    }

    public enum GradientStyle
    {
        Default = 0, None, Vertical, Horizontal, ForwardDiagonal, BackwardDiagonal, Rectangular, Elliptical, Circular,
        VerticalBump, HorizontalBump, GlassTop50
    }

    public enum GradientAlignment { Default = 0, Element, Client, Form, Container, Group }

    public enum TextTrimming { Default = 0, None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath }

    public enum HeaderStyle { Default = 0, Standard, XPThemed, WindowsXPCommand, WindowsVista }

    public enum UIElementButtonStyle { Default = 0, Button, Flat, Borderless, PopupBorderless }

    public enum AlphaBlendMode { Default = 0, Disabled, Optimized, Standard }

    public enum TextFlowDirection { Default = 0, Horizontal, Vertical }

    /// <summary>Rotation and flow of a header's text (stored).</summary>
    public class TextOrientationInfo
    {
        public TextOrientationInfo(int degrees, TextFlowDirection flowDirection)
        {
            Degrees = degrees;
            FlowDirection = flowDirection;
        }
        public int Degrees { get; private set; }
        public TextFlowDirection FlowDirection { get; private set; }
    }

    /// <summary>Font settings of an appearance; unset values leave the base font as it is.</summary>
    public class FontData
    {
        public DefaultableBoolean Bold { get; set; }
        public DefaultableBoolean Italic { get; set; }
        public DefaultableBoolean Underline { get; set; }
        public DefaultableBoolean Strikeout { get; set; }
        public string Name { get; set; }
        public float SizeInPoints { get; set; }

        public string BoldAsString
        {
            get { return Bold.ToString(); }
            set { Bold = ParseDefaultable(value); }
        }

        internal static DefaultableBoolean ParseDefaultable(string value)
        {
            if (string.IsNullOrEmpty(value)) return DefaultableBoolean.Default;
            DefaultableBoolean b;
            return Enum.TryParse(value, true, out b) ? b : DefaultableBoolean.Default;
        }

        /// <summary>The font to draw with: the base font changed by what is set here.</summary>
        public Font ToFont(Font baseFont)
        {
            if (baseFont == null) baseFont = Control.DefaultFont;
            FontStyle style = baseFont.Style;
            style = Apply(style, FontStyle.Bold, Bold);
            style = Apply(style, FontStyle.Italic, Italic);
            style = Apply(style, FontStyle.Underline, Underline);
            style = Apply(style, FontStyle.Strikeout, Strikeout);
            string name = string.IsNullOrEmpty(Name) ? baseFont.Name : Name;
            float size = SizeInPoints > 0 ? SizeInPoints : baseFont.SizeInPoints;
            if (style == baseFont.Style && name == baseFont.Name && size == baseFont.SizeInPoints) return baseFont;
            return new Font(name, size, style, GraphicsUnit.Point);
        }

        private static FontStyle Apply(FontStyle style, FontStyle flag, DefaultableBoolean value)
        {
            if (value == DefaultableBoolean.True) return style | flag;
            if (value == DefaultableBoolean.False) return style & ~flag;
            return style;
        }
    }

    /// <summary>Colours, alignment, image and font of an element. Stored; unset colours are Color.Empty.</summary>
    public abstract class AppearanceBase : Infragistics.Shared.SubObjectBase
    {
        private FontData fontData;

        public Color BackColor { get; set; }
        public Color BackColor2 { get; set; }
        public Color ForeColor { get; set; }
        public Color BorderColor { get; set; }
        public Color BorderColor2 { get; set; }
        public Color BorderColor3DBase { get; set; }
        public GradientStyle BackGradientStyle { get; set; }
        public GradientAlignment BackGradientAlignment { get; set; }
        public HAlign TextHAlign { get; set; }
        public VAlign TextVAlign { get; set; }
        public HAlign ImageHAlign { get; set; }
        public VAlign ImageVAlign { get; set; }
        public TextTrimming TextTrimming { get; set; }
        public object Image { get; set; }
        public Cursor Cursor { get; set; }

        public string TextHAlignAsString
        {
            get { return TextHAlign.ToString(); }
            set { HAlign h; TextHAlign = Enum.TryParse(value, true, out h) ? h : HAlign.Default; }
        }

        public string TextVAlignAsString
        {
            get { return TextVAlign.ToString(); }
            set { VAlign v; TextVAlign = Enum.TryParse(value, true, out v) ? v : VAlign.Default; }
        }

        public FontData FontData
        {
            get { if (fontData == null) fontData = new FontData(); return fontData; }
        }

        public bool HasFontData { get { return fontData != null; } }

        /// <summary>Copies every value that is set here onto <paramref name="target"/>.</summary>
        public void MergeInto(AppearanceBase target)
        {
            if (target == null) return;
            if (!BackColor.IsEmpty) target.BackColor = BackColor;
            if (!BackColor2.IsEmpty) target.BackColor2 = BackColor2;
            if (!ForeColor.IsEmpty) target.ForeColor = ForeColor;
            if (!BorderColor.IsEmpty) target.BorderColor = BorderColor;
            if (TextHAlign != HAlign.Default) target.TextHAlign = TextHAlign;
            if (TextVAlign != VAlign.Default) target.TextVAlign = TextVAlign;
            if (Image != null) target.Image = Image;
            if (fontData != null)
            {
                if (fontData.Bold != DefaultableBoolean.Default) target.FontData.Bold = fontData.Bold;
                if (fontData.Italic != DefaultableBoolean.Default) target.FontData.Italic = fontData.Italic;
                if (fontData.Underline != DefaultableBoolean.Default) target.FontData.Underline = fontData.Underline;
                if (fontData.SizeInPoints > 0) target.FontData.SizeInPoints = fontData.SizeInPoints;
                if (!string.IsNullOrEmpty(fontData.Name)) target.FontData.Name = fontData.Name;
            }
        }

        public virtual void Reset()
        {
            BackColor = BackColor2 = ForeColor = BorderColor = BorderColor2 = BorderColor3DBase = Color.Empty;
            BackGradientStyle = GradientStyle.Default;
            BackGradientAlignment = GradientAlignment.Default;
            TextHAlign = ImageHAlign = HAlign.Default;
            TextVAlign = ImageVAlign = VAlign.Default;
            TextTrimming = TextTrimming.Default;
            Image = null;
            Cursor = null;
            fontData = null;
        }
    }

    /// <summary>An appearance object, created on its own and assigned to elements.</summary>
    public class Appearance : AppearanceBase
    {
        public Appearance() { }
        public Appearance(string key) { Key = key; }
        public string Key { get; set; }
    }

    /// <summary>
    /// Base of the suite's simple controls: a Control with an Appearance (its colours are applied to the
    /// control) and ISupportInitialize for the designer's BeginInit/EndInit.
    /// </summary>
    public class UltraControlBase : Control, ISupportInitialize
    {
        private AppearanceBase appearance;

        public AppearanceBase Appearance
        {
            get { if (appearance == null) appearance = new Appearance(); return appearance; }
            set { appearance = value; ApplyAppearance(); }
        }

        public DefaultableBoolean UseOsThemes { get; set; }

        protected bool Initializing { get; private set; }

        public virtual void BeginInit() { Initializing = true; }

        public virtual void EndInit() { Initializing = false; ApplyAppearance(); }

        protected virtual void ApplyAppearance()
        {
            if (appearance == null) return;
            if (!appearance.BackColor.IsEmpty) BackColor = appearance.BackColor;
            if (!appearance.ForeColor.IsEmpty) ForeColor = appearance.ForeColor;
        }
    }
}
