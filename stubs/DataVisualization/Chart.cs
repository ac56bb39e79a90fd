// Stand-in for System.Windows.Forms.DataVisualization.Charting.Chart (the MS Chart control). A plain
// Control: it holds the chart areas, legends, series and titles the program sets and gives them back,
// paints its background and the background of its chart areas (no axes, series or legends are
// drawn), and SaveImage writes that picture of the control to a file or stream.
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;

namespace System.Windows.Forms.DataVisualization.Charting
{
    public class Chart : Control, ISupportInitialize
    {
        public Chart()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
        }

        public ChartAreaCollection ChartAreas { get; } = new ChartAreaCollection();
        public LegendCollection Legends { get; } = new LegendCollection();
        public SeriesCollection Series { get; } = new SeriesCollection();
        public TitleCollection Titles { get; } = new TitleCollection();
        public ChartColorPalette Palette { get; set; } = ChartColorPalette.BrightPastel;
        public Color[] PaletteCustomColors { get; set; } = new Color[0];

        public void BeginInit() { }

        public void EndInit() { }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            PaintChartAreas(e.Graphics);
        }

        /// <summary>
        /// Each chart area's background: at its Position (percent of the control) when that is not
        /// automatic, else over the whole control less a 3 % margin.
        /// </summary>
        private void PaintChartAreas(Graphics g)
        {
            foreach (ChartArea area in ChartAreas)
            {
                if (area.BackColor.IsEmpty || area.BackColor.A == 0) continue;
                RectangleF r;
                if (area.Position.Auto)
                    r = new RectangleF(0.03f * Width, 0.03f * Height, 0.94f * Width, 0.94f * Height);
                else
                    r = new RectangleF(area.Position.X * Width / 100f, area.Position.Y * Height / 100f,
                                       area.Position.Width * Width / 100f, area.Position.Height * Height / 100f);
                using (var brush = new SolidBrush(area.BackColor))
                    g.FillRectangle(brush, r);
            }
        }

        public void SaveImage(string imageFileName, ChartImageFormat format)
        {
            using (var stream = new FileStream(imageFileName, FileMode.Create, FileAccess.Write))
                SaveImage(stream, format);
        }

        /// <summary>Writes the control's picture, as it paints itself now, at the control's size.</summary>
        public void SaveImage(Stream imageStream, ChartImageFormat format)
        {
            using (var picture = new Bitmap(Math.Max(1, Width), Math.Max(1, Height)))
            {
                DrawToBitmap(picture, new Rectangle(0, 0, picture.Width, picture.Height));
                picture.Save(imageStream, ToImageFormat(format));
            }
        }

        private static ImageFormat ToImageFormat(ChartImageFormat format)
        {
            switch (format)
            {
                case ChartImageFormat.Jpeg: return ImageFormat.Jpeg;
                case ChartImageFormat.Bmp: return ImageFormat.Bmp;
                case ChartImageFormat.Tiff: return ImageFormat.Tiff;
                case ChartImageFormat.Gif: return ImageFormat.Gif;
                case ChartImageFormat.Emf:
                case ChartImageFormat.EmfDual:
                case ChartImageFormat.EmfPlus: return ImageFormat.Emf;
                default: return ImageFormat.Png;
            }
        }
    }
}
