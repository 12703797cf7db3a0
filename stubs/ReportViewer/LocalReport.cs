// Stand-in for Microsoft ReportViewer (Microsoft.Reporting.WinForms): the local report. It reads from the
// report definition file (.rdlc, RDL 2005 table layout) only the data set name, the declared parameters,
// the group and sort expressions and the table's header and detail cells, and lays the rows out as text.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Text.RegularExpressions;
using System.Xml.Linq;

namespace Microsoft.Reporting.WinForms
{
    /// <summary>A report processed here from a definition file on disk.</summary>
    public sealed class LocalReport
    {
        private readonly ReportDataSourceCollection _dataSources = new ReportDataSourceCollection();
        private readonly Dictionary<string, string> _parameterValues = new Dictionary<string, string>(StringComparer.Ordinal);
        private string _reportPath;
        private ReportDefinitionFile _definition;

        /// <summary>Full path of the report definition file.</summary>
        public string ReportPath
        {
            get { return _reportPath; }
            set
            {
                _reportPath = value;
                _definition = null;
            }
        }

        public ReportDataSourceCollection DataSources
        {
            get { return _dataSources; }
        }

        /// <summary>
        /// Sets parameter values. Like the real viewer, it refuses (ArgumentException) a parameter that the
        /// report definition does not declare, so ReportPath must be set first.
        /// </summary>
        public void SetParameters(IEnumerable<ReportParameter> parameters)
        {
            ReportDefinitionFile definition = GetDefinition();

            foreach (ReportParameter parameter in parameters)
            {
                if (!definition.ParameterNames.Contains(parameter.Name))
                {
                    throw new ArgumentException(string.Format(CultureInfo.CurrentCulture,
                        "An attempt was made to set a report parameter '{0}' that is not defined in this report.", parameter.Name),
                        "parameters");
                }
                _parameterValues[parameter.Name] = parameter.Values.Count > 0 ? parameter.Values[0] : null;
            }
        }

        /// <summary>
        /// The listing: title, subtitle, a trial note when TrialVersion is True, the column headers, then the
        /// rows ordered by the first group expression and the sort expressions, with a header line per group.
        /// </summary>
        internal string[] RenderListing()
        {
            ReportDefinitionFile definition = GetDefinition();
            List<string> lines = new List<string>();
            bool trialVersion;

            lines.Add(GetParameterValue("SongBookTitle"));
            lines.Add(GetParameterValue("SongBookSubTitle"));
            if (bool.TryParse(GetParameterValue("TrialVersion"), out trialVersion) && trialVersion)
            {
                lines.Add(string.Format(CultureInfo.CurrentCulture, "Made with a trial version of {0}.", GetParameterValue("ProductName")));
            }
            lines.Add(string.Empty);

            ReportDataSource dataSource = _dataSources.FirstOrDefault(source => source.Name == definition.DataSetName);
            if (dataSource == null)
            {
                lines.Add(string.Format(CultureInfo.CurrentCulture,
                    "A data source instance has not been supplied for the data source '{0}'.", definition.DataSetName));
                return lines.ToArray();
            }

            List<object> rows = SortRows(definition, GetRows(dataSource.Value));

            // Cells as text, and the width of each column over its header and cells.
            List<string[]> cells = rows.Select(row => definition.ColumnExpressions.Select(expression => FormatValue(Evaluate(expression, row))).ToArray()).ToList();
            int[] widths = definition.ColumnHeaders.Select((header, column) => cells.Select(rowCells => rowCells[column].Length).Concat(new[] { header.Length }).Max()).ToArray();

            lines.Add(FormatColumns(definition.ColumnHeaders.ToArray(), widths));

            object previousGroup = null;
            for (int index = 0; index < rows.Count; index++)
            {
                if (definition.GroupExpression != null)
                {
                    object group = Evaluate(definition.GroupExpression, rows[index]);
                    if (index == 0 || ValueComparer.Instance.Compare(group, previousGroup) != 0)
                    {
                        lines.Add(string.Empty);
                        lines.Add(FormatValue(group));
                    }
                    previousGroup = group;
                }
                lines.Add(FormatColumns(cells[index], widths));
            }

            return lines.ToArray();
        }

        private ReportDefinitionFile GetDefinition()
        {
            if (_definition == null)
            {
                _definition = ReportDefinitionFile.Load(_reportPath);
            }
            return _definition;
        }

        private string GetParameterValue(string name)
        {
            string value;
            return _parameterValues.TryGetValue(name, out value) && value != null ? value : string.Empty;
        }

        /// <summary>The rows of a DataTable (its default view), a DataView, a BindingSource or another list.</summary>
        private static List<object> GetRows(object value)
        {
            IListSource listSource = value as IListSource;
            if (listSource != null)
            {
                value = listSource.GetList();
            }

            IEnumerable list = value as IEnumerable;
            return list == null ? new List<object>() : list.Cast<object>().ToList();
        }

