// Stand-in for the Infragistics WinForms controls (no package is served).
// Infragistics.Win.AppStyling.Runtime: application styling of plain controls (kept, not drawn here).
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.AppStyling.Runtime
{
    public enum ApplyAppStyling { Default = 0, Enabled, False }

    /// <summary>The style settings of one control.</summary>
    public class InboxControlStyleSettings
    {
        public InboxControlStyleSettings() { }

        public InboxControlStyleSettings(string styleSetName, DefaultableBoolean useAppStyling)
        {
            StyleSetName = styleSetName;
            UseAppStyling = useAppStyling;
        }

        public string StyleSetName { get; set; }
        public DefaultableBoolean UseAppStyling { get; set; }
    }

    /// <summary>Keeps the style settings of plain controls (the stand-in draws no application styles).</summary>
    public class InboxControlStyler : Component, ISupportInitialize
    {
        private readonly Dictionary<Control, InboxControlStyleSettings> _settings = new Dictionary<Control, InboxControlStyleSettings>();

        public InboxControlStyler() { }
        public InboxControlStyler(IContainer container) { container?.Add(this); }

        public ApplyAppStyling ApplyAppStyling { get; set; }

        public void SetStyleSettings(Control control, InboxControlStyleSettings settings) => _settings[control] = settings;

        public InboxControlStyleSettings GetStyleSettings(Control control) => _settings.TryGetValue(control, out var s) ? s : null;

        public void BeginInit() { }
        public void EndInit() { }
    }
}
