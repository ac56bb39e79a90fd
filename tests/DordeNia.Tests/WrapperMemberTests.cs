/*
 * Checks the CChartDisplay wrapper layer directly, without any form. Objects are created through
 * the smart pointer constructor that takes a class name and an id. Their native address is then
 * taken from the smart pointer, and typed CI* wrappers built on that address set and read values.
 * Each display-based test owns a CChartDisplay inside a using block, while the value wrappers are
 * tested on their own. The last test registers a native change callback and reads through the same
 * wrapper during a set call.
 */
using System;
using System.Collections.Generic;
using DordeNia;
using Xunit;

namespace DordeNia.Tests
{
    /// <summary>
    /// The CI*, CSmartPtr_* and value wrapper members against the engine stand-in: what is set on a
    /// native object through a wrapper is read back through a wrapper, and list arguments cross the
    /// boundary in both directions.
    /// </summary>
    public class WrapperMemberTests
    {
        /// <summary>Creates (class, id) in the display through the smart pointer constructor.</summary>
        private static CSmartPtr_CBaseObject_IBaseObject Create(CChartDisplay display, string className, string id)
        {
            // The assert message names the class and id, so a failed creation shows which object
            // was missing.
            var sp = new CSmartPtr_CBaseObject_IBaseObject(className, id, display);
            Assert.True(sp.IsValid(), className + " " + id + " was not created");
            return sp;
        }

        /// <summary>The native address the smart pointer holds, for an interface wrapper of another type.</summary>
        private static unsafe IntPtr Address(CIBaseObject o)
        {
            return new IntPtr(o.Reference);
        }

        [Fact]
        public void CreatedObjectIsFoundByIdAndKnowsItsId()
        {
            using (var display = new CChartDisplay())
            {
                var created = Create(display, "CFacChartCartesian", "chart1");
                // The constructor that takes only an id and the display looks up an existing
                // object. Equal addresses show that it found the created native object, and an
                // unknown id gives an invalid pointer rather than an exception.
                var found = new CSmartPtr_CBaseObject_IBaseObject("chart1", display);
                Assert.True(found.IsValid());
                Assert.Equal(Address(created), Address(found));
                Assert.Equal("chart1", found.GetId());
                Assert.False(new CSmartPtr_CBaseObject_IBaseObject("no such id", display).IsValid());
            }
        }

        [Fact]
        public void ScaleRangeSetManuallyIsReadBackPerOrientation()
        {
            using (var display = new CChartDisplay())
            {
                var chart = new CIFacChartCartesian(Address(Create(display, "CFacChartCartesian", "chart1")));
                Assert.True(chart.SetScaleRangeManually(FacScaleOrientation.FSO_HORIZONTAL, -2.5, 40.0));
                // The vertical range uses the overload that also takes a scale type, here
                // logarithmic.
                Assert.True(chart.SetScaleRangeManually(FacScaleOrientation.FSO_VERTICAL, 1.0, 3.0, FacScaleType.FST_LOG));

                double min = 0, max = 0;
                FacScaleType type = FacScaleType.FST_LIN;
                bool automatic = false;
                // The same locals are reused for both orientations, and for the horizontal one
                // only min and max are checked.
                chart.GetScaleRange(FacScaleOrientation.FSO_HORIZONTAL, ref min, ref max, ref type, ref automatic);
                Assert.Equal(-2.5, min);
                Assert.Equal(40.0, max);

                chart.GetScaleRange(FacScaleOrientation.FSO_VERTICAL, ref min, ref max, ref type, ref automatic);
                Assert.Equal(1.0, min);
                Assert.Equal(3.0, max);
                Assert.Equal(FacScaleType.FST_LOG, type);
            }
        }

        [Fact]
        public void DataArrayCountFollowsTheValuesHandedIn()
        {
            using (var display = new CChartDisplay())
            {
                var data = new CIDataArray_double(Address(Create(display, "CDataArray_double", "data1")));
                double[] values = { 1.0, 2.0, 4.0 };
                data.SetValuesAndAdjustCount(ref values, 0);
                Assert.Equal(3u, data.GetCount());

                List<double> fewer = new List<double> { 8.0, 16.0 };
                // The list overload with two values shrinks the count from 3 to 2, so the count
                // follows the latest values handed in.
                data.SetValuesAndAdjustCount(ref fewer, 0);
                Assert.Equal(2u, data.GetCount());
            }
        }

        [Fact]
        public void MarkerPositionIsItsDataTuple()
        {
            using (var display = new CChartDisplay())
            {
                var marker = new CIFacMarker(Address(Create(display, "CFacMarker", "marker1")));
                Assert.True(marker.Data().SetTuple(FacTupleDataAxes.FTDA_XY, 0, 2.5, 7.25));

                double x = 0, y = 0, z = 0;
                // The position is read through the marker extension's display object at hot spot
                // 0. x and y must equal the tuple values, and z is not checked.
                marker.GetSPMarkerExt().DisplayObject().GetPhysicalHotSpotPosition3D(0, ref x, ref y, ref z);
                Assert.Equal(2.5, x);
                Assert.Equal(7.25, y);
            }
        }

