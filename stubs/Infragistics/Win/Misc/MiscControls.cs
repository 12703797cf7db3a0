// Stand-in for the Infragistics WinForms controls (no package is served).
// Infragistics.Win.Misc: button, label, group box and grid-bag panel on the plain WinForms controls.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Layout;

namespace Infragistics.Win.Misc
{
    /// <summary>A push button (a Button, so it serves as a form's AcceptButton or CancelButton).</summary>
    public class UltraButton : Button
    {
        private readonly AppearanceHost _appearance;

        public UltraButton() { _appearance = new AppearanceHost(this); }

        public Appearance Appearance { get => _appearance.Value; set => _appearance.Value = value; }

        /// <summary>False keeps the focus where it is when the button is clicked.</summary>
        public bool AcceptsFocus
        {
            get => GetStyle(ControlStyles.Selectable);
            set => SetStyle(ControlStyles.Selectable, value);
        }
    }

    /// <summary>A text label.</summary>
    public class UltraLabel : Label
    {
        private readonly AppearanceHost _appearance;
        private UIElementBorderStyle _borderStyleOuter;

        public UltraLabel() { _appearance = new AppearanceHost(this); }

        public Appearance Appearance { get => _appearance.Value; set => _appearance.Value = value; }

        public UIElementBorderStyle BorderStyleOuter
        {
            get => _borderStyleOuter;
            set
            {
                _borderStyleOuter = value;
                BorderStyle = value == UIElementBorderStyle.None || value == UIElementBorderStyle.Default ? BorderStyle.None : BorderStyle.FixedSingle;
            }
        }
    }

    /// <summary>A captioned group of controls; disabling it disables them.</summary>
    public class UltraGroupBox : GroupBox, ISupportInitialize
    {
        private readonly AppearanceHost _appearance;

        public UltraGroupBox() { _appearance = new AppearanceHost(this); }

        public Appearance Appearance { get => _appearance.Value; set => _appearance.Value = value; }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A panel whose children with a Fill constraint fill it.</summary>
    public class UltraGridBagLayoutPanel : Panel, ISupportInitialize
    {
        public bool ExpandToFitHeight { get; set; }
        public bool ExpandToFitWidth { get; set; }

        public void SetGridBagConstraint(Control control, GridBagConstraint constraint)
        {
            if (constraint != null && constraint.Fill == FillType.Both && control.Dock == DockStyle.None) control.Dock = DockStyle.Fill;
        }

        public void SetPreferredSize(Control control, Size size) { }

        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace Infragistics.Win.Layout
{
    public enum FillType { None = 0, Horizontal, Vertical, Both }

    /// <summary>How a control sits in its grid-bag cell.</summary>
    public class GridBagConstraint
    {
        public FillType Fill { get; set; }
    }
}
