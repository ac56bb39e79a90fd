// Stand-in for the chart elements of System.Windows.Forms.DataVisualization.Charting (MS Chart control):
// ChartNamedElement, ChartArea, ElementPosition, Cursor, Legend, Title and the named-element collections.
// Each keeps what the program sets and gives it back; nothing is computed.
using System.Collections.ObjectModel;
using System.Drawing;

namespace System.Windows.Forms.DataVisualization.Charting
{
    public abstract class ChartNamedElement
    {
        public virtual string Name { get; set; } = string.Empty;
        public override string ToString() => GetType().Name + "-" + Name;
    }

    /// <summary>Collection of named chart elements: indexed by position or by name.</summary>
    public class ChartNamedElementCollection<T> : Collection<T> where T : ChartNamedElement
    {
        public T this[string name]
        {
            get
            {
                int index = IndexOf(name);
                if (index < 0) throw new ArgumentException("No element named '" + name + "' in the collection.", nameof(name));
                return this[index];
            }
            set
            {
                int index = IndexOf(name);
                if (index < 0) Add(value); else this[index] = value;
            }
        }

        /// <summary>
        /// These collections keep duplicate and empty names exactly as given, so lookups by name
        /// return the first match. MS Chart instead gives an unnamed element a generated unique
        /// name and throws when a name is already in use.
        /// </summary>
        public int IndexOf(string name)
        {
            for (int i = 0; i < Count; i++)
                if (this[i].Name == name) return i;
            return -1;
        }

        public T FindByName(string name)
        {
            int index = IndexOf(name);
            return index < 0 ? null : this[index];
        }
    }

    public class ChartAreaCollection : ChartNamedElementCollection<ChartArea> { }
    public class LegendCollection : ChartNamedElementCollection<Legend> { }
    public class SeriesCollection : ChartNamedElementCollection<Series> { }
    public class TitleCollection : ChartNamedElementCollection<Title> { }

    /// <summary>Position of an element in percent of the chart (Auto: laid out by the chart).</summary>
    public class ElementPosition
    {
        public bool Auto { get; set; } = true;
        public float X { get; set; }
        public float Y { get; set; }
        public float Width { get; set; }
        public float Height { get; set; }
    }

    /// <summary>A chart area's cursor line (ChartArea.CursorX / CursorY).</summary>
    public class Cursor
    {
        public double Position { get; set; } = double.NaN;
        public double Interval { get; set; } = 1.0;
        public Color LineColor { get; set; } = Color.Red;
        public ChartDashStyle LineDashStyle { get; set; } = ChartDashStyle.Solid;
        public int LineWidth { get; set; } = 1;
    }

    public class ChartArea : ChartNamedElement
    {
        public Axis AxisX { get; } = new Axis("X");
        public Axis AxisX2 { get; } = new Axis("X2");
        public Axis AxisY { get; } = new Axis("Y");
        public Axis AxisY2 { get; } = new Axis("Y2");
        public Color BackColor { get; set; } = Color.Empty;
        public string BackImage { get; set; } = string.Empty;
        public ChartImageAlignmentStyle BackImageAlignment { get; set; } = ChartImageAlignmentStyle.TopLeft;
        public ChartImageWrapMode BackImageWrapMode { get; set; } = ChartImageWrapMode.Tile;
        public ChartDashStyle BorderDashStyle { get; set; } = ChartDashStyle.NotSet;
        public Cursor CursorX { get; } = new Cursor();
        public Cursor CursorY { get; } = new Cursor();
        public ElementPosition Position { get; } = new ElementPosition();
    }

    public class Legend : ChartNamedElement
    {
        public StringAlignment Alignment { get; set; } = StringAlignment.Near;
        public Color BackColor { get; set; } = Color.Empty;
        public Docking Docking { get; set; } = Docking.Right;
        public bool Enabled { get; set; } = true;
        public Font Font { get; set; } = new Font("Microsoft Sans Serif", 8f);
        public bool IsTextAutoFit { get; set; } = true;
        public LegendItemOrder LegendItemOrder { get; set; } = LegendItemOrder.Auto;
        public LegendStyle LegendStyle { get; set; } = LegendStyle.Table;
    }

    public class Title : ChartNamedElement
    {
        public string DockedToChartArea { get; set; } = "NotSet";
        public Font Font { get; set; } = new Font("Microsoft Sans Serif", 8f);
        public ElementPosition Position { get; } = new ElementPosition();
        public string Text { get; set; } = string.Empty;
    }
}
