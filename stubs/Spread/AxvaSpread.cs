// Stand-in for the FarPoint Spread ActiveX grid and its .NET wrapper (AxFPSpread.AxvaSpread, FPSpread):
// a sheet of cells shown in a DataGridView, with the members that the forms call. Row 0 holds the column
// headings and column 0 the row headings; -1 for Row or Col makes a format apply to a whole column or row.
// A new sheet has 500 rows and 11 columns. Sizes are in character widths and lines; PrintSheet writes the page as text to standard output.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace FPSpread
{
    public enum PrintTypeConstants { PrintTypeAll = 0 }
}

namespace AxFPSpread
{
    public class _DSpreadEvents_DblClickEvent { public int col, row; public _DSpreadEvents_DblClickEvent(int col, int row) { this.col = col; this.row = row; } }
    public class _DSpreadEvents_RightClickEvent { public int col, row; public _DSpreadEvents_RightClickEvent(int col, int row) { this.col = col; this.row = row; } }
    public class _DSpreadEvents_EditModeEvent { public int col, row; public short mode; public _DSpreadEvents_EditModeEvent(int col, int row, short mode) { this.col = col; this.row = row; this.mode = mode; } }
    public delegate void _DSpreadEvents_DblClickEventHandler(object sender, _DSpreadEvents_DblClickEvent e);
    public delegate void _DSpreadEvents_RightClickEventHandler(object sender, _DSpreadEvents_RightClickEvent e);
    public delegate void _DSpreadEvents_EditModeEventHandler(object sender, _DSpreadEvents_EditModeEvent e);

    // A size per column or row, so that VB can write ColWidth(c) and RowHeight(r).
    public class Sizes
    {
        readonly Func<int, double> get; readonly Action<int, double> set;
        internal Sizes(Func<int, double> get, Action<int, double> set) { this.get = get; this.set = set; }
        public double this[int i] { get => get(i); set => set(i, value); }
    }

    public class AxvaSpread : Control, ISupportInitialize
    {
        readonly DataGridView g = new DataGridView { Dock = DockStyle.Fill, VirtualMode = true, AllowUserToAddRows = false, AllowUserToDeleteRows = false, ColumnHeadersVisible = false, RowHeadersVisible = false };
        readonly Dictionary<(int, int), object> cells = new Dictionary<(int, int), object>();
        // Formats by (row, col, kind): 0 Lock, 1 FontBold, 2 FontSize, 3 ForeColor, 4 BackColor; the latest set wins.
        readonly Dictionary<(int, int, int), (long, object)> fmt = new Dictionary<(int, int, int), (long, object)>();
        readonly Dictionary<(float, bool), Font> fonts = new Dictionary<(float, bool), Font>();
        long seq;
        int maxRows, maxCols;

        public event _DSpreadEvents_DblClickEventHandler DblClick;
        public event _DSpreadEvents_RightClickEventHandler RightClick;
        public event _DSpreadEvents_EditModeEventHandler EditModeEvent;

        public AxvaSpread()
        {
            Controls.Add(g);
            g.RowTemplate.Height = Line;
            MaxCols = 11;
            MaxRows = 500;
            g.Columns[0].Frozen = true;
            g.CellValueNeeded += (s, e) => e.Value = Cell(e.RowIndex, e.ColumnIndex, true);
            g.CellValuePushed += (s, e) => Put(e.RowIndex, e.ColumnIndex, e.Value?.ToString());
            g.CellFormatting += (s, e) =>
            {
                int r = e.RowIndex, c = e.ColumnIndex;
                e.CellStyle.Font = CellFont(r, c);
                e.CellStyle.ForeColor = (Color)Get(r, c, 3, Color.Black);
                e.CellStyle.BackColor = Back(r, c);
                if (cells.TryGetValue((r, c), out var o) && o is double) e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight;
            };
            g.CellBeginEdit += (s, e) =>
            {
                if (e.RowIndex == 0 || e.ColumnIndex == 0 || (bool)Get(e.RowIndex, e.ColumnIndex, 0, false)) e.Cancel = true;
                else EditModeEvent?.Invoke(this, new _DSpreadEvents_EditModeEvent(e.ColumnIndex, e.RowIndex, 1));
            };
            // Mode 0 is raised once the grid has left editing, as the handler may refill the sheet.
            g.CellEndEdit += (s, e) => BeginInvoke((Action)(() => EditModeEvent?.Invoke(this, new _DSpreadEvents_EditModeEvent(e.ColumnIndex, e.RowIndex, 0))));
            g.CellDoubleClick += (s, e) => DblClick?.Invoke(this, new _DSpreadEvents_DblClickEvent(e.ColumnIndex, e.RowIndex));
            g.CellMouseClick += (s, e) => { if (e.Button == MouseButtons.Right) RightClick?.Invoke(this, new _DSpreadEvents_RightClickEvent(e.ColumnIndex, e.RowIndex)); };
        }

