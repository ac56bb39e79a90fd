/*
 * Holds a native two-int point in memory returned by CopyObject and reads or changes it through
 * CallNative. Each constructor sets Reference from CopyObject with a size of 8. The IntPtr form
 * passes Arg's address, the other two pass null, and the (int, int) form then calls the native
 * constructor with the CPoint_int0 list. X, Y, Set, SetX and SetY forward to native members of the
 * same names, so the point's values are reached only through Reference. The IntPtr constructor
 * guards failures with ok/finally, while the others use catch-and-rethrow, and both paths call
 * Dispose(true) on an exception.
 */
using System;
using System.Collections.Generic;

using CalteVik;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native CPoint&lt;int&gt;. It has only the IntPtr constructor: no parameterless
    /// constructor, no raw-pointer constructor and no SetIFReference.
    /// </summary>
    public class CPoint_int : CWrapperHelper
    {
        /// <summary>
        /// This pointer is set from CopyObject's result, never from Arg directly.
        /// </summary>
        public unsafe CalteVik.cu* Reference;
    
    
        /// <summary>
        /// IntPtr.Zero makes Arg.ToPointer() a null pointer, so CopyObject gets the same null
        /// source that the parameterless constructor passes.
        /// </summary>
        public unsafe CPoint_int(System.IntPtr Arg)
        {
            bool ok = false;
            try
            {
                // 8 is the size of two 4-byte ints, X and Y, matching the int,int lists of
                // CPoint_int0 and Set4. A different point layout would need a different size here.
                Reference = (CalteVik.cu*)CopyObject(Arg.ToPointer(), 8);
                ok = true;
            }
            finally
            {
                if (!ok)
                    Dispose(true);
            }
        }
    
    

    
        /// <summary>
        /// Two constructor overloads: one takes two ints and CPoint_int1 takes none.
        /// </summary>
        private List<string> CPoint_int0_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
    		Params.Add("int");
            return Params;
        }
    
    
        private List<string> CPoint_int1_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> X2_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> Y3_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// Same int, int layout as the native constructor list, with x in slot 0 and y in slot 1.
        /// </summary>
        private List<string> Set4_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
    		Params.Add("int");
            return Params;
        }
    
    
        private List<string> SetX5_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
            return Params;
        }
    
    
        private List<string> SetY6_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
            return Params;
        }
    
    
        private List<string> GetMagnitudeSquare7_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> Normalize8_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> ScalarProduct9_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CPoint<int>");
            return Params;
        }
    
    
        /// <summary>
        /// Both operator___equal lists hold the same single CPoint&lt;int&gt; parameter. Only the
        /// suffix keeps the method names apart.
        /// </summary>
        private List<string> operator___equal10_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CPoint<int>");
            return Params;
        }
    
    
        private List<string> operator___equal11_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CPoint<int>");
            return Params;
        }
    
    
        private List<string> operator__mul__equal12_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
            return Params;
        }
    
    
        private List<string> operator__equal__equal13_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CPoint<int>");
            return Params;
        }
    
    
        private List<string> operator__not__equal14_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CPoint<int>");
            return Params;
        }
    
    
        /// <summary>
        /// IsLeft takes two CPoint&lt;int&gt; pointers, while ScalarProduct and the operators take
        /// the point by value.
        /// </summary>
        private List<string> IsLeft15_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CPoint<int>*");
    		Params.Add("CalteVik::CPoint<int>*");
            return Params;
        }
    

        /// <summary>
        /// A zeroed native point.
        /// </summary>
        public unsafe CPoint_int()
        {
            try
            {
                // Any exception from CopyObject runs Dispose(true) and is then rethrown unchanged
                // by the bare throw, so the caller sees the original exception.
                Reference = (CalteVik.cu*)CopyObject(null, 8);
            }
            catch
            {
                Dispose(true);
                throw;
            }
        }

        /// <summary>
        /// The order matters: Reference must be set by CopyObject before CallNative, because the
        /// native constructor is sent to that pointer. CPoint_int(5, -2) sends {5, -2} against the
        /// int, int list. If either step throws, the catch block disposes the wrapper and rethrows.
        /// </summary>
        public unsafe CPoint_int(int x, int y)
        {
            try
            {
                Reference = (CalteVik.cu*)CopyObject(null, 8);
                object[] __Args = new object[] { x, y };
                CallNative(Reference, "CPoint_int", CPoint_int0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            }
            catch
            {
                Dispose(true);
                throw;
            }
        }

        /// <summary>
        /// The (int) unboxing requires a boxed int back from CallNative, and a null result throws
        /// NullReferenceException.
        /// </summary>
        public virtual unsafe int X()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "X", X2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        public virtual unsafe int Y()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "Y", Y3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        /// <summary>
        /// Sends both coordinates in one call. It has the same argument layout as the (int, int)
        /// constructor but uses the "Set" member name.
        /// </summary>
        public virtual unsafe void Set(int x, int y)
        {
            object[] __Args = new object[] { x, y };
            CallNative(Reference, "Set", Set4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Sends only x. SetY is the matching call for y.
        /// </summary>
        public virtual unsafe void SetX(int x)
        {
            object[] __Args = new object[] { x };
            CallNative(Reference, "SetX", SetX5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetY(int y)
        {
            object[] __Args = new object[] { y };
            CallNative(Reference, "SetY", SetY6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }
    }
}
