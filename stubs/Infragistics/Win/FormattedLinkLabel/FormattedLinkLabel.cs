// Stand-in for the Infragistics WinForms controls (no package is served).
// Infragistics.Win.FormattedLinkLabel: a label showing formatted text (its links clickable) and the
// formatted text editor types that the clipboard code tests for.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using Infragistics.StandIn.Internal;

namespace Infragistics.Win.FormattedLinkLabel
{
    public enum TreatValueAs { Auto = 0, FormattedText, URL, Text }

    public enum FormattedLinkEditorAction { Copy = 0, Cut, Paste }

    /// <summary>What a click on a link of the label hit.</summary>
    public class LinkClickedEventArgs : EventArgs
    {
        public LinkClickedEventArgs(string linkRef, string linkText)
        {
            LinkRef = linkRef;
            LinkText = linkText;
        }

        /// <summary>The link's target (the URL).</summary>
        public string LinkRef { get; }
        public string LinkText { get; }
        /// <summary>False stops the label from opening the link itself.</summary>
        public bool OpenLink { get; set; } = true;
    }

    /// <summary>
    /// A label whose Value is formatted text: it shows the plain text, with &lt;a href&gt; parts (or
    /// the whole value when TreatValueAs is URL, or Auto and the value looks like an address) as links.
    /// </summary>
    public class UltraFormattedLinkLabel : LinkLabel
    {
        private readonly AppearanceHost _appearance;
        private object _value;
        private TreatValueAs _treatValueAs;

        public UltraFormattedLinkLabel()
        {
            _appearance = new AppearanceHost(this);
            base.LinkClicked += OnBaseLinkClicked;
            Render();
        }

        /// <summary>Raised when a link is clicked; the handler may stop the link from opening.</summary>
        public new event EventHandler<LinkClickedEventArgs> LinkClicked;

        /// <summary>Raised when Value changes.</summary>
        public event EventHandler ValueChanged;

        public Appearance Appearance { get => _appearance.Value; set => _appearance.Value = value; }

        /// <summary>The formatted text (read back as it was set).</summary>
        public object Value
        {
            get => _value;
            set
            {
                _value = value;
                Render();
                ValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public TreatValueAs TreatValueAs
        {
            get => _treatValueAs;
            set { _treatValueAs = value; Render(); }
        }

        private void Render()
        {
            string raw = _value?.ToString() ?? string.Empty;
            var links = new List<(int Start, int Length, string Href)>();
            string plain = _treatValueAs == TreatValueAs.Text ? raw : FormattedText.ToPlain(raw, links);
            bool wholeLink = _treatValueAs == TreatValueAs.URL
                || _treatValueAs == TreatValueAs.Auto && links.Count == 0 && LooksLikeAddress(plain);
            Text = plain;
            Links.Clear();
            if (wholeLink && plain.Length > 0)
                Links.Add(0, plain.Length, plain);
            else
                foreach (var link in links) Links.Add(link.Start, link.Length, link.Href);
        }

        private static bool LooksLikeAddress(string text)
        {
            return text.StartsWith("http://", StringComparison.OrdinalIgnoreCase) || text.StartsWith("https://", StringComparison.OrdinalIgnoreCase)
                || text.StartsWith("www.", StringComparison.OrdinalIgnoreCase) || text.StartsWith("mailto:", StringComparison.OrdinalIgnoreCase);
        }

        private void OnBaseLinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            string target = e.Link.LinkData as string;
            string linkText = e.Link.Start + e.Link.Length <= Text.Length ? Text.Substring(e.Link.Start, e.Link.Length) : Text;
            var args = new LinkClickedEventArgs(target, linkText);
            LinkClicked?.Invoke(this, args);
            if (args.OpenLink && LooksLikeAddress(target ?? string.Empty))
            {
                try
                {
                    Process.Start(target);
                }
                catch (Exception ex) when (ex is Win32Exception || ex is InvalidOperationException || ex is System.IO.FileNotFoundException)
                {
                    MessageBox.Show(target, "Link");
                }
            }
        }
    }

    /// <summary>The base of the formatted text editors (a text box).</summary>
    public class UltraFormattedTextEditorBase : TextBox
    {
        /// <summary>Runs a clipboard action on the text; True when it ran.</summary>
        public bool PerformAction(FormattedLinkEditorAction action, bool shift, bool control)
        {
            switch (action)
            {
                case FormattedLinkEditorAction.Copy: Copy(); return true;
                case FormattedLinkEditorAction.Cut: Cut(); return true;
                case FormattedLinkEditorAction.Paste: Paste(); return true;
                default: return false;
            }
        }
    }

    /// <summary>A formatted text editor.</summary>
    public class UltraFormattedTextEditor : UltraFormattedTextEditorBase
    {
    }
}
