// Stand-in for the Infragistics WinForms controls (no package is served).
using System;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinProgressBar
{
    public enum ProgressBarStyle { Default = 0, Segmented, Continuous, SegmentedPartial }

    /// <summary>A progress bar (0 to 100 unless Minimum/Maximum say otherwise) that reports its value changes.</summary>
    public class UltraProgressBar : ProgressBar
    {
        private ProgressBarStyle _style;

        /// <summary>Raised when Value changes.</summary>
        public event EventHandler ValueChanged;

        public new int Value
        {
            get => base.Value;
            set
            {
                if (value == base.Value) return;
                base.Value = value;
                ValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public new ProgressBarStyle Style
        {
            get => _style;
            set
            {
                _style = value;
                base.Style = value == ProgressBarStyle.Continuous ? System.Windows.Forms.ProgressBarStyle.Continuous : System.Windows.Forms.ProgressBarStyle.Blocks;
            }
        }
    }
}
