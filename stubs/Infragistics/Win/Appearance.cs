// Stand-in for the Infragistics WinForms controls (no package is served).
// Appearance: a property bag of colours, font, image and alignment that the stand-in controls apply.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
    /// <summary>Colours, font, image and text alignment of an element; owners re-apply it on every change.</summary>
    public class Appearance
    {
        private Color _foreColor = Color.Empty, _backColor = Color.Empty, _backColor2 = Color.Empty, _borderColor = Color.Empty;
        private object _image;
        private HAlign _textHAlign, _imageHAlign;
        private VAlign _textVAlign, _imageVAlign;

        public Appearance()
        {
            FontData = new FontData(this);
        }

        public Appearance(string key) : this() { Key = key; }

        /// <summary>Raised when any property changes, so the owners apply it again.</summary>
        internal event EventHandler Changed;

        internal void RaiseChanged() => Changed?.Invoke(this, EventArgs.Empty);

        public string Key { get; set; }
        public Color ForeColor { get => _foreColor; set { _foreColor = value; RaiseChanged(); } }
        public Color BackColor { get => _backColor; set { _backColor = value; RaiseChanged(); } }
        public Color BackColor2 { get => _backColor2; set { _backColor2 = value; RaiseChanged(); } }
        public Color BorderColor { get => _borderColor; set { _borderColor = value; RaiseChanged(); } }
        /// <summary>
        /// BackGradientStyle and BackGradientAlignment are only stored. This stub paints no
        /// gradients, and no host applies BackColor2 or BorderColor either, unlike Infragistics,
        /// which draws them.
        /// </summary>
        public GradientStyle BackGradientStyle { get; set; }
        public GradientAlignment BackGradientAlignment { get; set; }
        /// <summary>
        /// TextTrimming is kept but never applied to any text in this stub.
        /// </summary>
        public TextTrimming TextTrimming { get; set; }
        public FontData FontData { get; }

        /// <summary>An Image, an Icon, or Nothing.</summary>
        public object Image { get => _image; set { _image = value; RaiseChanged(); } }

        public HAlign TextHAlign { get => _textHAlign; set { _textHAlign = value; RaiseChanged(); } }
        public VAlign TextVAlign { get => _textVAlign; set { _textVAlign = value; RaiseChanged(); } }
        public HAlign ImageHAlign { get => _imageHAlign; set { _imageHAlign = value; RaiseChanged(); } }
        public VAlign ImageVAlign { get => _imageVAlign; set { _imageVAlign = value; RaiseChanged(); } }

        public string TextHAlignAsString
        {
            get => TextHAlign.ToString();
            set => TextHAlign = ParseEnum(value, HAlign.Default);
        }

        public string TextVAlignAsString
        {
            get => TextVAlign.ToString();
            set => TextVAlign = ParseEnum(value, VAlign.Default);
        }

        internal static TEnum ParseEnum<TEnum>(string text, TEnum fallback) where TEnum : struct
        {
            return Enum.TryParse(text, true, out TEnum result) ? result : fallback;
        }

        /// <summary>The image as a drawable Image (an Icon is converted), or Nothing.</summary>
        internal Image GetImage()
        {
            if (_image is Image img) return img;
            if (_image is Icon icon) return icon.ToBitmap();
            return null;
        }

        /// <summary>The font this appearance asks for on top of <paramref name="baseFont"/>, or Nothing when it sets none.</summary>
        internal Font GetFont(Font baseFont)
        {
            FontData f = FontData;
            if (f.Name == null && f.SizeInPoints <= 0 && f.Bold == DefaultableBoolean.Default && f.Italic == DefaultableBoolean.Default
                && f.Underline == DefaultableBoolean.Default && f.Strikeout == DefaultableBoolean.Default)
                return null;
            FontStyle style = baseFont.Style;
            style = Flag(style, FontStyle.Bold, f.Bold);
            style = Flag(style, FontStyle.Italic, f.Italic);
            style = Flag(style, FontStyle.Underline, f.Underline);
            style = Flag(style, FontStyle.Strikeout, f.Strikeout);
            try
            {
                return new Font(f.Name ?? baseFont.FontFamily.Name, f.SizeInPoints > 0 ? f.SizeInPoints : baseFont.SizeInPoints, style, GraphicsUnit.Point);
            }
            catch (ArgumentException)
            {
                return null;
            }
        }

        private static FontStyle Flag(FontStyle style, FontStyle flag, DefaultableBoolean value)
        {
            if (value == DefaultableBoolean.True) return style | flag;
            if (value == DefaultableBoolean.False) return style & ~flag;
            return style;
        }

        internal ContentAlignment GetContentAlignment(ContentAlignment fallback)
        {
            if (TextHAlign == HAlign.Default && TextVAlign == VAlign.Default) return fallback;
            int col = TextHAlign == HAlign.Center ? 1 : TextHAlign == HAlign.Right ? 2 : 0;
            int row = TextVAlign == VAlign.Middle ? 1 : TextVAlign == VAlign.Bottom ? 2 : 0;
            int bit = 0;
            while (bit < 11 && (1 << bit) != (int)fallback) bit++;
            if (TextHAlign == HAlign.Default) col = bit % 4;
            if (TextVAlign == VAlign.Default) row = bit / 4;
            return (ContentAlignment)(1 << (row * 4 + col));
        }
    }

    /// <summary>Font settings of an <see cref="Appearance"/>.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class FontData
    {
        private readonly Appearance _owner;
        private string _name;
        private float _sizeInPoints;
        private DefaultableBoolean _bold, _italic, _underline, _strikeout;

        internal FontData(Appearance owner) { _owner = owner; }

        public string Name { get => _name; set { _name = value; _owner.RaiseChanged(); } }
        public float SizeInPoints { get => _sizeInPoints; set { _sizeInPoints = value; _owner.RaiseChanged(); } }
        public DefaultableBoolean Bold { get => _bold; set { _bold = value; _owner.RaiseChanged(); } }
        public DefaultableBoolean Italic { get => _italic; set { _italic = value; _owner.RaiseChanged(); } }
        public DefaultableBoolean Underline { get => _underline; set { _underline = value; _owner.RaiseChanged(); } }
        public DefaultableBoolean Strikeout { get => _strikeout; set { _strikeout = value; _owner.RaiseChanged(); } }

        public string BoldAsString { get => Bold.ToString(); set => Bold = Appearance.ParseEnum(value, DefaultableBoolean.Default); }
        public string ItalicAsString { get => Italic.ToString(); set => Italic = Appearance.ParseEnum(value, DefaultableBoolean.Default); }
        public string UnderlineAsString { get => Underline.ToString(); set => Underline = Appearance.ParseEnum(value, DefaultableBoolean.Default); }
        public string StrikeoutAsString { get => Strikeout.ToString(); set => Strikeout = Appearance.ParseEnum(value, DefaultableBoolean.Default); }
    }

    /// <summary>
    /// Holds an element's Appearance and applies it whenever the appearance or one of its properties
    /// changes: to a control (colours, font, image and text alignment where it has them) and/or through
    /// an owner's own apply action.
    /// </summary>
    internal sealed class AppearanceHost
    {
        private readonly Control _control;
        private readonly Action<Appearance> _apply;
        private Appearance _value;

        public AppearanceHost(Control control, Action<Appearance> apply = null)
        {
            _control = control;
            _apply = apply;
        }

        public Appearance Value
        {
            get
            {
                if (_value == null) Value = new Appearance();
                return _value;
            }
            set
            {
                if (_value != null) _value.Changed -= OnChanged;
                _value = value ?? new Appearance();
                _value.Changed += OnChanged;
                Apply();
            }
        }

        private void OnChanged(object sender, EventArgs e) => Apply();

        public void Apply()
        {
            Appearance a = _value;
            if (a == null) return;
            if (_control != null) ApplyTo(a, _control);
            _apply?.Invoke(a);
        }

        /// <summary>Applies colours, font, image and alignment to a control.</summary>
        public static void ApplyTo(Appearance a, Control c)
        {
            if (!a.ForeColor.IsEmpty) c.ForeColor = a.ForeColor;
            if (!a.BackColor.IsEmpty) c.BackColor = a.BackColor;
            Font font = a.GetFont(c.Font);
            if (font != null) c.Font = font;
            switch (c)
            {
                case Label label:
                    label.Image = a.GetImage();
                    label.ImageAlign = a.ImageHAlign == HAlign.Right ? ContentAlignment.MiddleRight : a.ImageHAlign == HAlign.Center ? ContentAlignment.MiddleCenter : ContentAlignment.MiddleLeft;
                    // Mono's LinkLabel draws and hit-tests its text only when it is left-aligned.
                    if (!(label is LinkLabel)) label.TextAlign = a.GetContentAlignment(label.TextAlign);
                    break;
                case ButtonBase button:
                    button.Image = a.GetImage();
                    button.TextAlign = a.GetContentAlignment(button.TextAlign);
                    if (button.Image != null) button.TextImageRelation = TextImageRelation.ImageBeforeText;
                    break;
                case TextBox box when a.TextHAlign != HAlign.Default:
                    box.TextAlign = a.TextHAlign == HAlign.Center ? HorizontalAlignment.Center
                        : a.TextHAlign == HAlign.Right ? HorizontalAlignment.Right : HorizontalAlignment.Left;
                    break;
            }
        }
    }
}
