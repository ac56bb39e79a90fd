/*
 * Wraps a raw pointer to a native CalteVik.I3DCoordinateSystem and forwards each interface member
 * to the inherited CallNative. Every public method boxes its arguments into an object array in
 * declaration order. It passes that array with the stored Reference, the native member name, a
 * newly built list of native parameter type names, its own MethodInfo and the managed and native
 * return types, then casts or unboxes the result. Parameters declared ref are read back from the
 * array by index after the call, which is how values placed there during the call reach the
 * caller. Reference must be set by a constructor or SetIFReference before any member is used. The
 * signature list chosen for each overload must line up entry for entry with the array that
 * overload builds.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
    public partial class CI3DCoordinateSystem : CWrapperHelper, DordeNia.I3DCoordinateSystem
    {
        // the unmanaged reference pointer for this wrapper object
        public unsafe CalteVik.I3DCoordinateSystem* Reference;
        // constructor
        public unsafe CI3DCoordinateSystem()
        {
            // Leaves Reference null, so SetIFReference must supply a pointer before any member
            // reaches the native object. Assigning null cannot throw, so Dispose(true) is never
            // reached from this constructor.
            bool ok = false;
            try
            {
                this.Reference = null;
                ok = true;
            }
            finally
            {
                if (!ok)
                {
                    Dispose(true);
                }
            }

        }
        // constructor
        public unsafe CI3DCoordinateSystem(System.IntPtr Arg)
        {
            // Stores Arg's pointer as-is, with no copy and no null check. The native object must
            // stay valid while this wrapper uses it, and IntPtr.Zero gives a null Reference.
            bool ok = false;
            try
            {
                // ToPointer returns the address held in Arg, and the cast reinterprets it with no
                // type check, so Arg must already point to an I3DCoordinateSystem.
                this.Reference = (CalteVik.I3DCoordinateSystem*)Arg.ToPointer();
                ok = true;
            }
            finally
            {
                // ok is set only after the assignment succeeds, so this block disposes only when
                // the try block was left by an exception. That exception then continues to the
                // caller without a catch and rethrow.
                if (!ok)
                {
                    Dispose(true);
                }
            }

        }
        // constructor
        public unsafe CI3DCoordinateSystem(CalteVik.I3DCoordinateSystem* Arg)
        {
            // Same as the IntPtr overload, but takes the typed pointer directly.
            bool ok = false;
            try
            {
                this.Reference = Arg;
                ok = true;
            }
            finally
            {
                if (!ok)
                {
                    Dispose(true);
                }
            }

        }
        /// <summary>
        /// Swaps the stored pointer only. Nothing is called on the previous pointer, and a null Arg
        /// is accepted.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.I3DCoordinateSystem* Arg)
        {
            this.Reference = (CalteVik.I3DCoordinateSystem*)Arg;
        }
        /// <summary>
        /// These lists give each interface member's native parameter types in call order. An empty
        /// list means no parameters, and the suffix separates overloads.
        /// </summary>
        private System.Collections.Generic.List<string> BaseObject0_Signature()
        {
            // Each call builds a new list, so a caller that changes the returned list does not
            // affect later calls.
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        private System.Collections.Generic.List<string> CoordinateSystem1_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        private System.Collections.Generic.List<string> SetDiagramArea2_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // SetDiagramArea passes its string argument in this single slot. Turning the managed
            // string into the native char* is left to CallNative.
            ret.Add("char*");
            return ret;
        }
        private System.Collections.Generic.List<string> GetDiagramArea3_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        /// <summary>
        /// Four ints, told apart only by position.
        /// </summary>
        private System.Collections.Generic.List<string> GetDiagramAreaGeometry4_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // The four entries pair by position with iLeft, iTop, iWidth and iHeight, in the order
            // GetDiagramAreaGeometry boxes them into __Args.
            ret.Add("int");
            ret.Add("int");
            ret.Add("int");
            ret.Add("int");
            return ret;
        }
        private System.Collections.Generic.List<string> SetScale5_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // The order is int then char*, matching SetScale's iIndex then pID.
            ret.Add("int");
            ret.Add("char*");
            return ret;
        }
        private System.Collections.Generic.List<string> GetScale6_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // GetScale sends only the index. Its char* appears as the native return type passed to
            // CallNative, not in this list.
            ret.Add("int");
            return ret;
        }
        private System.Collections.Generic.List<string> SetScaleAspectRatio7_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("float");
            ret.Add("float");
            ret.Add("float");
            return ret;
        }
        private System.Collections.Generic.List<string> GetScaleAspectRatio8_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // Lists the same three floats as the setter. The ref behaviour of GetScaleAspectRatio
            // comes from copying __Args back after the call, not from anything in this list.
            ret.Add("float");
            ret.Add("float");
            ret.Add("float");
            return ret;
        }
        private System.Collections.Generic.List<string> SetLocalModelMatrix9_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // The matrix type is written without pointer or reference marks, even though
            // SetLocalModelMatrix takes it by ref and reads it back from __Args[0].
            ret.Add("CalteVik::C4DMatrix<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetLocalModelMatrix10_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C4DMatrix<float>");
            return ret;
        }
        /// <summary>
        /// This 3D variant takes a pair of C3DPoint&lt;double&gt;, while the two World variants
        /// below take C3DPoint&lt;float&gt;.
        /// </summary>
        private System.Collections.Generic.List<string> GetViewportBackFront3D11_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C3DPoint<double>");
            ret.Add("CalteVik::C3DPoint<double>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetViewportWorld12_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // This list has the same two entries as GetViewportBackFrontWorld13_Signature. Only
            // the native member name passed to CallNative tells the two calls apart.
            ret.Add("CalteVik::C3DPoint<float>");
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetViewportBackFrontWorld13_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C3DPoint<float>");
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        /// <summary>
        /// GetPosition14 and GetPosition15 share the three doubles and the trailing
        /// CPoint&lt;float&gt;. Only 14 has three ScaleType entries between them.
        /// </summary>
        private System.Collections.Generic.List<string> GetPosition14_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("double");
            ret.Add("double");
            ret.Add("double");
            // The three ScaleType entries follow all three doubles rather than being interleaved
            // with them, so the public overload must box its arguments in that grouping.
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::CPoint<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetPosition15_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("double");
            ret.Add("double");
            ret.Add("double");
            ret.Add("CalteVik::CPoint<float>");
            return ret;
        }
        /// <summary>
        /// Same as GetPosition14, plus a CoordinateType just before the CPoint&lt;float&gt;.
        /// </summary>
        private System.Collections.Generic.List<string> GetPositionScaled16_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("double");
            ret.Add("double");
            ret.Add("double");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::CoordinateType");
            ret.Add("CalteVik::CPoint<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetPositionFromWorld17_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C3DPoint<float>");
            // The world point comes first and the output point second, matching
            // GetPositionFromWorld's argument order.
            ret.Add("CalteVik::CPoint<float>");
            return ret;
        }
        /// <summary>
        /// GetWorldCoordinate18 and GetWorldCoordinate19 differ only by the ScaleType between the
        /// double and the float.
        /// </summary>
        private System.Collections.Generic.List<string> GetWorldCoordinate18_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // int, double, ScaleType, float: the ScaleType overload of GetWorldCoordinate boxes
            // eDataScaleType third and so reads fWorld back from index 3.
            ret.Add("int");
            ret.Add("double");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("float");
            return ret;
        }
        private System.Collections.Generic.List<string> GetWorldCoordinate19_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            ret.Add("double");
            ret.Add("float");
            return ret;
        }
        private System.Collections.Generic.List<string> GetWorldCoordinates20_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // Three doubles and then the output point, so GetWorldCoordinates reads world back
            // from index 3.
            ret.Add("double");
            ret.Add("double");
            ret.Add("double");
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        /// <summary>
        /// Same shape as GetPositionScaled16, but it ends in C3DPoint&lt;float&gt; instead of
        /// CPoint&lt;float&gt;.
        /// </summary>
        private System.Collections.Generic.List<string> GetWorldCoordinatesScaled21_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("double");
            ret.Add("double");
            ret.Add("double");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::CoordinateType");
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetValueFromWorld22_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // The order int, float, double follows iIndex, fWorld and dValue. Only dValue is read
            // back afterwards.
            ret.Add("int");
            ret.Add("float");
            ret.Add("double");
            return ret;
        }
        /// <summary>
        /// Takes one C3DPoint&lt;float&gt; and one C3DPoint&lt;double&gt;. The single-value
        /// GetValueFromWorld22 uses int, float and double instead.
        /// </summary>
        private System.Collections.Generic.List<string> GetValuesFromWorld23_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C3DPoint<float>");
            ret.Add("CalteVik::C3DPoint<double>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetScaleOrientation3D24_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // A single int for the index. The result type is given to CallNative separately as
            // CalteVik::ScaleOrientation3D.
            ret.Add("int");
            return ret;
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // No arguments, so the array is empty and nothing is read back. The result is cast
            // straight to the smart-pointer wrapper type.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CCoordinateSystem_ICoordinateSystem CoordinateSystem()
        {
            object[] __Args = new object[] { };
            // Same shape as BaseObject, differing only in member name, signature list and return
            // types.
            object __RetVal = CallNative(Reference, "CoordinateSystem", CoordinateSystem1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystem_ICoordinateSystem), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystem,CalteVik::ICoordinateSystem>", __Args);
            return (CSmartPtr_CCoordinateSystem_ICoordinateSystem)__RetVal;
        }

        public virtual unsafe bool SetDiagramArea(string pId)
        {
            // pId is boxed as the only argument. A null string goes in as a null entry, since
            // nothing here checks it.
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetDiagramArea", SetDiagramArea2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetDiagramArea()
        {
            object[] __Args = new object[] { };
            // The managed return type is string while the native one is char*. A null result casts
            // to a null string without error.
            object __RetVal = CallNative(Reference, "GetDiagramArea", GetDiagramArea3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void GetDiagramAreaGeometry(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight)
        {
            // The ints are boxed as copies, so the caller's variables change only through the
            // copy-back on the next line.
            object[] __Args = new object[] { iLeft, iTop, iWidth, iHeight };
            CallNative(Reference, "GetDiagramAreaGeometry", GetDiagramAreaGeometry4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Each slot is unboxed into its ref parameter, indexes 0 to 3. If a slot is left
            // unchanged by the call, the caller keeps the value it passed in, and a slot holding
            // anything but a boxed int throws.
            iLeft = (int)__Args[0]; iTop = (int)__Args[1]; iWidth = (int)__Args[2]; iHeight = (int)__Args[3];
        }

        public virtual unsafe bool SetScale(int iIndex, string pID)
        {
            // The argument order iIndex then pID must match SetScale5_Signature, which lists int
            // then char*.
            object[] __Args = new object[] { iIndex, pID };
            object __RetVal = CallNative(Reference, "SetScale", SetScale5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetScale(int iIndex)
        {
            object[] __Args = new object[] { iIndex };
            // The boxed index is the only argument, and a null result casts to a null string.
            object __RetVal = CallNative(Reference, "GetScale", GetScale6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetScaleAspectRatio(float fAspectX, float fAspectY, float fAspectZ)
        {
            // The three floats go in by value and nothing is read back. The bool unboxing throws
            // if CallNative returns null.
            object[] __Args = new object[] { fAspectX, fAspectY, fAspectZ };
            object __RetVal = CallNative(Reference, "SetScaleAspectRatio", SetScaleAspectRatio7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetScaleAspectRatio(ref float fAspectX, ref float fAspectY, ref float fAspectZ)
        {
            object[] __Args = new object[] { fAspectX, fAspectY, fAspectZ };
            object __RetVal = CallNative(Reference, "GetScaleAspectRatio", GetScaleAspectRatio8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The aspect values are copied back in the same X, Y, Z order they were boxed in.
            // Changing one order without the other would swap axes in the result.
            fAspectX = (float)__Args[0]; fAspectY = (float)__Args[1]; fAspectZ = (float)__Args[2];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetLocalModelMatrix(ref C4DMatrix_float LocalModelMatrix)
        {
            // Although this is a setter, the matrix is passed by ref and reassigned from __Args[0]
            // after the call, so the caller ends up with whatever that slot holds.
            object[] __Args = new object[] { LocalModelMatrix };
            object __RetVal = CallNative(Reference, "SetLocalModelMatrix", SetLocalModelMatrix9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            LocalModelMatrix = (C4DMatrix_float)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetLocalModelMatrix(ref C4DMatrix_float LocalModelMatrix)
        {
            object[] __Args = new object[] { LocalModelMatrix };
            // Same pattern as SetLocalModelMatrix, using GetLocalModelMatrix10_Signature and the
            // same copy-back from slot 0.
            object __RetVal = CallNative(Reference, "GetLocalModelMatrix", GetLocalModelMatrix10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            LocalModelMatrix = (C4DMatrix_float)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetViewportBackFront3D(ref C3DPoint_double ViewBack, ref C3DPoint_double ViewFront)
        {
            object[] __Args = new object[] { ViewBack, ViewFront };
            object __RetVal = CallNative(Reference, "GetViewportBackFront3D", GetViewportBackFront3D11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // ViewBack comes from slot 0 and ViewFront from slot 1, so swapping the boxing order
            // above would swap the results.
            ViewBack = (C3DPoint_double)__Args[0]; ViewFront = (C3DPoint_double)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetViewportWorld(ref C3DPoint_float ViewWorldMin, ref C3DPoint_float ViewWorldMax)
        {
            object[] __Args = new object[] { ViewWorldMin, ViewWorldMax };
            object __RetVal = CallNative(Reference, "GetViewportWorld", GetViewportWorld12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The minimum point comes from slot 0 and the maximum from slot 1, following the order
            // they were boxed in.
            ViewWorldMin = (C3DPoint_float)__Args[0]; ViewWorldMax = (C3DPoint_float)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetViewportBackFrontWorld(ref C3DPoint_float ViewBackWorld, ref C3DPoint_float ViewFrontWorld)
        {
            object[] __Args = new object[] { ViewBackWorld, ViewFrontWorld };
            object __RetVal = CallNative(Reference, "GetViewportBackFrontWorld", GetViewportBackFrontWorld13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Same copy-back layout as GetViewportWorld, with back in slot 0 and front in slot 1.
            ViewBackWorld = (C3DPoint_float)__Args[0]; ViewFrontWorld = (C3DPoint_float)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetPosition(double dValueOfScale0, double dValueOfScale1, double dValueOfScale2, ref CPoint_float pos)
        {
            object[] __Args = new object[] { dValueOfScale0, dValueOfScale1, dValueOfScale2, pos };
            // This overload, without ScaleType arguments, uses GetPosition15_Signature. The number
            // suffixes of the signature methods do not follow the order of the overloads here.
            object __RetVal = CallNative(Reference, "GetPosition", GetPosition15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // pos is the fourth argument in this overload, so it comes back from index 3. In the
            // ScaleType overload below it is index 6.
            pos = (CPoint_float)__Args[3];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetPosition(double dValueOfScale0, double dValueOfScale1, double dValueOfScale2, ScaleType eDataScaleType0, ScaleType eDataScaleType1, ScaleType eDataScaleType2, ref CPoint_float pos)
        {
            object[] __Args = new object[] { dValueOfScale0, dValueOfScale1, dValueOfScale2, eDataScaleType0, eDataScaleType1, eDataScaleType2, pos };
            // Uses GetPosition14_Signature, whose three ScaleType entries line up with
            // eDataScaleType0 to eDataScaleType2 after the doubles.
            object __RetVal = CallNative(Reference, "GetPosition", GetPosition14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            pos = (CPoint_float)__Args[6];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetPositionScaled(double dVal0, double dVal1, double dVal2, ScaleType eScaleType0, ScaleType eScaleType1, ScaleType eScaleType2, CoordinateType eCoordinateType, ref CPoint_float pos)
        {
            object[] __Args = new object[] { dVal0, dVal1, dVal2, eScaleType0, eScaleType1, eScaleType2, eCoordinateType, pos };
            object __RetVal = CallNative(Reference, "GetPositionScaled", GetPositionScaled16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // eCoordinateType sits at index 6, between the scale types and pos, so pos comes back
            // from index 7.
            pos = (CPoint_float)__Args[7];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetPositionFromWorld(C3DPoint_float world, ref CPoint_float pos)
        {
            object[] __Args = new object[] { world, pos };
            object __RetVal = CallNative(Reference, "GetPositionFromWorld", GetPositionFromWorld17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // world is passed by value and only pos is copied back, from index 1.
            pos = (CPoint_float)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetWorldCoordinate(int iIndex, double dValue, ref float fWorld)
        {
            object[] __Args = new object[] { iIndex, dValue, fWorld };
            // Without a ScaleType, this overload uses GetWorldCoordinate19_Signature and reads
            // fWorld from index 2. The overload below uses the 18 list and index 3.
            object __RetVal = CallNative(Reference, "GetWorldCoordinate", GetWorldCoordinate19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            fWorld = (float)__Args[2];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetWorldCoordinate(int iIndex, double dValue, ScaleType eDataScaleType, ref float fWorld)
        {
            object[] __Args = new object[] { iIndex, dValue, eDataScaleType, fWorld };
            object __RetVal = CallNative(Reference, "GetWorldCoordinate", GetWorldCoordinate18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // fWorld is the fourth boxed value here because eDataScaleType occupies index 2.
            fWorld = (float)__Args[3];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetWorldCoordinates(double dVal0, double dVal1, double dVal2, ref C3DPoint_float world)
        {
            object[] __Args = new object[] { dVal0, dVal1, dVal2, world };
            object __RetVal = CallNative(Reference, "GetWorldCoordinates", GetWorldCoordinates20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The three doubles are inputs only, and world is reassigned from slot 3.
            world = (C3DPoint_float)__Args[3];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetWorldCoordinatesScaled(double dVal0, double dVal1, double dVal2, ScaleType eScaleType0, ScaleType eScaleType1, ScaleType eScaleType2, CoordinateType eCoordinateType, ref C3DPoint_float world)
        {
            object[] __Args = new object[] { dVal0, dVal1, dVal2, eScaleType0, eScaleType1, eScaleType2, eCoordinateType, world };
            object __RetVal = CallNative(Reference, "GetWorldCoordinatesScaled", GetWorldCoordinatesScaled21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Same layout as GetPositionScaled, with the output point again at index 7 after the
            // coordinate type.
            world = (C3DPoint_float)__Args[7];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetValueFromWorld(int iIndex, float fWorld, ref double dValue)
        {
            object[] __Args = new object[] { iIndex, fWorld, dValue };
            object __RetVal = CallNative(Reference, "GetValueFromWorld", GetValueFromWorld22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // dValue is the third argument and comes back from index 2. iIndex and fWorld are
            // inputs only.
            dValue = (double)__Args[2];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetValuesFromWorld(ref C3DPoint_float world, ref C3DPoint_double Values)
        {
            object[] __Args = new object[] { world, Values };
            object __RetVal = CallNative(Reference, "GetValuesFromWorld", GetValuesFromWorld23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Both parameters are ref here, so world as well as Values is reassigned from the
            // array after the call.
            world = (C3DPoint_float)__Args[0]; Values = (C3DPoint_double)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe ScaleOrientation3D GetScaleOrientation3D(int iIndex)
        {
            object[] __Args = new object[] { iIndex };
            object __RetVal = CallNative(Reference, "GetScaleOrientation3D", GetScaleOrientation3D24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleOrientation3D), "CalteVik::ScaleOrientation3D", __Args);
            // The result is unboxed to ScaleOrientation3D, so CallNative must return a boxed value
            // of that enum or of its underlying type. A null result throws.
            return (ScaleOrientation3D)__RetVal;
        }
    }
}
