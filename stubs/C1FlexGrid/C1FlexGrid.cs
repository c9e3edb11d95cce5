// Stand-in for ComponentOne C1FlexGrid (namespace C1.Win.C1FlexGrid): an owner-drawn editable grid.
// Row 0 is a fixed header showing Cols[i].Caption, column 0 a row-header column; cells hold any
// object as given (an empty cell reads as null). Editing raises BeforeEdit -> StartEdit -> editor ->
// commit -> AfterEdit.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Win.C1FlexGrid
{
    public class RowColEventArgs : EventArgs
    {
        public RowColEventArgs(int row, int col) { Row = row; Col = col; }
        public int Row { get; }
        public int Col { get; }
        public bool Cancel { get; set; }
    }

    public delegate void RowColEventHandler(object sender, RowColEventArgs e);

    public class Column
    {
        private readonly C1FlexGrid grid;
        private string caption;
        private int width;
        internal Column(C1FlexGrid grid, int width) { this.grid = grid; this.width = width; }
        public string Caption { get => caption; set { caption = value; grid.Invalidate(); } }
        public int Width { get => width; set { width = value; grid.Invalidate(); } }
        /// <summary>When set, values assigned to the column's cells are converted to this type.</summary>
        public Type DataType { get; set; }
    }

    public class ColumnCollection
    {
        private readonly C1FlexGrid grid;
        internal readonly List<Column> List = new List<Column>();
        internal ColumnCollection(C1FlexGrid grid) { this.grid = grid; }
        public Column this[int index] => List[index];
        public int Count
        {
            get => List.Count;
            set
            {
                while (List.Count > value) List.RemoveAt(List.Count - 1);
                while (List.Count < value) List.Add(new Column(grid, List.Count == 0 ? 20 : 75));
                grid.Invalidate();
            }
        }
    }

    public class RowCollection
    {
        private readonly C1FlexGrid grid;
        // Index 0 stands for the header row; its cells are the column captions.
        internal readonly List<object[]> List = new List<object[]>();
        internal RowCollection(C1FlexGrid grid) { this.grid = grid; }
        public int Count
        {
            get => List.Count;
            set
            {
                if (value < List.Count) List.RemoveRange(value, List.Count - value);
                else Add(value - List.Count);
            }
        }
        public void Add(int count) { for (int i = 0; i < count; i++) List.Add(null); grid.RowsChanged(); }
        public void RemoveRange(int index, int count) { List.RemoveRange(index, count); grid.RowsChanged(); }
    }

    public class C1FlexGrid : Control
    {
        private const int RowHeight = 20;
        private readonly VScrollBar vScroll = new VScrollBar { Dock = DockStyle.Right };
        private readonly HScrollBar hScroll = new HScrollBar { Dock = DockStyle.Bottom, SmallChange = 20 };
        private readonly TextBox editor = new TextBox { Visible = false, BorderStyle = BorderStyle.FixedSingle };
        private int editRow = -1, editCol = -1, col = 1;

        public C1FlexGrid()
        {
            Rows = new RowCollection(this);
            Cols = new ColumnCollection(this);
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.Selectable, true);
            BackColor = SystemColors.Window;
            Controls.Add(vScroll);
            Controls.Add(hScroll);
            hScroll.Scroll += (s, e) => Invalidate();
            Controls.Add(editor);
            vScroll.Scroll += (s, e) => Invalidate();
            editor.KeyDown += (s, e) =>
            {
                if (e.KeyCode == Keys.Enter) { FinishEditing(); e.Handled = true; Focus(); }
                else if (e.KeyCode == Keys.Escape) { editRow = -1; editor.Visible = false; Focus(); }
            };
            editor.Leave += (s, e) => FinishEditing();
            // Fifty rows and ten columns as in C1FlexGrid, but here the first row and column are
            // always the only fixed ones, as this stub has no Rows.Fixed or Cols.Fixed to change.
            Cols.Count = 10;
            Rows.Count = 50;
            RowSel = -1;
        }

        public event RowColEventHandler BeforeEdit;
        public event RowColEventHandler StartEdit;
        public event RowColEventHandler AfterEdit;

        public RowCollection Rows { get; }
        public ColumnCollection Cols { get; }
        /// <summary>The selected row (-1 when none).</summary>
        public int RowSel { get; set; }
        public Control Editor => editor;

        public object this[int row, int col]
        {
            get
            {
                if (row == 0) return Cols[col].Caption;
                var cells = Rows.List[row];
                return cells == null || col >= cells.Length ? null : cells[col];
            }
            set
            {
                if (row == 0) { Cols[col].Caption = value?.ToString(); return; }
                // A typed column converts the value: "" empties the cell, and a value that does not
                // convert leaves the cell as it was (C1's GridError case).
                var type = Cols[col].DataType;
                if (type != null && value != null && !type.IsInstanceOfType(value))
                {
                    if (value is string s && s.Length == 0) value = null;
                    else try { value = Convert.ChangeType(value, type, System.Globalization.CultureInfo.CurrentCulture); }
                        catch (Exception) { return; }
                }
                var cells = Rows.List[row];
                if (cells == null || cells.Length < Cols.Count) Array.Resize(ref cells, Math.Max(Cols.Count, col + 1));
                cells[col] = value;
                Rows.List[row] = cells;
                Invalidate();
            }
        }

        /// <summary>Appends a row; the text goes into column 0.</summary>
        public void AddItem(string item)
        {
            // The whole string lands in column 0, while C1FlexGrid splits the item at its clip
            // separators (tab by default) and fills the new row's cells in order.
            Rows.Add(1);
            this[Rows.Count - 1, 0] = item;
        }

        public void RemoveItem(int row)
        {
            if (row < 1 || row >= Rows.Count) return;
            Rows.RemoveRange(row, 1);
        }

        /// <summary>Opens the editor on a cell after BeforeEdit and StartEdit (either may cancel).</summary>
        public bool StartEditing(int row, int col)
        {
            FinishEditing();
            var e = new RowColEventArgs(row, col);
            BeforeEdit?.Invoke(this, e);
            if (e.Cancel) return false;
            e = new RowColEventArgs(row, col);
            StartEdit?.Invoke(this, e);
            if (e.Cancel) return false;
            editRow = row; editCol = col;
            editor.Text = Convert.ToString(this[row, col]);
            editor.Bounds = CellBounds(row, col);
            editor.Visible = true;
            editor.Focus();
            editor.SelectAll();
            return true;
        }

        /// <summary>Commits the editor's text to the cell and raises AfterEdit.</summary>
        public void FinishEditing()
        {
            if (editRow < 0) return;
            int r = editRow, c = editCol;
            editRow = -1;
            editor.Visible = false;
            this[r, c] = editor.Text;
            AfterEdit?.Invoke(this, new RowColEventArgs(r, c));
        }

        internal void RowsChanged()
        {
            if (RowSel >= Rows.Count) RowSel = Rows.Count - 1;
            vScroll.Maximum = Math.Max(0, Rows.Count - 2);
            Invalidate();
        }

        private int FirstRow => 1 + vScroll.Value;

        private int ColLeft(int c)
        {
            int x = 0;
            for (int i = 0; i < c; i++) x += Math.Max(0, Cols[i].Width);
            return c == 0 ? x : x - hScroll.Value;
        }

        private Rectangle CellBounds(int row, int c)
        {
            int y = row == 0 ? 0 : (row - FirstRow + 1) * RowHeight;
            return new Rectangle(ColLeft(c), y, Math.Max(0, Cols[c].Width), RowHeight);
        }

        private bool HitTest(Point p, out int row, out int c)
        {
            row = p.Y / RowHeight == 0 ? 0 : p.Y / RowHeight - 1 + FirstRow;
            c = -1;
            for (int i = Cols.Count - 1; i >= 0; i--)
                if (CellBounds(0, i).Contains(p.X, 0)) c = i;
            return c >= 0 && row < Rows.Count;
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            Focus();
            if (HitTest(e.Location, out int r, out int c) && r >= 1 && c >= 1) { RowSel = r; col = c; Invalidate(); }
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            if (HitTest(e.Location, out int r, out int c) && r >= 1 && c >= 1) StartEditing(r, c);
        }

        protected override bool IsInputKey(Keys keyData) =>
            (keyData & Keys.KeyCode) is Keys.Up or Keys.Down or Keys.Left or Keys.Right or Keys.Enter || base.IsInputKey(keyData);

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (RowSel < 1) return;
            switch (e.KeyCode)
            {
                case Keys.Up: RowSel = Math.Max(1, RowSel - 1); break;
                case Keys.Down: RowSel = Math.Min(Rows.Count - 1, RowSel + 1); break;
                case Keys.Left: col = Math.Max(1, col - 1); break;
                case Keys.Right: col = Math.Min(Cols.Count - 1, col + 1); break;
                // Enter opens the editor here, while C1FlexGrid by default moves the cursor down
                // on Enter and also starts editing when a character is typed; this stub starts
                // editing only on F2, Enter or a double click.
                case Keys.F2: case Keys.Enter: StartEditing(RowSel, col); return;
                default: return;
            }
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            hScroll.Maximum = Math.Max(0, ColLeft(Cols.Count) + hScroll.Value);
            hScroll.LargeChange = Math.Max(1, Width - Cols[0].Width);
            using (var fmt = new StringFormat { LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap })
            {
                for (int r = 0, y = 0; y < Height && (r == 0 || r < Rows.Count); r = r == 0 ? FirstRow : r + 1, y += RowHeight)
                {
                    if (r >= Rows.Count) break;
                    // Column 0 is drawn last so it stays fixed over scrolled columns.
                    for (int i = 1; i <= Cols.Count; i++)
                    {
                        int c = i % Cols.Count;
                        var b = CellBounds(r, c);
                        if (b.Width == 0) continue;
                        bool fixedCell = r == 0 || c == 0;
                        var back = fixedCell ? SystemBrushes.Control : r == RowSel && c == col ? SystemBrushes.Highlight : SystemBrushes.Window;
                        g.FillRectangle(back, b);
                        g.DrawRectangle(SystemPens.ControlDark, b.X, b.Y, b.Width - 1, b.Height - 1);
                        var text = Convert.ToString(this[r, c]);
                        if (!string.IsNullOrEmpty(text))
                            g.DrawString(text, Font, r == RowSel && c == col && !fixedCell ? SystemBrushes.HighlightText : SystemBrushes.ControlText, b, fmt);
                    }
                }
            }
        }
    }
}

// Namespace 001_HOTEL only imports (FrmCheckIn.ListAndPrintButtons.vb); a placeholder so the Imports resolves.
namespace C1.Win.C1FlexGrid.Classic { public class ClassicPlaceholder { } }
