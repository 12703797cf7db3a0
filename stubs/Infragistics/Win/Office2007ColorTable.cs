// Stand-in for the Infragistics WinForms controls (no package is served).
// Office2007ColorTable: the application-wide colour scheme (kept; plain WinForms controls don't draw it).
namespace Infragistics.Win
{
    /// <summary>The Office 2007 colour scheme that all controls share.</summary>
    public static class Office2007ColorTable
    {
        /// <summary>Raised when the scheme changes.</summary>
        internal static event System.EventHandler ColorSchemeChanged;

        private static Office2007ColorScheme _colorScheme = Office2007ColorScheme.Blue;

        public static Office2007ColorScheme ColorScheme
        {
            get => _colorScheme;
            set
            {
                _colorScheme = value;
                ColorSchemeChanged?.Invoke(null, System.EventArgs.Empty);
            }
        }
    }
}
