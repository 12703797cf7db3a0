// Stand-in for Microsoft ReportViewer (Microsoft.Reporting.WinForms): no package is served here, and this
// is not a report renderer. RefreshReport shows the rows of the bound data source as a plain text listing,
// grouped and ordered as the report definition file (.rdlc) says, under the SongBookTitle and
// SongBookSubTitle parameters; PrintDialog prints that listing. Only the members the program calls exist.
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    /// <summary>Shows a local report as a plain listing in a read-only text box.</summary>
    public class ReportViewer : UserControl
    {
        private readonly TextBox _listingTextBox;
        private LocalReport _localReport = new LocalReport();
        private string[] _listing = new string[0];

        public ReportViewer()
        {
            _listingTextBox = new TextBox
            {
                Multiline = true,
                ReadOnly = true,
                WordWrap = false,
                ScrollBars = ScrollBars.Both,
                Dock = DockStyle.Fill,
                BackColor = SystemColors.Window,
                Font = new Font(FontFamily.GenericMonospace, 9f)
            };
            Controls.Add(_listingTextBox);

            ShowBackButton = true;
            ShowCredentialPrompts = true;
            ShowDocumentMapButton = true;
            ShowProgress = true;
            ShowPromptAreaButton = true;
            ShowRefreshButton = true;
        }

        // The real viewer's toolbar switches; this stand-in has no toolbar, so they are only kept.
        public bool ShowBackButton { get; set; }
        public bool ShowCredentialPrompts { get; set; }
        public bool ShowDocumentMapButton { get; set; }
        public bool ShowProgress { get; set; }
        public bool ShowPromptAreaButton { get; set; }
        public bool ShowRefreshButton { get; set; }

        /// <summary>The report shown: its definition file, data sources and parameters.</summary>
        public LocalReport LocalReport
        {
            get { return _localReport; }
        }

        /// <summary>The lines RefreshReport showed last (what PrintDialog prints).</summary>
        internal string[] Listing
        {
            get { return _listing; }
        }

        /// <summary>Drops the local report (path, data sources, parameters) and clears the listing.</summary>
        public void Reset()
        {
            _localReport = new LocalReport();
            _listing = new string[0];
            _listingTextBox.Clear();
        }

        /// <summary>Builds the listing from the local report and shows it.</summary>
        public void RefreshReport()
        {
            _listing = _localReport.RenderListing();
            _listingTextBox.Text = string.Join(Environment.NewLine, _listing);
            _listingTextBox.Select(0, 0);
        }

        /// <summary>Shows the standard print dialog and prints the listing, page by page, when it is confirmed.</summary>
        public DialogResult PrintDialog()
        {
            // As the Windows print dialog does, say so when there is no printer instead of failing on OK.
            if (PrinterSettings.InstalledPrinters.Count == 0)
            {
                MessageBox.Show(this, "No printers are installed.", "Print", MessageBoxButtons.OK, MessageBoxIcon.Information);
                return DialogResult.Cancel;
            }

            using (PrintDocument document = new PrintDocument())
            using (System.Windows.Forms.PrintDialog dialog = new System.Windows.Forms.PrintDialog())
            {
                document.DocumentName = _listing.Length > 0 ? _listing[0] : Name;
                dialog.Document = document;
                dialog.UseEXDialog = true;

                DialogResult result = dialog.ShowDialog(this);
                if (result == DialogResult.OK)
                {
                    int nextLine = 0;
                    document.PrintPage += (sender, e) => nextLine = PrintPage(e, nextLine);
                    document.Print();
                }
                return result;
            }
        }

        /// <summary>Draws the lines that fit on one page from firstLine on; returns the first line left over.</summary>
        private int PrintPage(PrintPageEventArgs e, int firstLine)
        {
            using (Font font = new Font(FontFamily.GenericMonospace, 9f))
            {
                float lineHeight = font.GetHeight(e.Graphics);
                float top = e.MarginBounds.Top;
                int line = firstLine;

                while (line < _listing.Length && top + lineHeight <= e.MarginBounds.Bottom)
                {
                    e.Graphics.DrawString(_listing[line], font, Brushes.Black, e.MarginBounds.Left, top);
                    top += lineHeight;
                    line++;
                }

                e.HasMorePages = line < _listing.Length;
                return line;
            }
        }
    }
}
