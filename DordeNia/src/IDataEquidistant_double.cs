/*
 * Declares a COM contract for data described only by a double start and a double delta, each with
 * a getter, plus axis and scale type settings; there is no value array and no not-a-number value.
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    [ComVisible(true), Guid("4F106CA2-A98B-43ff-BCA8-49736F20958A"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IDataEquidistant_double
    {
        void SetStart(double Arg1);

        void SetDelta(double Arg1);

        double GetStart();

        double GetDelta();

        void SetAxisType(AxisType Arg1);

        AxisType GetAxisType();

        void SetScaleType(ScaleType Arg1);

        ScaleType GetScaleType();
    }
}
