// Stand-in for the Infragistics WinForms controls (no package is served).
// Infragistics.Win.UltraWinToolTip: tooltips shown as plain WinForms tooltips (title line, then the text).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.StandIn.Internal;

namespace Infragistics.Win.UltraWinToolTip
{
    /// <summary>The tooltip of one control.</summary>
    public class UltraToolTipInfo
    {
        private string _toolTipText, _toolTipTextFormatted, _toolTipTitle;
        private DefaultableBoolean _enabled;

        public UltraToolTipInfo() { }

        public UltraToolTipInfo(string toolTipText, ToolTipImage toolTipImage, string toolTipTitle, DefaultableBoolean enabled)
        {
            _toolTipText = toolTipText;
            ToolTipImage = toolTipImage;
            _toolTipTitle = toolTipTitle;
            _enabled = enabled;
        }

        /// <summary>Raised when the shown text changes.</summary>
        internal event EventHandler Changed;

        public string ToolTipText { get => _toolTipText; set { _toolTipText = value; Changed?.Invoke(this, EventArgs.Empty); } }
        public string ToolTipTextFormatted { get => _toolTipTextFormatted; set { _toolTipTextFormatted = value; Changed?.Invoke(this, EventArgs.Empty); } }
        public string ToolTipTitle { get => _toolTipTitle; set { _toolTipTitle = value; Changed?.Invoke(this, EventArgs.Empty); } }
        /// <summary>
        /// ToolTipImage and ToolTipTextStyle are only stored, so this stub shows neither an image
        /// nor styled text, while Infragistics draws both.
        /// </summary>
        public ToolTipImage ToolTipImage { get; set; }
        public ToolTipTextStyle ToolTipTextStyle { get; set; }
        /// <summary>False hides the tooltip.</summary>
        public DefaultableBoolean Enabled { get => _enabled; set { _enabled = value; Changed?.Invoke(this, EventArgs.Empty); } }

        /// <summary>The text a plain tooltip shows: the title on its own line, then the (formatted) text as plain text.</summary>
        internal string GetPlainText()
        {
            if (_enabled == DefaultableBoolean.False) return string.Empty;
            // Formatted text is reduced to plain text for a standard WinForms tooltip, whereas
            // Infragistics renders its formatting.
            string text = !string.IsNullOrEmpty(_toolTipTextFormatted) ? FormattedText.ToPlain(_toolTipTextFormatted) : _toolTipText ?? string.Empty;
            if (string.IsNullOrEmpty(_toolTipTitle)) return text;
            return text.Length == 0 ? _toolTipTitle : _toolTipTitle + Environment.NewLine + text;
        }
    }

    /// <summary>Gives controls their tooltips.</summary>
    public class UltraToolTipManager : Component
    {
        private readonly ToolTip _toolTip = new ToolTip { ShowAlways = true, AutoPopDelay = 20000 };
        private readonly Dictionary<Control, UltraToolTipInfo> _infos = new Dictionary<Control, UltraToolTipInfo>();

        public UltraToolTipManager() { }
        public UltraToolTipManager(IContainer container) { container?.Add(this); }

        public Control ContainingControl { get; set; }
        public string ToolTipTitle { get; set; }

        /// <summary>Sets (or with Nothing removes) the tooltip of <paramref name="control"/>.</summary>
        public void SetUltraToolTip(Control control, UltraToolTipInfo info)
        {
            if (control == null) return;
            if (_infos.TryGetValue(control, out UltraToolTipInfo old)) old.Changed -= OnInfoChanged;
            if (info == null)
            {
                _infos.Remove(control);
                _toolTip.SetToolTip(control, null);
                return;
            }
            _infos[control] = info;
            info.Changed += OnInfoChanged;
            _toolTip.SetToolTip(control, info.GetPlainText());
        }

        private void OnInfoChanged(object sender, EventArgs e)
        {
            foreach (var pair in _infos)
                if (pair.Value == sender) _toolTip.SetToolTip(pair.Key, pair.Value.GetPlainText());
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) _toolTip.Dispose();
            base.Dispose(disposing);
        }
    }
}
