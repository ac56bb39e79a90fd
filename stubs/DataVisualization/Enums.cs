// Stand-in for the enumerations of System.Windows.Forms.DataVisualization.Charting (MS Chart control,
// .NET Framework assembly System.Windows.Forms.DataVisualization) that the NorteVan program names.
// Mono's own assembly throws NotImplementedException, so the program builds against this stand-in.
namespace System.Windows.Forms.DataVisualization.Charting
{
    public enum AxisEnabled { Auto, True, False }

    public enum AxisType { Primary, Secondary }

    public enum ChartDashStyle { NotSet, Dash, DashDot, DashDotDot, Dot, Solid }

    public enum ChartImageAlignmentStyle { TopLeft, Top, TopRight, Right, BottomRight, Bottom, BottomLeft, Left, Center }

    public enum ChartImageWrapMode { Tile = 0, TileFlipX = 1, TileFlipY = 2, TileFlipXY = 3, Unscaled = 100, Scaled = 4 }

    public enum ChartImageFormat { Jpeg, Png, Bmp, Tiff, Gif, Emf, EmfDual, EmfPlus }

    public enum ChartColorPalette { None, Bright, Grayscale, Excel, Light, Pastel, EarthTones, SemiTransparent, Berry, Chocolate, Fire, SeaGreen, BrightPastel }

    public enum ChartValueType { Auto, Double, Single, Int32, Int64, UInt32, UInt64, String, DateTime, Date, Time, DateTimeOffset }

    public enum Docking { Top, Right, Bottom, Left }

    public enum LegendItemOrder { Auto, SameAsSeriesOrder, ReversedSeriesOrder }

    public enum LegendStyle { Column, Row, Table }

    public enum SeriesChartType
    {
        Point, FastPoint, Bubble, Line, Spline, StepLine, FastLine, Bar, StackedBar, StackedBar100, Column, StackedColumn,
        StackedColumn100, Area, SplineArea, StackedArea, StackedArea100, Pie, Doughnut
    }
}
