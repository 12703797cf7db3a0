// Stand-in for the Infragistics WinForms controls (no package is served).
// Infragistics.Win.AppStyling.Runtime: application styling of plain controls (kept, not drawn here).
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

    /// <summary>Application styling of plain controls (the stand-in draws no application styles).</summary>
    public class InboxControlStyler : Component, ISupportInitialize
    {
        public InboxControlStyler() { }
        public InboxControlStyler(IContainer container) { container?.Add(this); }

        public ApplyAppStyling ApplyAppStyling { get; set; }

        /// <summary>Application styles are not drawn here, so the settings change nothing.</summary>
        public void SetStyleSettings(Control control, InboxControlStyleSettings settings) { }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
