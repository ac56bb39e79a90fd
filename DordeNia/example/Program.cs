// DordeNia as a library: a small WinForms program that hosts the WChartDisplay control, builds a cartesian
// chart with a curve, a marker and a legend, a polar chart and a histogram (each chart in a layout cell of
// the display), and exports the picture.
//   DordeNiaExample.exe [picture.png] [--show]
// Without --show the window closes after the export; the exit code is 0 when the picture was written.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using DordeNia;

namespace DordeNiaExample
{
    internal static class Program
    {
        [STAThread]
        private static int Main(string[] args)
        {
            string picture = Path.GetFullPath(args.FirstOrDefault(a => !a.StartsWith("--")) ?? "DordeNiaExample.png");
            bool show = args.Contains("--show");

            Application.EnableVisualStyles();
            var form = new Form { Text = "DordeNia example", ClientSize = new Size(800, 600) };
            var display = new WChartDisplay { Dock = DockStyle.Fill };
            form.Controls.Add(display);
            form.Show();
            Application.DoEvents();

            // two rows and two columns of layout cells, split in the middle
            display.SetAllCellRowPos(new List<double> { 0.0, 0.5, 1.0 });
            display.SetAllCellColumnPos(new List<double> { 0.0, 0.5, 1.0 });
            display.AdjustCellCount();

            BuildCartesianChart(display);
            BuildPolarChart(display);
            BuildHistogram(display);
            display.TriggerOneUpdate();

            // the marker follows the curve: its y is the curve's y at the marker's x
            var peak = new WFacGuiDataDisplayObject(display, "Peak");
            Console.WriteLine("marker 'Peak' at x = {0:0.###}, y = {1:0.###}", peak.GetPosX(), peak.GetPosY());

            var ids = new List<string>();
            display.GetAllObjectIds(ids);
            Console.WriteLine("objects: " + string.Join(", ", ids));

            bool exported = display.ExportToFile(picture, 1);
            Console.WriteLine(exported ? "picture written: {0} ({1} x {2})" : "export failed: {0}", picture, display.Width, display.Height);

            if (show)
                Application.Run(form);
            else
                form.Close();
            display.Dispose();
            form.Dispose();
            return exported && File.Exists(picture) ? 0 : 1;
        }

        /// <summary>Cell (0,0): a damped sine as a curve on an equidistant x, a marker on it and a legend.</summary>
        private static void BuildCartesianChart(WChartDisplay display)
        {
            var chart = new WP_FacChartCartesian("CFacChartCartesian", "Cartesian", display);
            chart.SetCellPos(0, 0);
            string title = "Damped sine";
            chart.SetChartTitle(ref title);
            chart.SetScaleRangeManually(FacScaleOrientation.FSO_HORIZONTAL, 0.0, 10.0);
            chart.SetScaleRangeManually(FacScaleOrientation.FSO_VERTICAL, -1.0, 1.0);
            chart.SetVisible(true);

            var x = new WP_DataEquidistantD("CDataEquidistantD", "SineX", display);
            x.SetStart(0.0);
            x.SetDelta(0.1);
            var y = new WP_DataArrayD("CDataArrayD", "SineY", display);
            double[] values = Enumerable.Range(0, 101).Select(i => Math.Exp(-i * 0.1 / 4) * Math.Sin(2 * i * 0.1)).ToArray();
            y.SetValuesAndAdjustCount(ref values, 0);

            var curve = new WP_FacCurve("CFacCurve", "Sine", display);
            curve.SetChartId(chart.Id());
            string legendText = "exp(-x/4) sin(2x)";
            curve.SetLegendTitle(ref legendText);
            curve.GetSPCurveCartesian().SetData(0, x.Id());
            curve.GetSPCurveCartesian().SetData(1, y.Id());

            var marker = new WP_FacMarker("CFacMarker", "Peak", display);
            marker.SetChartId(chart.Id());
            marker.SetMarkerType(FacMarkerType.FMT_SYMBOLMARKER);
            marker.SetFollowYData(true);
            marker.GetSPMarkerExt().SetReferencedTrace(curve.Id());
            new WP_FacDataMarker(marker.Id(), display).SetTuple(FacTupleDataAxes.FTDA_XY, 0u, 0.75, 0.0);

            var legend = new WP_FacLegend("CFacLegend", "Legend", display);
            legend.SetChartId(chart.Id());
            var charts = new List<string> { chart.Id() };
            legend.SetLegendChartIds(ref charts);
            legend.SetHorizontalPosition(FacLegendHorizontalPosition.FLHP_RIGHT);
            legend.SetVisible(true);
        }

        /// <summary>Cell (0,1): a three-leaved rose r = |cos(3 phi)| in a polar chart.</summary>
        private static void BuildPolarChart(WChartDisplay display)
        {
            var chart = new WP_FacChartPolar("CFacChartPolar", "Polar", display);
            chart.SetCellPos(0, 1);
            string title = "Rose";
            chart.SetChartTitle(ref title);
            chart.SetScaleRangeManually(FacScaleOrientation.FSO_RADIAL, 0.0, 1.0);
            chart.SetVisible(true);

            var rose = new WP_FacCurve("CFacCurve", "Rose", display);
            rose.SetChartId(chart.Id());
            double[] phi = Enumerable.Range(0, 361).Select(i => (double)i).ToArray();
            double[] r = phi.Select(p => Math.Abs(Math.Cos(3 * p * Math.PI / 180))).ToArray();
            var data = new WP_FacDataCurve(rose.Id(), display);
            data.SetData(FacDataAxis.FDA_X, phi);
            data.SetData(FacDataAxis.FDA_Y, r);
        }

        /// <summary>Cell (1,0): a histogram of 10 bars in a cartesian chart.</summary>
        private static void BuildHistogram(WChartDisplay display)
        {
            var chart = new WP_FacChartCartesian("CFacChartCartesian", "Bars", display);
            chart.SetCellPos(1, 0);
            string title = "Histogram";
            chart.SetChartTitle(ref title);
            chart.SetVisible(true);

            var histogram = new WP_FacHistogram("CFacHistogram", "Counts", display);
            histogram.SetChartId(chart.Id());
            histogram.SetBarOrientation(FacBarOrientation.FBO_VERTICAL);
            histogram.SetRepresentationMode(FacRepresentationMode.FRM_EQUIDISTANT_AUTOWIDTH);
            double[] counts = { 1, 3, 7, 12, 18, 17, 11, 6, 3, 1 };
            new WP_FacDataHistogram(histogram.Id(), display).SetData(FacDataAxis.FDA_Y, counts);
        }
    }
}
