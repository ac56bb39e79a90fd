// Stand-in for Series, DataPoint and DataPointCollection of System.Windows.Forms.DataVisualization.Charting
// (MS Chart control). A series keeps its settings and its points as the program gives them; DataBindXY
// turns the bound values into points (text X values become the points' axis labels, as in the original).
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Drawing;

namespace System.Windows.Forms.DataVisualization.Charting
{
    public class DataPoint
    {
        public DataPoint() { }

        public DataPoint(double xValue, double yValue)
        {
            XValue = xValue;
            YValues = new[] { yValue };
        }

        public double XValue { get; set; }
        public double[] YValues { get; set; } = new double[] { 0.0 };
        public string AxisLabel { get; set; } = string.Empty;
        public bool IsEmpty { get; set; }
    }

    public class DataPointCollection : Collection<DataPoint>
    {
        /// <summary>
        /// One point per X value, with the Y value at the same position of each Y list. Numbers give
        /// the point's XValue; anything else is the point's AxisLabel and XValue is 0.
        /// </summary>
        public void DataBindXY(IEnumerable xValue, params IEnumerable[] yValues)
        {
            if (xValue == null) throw new ArgumentNullException(nameof(xValue));
            if (yValues == null || yValues.Length == 0) throw new ArgumentNullException(nameof(yValues));
            var ys = new List<List<double>>();
            foreach (IEnumerable y in yValues)
            {
                var list = new List<double>();
                foreach (object v in y) list.Add(Convert.ToDouble(v));
                ys.Add(list);
            }
            Clear();
            int index = 0;
            foreach (object x in xValue)
            {
                var point = new DataPoint();
                if (x is string || x == null || !(x is IConvertible))
                    point.AxisLabel = x == null ? string.Empty : x.ToString();
                else
                    point.XValue = Convert.ToDouble(x);
                var values = new double[ys.Count];
                for (int i = 0; i < ys.Count; i++)
                    values[i] = index < ys[i].Count ? ys[i][index] : 0.0;
                point.YValues = values;
                Add(point);
                index++;
            }
        }
    }

    public class Series : ChartNamedElement
    {
        public string ChartArea { get; set; } = string.Empty;
        public SeriesChartType ChartType { get; set; } = SeriesChartType.Column;
        public string Legend { get; set; } = string.Empty;
        public string LegendText { get; set; } = string.Empty;
        public Color Color { get; set; } = Color.Empty;
        public Color BorderColor { get; set; } = Color.Empty;
        public string CustomProperties { get; set; } = string.Empty;
        public bool Enabled { get; set; } = true;
        public bool IsValueShownAsLabel { get; set; }
        public bool IsVisibleInLegend { get; set; } = true;
        public bool IsXValueIndexed { get; set; }
        public string ToolTip { get; set; } = string.Empty;
        public ChartValueType XValueType { get; set; } = ChartValueType.Auto;
        public AxisType XAxisType { get; set; } = AxisType.Primary;
        public AxisType YAxisType { get; set; } = AxisType.Primary;
        public DataPointCollection Points { get; } = new DataPointCollection();
    }
}