        /// <summary>
        /// This is kept but never read, whereas an AxHost wrapper restores the control's saved
        /// properties from it.
        /// </summary>
        public AxHost.State OcxState { get; set; }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); g.Focus(); }

        int Cw => TextRenderer.MeasureText("0000000000", Font).Width / 10;
        int Line => Font.Height + 9;

        /// <summary>
        /// A heading cell with nothing set shows empty, where Spread shows column letters and row
        /// numbers by default.
        /// </summary>
        string Cell(int r, int c, bool shown) => !cells.TryGetValue((r, c), out var o) ? "" :
            o is double d ? (shown ? d.ToString("N2") : d.ToString(CultureInfo.InvariantCulture)) : (string)o;

        void Put(int r, int c, object v)
        {
            if (r < 0 || c < 0 || r > maxRows || c > maxCols) return;
            if (v == null || v as string == "") cells.Remove((r, c)); else cells[(r, c)] = v;
            g.Invalidate();
        }

        object Get(int r, int c, int kind, object def)
        {
            long best = -1;
            foreach (var k in new[] { (r, c, kind), (r, -1, kind), (-1, c, kind), (-1, -1, kind) })
                if (fmt.TryGetValue(k, out var f) && f.Item1 > best) { best = f.Item1; def = f.Item2; }
            return def;
        }

        void Set(int kind, object v) { fmt[(Row, Col, kind)] = (++seq, v); g.Invalidate(); }

        Color Back(int r, int c) => (Color)Get(r, c, 4, r == 0 || c == 0 ? SystemColors.Control : Color.White);

        Font CellFont(int r, int c)
        {
            var k = ((float)Get(r, c, 2, Font.Size), (bool)Get(r, c, 1, false));
            if (!fonts.TryGetValue(k, out var f)) fonts[k] = f = new Font(Font.FontFamily, k.Item1, k.Item2 ? FontStyle.Bold : FontStyle.Regular);
            return f;
        }

        // Cells and formats beyond the sheet go when it shrinks; headings and whole-column or whole-row formats stay.
        void Trim()
        {
            foreach (var k in cells.Keys.Where(k => k.Item1 > maxRows || k.Item2 > maxCols).ToList()) cells.Remove(k);
            foreach (var k in fmt.Keys.Where(k => k.Item1 > maxRows || k.Item2 > maxCols).ToList()) fmt.Remove(k);
        }

        public int Row { get; set; } = 1;
        public int Col { get; set; } = 1;
        public new string Text { get => Cell(Row, Col, true); set => Put(Row, Col, value); }
        public string Value
        {
            get => Cell(Row, Col, false);
            set => Put(Row, Col, double.TryParse(value, NumberStyles.Float, CultureInfo.CurrentCulture, out var d) ? d : (object)value);
        }
        public bool Lock { get => (bool)Get(Row, Col, 0, false); set => Set(0, value); }
        public bool FontBold { get => (bool)Get(Row, Col, 1, false); set => Set(1, value); }
        public float FontSize { get => (float)Get(Row, Col, 2, Font.Size); set => Set(2, value); }
        public new Color ForeColor { get => (Color)Get(Row, Col, 3, Color.Black); set => Set(3, value); }
        public new Color BackColor { get => Back(Row, Col); set => Set(4, value); }
        public bool RowHidden
        {
            get => Row >= 0 && Row <= maxRows && !g.Rows[Row].Visible;
            set { if (Row >= 0 && Row <= maxRows) g.Rows[Row].Visible = !value; }
        }

        public int MaxRows
        {
            get => maxRows;
            set { maxRows = Math.Max(value, 0); Trim(); g.RowCount = maxRows + 1; g.Rows[0].Frozen = true; }
        }

        public int MaxCols
        {
            get => maxCols;
            set
            {
                int n = g.ColumnCount;
                maxCols = Math.Max(value, 0); Trim(); g.ColumnCount = maxCols + 1;
                for (int c = n; c <= maxCols; c++) g.Columns[c].Width = 9 * Cw;
            }
        }

        public int DataRowCnt => cells.Keys.Where(k => k.Item1 > 0 && k.Item2 > 0).Select(k => k.Item1).DefaultIfEmpty(0).Max();
        public int ActiveRow => Math.Max(g.CurrentCellAddress.Y, 1);

        public Sizes ColWidth => new Sizes(c => g.Columns[c].Width / (double)Cw, (c, w) => g.Columns[c].Width = (int)Math.Round(w * Cw));
        public Sizes RowHeight => new Sizes(r => g.Rows[r].Height / (double)Line, (r, h) => g.Rows[r].Height = (int)Math.Round(h * Line));
        public double MaxTextColWidth(int col) =>
            cells.Keys.Where(k => k.Item2 == col).Select(k => TextRenderer.MeasureText(Cell(k.Item1, col, true), CellFont(k.Item1, col)).Width).DefaultIfEmpty(0).Max() / (double)Cw;

        // The stand-in's own plain format: one line a row from row 1, cells separated by tabs from column 1.
        public bool LoadFromFile(string fileName)
        {
            string[][] rows;
            try { rows = File.ReadAllLines(fileName).Select(l => l.Split('\t')).ToArray(); }
            catch (Exception) { return false; }
            MaxRows = 0;
            MaxCols = rows.Select(a => a.Length).DefaultIfEmpty(0).Max();
            MaxRows = rows.Length;
            for (int r = 0; r < rows.Length; r++)
                for (int c = 0; c < rows[r].Length; c++) Put(r + 1, c + 1, rows[r][c]);
            return true;
        }

        public string PrintHeader { get; set; }
        public string PrintFooter { get; set; }
        public int PrintMarginLeft { get; set; }
        public int PrintMarginTop { get; set; }
        /// <summary>
        /// PrintBorder, PrintColor, PrintSmartPrint and PrintType are only stored. PrintSheet reads
        /// none of them and ignores its flags argument, whereas Spread's printing uses them for the
        /// border, the colors, page fitting and which cells are printed.
        /// </summary>
        public bool PrintBorder { get; set; }
        public bool PrintColor { get; set; }
        public bool PrintGrid { get; set; }
        public bool PrintSmartPrint { get; set; }
        public FPSpread.PrintTypeConstants PrintType { get; set; }

        // One page as text: margins in twips (144 a character, 240 a line), header, the rows not hidden, footer.
        public void PrintSheet(object flags)
        {
            string pad = new string(' ', PrintMarginLeft / 144);
            var lines = new List<string>(Enumerable.Repeat("", PrintMarginTop / 240));
            lines.AddRange(Codes(PrintHeader));
            for (int r = 0; r <= maxRows; r++)
                if (g.Rows[r].Visible)
                    lines.Add(string.Join(PrintGrid ? "|" : " ", Enumerable.Range(1, maxCols).Select(c => Cell(r, c, true).Replace("\r\n", " ").PadRight((int)ColWidth[c]))).TrimEnd());
            lines.AddRange(Codes(PrintFooter));
            foreach (var l in lines) Console.WriteLine(pad + l);
        }

        // Header and footer codes: /fn"font", /fz"size" and /fb0, /fb1 are dropped, /r moves right, /n starts a line, /p is the page.
        static string[] Codes(string s) =>
            Regex.Replace(s ?? "", "/f[nz]\"[^\"]*\"|/fb[01]|/[nrp]", m => m.Value == "/n" ? "\n" : m.Value == "/p" ? "1" : m.Value == "/r" ? "    " : "").Split('\n');
    }
}
