/*
 * xUnit tests that drive a real WinForms chart display inside a shown form and check it through
 * wrapper facades that create or look up chart objects by class name and id string. Every test
 * opens its form with ShowDisplay and closes it with Close in a finally block, so a failed
 * assertion still disposes the window. BuildChart wires a curve to an equidistant x object and a
 * five-value y array by their ids. Later checks find the same objects again through those ids,
 * GetAllObjectIds or FindObject. The tests cover painting, the context menu, marker and viewport
 * events with their readbacks, automatic scale ranges across two curves, and image export.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using DordeNia;
using Xunit;

namespace DordeNia.Tests
{
    /// <summary>
    /// The WinForms chart control with the facade objects, built the way RSMeasurementChart builds its
    /// charts (RSMeasurementChart.Layout.vb, .Traces.vb): a cartesian chart, a curve fed from a data array with an
    /// equidistant x, markers, a legend and a style resource; GUI-data events; export.
    /// </summary>
    public class ChartControlTests
    {
        /// <summary>A shown form hosting a 320 x 200 chart display.</summary>
        private static WChartDisplay ShowDisplay(out Form form)
        {
            form = new Form();
            form.ClientSize = new Size(400, 300);
            var display = new WChartDisplay();
            display.Size = new Size(320, 200);
            form.Controls.Add(display);
            form.Show();
            // Processes the messages queued by Show, so the control's window exists and pending
            // layout and paint work has run before any test inspects it.
            Application.DoEvents();
            return display;
        }

        private static void Close(Form form, WChartDisplay display)
        {
            // Called from each test's finally block; the form is closed first, then the display
            // and the form are disposed to release their window handles.
            form.Close();
            display.Dispose();
            form.Dispose();
        }

        /// <summary>Chart "Chart1" with curve "Curve0" = (x 0, 0.5, 1, ...; y 1, 2, 3, 4, 5).</summary>
        private static WP_FacCurve BuildChart(WChartDisplay display)
        {
            // The three-argument constructors create a new object of the named class under the
            // given id on the display; the two-argument forms used in other tests only wrap an
            // object that already exists under that id.
            var chart = new WP_FacChartCartesian("CFacChartCartesian", "Chart1", display);
            chart.SetVisible(true);
            var x = new WP_DataEquidistantD("CDataEquidistantD", "X0", display);
            x.SetStart(0);
            x.SetDelta(0.5);
            var y = new WP_DataArrayD("CDataArrayD", "Y0", display);
            double[] values = { 1, 2, 3, 4, 5 };
            y.SetValuesAndAdjustCount(ref values, 0);
            var curve = new WP_FacCurve("CFacCurve", "Curve0", display);
            curve.SetChartId("Chart1");
            // Slot 0 of the cartesian curve takes the x data id and slot 1 the y data id; other
            // tests read them back with GetData(0u) and GetData(1u) in that order, so the slot
            // numbers must stay matched.
            curve.GetSPCurveCartesian().SetData(0, x.Id());
            curve.GetSPCurveCartesian().SetData(1, y.Id());
            return curve;
        }

        [Fact]
        public void FormHostingChartDisplayOpensAndPaints()
        {
            Form form;
            WChartDisplay display = ShowDisplay(out form);
            try
            {
                // Show plus the DoEvents in ShowDisplay must already have created the window
                // handle.
                Assert.True(display.IsHandleCreated);
                Assert.NotNull((CChartDisplay)display);
                using (var bitmap = new Bitmap(display.Width, display.Height))
                {
                    display.DrawToBitmap(bitmap, new Rectangle(0, 0, display.Width, display.Height));
                    // the surface covers the client area (no designer label left on it)
                    Assert.Equal(Color.White.ToArgb(), bitmap.GetPixel(display.Width / 2, display.Height / 2).ToArgb());
                    Assert.Equal(Color.White.ToArgb(), bitmap.GetPixel(20, 15).ToArgb());
                }
            }
            finally
            {
                Close(form, display);
            }
        }

        [Fact]
        public void ContextMenuShowsOwnEntriesAndActionsAndGivesTheEntriesBack()
        {
            Form form;
            WChartDisplay display = ShowDisplay(out form);
            try
            {
                // The entry goes into the display's own ContextMenuStrip before showing, so the
                // test can see whether the display moves it into the menu it builds and hands it
                // back afterwards.
                display.ContextMenuStrip.Items.Add("Own entry");
                display.ContextMenuStrip.Show(display, new Point(10, 10));
                Application.DoEvents();
                // The menu actually on screen is read from the private field m_pCurrentContextMenu
                // by reflection; if that field is renamed or removed, GetField returns null and
                // the test fails with a NullReferenceException instead of an assertion.
                var shown = (ContextMenuStrip)typeof(WChartDisplay)
                    .GetField("m_pCurrentContextMenu", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance)
                    .GetValue(display);
                Assert.Equal("Own entry", shown.Items[0].Text);
                // own entry, separator, one entry per allowed action
                Assert.Equal(2 + display.AllowedContextMenuActions.Count, shown.Items.Count);
                shown.Close();
                Application.DoEvents();
                // After the shown menu closes and its messages are processed, the strip the test
                // owns again holds exactly its one entry, so borrowed entries must come back and
                // no action entries may be left in it.
                Assert.Single(display.ContextMenuStrip.Items);
                Assert.Equal("Own entry", display.ContextMenuStrip.Items[0].Text);
            }
            finally
            {
                Close(form, display);
            }
        }

        [Fact]
        public void CartesianChartWithCurveMarkersLegendAndStyleIsCreated()
        {
            Form form;
            WChartDisplay display = ShowDisplay(out form);
            try
            {
                WP_FacCurve curve = BuildChart(display);
                var style = new WP_StyleResource("CStyleResource", "Style0", display);
                var red = new CColor(255, 0, 0);
                style.SetForeground(ref red);
                // The style is attached to the curve by its id string, so it must match the id the
                // style resource was created with.
                curve.GetSPCurveCartesian().SetLineStyleDefault(style.Id());
                var legend = new WP_FacLegend("CFacLegend", "Legend", display);
                var chartIds = new List<string> { "Chart1" };
                legend.SetLegendChartIds(ref chartIds);
                legend.SetVisible(true);
                var cursor = new WP_FacMarker("CFacMarker", "XCursor", display);
                // Cursor and symbol marker are both CFacMarker objects; only the marker type set
                // here tells them apart.
                cursor.SetMarkerType(FacMarkerType.FMT_CURSOR);
                var marker = new WP_FacMarker("CFacMarker", "XMarker1", display);
                marker.SetMarkerType(FacMarkerType.FMT_SYMBOLMARKER);

                foreach (CWrapperHelper o in new CWrapperHelper[] { curve, style, legend, cursor, marker })
                    Assert.True(o.IsValid());
                // ClassName reports the class string given at creation.
                Assert.Equal("CFacLegend", legend.ClassName());

                // the curve's data ids find the data objects again (RSMeasurementChart.EventHandlers.vb)
                var x = new WP_DataEquidistantD(curve.GetSPCurveCartesian().GetData(0u), display);
                var y = new WP_DataArrayD(curve.GetSPCurveCartesian().GetData(1u), display);
                Assert.Equal("X0", x.Id());
                Assert.Equal(0.5, x.GetDelta());
                Assert.Equal(5u, y.GetCount());

                var ids = new List<string>();
                // GetAllObjectIds fills a list the caller supplies; every id created above, data
                // objects and facades alike, must appear in it.
                display.GetAllObjectIds(ids);
                foreach (string id in new[] { "Chart1", "X0", "Y0", "Curve0", "Style0", "Legend", "XCursor", "XMarker1" })
                    Assert.Contains(id, ids);
                // An id that was never created gives a wrapper that reports invalid and a null
                // from FindObject rather than an exception.
                Assert.False(new WP_FacMarker("NoSuchMarker", display).IsValid());
                Assert.Null(display.FindObject("NoSuchMarker"));

                // ids of smart-pointer returns, and facades taking the object another wrapper holds
                Assert.Equal("Curve0", curve.GetSPCurveCartesian().Id());
                Assert.Equal("XCursor", cursor.GetSPMarkerExt().Id());
                Assert.Equal("XCursor", new WP_DisplayObject(display.FindObject("XCursor")).Id());
                // Data() returns the marker's data object, cast to CWrapperHelper so a data-marker
                // facade can wrap the same object; its id is still the marker's id.
                Assert.Equal("XMarker1", new WP_FacDataMarker((CWrapperHelper)marker.Data(), display).Id());
            }
            finally
            {
                Close(form, display);
            }
        }

        [Fact]
        public void MarkerMovedThroughItsDataRaisesPosChanged()
        {
            Form form;
            WChartDisplay display = ShowDisplay(out form);
            try
            {
                WP_FacCurve curve = BuildChart(display);
                var cursor = new WP_FacMarker("CFacMarker", "XCursor", display);
                // The data facade, the GUI-data watcher and the marker share the id XCursor, so
                // setting the data tuple moves the marker and reaches the watcher's PosChanged
                // event.
                var cursorData = new WP_FacDataMarker("XCursor", display);
                var watched = new WFacGuiDataDisplayObject(display, "XCursor");
                var reported = new List<double>();
                // Only X position changes are recorded, so any Y change raised by the same call
                // does not show up in the list.
                watched.PosChanged += (s, e) => { if (e.ChangedPos == DOChangedPos.PosX) reported.Add(e.PosValue); };

                // Axis index 0u with x 1.5 and y 0.0 must give one PosX report of 1.5 and the same
                // value from GetPosX.
                Assert.True(cursorData.SetTuple(FacTupleDataAxes.FTDA_XY, 0u, 1.5, 0.0));
                Assert.Equal(new List<double> { 1.5 }, reported);
                Assert.Equal(1.5, watched.GetPosX());

                // The second move appends its value after the first, showing one event per change
                // in call order.
                cursorData.SetTuple(FacTupleDataAxes.FTDA_XY, 0u, 0.5, 0.0);
                Assert.Equal(new List<double> { 1.5, 0.5 }, reported);

                // a marker following the curve answers the curve's y at its x
                var marker = new WP_FacMarker("CFacMarker", "XMarker1", display);
                marker.SetFollowYData(true);
                // The marker is tied to the curve through the curve's id; with SetFollowYData its
                // y is expected from the trace, not from the 0.0 in the tuple.
                marker.GetSPMarkerExt().SetReferencedTrace(curve.Id());
                new WP_FacDataMarker("XMarker1", display).SetTuple(FacTupleDataAxes.FTDA_XY, 0u, 1.25, 0.0);
                // x 1.25 lies between the curve points (1, 3) and (1.5, 4) of BuildChart's data,
                // and linear interpolation gives 3 + (0.25 / 0.5) * 1 = 3.5; the last argument
                // compares to 9 decimal places.
                Assert.Equal(3.5, new WFacGuiDataDisplayObject(display, "XMarker1").GetPosY(), 9);
            }
            finally
            {
                Close(form, display);
            }
        }

        [Fact]
        public void ViewportSetThroughGuiDataReadsBackAndRaisesViewportChanged()
        {
            Form form;
            WChartDisplay display = ShowDisplay(out form);
            try
            {
                var chart = new WP_FacChartCartesian("CFacChartCartesian", "Chart1", display);
                // The coordinate-system GUI data is bound to the chart by the chart's id, so a
                // viewport set here must show up in the chart's own horizontal scale range.
                var coordinateSystem = new WFacGuiDataCoordinateSystem(display, chart.Id());
                var changes = new List<ViewportChangedArgs>();
                coordinateSystem.ViewportChanged += (s, e) => changes.Add(e);

                Assert.True(coordinateSystem.SetViewportX(2.0, 4.0));
                double min = 0, max = 0;
                Assert.True(coordinateSystem.GetViewportX(ref min, ref max));
                Assert.Equal(2.0, min);
                Assert.Equal(4.0, max);
                // Exactly one ViewportChanged event must follow the first SetViewportX, and its
                // direction must be X.
                Assert.Single(changes);
                Assert.Equal(ViewportChangeDirection.X, changes[0].ChangeDirection);

                // the chart's own scale range is the same viewport
                double sMin = 0, sMax = 0;
                FacScaleType type = FacScaleType.FST_LIN;
                bool automatic = true;
                chart.GetScaleRange(FacScaleOrientation.FSO_HORIZONTAL, ref sMin, ref sMax, ref type, ref automatic);
                Assert.Equal(2.0, sMin);
                Assert.Equal(4.0, sMax);

                // setting the same viewport again changes nothing
                coordinateSystem.SetViewportX(2.0, 4.0);
                Assert.Single(changes);

                var zoomstates = new List<bool>();
                // The handler is attached only after the viewport checks, so the list counts just
                // the zoom change below; a single true entry means one event for one state change.
                coordinateSystem.ZoomstateChanged += (s, e) => zoomstates.Add(e.ZoomActive);
                Assert.True(coordinateSystem.SetZoomstate(true));
                Assert.True(coordinateSystem.GetZoomstate());
                Assert.Equal(new List<bool> { true }, zoomstates);
            }
            finally
            {
                Close(form, display);
            }
        }

        [Fact]
        public void AutomaticScaleRangeAfterAManualOneFollowsTheCurvesDataAndFacData()
        {
            Form form;
            WChartDisplay display = ShowDisplay(out form);
            try
            {
                BuildChart(display);
                var chart = new WP_FacChartCartesian("Chart1", display);
                // The vertical range is made manual first, so the later SetScaleRangeAutomatically
                // has to switch the mode back, which IsScaleRangeSetAutomatically and the
                // automatic flag confirm.
                chart.SetScaleRangeManually(FacScaleOrientation.FSO_VERTICAL, 0.0, 1.0);
                var fac = new WP_FacCurve("CFacCurve", "Curve1", display);
                fac.SetChartId("Chart1");
                // Curve1 gets its values through a FacDataCurve facade rather than data objects
                // built by hand; the last assertion checks that this puts a two-value y array
                // behind the curve.
                var facData = new WP_FacDataCurve("Curve1", display);
                facData.SetData(FacDataAxis.FDA_X, new double[] { 1, 4 });
                facData.SetData(FacDataAxis.FDA_Y, new double[] { -2, 3 });
                Assert.True(chart.SetScaleRangeAutomatically(FacScaleOrientation.FSO_VERTICAL));

                Assert.True(chart.IsScaleRangeSetAutomatically(FacScaleOrientation.FSO_VERTICAL));
                double min = 0, max = 0;
                FacScaleType type = FacScaleType.FST_LIN;
                bool automatic = false;
                chart.GetScaleRange(FacScaleOrientation.FSO_VERTICAL, ref min, ref max, ref type, ref automatic);
                // Automatic ranges span every curve on the chart: y runs from Curve1's -2 to
                // Curve0's 5, and x from Curve0's 0 to Curve1's 4, as the next check expects.
                Assert.Equal(new[] { -2.0, 5.0 }, new[] { min, max });
                Assert.True(automatic);
                // min, max and automatic are reused; each GetScaleRange call overwrites them,
                // which is why automatic reads false after the manual call below.
                chart.GetScaleRange(FacScaleOrientation.FSO_HORIZONTAL, ref min, ref max, ref type, ref automatic);
                Assert.Equal(new[] { 0.0, 4.0 }, new[] { min, max });
                Assert.True(chart.SetScaleRangeManually(FacScaleOrientation.FSO_VERTICAL, 0.0, 1.0));
                chart.GetScaleRange(FacScaleOrientation.FSO_VERTICAL, ref min, ref max, ref type, ref automatic);
                Assert.False(automatic);
                Assert.Equal(2u, new WP_DataArrayD(fac.GetSPCurveCartesian().GetData(1u), display).GetCount());
            }
            finally
            {
                Close(form, display);
            }
        }

        [Fact]
        public void ExportToFileWritesPngThreeTimesTheControlSize()
        {
            Form form;
            WChartDisplay display = ShowDisplay(out form);
            // A unique name in the temp folder keeps repeated runs from clashing, and the finally
            // block removes the file even when an assertion fails.
            string path = Path.Combine(Path.GetTempPath(), "ChartControlTests_" + Guid.NewGuid().ToString("N") + ".png");
            try
            {
                BuildChart(display);
                // The second argument is a size factor: the checks below expect three times the
                // control's width and height, 960 x 600 if the display keeps its 320 x 200 size.
                Assert.True(display.ExportToFile(path, 3));
                byte[] head = new byte[8];
                // Only the first eight bytes are read and compared with the fixed signature before
                // the image is decoded below.
                using (var stream = File.OpenRead(path)) stream.Read(head, 0, 8);
                Assert.Equal(new byte[] { 0x89, 0x50, 0x4E, 0x47, 0x0D, 0x0A, 0x1A, 0x0A }, head);
                // Image.FromFile keeps the file locked until the image is disposed, so this using
                // block must end before the finally block deletes the file.
                using (var image = Image.FromFile(path))
                {
                    Assert.Equal(3 * display.Width, image.Width);
                    Assert.Equal(3 * display.Height, image.Height);
                }
            }
            finally
            {
                if (File.Exists(path)) File.Delete(path);
                Close(form, display);
            }
        }
    }
}