        /// <summary>Orders the rows by the group expression, then by each sort expression (ascending, stable).</summary>
        private static List<object> SortRows(ReportDefinitionFile definition, List<object> rows)
        {
            List<string> keys = new List<string>();
            if (definition.GroupExpression != null)
            {
                keys.Add(definition.GroupExpression);
            }
            keys.AddRange(definition.SortExpressions.Where(expression => !keys.Contains(expression)));

            if (keys.Count == 0)
            {
                return rows;
            }

            IOrderedEnumerable<object> ordered = rows.OrderBy(row => Evaluate(keys[0], row), ValueComparer.Instance);
            foreach (string key in keys.Skip(1))
            {
                string expression = key;
                ordered = ordered.ThenBy(row => Evaluate(expression, row), ValueComparer.Instance);
            }
            return ordered.ToList();
        }

        private static readonly Regex FieldExpression = new Regex(
            @"^=\s*(?:Left\(\s*)?Fields!(\w+)\.Value\s*(?:,\s*(\d+)\s*\))?\s*$", RegexOptions.IgnoreCase);

        /// <summary>
        /// Evaluates the two expression forms the song book files use, =Fields!Name.Value and
        /// =Left(Fields!Name.Value, n); any other text stands for itself.
        /// </summary>
        internal static object Evaluate(string expression, object row)
        {
            Match match = FieldExpression.Match(expression);
            if (!match.Success)
            {
                return expression;
            }

            PropertyDescriptor property = TypeDescriptor.GetProperties(row).Find(match.Groups[1].Value, true);
            object value = property == null ? null : property.GetValue(row);
            if (value is DBNull)
            {
                value = null;
            }

            if (match.Groups[2].Success)
            {
                string text = FormatValue(value);
                int length = int.Parse(match.Groups[2].Value, CultureInfo.InvariantCulture);
                value = text.Length > length ? text.Substring(0, length) : text;
            }
            return value;
        }

        private static string FormatValue(object value)
        {
            return Convert.ToString(value, CultureInfo.CurrentCulture) ?? string.Empty;
        }

        private static string FormatColumns(string[] values, int[] widths)
        {
            return ("  " + string.Join("  ", values.Select((value, column) => value.PadRight(widths[column])))).TrimEnd();
        }

        /// <summary>Numbers compare as numbers, everything else as text ignoring case; a blank sorts first.</summary>
        private sealed class ValueComparer : IComparer<object>
        {
            internal static readonly ValueComparer Instance = new ValueComparer();

            public int Compare(object x, object y)
            {
                if (x == null || y == null)
                {
                    return x == null ? (y == null ? 0 : -1) : 1;
                }
                if (IsNumber(x) && IsNumber(y))
                {
                    return Convert.ToDecimal(x, CultureInfo.InvariantCulture).CompareTo(Convert.ToDecimal(y, CultureInfo.InvariantCulture));
                }
                return string.Compare(FormatValue(x), FormatValue(y), StringComparison.CurrentCultureIgnoreCase);
            }

            private static bool IsNumber(object value)
            {
                return value is byte || value is short || value is int || value is long || value is decimal || value is double || value is float;
            }
        }
    }

    /// <summary>What the stand-in reads from a report definition file.</summary>
    internal sealed class ReportDefinitionFile
    {
        public string DataSetName { get; private set; }
        public HashSet<string> ParameterNames { get; private set; }
        public string GroupExpression { get; private set; }
        public List<string> SortExpressions { get; private set; }
        public List<string> ColumnExpressions { get; private set; }
        public List<string> ColumnHeaders { get; private set; }

        public static ReportDefinitionFile Load(string path)
        {
            XElement report = XDocument.Load(path).Root;
            ReportDefinitionFile definition = new ReportDefinitionFile();

            definition.DataSetName = Named(report, "DataSet").Select(element => (string)element.Attribute("Name")).FirstOrDefault();
            definition.ParameterNames = new HashSet<string>(Named(report, "ReportParameter").Select(element => (string)element.Attribute("Name")), StringComparer.Ordinal);
            definition.GroupExpression = Named(report, "GroupExpression").Select(element => element.Value.Trim()).FirstOrDefault();
            definition.SortExpressions = Named(report, "SortExpression").Select(element => element.Value.Trim()).ToList();

            // The table's detail row gives the columns; the table's own header row (not a group's) their titles.
            XElement details = Named(report, "Details").FirstOrDefault();
            definition.ColumnExpressions = details == null ? new List<string>() : Named(details, "Value").Select(element => element.Value.Trim()).ToList();
            XElement header = details == null ? null : details.Parent.Elements().FirstOrDefault(element => element.Name.LocalName == "Header");
            List<string> headers = header == null ? new List<string>() : Named(header, "Value").Select(element => element.Value.Trim()).ToList();
            definition.ColumnHeaders = headers.Count == definition.ColumnExpressions.Count ? headers : definition.ColumnExpressions;

            return definition;
        }

        private static IEnumerable<XElement> Named(XElement parent, string localName)
        {
            return parent.Descendants().Where(element => element.Name.LocalName == localName);
        }
    }
}
