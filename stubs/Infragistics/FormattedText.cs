// Stand-in for the Infragistics WinForms controls (no package is served).
// Turns Infragistics formatted text (a small XHTML subset) into plain text.
using System.Collections.Generic;
using System.Net;
using System.Text.RegularExpressions;

namespace Infragistics.StandIn.Internal
{
    /// <summary>Plain text and links of Infragistics formatted text.</summary>
    internal static class FormattedText
    {
        private static readonly Regex LineBreak = new Regex(@"<br\s*/?>|</p>|</P>", RegexOptions.IgnoreCase);
        private static readonly Regex Anchor = new Regex(@"<a\s[^>]*href\s*=\s*[""']([^""']*)[""'][^>]*>(.*?)</a>", RegexOptions.IgnoreCase | RegexOptions.Singleline);
        private static readonly Regex Tag = new Regex(@"<[^>]+>");

        /// <summary>The text without tags: line breaks for &lt;br/&gt; and paragraphs, entities decoded.</summary>
        public static string ToPlain(string markup)
        {
            if (string.IsNullOrEmpty(markup) || markup.IndexOfAny(new[] { '<', '&' }) < 0) return markup ?? string.Empty;
            string text = LineBreak.Replace(markup, "\n");
            text = Tag.Replace(text, string.Empty);
            text = text.Replace("&edsp;", " ").Replace("&nbsp;", " ");
            return WebUtility.HtmlDecode(text).Trim('\r', '\n');
        }

        /// <summary>The plain text, and for each &lt;a href&gt; its place in that text and its target.</summary>
        public static string ToPlain(string markup, List<(int Start, int Length, string Href)> links)
        {
            if (string.IsNullOrEmpty(markup)) return string.Empty;
            var sb = new System.Text.StringBuilder();
            int last = 0;
            foreach (Match m in Anchor.Matches(markup))
            {
                sb.Append(ToPlain(markup.Substring(last, m.Index - last)));
                string linkText = ToPlain(m.Groups[2].Value);
                links.Add((sb.Length, linkText.Length, WebUtility.HtmlDecode(m.Groups[1].Value)));
                sb.Append(linkText);
                last = m.Index + m.Length;
            }
            sb.Append(ToPlain(markup.Substring(last)));
            return sb.ToString();
        }
    }
}
