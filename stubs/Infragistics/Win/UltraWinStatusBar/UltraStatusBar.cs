// Stand-in for the Infragistics WinForms controls (no package is served).
// Infragistics.Win.UltraWinStatusBar: a status strip whose panels (found by key) are status labels.
using System;
using System.Windows.Forms;
using Infragistics.StandIn.Internal;

namespace Infragistics.Win.UltraWinStatusBar
{
    public enum ViewStyle { Default = 0, Standard, Office2003, Office2007, VisualStudio2005 }

    public enum PanelSizingMode { Default = 0, Fixed, Automatic, Adjustable, Spring }

    public enum PanelStyle { Default = 0, Text, AutoStatusText, Button, StateButton, Date, Time, Progress, ControlContainer, MDIList, KeyState, CursorPosition, Marquee, ZoomTrackBar }

    /// <summary>One panel of the status bar (shown by a ToolStripStatusLabel).</summary>
    public class UltraStatusPanel : IKeyed
    {
        private readonly AppearanceHost _appearance;
        private PanelSizingMode _sizingMode;
        private bool _visible = true;

        public UltraStatusPanel()
        {
            _appearance = new AppearanceHost(null, a =>
            {
                if (!a.ForeColor.IsEmpty) Label.ForeColor = a.ForeColor;
                if (!a.BackColor.IsEmpty) Label.BackColor = a.BackColor;
                Label.Image = a.GetImage();
            });
        }

        internal ToolStripStatusLabel Label { get; } = new ToolStripStatusLabel { TextAlign = System.Drawing.ContentAlignment.MiddleLeft };

        public string Key { get; set; }
        public string Text { get => Label.Text; set => Label.Text = value; }
        /// <summary>
        /// Style is only stored here, so every panel shows as plain text, whereas in Infragistics a
        /// style such as Progress or Date changes what the panel shows.
        /// </summary>
        public PanelStyle Style { get; set; }
        public Appearance Appearance { get => _appearance.Value; set => _appearance.Value = value; }

        public bool Visible
        {
            get => _visible;
            set { _visible = value; Label.Visible = value; }
        }

        public PanelSizingMode SizingMode
        {
            get => _sizingMode;
            set { _sizingMode = value; Label.Spring = value == PanelSizingMode.Spring; }
        }
    }

    /// <summary>The panels of an <see cref="UltraStatusBar"/>.</summary>
    public class StatusPanelsCollection : KeyedList<UltraStatusPanel>
    {
        private readonly UltraStatusBar _owner;

        internal StatusPanelsCollection(UltraStatusBar owner) { _owner = owner; }

        protected override void OnInserted(UltraStatusPanel item) => _owner.Items.Insert(IndexOf(item), item.Label);

        protected override void OnRemoved(UltraStatusPanel item) => _owner.Items.Remove(item.Label);
    }

    /// <summary>A status bar of panels.</summary>
    public class UltraStatusBar : StatusStrip
    {
        public UltraStatusBar()
        {
            Panels = new StatusPanelsCollection(this);
            SizingGrip = false;
        }

        public StatusPanelsCollection Panels { get; }

        /// <summary>
        /// ViewStyle is only stored and changes nothing that is drawn, unlike Infragistics, where
        /// it sets the look of the bar.
        /// </summary>
        public ViewStyle ViewStyle { get; set; }
    }
}
