// Stand-in for FarPoint's FpDouble number box (FarPoint.Win.Input): a TextBox whose Value is the
// number typed, shown with DecimalPlaces when the box is left.
using System;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace FarPoint.Win
{
    public enum HorizontalAlignment { Right, Far }
    public enum EditModeCursorPosition { FullText, CursorLeft, UserSet }
}

namespace FarPoint.Win.Input
{
    public class FpDouble : TextBox
    {
        double value;
        HorizontalAlignment alignHorz;

        public FarPoint.Win.HorizontalAlignment AlignHorz { get => alignHorz; set { alignHorz = value; TextAlign = System.Windows.Forms.HorizontalAlignment.Right; } }
        /// <summary>
        /// AutoHeight, ButtonMarginColor, the margins, FixedPoint and EditModeCursorPosition are
        /// only stored and change nothing here, while FarPoint's control uses them for sizing,
        /// margins and cursor placement.
        /// </summary>
        public bool AutoHeight { get; set; }
        public Color ButtonMarginColor { get; set; }
        public int DecimalPlaces { get; set; }
        public string DecimalSeparator { get; set; } = ".";
        public FarPoint.Win.EditModeCursorPosition EditModeCursorPosition { get; set; }
        public bool FixedPoint { get; set; }
        public int MarginLeft { get; set; }
        public int MarginRight { get; set; }
        public int MarginTop { get; set; }
        public string NegativeSign { get; set; } = "-";
        public string NumberGroupSeparator { get; set; } = ",";
        public int NumberGroupSize { get; set; } = 3;
        public bool UseSeparator { get; set; }

        public double Value { get => value; set => Text = Format(value); }

        NumberFormatInfo Info => new NumberFormatInfo { NumberDecimalSeparator = DecimalSeparator, NegativeSign = NegativeSign, NumberGroupSeparator = UseSeparator ? NumberGroupSeparator : "", NumberGroupSizes = new[] { NumberGroupSize } };

        string Format(double d) => d.ToString("N" + DecimalPlaces, Info);

        protected override void OnTextChanged(EventArgs e)
        {
            var info = Info;
            var s = Text.Trim();
            if (info.NumberGroupSeparator != "") s = s.Replace(info.NumberGroupSeparator, "");
            value = double.TryParse(s, NumberStyles.Float, info, out var d) ? d : 0;
            base.OnTextChanged(e);
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            if (!char.IsControl(e.KeyChar) && !char.IsDigit(e.KeyChar) && DecimalSeparator.IndexOf(e.KeyChar) < 0 && NegativeSign.IndexOf(e.KeyChar) < 0) e.Handled = true;
            base.OnKeyPress(e);
        }

        protected override void OnLeave(EventArgs e)
        {
            Text = Format(value);
            base.OnLeave(e);
        }
    }
}
