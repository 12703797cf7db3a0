// Stand-in for the Infragistics WinForms controls (no package is served).
// UltraDesktopAlert: a small non-modal notice window with a caption, a text and a footer link.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.StandIn.Internal;

namespace Infragistics.Win.Misc
{
    /// <summary>What one desktop alert window shows.</summary>
    public class UltraDesktopAlertShowWindowInfo
    {
        public string Caption { get; set; }
        public string Text { get; set; }
        public string FooterText { get; set; }
        /// <summary>True keeps the window open until the user closes it.</summary>
        public bool Pinned { get; set; }
        public object Key { get; set; }
    }

    /// <summary>Shows notices in small windows near the bottom right of the screen.</summary>
    public class UltraDesktopAlert : Component
    {
        public UltraDesktopAlert() { }
        public UltraDesktopAlert(IContainer container) { container?.Add(this); }

        /// <summary>Seconds an unpinned alert stays open.</summary>
        public int AutoCloseDelay { get; set; } = 10;

        public void Show(UltraDesktopAlertShowWindowInfo info)
        {
            var form = new Form
            {
                Text = FormattedText.ToPlain(info.Caption),
                FormBorderStyle = FormBorderStyle.FixedToolWindow,
                ShowInTaskbar = false,
                TopMost = true,
                StartPosition = FormStartPosition.Manual,
                Size = new Size(360, 220),
            };
            var text = new Label { Dock = DockStyle.Fill, Padding = new Padding(8), Text = FormattedText.ToPlain(info.Text) };
            var links = new List<(int Start, int Length, string Href)>();
            var footer = new LinkLabel { Dock = DockStyle.Bottom, Height = 24, Padding = new Padding(8, 0, 8, 0) };
            footer.Text = FormattedText.ToPlain(info.FooterText, links);
            footer.Links.Clear();
            foreach (var link in links) footer.Links.Add(link.Start, link.Length, link.Href);
            footer.LinkClicked += (s, e) => OpenLink(e.Link.LinkData as string);
            form.Controls.Add(text);
            form.Controls.Add(footer);
            Rectangle area = Screen.PrimaryScreen.WorkingArea;
            form.Location = new Point(area.Right - form.Width - 8, area.Bottom - form.Height - 8);
            if (!info.Pinned)
            {
                var timer = new Timer { Interval = Math.Max(1, AutoCloseDelay) * 1000 };
                timer.Tick += (s, e) => { timer.Dispose(); form.Close(); };
                timer.Start();
            }
            form.Show();
        }

        private static void OpenLink(string url)
        {
            if (string.IsNullOrEmpty(url)) return;
            try
            {
                Process.Start(url);
            }
            catch (Exception ex) when (ex is Win32Exception || ex is InvalidOperationException || ex is System.IO.FileNotFoundException)
            {
                MessageBox.Show(url, "Link");
            }
        }
    }
}

namespace Infragistics.Win.Misc.CommonControls
{
    public enum AnimationType { None = 0, Copy, Delete, FindComputer, FindFile, FindFolder, Move, Recycle, Search }

    /// <summary>The area where an animation plays; it stays empty here (no animation clips).</summary>
    public class AnimationControl : Control
    {
        public AnimationType AnimationSource { get; set; }
        public bool AutoCenter { get; set; }
        public bool AutoPlay { get; set; }
        public BorderStyle BorderStyle { get; set; }
    }
}
