// Stand-in for SAP Crystal Reports for .NET (CrystalDecisions.* namespaces). It cannot render .rpt
// layouts: a ReportDocument keeps the layout path and the DataSet it is given, printing does nothing,
// and the viewer lists the DataSet's tables as text.
using System;
using System.ComponentModel;
using System.Data;
using System.Text;
using System.Windows.Forms;

namespace CrystalDecisions.Shared
{
    public enum PaperSize { DefaultPaperSize, PaperA4, PaperA5, PaperLetter }
    public class ExportOptions { }
    public class RequestContext { }
}

namespace CrystalDecisions.CrystalReports.Engine
{
    public class PrintOptions
    {
        public string PrinterName { get; set; }
        public CrystalDecisions.Shared.PaperSize PaperSize { get; set; }
    }

    public class ReportDocument : Component
    {
        public PrintOptions PrintOptions { get; } = new PrintOptions();
        internal string FileName { get; private set; }
        internal object DataSource { get; private set; }

        /// <summary>Keeps the layout path; a missing file is not read, so it does not throw.</summary>
        public void Load(string filename) { FileName = filename; }
        public void SetDataSource(object dataSet) { DataSource = dataSet; }
        /// <summary>The printer is a device this stand-in does not drive: nothing is printed.</summary>
        public void PrintToPrinter(int nCopies, bool collated, int startPageN, int endPageN) { }
    }
}

namespace CrystalDecisions.Windows.Forms
{
    using CrystalDecisions.CrystalReports.Engine;

    public class CrystalReportViewer : Control
    {
        private readonly TextBox text = new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, WordWrap = false, Dock = DockStyle.Fill };
        public CrystalReportViewer() { Controls.Add(text); }
        public object ReportSource { get; set; }

        /// <summary>Shows the report's layout name and every non-empty table of its DataSet.</summary>
        public void RefreshReport()
        {
            var sb = new StringBuilder();
            var doc = ReportSource as ReportDocument;
            sb.AppendLine(doc?.FileName ?? ReportSource?.GetType().Name);
            if (doc?.DataSource is DataSet ds)
                foreach (DataTable t in ds.Tables)
                {
                    if (t.Rows.Count == 0) continue;
                    sb.AppendLine().AppendLine("[" + t.TableName + "]");
                    foreach (DataColumn c in t.Columns) sb.Append(c.ColumnName).Append('\t');
                    sb.AppendLine();
                    foreach (DataRow r in t.Rows) sb.AppendLine(string.Join("\t", r.ItemArray));
                }
            text.Text = sb.ToString();
        }
    }
}

namespace CrystalDecisions.ReportSource
{
    using CrystalDecisions.CrystalReports.Engine;
    using CrystalDecisions.Shared;

    public interface ICachedReport
    {
        bool IsCacheable { get; set; }
        bool ShareDBLogonInfo { get; set; }
        TimeSpan CacheTimeOut { get; set; }
        ReportDocument CreateReport();
        string GetCustomizedCacheKey(RequestContext request);
    }

    public static class CachedReportConstants
    {
        public static readonly TimeSpan DEFAULT_TIMEOUT = TimeSpan.FromHours(6);
    }
}
