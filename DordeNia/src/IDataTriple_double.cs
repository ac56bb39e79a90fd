/*
 * Declares a COM contract for a single triple of doubles. It can be set all at once or one
 * component at a time through SetX, SetY and SetZ, with axis and scale types keyed by an int and a
 * double not-a-number value.
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    [ComVisible(true), Guid("ADDD638B-A824-4db9-9D8F-618F31CA6C83"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IDataTriple_double
    {
        /// <summary>
        /// Sets all three components in one call; the single setters below change one at a time.
        /// </summary>
        void SetTriple(double Arg1, double Arg2, double Arg3);

        void SetX(double Arg1);

        void SetY(double Arg1);

        void SetZ(double Arg1);

        void SetAxisType(int Arg1, AxisType Arg2);

        AxisType GetAxisType(int Arg1);

        void SetScaleType(int Arg1, ScaleType Arg2);

        ScaleType GetScaleType(int Arg1);

        void SetNotANumberValue(double Arg1);

        double GetNotANumberValue();
    }
}
