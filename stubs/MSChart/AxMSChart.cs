// Stand-in for the MSChart ActiveX control's wrapper (AxMSChart20Lib.AxMSChart): a plain control
// that draws the title and ChartData (row 1 the series names, column 1 the row labels) as bars.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace MSChart20Lib
{
    public enum VtChChartType { VtChChartType3dBar, VtChChartType2dBar }
}

namespace AxMSChart20Lib
{
    public class AxMSChart : Control, ISupportInitialize
    {
        object data;

        public AxMSChart() { Title = new ChartTitle(this); SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint, true); }

        /// <summary>
        /// This is only stored, and bars are always drawn flat, whereas MSChart draws the type that
        /// is set, such as 3D bars for VtChChartType3dBar.
        /// </summary>
        public MSChart20Lib.VtChChartType chartType { get; set; }
        public object ChartData { get => data; set { data = value; Invalidate(); } }
        /// <summary>
        /// This is only stored, so data comes only from ChartData, whereas MSChart can draw from a
        /// bound source.
        /// </summary>
        public object DataSource { get; set; }
        public AxHost.State OcxState { get; set; }
        public ChartTitle Title { get; }

        public void BeginInit() { }
        public void EndInit() { }

        public class ChartTitle
        {
            readonly Control owner;
            string text = "";
            internal ChartTitle(Control owner) => this.owner = owner;
            public string Text { get => text; set { text = value ?? ""; owner.Invalidate(); } }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            g.Clear(Color.White);
            var top = 4 + TextRenderer.MeasureText(Title.Text, Font, Size.Empty, TextFormatFlags.NoPrefix).Height;
            TextRenderer.DrawText(g, Title.Text, Font, new Rectangle(0, 4, Width, top), Color.Black, TextFormatFlags.HorizontalCenter | TextFormatFlags.NoPrefix);
            if (!(data is Array a) || a.Rank != 2) return;
            int rows = a.GetUpperBound(0), cols = a.GetUpperBound(1);
            if (rows < 2 || cols < 2) return;
            var v = new double[rows + 1, cols + 1];
            double max = 0;
            for (int r = 2; r <= rows; r++)
                for (int c = 2; c <= cols; c++)
                {
                    double.TryParse(Convert.ToString(a.GetValue(r, c)), out v[r, c]);
                    max = Math.Max(max, Math.Abs(v[r, c]));
                }
            if (max == 0) max = 1;
            Color[] colors = { Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod };
            int lh = Font.Height, legend = top + 4, bottom = Height - lh - 8, baseTop = legend + lh + 8;
            for (int c = 2, x = 8; c <= cols; c++)
            {
                using (var b = new SolidBrush(colors[(c - 2) % colors.Length])) g.FillRectangle(b, x, legend, lh, lh);
                var name = Convert.ToString(a.GetValue(1, c));
                TextRenderer.DrawText(g, name, Font, new Point(x + lh + 4, legend), Color.Black, TextFormatFlags.NoPrefix);
                x += lh + 16 + TextRenderer.MeasureText(name, Font, Size.Empty, TextFormatFlags.NoPrefix).Width;
            }
            float slot = (Width - 16f) / (rows - 1), bw = slot * 0.8f / (cols - 1);
            for (int r = 2; r <= rows; r++)
            {
                float x = 8 + slot * (r - 2);
                for (int c = 2; c <= cols; c++)
                {
                    // Negative values rise above the baseline by their size, where MSChart draws
                    // them below the zero line.
                    float h = (float)(Math.Abs(v[r, c]) / max * (bottom - baseTop));
                    using (var b = new SolidBrush(colors[(c - 2) % colors.Length])) g.FillRectangle(b, x + slot * 0.1f + bw * (c - 2), bottom - h, bw, h);
                }
                TextRenderer.DrawText(g, Convert.ToString(a.GetValue(r, 1)), Font, new Rectangle((int)x, bottom + 4, (int)slot, lh), Color.Black, TextFormatFlags.HorizontalCenter | TextFormatFlags.NoPrefix);
            }
            g.DrawLine(Pens.Black, 8, bottom, Width - 8, bottom);
        }
    }
}
