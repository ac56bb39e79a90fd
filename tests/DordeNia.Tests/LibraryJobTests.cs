/*
 * Exercises chart library features through a live WChartDisplay hosted on a shown form. Each test
 * creates named objects with WP_ facade constructors that take a class name, an id and the
 * display, sets values on them, and then reads the values back. Many reads go through a second
 * facade built from the id alone, which the asserts expect to reach the object created earlier.
 * Objects link to one another by id strings such as a palette, data array or chart id, so the
 * reads check those links as well as plain values. Exports use unique temp paths, and XML round
 * trips use strings.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DordeNia;
using Xunit;

namespace DordeNia.Tests
{
    /// <summary>
    /// The library's jobs the program does not use, one test each, through the WinForms control, the WP_
    /// facades and the CI* interfaces of created objects: what a caller sets is read back, XML loads back
    /// into the same objects, exports have the asked size.
    /// </summary>
    public class LibraryJobTests
    {
        /// <summary>
        /// Sizes the control, puts it on a shown form and calls Application.DoEvents, so pending
        /// window messages are handled before body touches the display. The finally block closes
        /// the form and disposes the control and the form even when an assertion in body throws, so
        /// a failing test leaves no window open.
        /// </summary>
        private static void OnDisplay(Action<WChartDisplay> body)
        {
            var form = new Form { ClientSize = new Size(400, 300) };
            var display = new WChartDisplay { Size = new Size(320, 200) };
            form.Controls.Add(display);
            form.Show();
            Application.DoEvents();
            try { body(display); }
            finally { form.Close(); display.Dispose(); form.Dispose(); }
        }

        /// <summary>
        /// Turns the pointer held by the wrapper's unsafe Reference member into an IntPtr, so that
        /// a wrapper of another interface type, such as CIToleranceBar, can be built on the same
        /// native object.
        /// </summary>
        private static unsafe IntPtr Address(CIBaseObject o) { return new IntPtr(o.Reference); }

        [Fact]
        public void PolarAndSmithChartsKeepTheirAxisSettings() => OnDisplay(display =>
        {
            var polar = new WP_FacChartPolar("CFacChartPolar", "Polar", display);
            polar.SetGridDivisionMode(FacGridDivisionMode.FGDM_FIX, FacGridDivisionMode.FGDM_AUTO);
            string title = "Re(Z)";
            // SetRealAxisTitle takes the title by ref, so it has to be passed in a local rather
            // than as a literal.
            Assert.True(new WP_FacChartSmith("CFacChartSmith", "Smith", display).SetRealAxisTitle(ref title));

            // The locals start with the opposite modes, so the assert passes only if
            // GetGridDivisionMode overwrites both of them.
            var angular = FacGridDivisionMode.FGDM_AUTO; var radial = FacGridDivisionMode.FGDM_FIX;
            polar.GetGridDivisionMode(ref angular, ref radial);
            Assert.Equal(new[] { FacGridDivisionMode.FGDM_FIX, FacGridDivisionMode.FGDM_AUTO }, new[] { angular, radial });
            // This facade gets only the id, not the class name, and the assert expects it to read
            // the title set through the facade that created "Smith".
            Assert.Equal("Re(Z)", new WP_FacChartSmith("Smith", display).GetRealAxisTitle());
        });

        [Fact]
        public void HistogramBarTextsAndToleranceBarSubBars() => OnDisplay(display =>
        {
            var histogram = new WP_FacHistogram("CFacHistogram", "Histogram", display);
            // The data facade opens the existing Histogram object by its id and gives the Y axis
            // three values, the same number as the bar texts set next.
            Assert.True(new WP_FacDataHistogram("Histogram", display).SetData(FacDataAxis.FDA_Y, new double[] { 4, 8, 2 }));
            var texts = new List<string> { "low", "mid", "high" };
            Assert.True(histogram.SetBarTexts(0, ref texts));
            // The tolerance bar comes from display.CreateObject with the CLASS_CToleranceBar
            // constant, and its address is wrapped directly in CIToleranceBar because no WP_
            // facade is used for it.
            var bar = new CIToleranceBar(Address(display.CreateObject(WChartDisplay.CLASS_CToleranceBar, "Tolerance")));
            bar.SetSubBarCount(3);
            // Index 1 is below the sub-bar count of 3 that was set just before.
            Assert.True(bar.SetStateData(1, "Histogram"));

            var back = new List<string>();
            // Because && short-circuits, the sequence comparison runs only when GetBarTexts
            // reports success, and the assert needs both to hold.
            Assert.True(histogram.GetBarTexts(0, ref back) && back.SequenceEqual(texts));
            Assert.Equal(3u, bar.GetSubBarCount());
            Assert.Equal("Histogram", bar.GetStateData(1));
            // FindObject and ClassName confirm that the CLASS_ constant produced an object of
            // class "CToleranceBar".
            Assert.Equal("CToleranceBar", display.FindObject("Tolerance").ClassName());
        });

        [Fact]
        public void PieChartShowsItsDataWithTexts() => OnDisplay(display =>
        {
            var shares = new WP_DataArrayD("CDataArrayD", "Shares", display);
            double[] values = { 50, 30, 20 };
            // The array takes the three values passed in, and its count is adjusted to 3, as the
            // clone test checks.
            shares.SetValuesAndAdjustCount(ref values, 0);
            var pie = new WP_PieChart("CPieChart", "Pie", display);
            // The pie is linked to the data array by its Id(), and GetData later returns that id
            // string, "Shares".
            Assert.True(pie.SetData(shares.Id()));
            pie.SetStartAngle(90f);
            var texts = new List<string> { "A", "B", "C" };
            pie.SetTexts(ref texts);

            Assert.Equal("Shares", new WP_PieChart("Pie", display).GetData());
            Assert.Equal(90f, pie.GetStartAngle());
            var back = new List<string>();
            pie.GetTexts(ref back);
            Assert.Equal(texts, back);
        });

        [Fact]
        public void ClonesHaveThePiesValuesAndADeepCloneItsOwnData() => OnDisplay(display =>
        {
            var shares = new WP_DataArrayD("CDataArrayD", "Shares", display);
            double[] values = { 50, 30, 20 };
            shares.SetValuesAndAdjustCount(ref values, 0);
            var pie = new WP_PieChart("CPieChart", "Pie", display);
            pie.SetData(shares.Id());
            pie.SetStartAngle(90f);

            // The deep clone is made through the display by ids, and the shallow clone through the
            // found object's own CloneObject. The asserts expect Pie2 to point to a new data array
            // and Pie3 to keep pointing to "Shares".
            Assert.True(display.CloneObject("Pie", "Pie2", BaseCloneOptions.BCO_DEEP));
            Assert.True(display.FindObject("Pie").CloneObject("Pie3", BaseCloneOptions.BCO_SHALLOW));
            var deep = new WP_PieChart("Pie2", display);
            Assert.Equal(90f, deep.GetStartAngle());
            Assert.NotEqual("Shares", deep.GetData());
            // Opens the data array the deep clone refers to, by the id it reports, and expects the
            // 3 values copied from Shares.
            Assert.Equal(3u, new WP_DataArrayD(deep.GetData(), display).GetCount());
            Assert.Equal("Shares", new WP_PieChart("Pie3", display).GetData());
        });

        [Fact]
        public void ColorMapAndColorLegendUseOnePalette() => OnDisplay(display =>
        {
            var palette = new WP_ColorPalette("CColorPalette", "Palette", display);
            // The three colors must come back from GetColors in the same order.
            var colors = new List<uint> { 0xFF0000FF, 0xFF00FF00, 0xFFFF0000 };
            Assert.True(palette.SetColors(ref colors));
            var map = new WP_ColorMap("CColorMap", "Map", display);
            // The map and the legend both receive the palette's id, and both reads expect
            // "Palette", so one palette object serves both.
            map.SetColorPalette(palette.Id());
            var colorLegend = new WP_ColorLegend("CColorLegend", "ColorLegend", display);
            Assert.True(colorLegend.SetColorPalette(palette.Id()));
            colorLegend.SetGridDivisionCount(5);

            var back = new List<uint>();
            palette.GetColors(ref back);
            Assert.Equal(colors, back);
            Assert.Equal("Palette", map.GetColorPalette());
            Assert.Equal("Palette", colorLegend.GetColorPalette());
            Assert.Equal(5u, colorLegend.GetGridDivisionCount());
        });

        [Fact]
        public void AnnotationKeepsTextAndReference() => OnDisplay(display =>
        {
            var note = new WP_FacAnnotation("CFacAnnotation", "Note", display);
            note.SetAnnotationType(FacAnnotationType.FAT_DATA);
            string text = "Peak";
            note.SetText(ref text);
            // No object named "Curve" exists in this display, yet the call must succeed, and the
            // id is expected back unchanged from slot 0.
            Assert.True(note.SetReferencedObjectId(0, "Curve"));
            // The data facade opens the annotation by its id and sets tuple 0 on the XY axes to x
            // 2.0 and y 5.0.
            Assert.True(new WP_FacDataAnnotation("Note", display).SetTuple(FacTupleDataAxes.FTDA_XY, 0u, 2.0, 5.0));

            // GetText fills back by ref, and the && means the text is compared only when the call
            // succeeds.
            string back = "";
            Assert.True(note.GetText(ref back) && back == "Peak");
            Assert.Equal("Curve", note.GetReferencedObjectId(0));
            Assert.Equal(FacAnnotationType.FAT_DATA, note.GetAnnotationType());
        });

        [Fact]
        public void ShapeAndTextBoxKeepTheirContent() => OnDisplay(display =>
        {
            var shape = new WP_PolygonShape("CPolygonShape", "Mask", display);
            shape.SetShapeType(PolygonShapeType.PST_FREE);
            var data = new List<string> { "Upper", "Lower" };
            Assert.True(shape.SetMeasDataList(ref data));
            // The text rectangle is reached through a smart pointer type instead of a WP_ facade,
            // and a second smart pointer built from the id alone reads the texts back.
            var box = new CSmartPtr_CTextRectangle_ITextRectangle("CTextRectangle", "Box", display);
            var lines = new List<string> { "first line", "second line" };
            box.SetTexts(ref lines);

            Assert.Equal(PolygonShapeType.PST_FREE, shape.GetShapeType());
            var dataBack = new List<string>();
            var linesBack = new List<string>();
            shape.GetMeasDataList(ref dataBack);
            new CSmartPtr_CTextRectangle_ITextRectangle("Box", display).GetTexts(ref linesBack);
            // Assert.Equal compares the two arrays item by item and each list by its contents, so
            // this one assert checks both round trips.
            Assert.Equal(new[] { data, lines }, new[] { dataBack, linesBack });
        });

        [Fact]
        public void ImageShowsItsImageData() => OnDisplay(display =>
        {
            var pixels = new WP_ImageData("CImageData", "Pixels", display);
            // The arguments are width and then height, as the GetSize read-back order shows.
            pixels.SetSize(4, 2);
            var image = new WP_Image("CImage", "Picture", display);
            Assert.True(image.SetData(pixels.Id()));

            int w = 0, h = 0;
            pixels.GetSize(ref w, ref h);
            Assert.Equal(new[] { 4, 2 }, new[] { w, h });
            Assert.Equal("Pixels", image.GetData());
        });

        [Fact]
        public void StyleFontAndSymbolResourcesKeepTheirSettings() => OnDisplay(display =>
        {
            // The style and symbol facades are dropped right after setting, and new facades opened
            // by id read the values back, while the font facade is reused for its checks.
            new WP_StyleResource("CStyleResource", "Dotted", display).SetLineStyle(LineStyle.LS_DOT_LINE);
            var font = new WP_FontResource("CFontResource", "TitleFont", display);
            string family = "DejaVu Sans";
            font.SetFamily(ref family);
            font.SetBold(true);
            new WP_SymbolResource("CSymbolResource", "Square", display).SetSymbolType(SymbolType.ST_SQUARE);

            Assert.Equal(LineStyle.LS_DOT_LINE, new WP_StyleResource("Dotted", display).GetLineStyle());
            Assert.Equal("DejaVu Sans", font.GetFamily());
            Assert.True(font.GetBold());
            Assert.Equal(SymbolType.ST_SQUARE, new WP_SymbolResource("Square", display).GetSymbolType());
        });

        [Fact]
        public void ChartsArePlacedInLayoutCells() => OnDisplay(display =>
        {
            // GetCellRowPos(1) later reads the entry at index 1 of this list, 0.4.
            Assert.True(display.SetAllCellRowPos(new List<double> { 0.0, 0.4, 1.0 }));
            var chart = new WP_FacChartCartesian("CFacChartCartesian", "Lower", display);
            // Row 1, column 0. The read-back locals start at 9, so both values must be
            // overwritten.
            Assert.True(chart.SetCellPos(1, 0));
            var cell = new WP_LayoutCell("CLayoutCell", "Cell", display);
            // With the display at 320x200, the values reach its right and bottom edges: 0+320 and
            // 80+120.
            cell.SetGeometry(0, 80, 320, 120);

            Assert.Equal(0.4, display.GetCellRowPos(1));
            uint row = 9, column = 9;
            chart.GetCellPos(ref row, ref column);
            Assert.Equal(new[] { 1u, 0u }, new[] { row, column });
            int l = 0, t = 0, w = 0, h = 0;
            cell.GetGeometry(ref l, ref t, ref w, ref h);
            Assert.Equal(new[] { 0, 80, 320, 120 }, new[] { l, t, w, h });
        });

        [Fact]
        public void ExportsToFileSvgAndClipboardInTheAskedSize() => OnDisplay(display =>
        {
            // A new Guid in "N" format gives a unique file name, and the SVG shares its base name
            // with the PNG.
            string png = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") + ".png");
            string svg = Path.ChangeExtension(png, ".svg");
            try
            {
                // Asking for 150x90 with a last argument of 2 must yield a 300x180 PNG, so that
                // argument multiplies the asked size.
                Assert.True(display.ExportToFile(png, new Size(150, 90), 2));
                // Image.FromFile keeps the file locked until the image is disposed, and using
                // releases it so the delete in finally can succeed.
                using (var image = Image.FromFile(png)) Assert.Equal(new Size(300, 180), image.Size);
                // The SVG is expected to carry the asked size of 150x90 unchanged in its width and
                // height attributes.
                Assert.True(display.ExportToSvg(svg, 1, 1.0, false, new Size(150, 90)));
                XElement root = XDocument.Load(svg).Root;
                // Casting an XAttribute to string gives null when the attribute is missing, so a
                // missing width or height fails the assert instead of throwing.
                Assert.Equal(new[] { "150", "90" }, new[] { (string)root.Attribute("width"), (string)root.Attribute("height") });
                Assert.True(display.CopyToClipboard(1));
            }
            finally
            {
                // File.Delete does not throw for a file that does not exist, so cleanup also works
                // when an export failed before writing.
                File.Delete(png);
                File.Delete(svg);
            }
        });

        [Fact]
        public void ExportsToAMissingFolderAnswerFalse() => OnDisplay(display =>
        {
            // The folder is named after a new Guid and never created, so both exports target a
            // directory that does not exist and must return false rather than throw.
            string folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"));
            Assert.False(display.ExportToFile(Path.Combine(folder, "chart.png"), 1));
            Assert.False(display.ExportToSvg(Path.Combine(folder, "chart.svg"), 1, 1.0, false, new Size(150, 90)));
        });

        [Fact]
        public void XmlLoadsBackIntoTheSameObjects() => OnDisplay(display =>
        {
            var chart = new WP_FacChartCartesian("CFacChartCartesian", "Chart", display);
            string title = "Saved";
            chart.SetChartTitle(ref title);
            chart.SetScaleRangeManually(FacScaleOrientation.FSO_HORIZONTAL, 0.0, 2.0);
            // The vertical range is first set automatic and then manual, and after the reload the
            // asserts expect the manual range 0 to 1 with automatic false, so the later call wins.
            chart.SetScaleRangeAutomatically(FacScaleOrientation.FSO_VERTICAL);
            chart.SetScaleRangeManually(FacScaleOrientation.FSO_VERTICAL, 0.0, 1.0);
            var y = new WP_DataArrayD("CDataArrayD", "Y", display);
            double[] values = { 1, 2, 3 };
            y.SetValuesAndAdjustCount(ref values, 0);
            string xml = null;
            display.SaveToXml(ref xml);

            // The title is changed and Y is destroyed after saving, so AddFromXml must restore
            // "Saved" on the existing chart object and recreate Y with its 3 values.
            string changed = "Changed";
            chart.SetChartTitle(ref changed);
            Assert.True(display.DestroyObject("Y"));
            Assert.True(display.AddFromXml(xml));
            Assert.Equal("Saved", chart.GetChartTitle());
            // The locals start at -1 and true, so the asserts pass only if GetScaleRange writes
            // every one of them.
            double min = -1, max = -1;
            FacScaleType type = FacScaleType.FST_LIN;
            bool automatic = true;
            chart.GetScaleRange(FacScaleOrientation.FSO_VERTICAL, ref min, ref max, ref type, ref automatic);
            Assert.Equal(new[] { 0.0, 1.0 }, new[] { min, max });
            Assert.False(automatic);
            Assert.Equal(3u, new WP_DataArrayD("Y", display).GetCount());

            Assert.True(display.SetTemplatesFromXml(xml, true));
            string templates = null;
            display.GetTemplatesToXml(ref templates);
            // The templates read back must match the loaded XML string character for character.
            Assert.Equal(xml, templates);
        });

        [Fact]
        public void ObjectsAreCreatedFilteredAndDestroyedById() => OnDisplay(display =>
        {
            // The facade returned for M1 is kept to check that it reports invalid once M1 is
            // destroyed.
            WP_BaseObject first = display.CreateObject("CFacMarker", "M1");
            display.CreateObject("CFacMarker", "M2");
            display.CreateObject("CFacChartCartesian", "Chart");
            var markers = new List<string>();
            // Filtering by class id must return M1 and M2 in creation order and leave out Chart,
            // which has a different class.
            display.GetFilteredObjectIds("CFacMarker", FilterMethod.FM_ClassId, markers);
            Assert.Equal(new List<string> { "M1", "M2" }, markers);

            Assert.True(display.DestroyObject("M1"));
            Assert.False(first.IsValid());
            Assert.Null(display.FindObject("M1"));
            // A second destroy of the same id finds nothing and must return false.
            Assert.False(display.DestroyObject("M1"));
            var ids = new List<string>();
            display.GetAllObjectIds(ids);
            Assert.DoesNotContain("M1", ids);
            Assert.Contains("M2", ids);
        });

        [Fact]
        public void ThreeDChartWithCurveAndSurface() => OnDisplay(display =>
        {
            var chart = new WP_Fac3DChartCartesian("CFac3DChartCartesian", "Chart3D", display);
            // The camera direction is given as 60 and 30, and the values come back in the same
            // order as theta and phi.
            Assert.True(chart.SetCameraDirection(60.0, 30.0));
            var curve = new WP_Fac3DCurve("CFac3DCurve", "Helix", display);
            Assert.True(curve.SetChartId(chart.Id()));
            // The curve's data facade opens "Helix" by its id and appends one XYZ triple.
            Assert.True(new WP_FacTripleData3DCurve("Helix", display).AppendTriple(FacTripleDataAxes.FTRA_XYZ, 1.0, 0.0, 0.5));
            var surface = new WP_Fac3DSurface("CFac3DSurface", "Surface", display);
            Assert.True(surface.SetChartId(chart.Id()));
            Assert.True(surface.Set3DSurfaceDrawMode(Fac3DSurfaceDrawMode.FSDM_SLICES));
            // The surface gets a 2x2 grid of Z values.
            Assert.True(new WP_FacData2Dim3DSurface("Surface", display).SetData(Fac2DimDataAxis.F2DA_Z, new double[,] { { 1, 2 }, { 3, 4 } }));

            double theta = 0, phi = 0;
            Assert.True(chart.GetCameraDirection(ref theta, ref phi));
            Assert.Equal(new[] { 60.0, 30.0 }, new[] { theta, phi });
            Assert.Equal("Chart3D", new WP_Fac3DCurve("Helix", display).GetChartId());
            Assert.Equal(Fac3DSurfaceDrawMode.FSDM_SLICES, surface.Get3DSurfaceDrawMode());
        });
    }
}
