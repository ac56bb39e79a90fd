// Stand-in for the axis types of System.Windows.Forms.DataVisualization.Charting (MS Chart control):
// Axis, Grid, TickMark, LabelStyle, CustomLabel and CustomLabelsCollection. They keep what the program
// sets (ranges, intervals, formats, log scale) and give it back; no scale is computed.
using System.Collections.ObjectModel;
using System.Drawing;

namespace System.Windows.Forms.DataVisualization.Charting
{
    public class Grid
    {
        internal Grid(bool enabled) { Enabled = enabled; }
        public bool Enabled { get; set; }
        public double Interval { get; set; } = double.NaN;
        public double IntervalOffset { get; set; } = double.NaN;
        public Color LineColor { get; set; } = Color.Black;
        public ChartDashStyle LineDashStyle { get; set; } = ChartDashStyle.Solid;
        public int LineWidth { get; set; } = 1;
    }

    public class TickMark : Grid
    {
        internal TickMark(bool enabled) : base(enabled) { }
    }

    public class LabelStyle
    {
        public bool Enabled { get; set; } = true;
        public Font Font { get; set; } = new Font("Microsoft Sans Serif", 8f);
        public string Format { get; set; } = string.Empty;
        public double Interval { get; set; } = double.NaN;
        public double IntervalOffset { get; set; } = double.NaN;
    }

    public class CustomLabel : ChartNamedElement
    {
        public double FromPosition { get; set; }
        public double ToPosition { get; set; }
        public string Text { get; set; } = string.Empty;
    }

    public class CustomLabelsCollection : Collection<CustomLabel> { }

    public class Axis : ChartNamedElement
    {
        public Axis() { }
        internal Axis(string name) { Name = name; }

        public AxisEnabled Enabled { get; set; } = AxisEnabled.Auto;
        public string Title { get; set; } = string.Empty;
        /// <summary>
        /// Minimum stays NaN until the program sets it, and Maximum likewise, because no data range
        /// fills them in here; MS Chart reports the computed limits once the chart is laid out.
        /// </summary>
        public double Minimum { get; set; } = double.NaN;
        public double Maximum { get; set; } = double.NaN;
        public double Interval { get; set; }
        public double IntervalOffset { get; set; }
        public double Crossing { get; set; } = double.NaN;
        public bool IsLogarithmic { get; set; }
        public double LogarithmBase { get; set; } = 10.0;
        public bool IsLabelAutoFit { get; set; } = true;
        public LabelStyle LabelStyle { get; set; } = new LabelStyle();
        public Grid MajorGrid { get; set; } = new Grid(true);
        public Grid MinorGrid { get; set; } = new Grid(false);
        public TickMark MajorTickMark { get; set; } = new TickMark(true);
        public TickMark MinorTickMark { get; set; } = new TickMark(false);
        /// <summary>
        /// A plain collection here: it lacks MS Chart's Add(fromPosition, toPosition, text)
        /// overload, so labels go in as CustomLabel objects.
        /// </summary>
        public CustomLabelsCollection CustomLabels { get; } = new CustomLabelsCollection();
    }
}
