// Stand-in for the Infragistics WinForms controls (no package is served).
// EmbeddableTextBox: the text box that takes the focus inside an editor; the clipboard code tests for it.
using System.Windows.Forms;

namespace Infragistics.Win
{
    /// <summary>The edit box of an Infragistics editor (here the editor itself is one).</summary>
    public class EmbeddableTextBox : TextBox
    {
    }
}
