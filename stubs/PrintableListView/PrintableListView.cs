// Stand-in for the PrintableListView control (namespace and class PrintableListView): a ListView that
// prints its titles, visible columns and items through a print preview.
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace PrintableListView
{
    public class PrintableListView : ListView
    {
        public string Title { get; set; }
        public string Title2 { get; set; }
        public string Title2Tab { get; set; }
        public string Title3 { get; set; }
        public string Title3Tab { get; set; }
        public bool FitToPage { get; set; }
        /// <summary>Landscape paper.</summary>
        public bool Atto_กระดาษแนวนอน { get; set; }

        public void PrintPreview()
        {
            using (var doc = CreateDocument())
            using (var dlg = new PrintPreviewDialog { Document = doc })
                dlg.ShowDialog(FindForm());
        }

        private PrintDocument CreateDocument()
        {
            var doc = new PrintDocument();
            doc.DefaultPageSettings.Landscape = Atto_กระดาษแนวนอน;
            int next = 0;
            doc.BeginPrint += (s, e) => next = 0;
            doc.PrintPage += (s, e) =>
            {
                var g = e.Graphics;
                var m = e.MarginBounds;
                int total = 0;
                foreach (ColumnHeader c in Columns) total += c.Width;
                float scale = FitToPage && total > m.Width ? (float)m.Width / total : 1f;
                float y = m.Top;
                if (next == 0)
                    foreach (var t in new[] { Title, Title2 + Title2Tab, Title3 + Title3Tab })
                        if (!string.IsNullOrEmpty(t)) { g.DrawString(t, Font, Brushes.Black, m.Left, y); y += Font.GetHeight(g) + 2; }
                float h = Font.GetHeight(g) + 2;
                DrawRow(g, m.Left, y, scale, i => Columns[i].Text, true);
                y += h;
                while (next < Items.Count && y + h <= m.Bottom)
                {
                    var item = Items[next++];
                    DrawRow(g, m.Left, y, scale, i => i < item.SubItems.Count ? item.SubItems[i].Text : "", false);
                    y += h;
                }
                e.HasMorePages = next < Items.Count;
            };
            return doc;
        }

        private void DrawRow(Graphics g, float x, float y, float scale, Func<int, string> text, bool header)
        {
            using (var f = new Font(Font, header ? FontStyle.Bold : FontStyle.Regular))
                for (int i = 0; i < Columns.Count; i++)
                {
                    float w = Columns[i].Width * scale;
                    if (w <= 0) continue;
                    g.DrawString(text(i), f, Brushes.Black, new RectangleF(x, y, w, f.GetHeight(g) + 2));
                    x += w;
                }
        }
    }
}
