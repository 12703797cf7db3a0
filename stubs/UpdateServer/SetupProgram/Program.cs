// STAND-IN for the program's setup program, which the update server publishes beside its version
// file (stubs/UpdateServer/version.txt). The application updater downloads it and starts it when
// the user accepts a newer version; a real setup would install that version. This one installs
// nothing: it tells the user so and exits.
using System;
using System.Windows.Forms;

namespace ValbeTroSetup
{
    internal static class Program
    {
        [STAThread]
        private static void Main()
        {
            MessageBox.Show(
                "This is the update server stand-in's setup program, started from " +
                AppDomain.CurrentDomain.BaseDirectory + "." + Environment.NewLine + Environment.NewLine +
                "A real setup would now install the new version. Nothing has been installed.",
                "Setup (stand-in)", MessageBoxButtons.OK, MessageBoxIcon.Information);
        }
    }
}