        [Fact]
        public void StringListArgumentIsConvertedAndBack()
        {
            using (var display = new CChartDisplay())
            {
                var obj = Create(display, "CFacChartCartesian", "chart1");
                // The non-ASCII "ä" checks that the conversion keeps characters beyond ASCII.
                var sent = new List<string> { "Font", "Background", "Ränder" };
                Assert.True(obj.SetFixedProperties(ref sent));

                List<string> received = new List<string>();
                Assert.True(obj.GetFixedProperties(ref received));
                Assert.Equal(new List<string> { "Font", "Background", "Ränder" }, received);
                // the list handed in is left as it was
                Assert.Equal(3, sent.Count);
            }
        }

        [Fact]
        public void ValueWrappersHoldWhatTheyAreBuiltWith()
        {
            var q = new CQuantity(12.5, QuantityUnit.QU_POINT, "Title");
            Assert.Equal(12.5, q.GetValue());
            Assert.Equal(QuantityUnit.QU_POINT, q.GetUnit());
            q.SetValue(-3.0);
            q.SetUnit(QuantityUnit.QU_PIXEL);
            Assert.Equal(-3.0, q.GetValue());
            Assert.Equal(QuantityUnit.QU_PIXEL, q.GetUnit());

            var p = new CPoint_double(1.5, -4.0);
            Assert.Equal(1.5, p.X());
            Assert.Equal(-4.0, p.Y());

            // Width is 11-1=10 and Height is 7-2=5, so the arguments are the two corners rather
            // than a position and a size.
            var r = new CRect_float(1f, 2f, 11f, 7f);
            Assert.Equal(10f, r.Width());
            Assert.Equal(5f, r.Height());

            // Only the first 4 characters of "abcdef" are kept, giving a Count of 4 and Values of
            // "abcd".
            var m = new CMemoryPointer_char("abcdef", 4);
            Assert.Equal(4u, m.Count());
            Assert.Equal("abcd", m.Values());
        }

        [Fact]
        public void QuantityPassedToAnAxisLabelIsReadBack()
        {
            using (var display = new CChartDisplay())
            {
                var label = new CIAxisLabel(Address(Create(display, "CAxisLabel", "label1")));
                CQuantity offset = new CQuantity(-20.0, QuantityUnit.QU_PIXEL, "UnitLabelPosition");
                // The offset is passed by ref, and a separate CQuantity returned by the getter is
                // checked for both value and unit.
                label.SetUnitLabelXOffset(ref offset);
                CQuantity back = label.GetUnitLabelXOffset();
                Assert.Equal(-20.0, back.GetValue());
                Assert.Equal(QuantityUnit.QU_PIXEL, back.GetUnit());
            }
        }

        [Fact]
        public unsafe void CallOnTheSameWrapperFromAGuiDataCallbackLeavesTheOuterCallsListIntact()
        {
            using (var display = new CChartDisplay())
            {
                var chart = Create(display, "CFacChartCartesian", "chart1");
                // One wrapper for the chart's GUI data: the viewport set through it is read back through
                // it from the change callback, inside the setting call (as a ViewportChanged handler does).
                var view = new CIFacGuiData(new IntPtr(NativeMethods.GuiDataOf(Address(chart).ToPointer())));
                var readInCallback = new List<double>();
                // The callback reacts only to sub-item 0. It reads through the same view into a
                // fresh list and appends the result to readInCallback.
                Action<IntPtr, int, int> changed = (guiData, subItem, cookie) =>
                {
                    if (subItem != 0) return;
                    var inner = new List<double>();
                    view.GetDataArray(0, ref inner);
                    readInCallback.AddRange(inner);
                };
                Action<IntPtr, int> terminated = (guiData, cookie) => { };
                // The native callback object is built from the two delegates and connected to the
                // view on sub-item 0.
                IFacGuiDataCallback callback = new CIFacGuiDataCallback(new IntPtr(NativeMethods.GuiDataCallbackNew(changed, terminated)));
                Assert.True(view.Connect(ref callback, 0));

                var viewport = new List<double> { 2.0, 4.0 };
                // readInCallback holding 2 and 4 shows that the callback ran inside SetDataArray
                // and saw the new values. viewport still holding 2 and 4 shows that the inner read
                // did not overwrite the outer call's list.
                Assert.True(view.SetDataArray(0, ref viewport));
                Assert.Equal(new List<double> { 2.0, 4.0 }, readInCallback);
                Assert.Equal(new List<double> { 2.0, 4.0 }, viewport);
                // The disconnect uses the same callback and sub-item 0 that were used to connect.
                view.Disconnect(ref callback, 0);
            }
        }
    }
}
