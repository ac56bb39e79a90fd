/*
 * Wraps a native I3DMeasDataInfo so managed code can set and read its count, float data, world
 * offset and scale, dot size, back-to-front flag, clip planes, connected point counts and change
 * counter. Every public method boxes its arguments into an object array. It passes that array to
 * the inherited CallNative together with the Reference pointer, the method name, a private
 * signature list and the return type spellings, then casts the result. Methods with ref parameters
 * read their outputs back out of the same array after the call. Each output is whatever the array
 * holds when CallNative returns, and the array starts out holding the caller's own values.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
    /****************************************/
    /**** CI3DMeasDataInfo declaration ****/
    public class CI3DMeasDataInfo : CWrapperHelper, I3DMeasDataInfo
    {

        /// <summary>
        /// Raw pointer to the native interface, stored exactly as given. Nothing in this class
        /// copies or frees it, and null means no native object is bound.
        /// </summary>
        public unsafe CalteVik.I3DMeasDataInfo* Reference;

        /// <summary>
        /// Creates an unbound wrapper; a native object can be attached later through
        /// SetIFReference.
        /// </summary>
        public unsafe CI3DMeasDataInfo()
        {
            try
            {
                Reference = null;
            }
            catch (Exception)
            {
                // If construction fails, the caller never gets the object to dispose, so base
                // cleanup runs here and the exception is then rethrown with its stack intact.
                base.Dispose(true);
                throw;
            }
        }

        /// <summary>
        /// IntPtr.Zero gives a null Reference, the same state as the parameterless constructor.
        /// </summary>
        public unsafe CI3DMeasDataInfo(IntPtr Arg)
        {
            try
            {
                // ToPointer only reinterprets the address. Nothing checks that it really points at
                // an I3DMeasDataInfo.
                Reference = (CalteVik.I3DMeasDataInfo*)Arg.ToPointer();
            }
            catch (Exception)
            {
                base.Dispose(true);
                throw;
            }
        }

        public unsafe CI3DMeasDataInfo(CalteVik.I3DMeasDataInfo* Arg)
        {
            try
            {
                // Stored as given, so a null Arg gives the same unbound state as the parameterless
                // constructor.
                Reference = Arg;
            }
            catch (Exception)
            {
                base.Dispose(true);
                throw;
            }
        }

        /// <summary>
        /// Rebinds the wrapper. The previous pointer is overwritten with no call made on it.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.I3DMeasDataInfo* Arg)
        {
            // Nothing re-checks the pointer, so every later wrapper call uses the new value at
            // once.
            Reference = Arg;
        }

        // Parameters signature methods
        private List<string> BaseObject0_Signature()
        {
            // Each *_Signature method lists the native parameter types as C++ spellings, in
            // declaration order. An empty list means a parameterless method. The numeric suffixes
            // run 0 to 17 in one sequence across the class.
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetCount1_Signature()
        {
            List<string> functionSignature = new List<string>();
            // "unsigned int" matches the uint parameter of SetCount. The same spelling is the
            // return type passed in GetCount.
            functionSignature.Add("unsigned int");
            return functionSignature;
        }

        private List<string> GetCount2_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetData3_Signature()
        {
            List<string> functionSignature = new List<string>();
            // The managed List<float> given to SetData is boxed as it is and paired with this
            // CMemoryPointer<float> spelling.
            functionSignature.Add("CalteVik::CMemoryPointer<float>");
            return functionSignature;
        }

        private List<string> GetData4_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetWorldOffset5_Signature()
        {
            List<string> functionSignature = new List<string>();
            // Offset and scale factor take the same float point type.
            functionSignature.Add("CalteVik::C3DPoint<float>");
            return functionSignature;
        }

        private List<string> GetWorldOffset6_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetWorldScaleFactor7_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("CalteVik::C3DPoint<float>");
            return functionSignature;
        }

        private List<string> GetWorldScaleFactor8_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetDotSize9_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("unsigned int");
            return functionSignature;
        }

        private List<string> GetDotSize10_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetBackToFront11_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("bool");
            return functionSignature;
        }

        private List<string> GetBackToFront12_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetClipPlanes13_Signature()
        {
            List<string> functionSignature = new List<string>();
            // Five parameters in a fixed order: an unsigned int first, then two ClipOrBlock and
            // double pairs.
            functionSignature.Add("unsigned int");
            functionSignature.Add("CalteVik::I3DMeasDataInfo::ClipOrBlock");
            functionSignature.Add("double");
            functionSignature.Add("CalteVik::I3DMeasDataInfo::ClipOrBlock");
            functionSignature.Add("double");
            return functionSignature;
        }

        private List<string> GetClipPlanes14_Signature()
        {
            List<string> functionSignature = new List<string>();
            // Unlike the other getters, this one takes the same five types as SetClipPlanes13, so
            // the two lists must stay in step.
            functionSignature.Add("unsigned int");
            functionSignature.Add("CalteVik::I3DMeasDataInfo::ClipOrBlock");
            functionSignature.Add("double");
            functionSignature.Add("CalteVik::I3DMeasDataInfo::ClipOrBlock");
            functionSignature.Add("double");
            return functionSignature;
        }

        private List<string> SetConnectedPointCounts15_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("std::vector<int,std::allocator<int> >");
            return functionSignature;
        }

        private List<string> GetConnectedPointCounts16_Signature()
        {
            List<string> functionSignature = new List<string>();
            // This getter also takes a vector instead of having no parameters; keep it matching
            // SetConnectedPointCounts15.
            functionSignature.Add("std::vector<int,std::allocator<int> >");
            return functionSignature;
        }

        private List<string> GetChangeCounter17_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // BaseObject takes no arguments, so the array is empty, matching the empty
            // BaseObject0_Signature list.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe void SetCount(uint uCount)
        {
            // A uint covers 0 to 4294967295, so no negative count can be sent from here.
            object[] __Args = new object[] { uCount };
            CallNative(Reference, "SetCount", SetCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe uint GetCount()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetCount", GetCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        /// <summary>
        /// The array holds a reference to the caller's own list object. A null list is passed on as
        /// null.
        /// </summary>
        public virtual unsafe void SetData(List<float> pData)
        {
            object[] __Args = new object[] { pData };
            CallNative(Reference, "SetData", SetData3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Returns whatever List&lt;float&gt; CallNative produces. The reference cast lets a null
        /// result through as null.
        /// </summary>
        public virtual unsafe List<float> GetData()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetData", GetData4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(List<float>), "std::vector<float,std::allocator<float> >", __Args);
            return (List<float>)__RetVal;
        }

        /// <summary>
        /// worldOffset is boxed into the array and is not read back after the call, unlike the ref
        /// parameters further down.
        /// </summary>
        public virtual unsafe void SetWorldOffset(C3DPoint_float worldOffset)
        {
            object[] __Args = new object[] { worldOffset };
            CallNative(Reference, "SetWorldOffset", SetWorldOffset5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe C3DPoint_float GetWorldOffset()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetWorldOffset", GetWorldOffset6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(C3DPoint_float), "CalteVik::C3DPoint<float>", __Args);
            return (C3DPoint_float)__RetVal;
        }

        public virtual unsafe void SetWorldScaleFactor(C3DPoint_float worldScaleFactor)
        {
            object[] __Args = new object[] { worldScaleFactor };
            CallNative(Reference, "SetWorldScaleFactor", SetWorldScaleFactor7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe C3DPoint_float GetWorldScaleFactor()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetWorldScaleFactor", GetWorldScaleFactor8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(C3DPoint_float), "CalteVik::C3DPoint<float>", __Args);
            return (C3DPoint_float)__RetVal;
        }

        public virtual unsafe void SetDotSize(uint uDotSize)
        {
            object[] __Args = new object[] { uDotSize };
            CallNative(Reference, "SetDotSize", SetDotSize9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe uint GetDotSize()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDotSize", GetDotSize10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        public virtual unsafe void SetBackToFront(bool bBackToFront)
        {
            object[] __Args = new object[] { bBackToFront };
            CallNative(Reference, "SetBackToFront", SetBackToFront11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetBackToFront()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetBackToFront", GetBackToFront12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The five values go in by position, matching SetClipPlanes13_Signature: uScaleIndex at 0,
        /// the minimum pair at 1 and 2, and the maximum pair at 3 and 4.
        /// </summary>
        public virtual unsafe void SetClipPlanes(uint uScaleIndex, ClipOrBlock eMinClip, double dMinVal, ClipOrBlock eMaxClip, double dMaxVal)
        {
            object[] __Args = new object[] { uScaleIndex, eMinClip, dMinVal, eMaxClip, dMaxVal };
            CallNative(Reference, "SetClipPlanes", SetClipPlanes13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The ref values are copied into the array first, so any slot CallNative leaves alone
        /// returns the caller's input unchanged. For example, the eMinClip passed in comes back the
        /// same if slot 1 is not rewritten.
        /// </summary>
        public virtual unsafe void GetClipPlanes(uint uScaleIndex, ref ClipOrBlock eMinClip, ref double dMinVal, ref ClipOrBlock eMaxClip, ref double dMaxVal)
        {
            object[] __Args = new object[] { uScaleIndex, eMinClip, dMinVal, eMaxClip, dMaxVal };
            CallNative(Reference, "GetClipPlanes", GetClipPlanes14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Outputs are read from slots 1 to 4. Slot 0 holds uScaleIndex, which is input only
            // and is never read back. Each cast unboxes, so a slot holding null or another type
            // throws. The ref parameters assigned before it are then already updated, and the
            // later ones keep their old values.
            eMinClip = (ClipOrBlock)__Args[1]; dMinVal = (double)__Args[2]; eMaxClip = (ClipOrBlock)__Args[3]; dMaxVal = (double)__Args[4];
        }

        /// <summary>
        /// Although named as a setter, it takes the list by ref. Afterwards it replaces the
        /// caller's variable with whatever object sits in slot 0. If CallNative leaves that slot
        /// alone, the caller keeps the same list.
        /// </summary>
        public virtual unsafe void SetConnectedPointCounts(ref List<int> vConnectedPointCounts)
        {
            object[] __Args = new object[] { vConnectedPointCounts };
            CallNative(Reference, "SetConnectedPointCounts", SetConnectedPointCounts15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vConnectedPointCounts = (List<int>)__Args[0];
        }

        /// <summary>
        /// The caller's variable ends up holding the object in slot 0 after the call. That is the
        /// passed list itself unless CallNative puts another object there, and a null input then
        /// stays null.
        /// </summary>
        public virtual unsafe void GetConnectedPointCounts(ref List<int> vConnectedPointCounts)
        {
            object[] __Args = new object[] { vConnectedPointCounts };
            CallNative(Reference, "GetConnectedPointCounts", GetConnectedPointCounts16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vConnectedPointCounts = (List<int>)__Args[0];
        }

        /// <summary>
        /// Unboxed to uint to match the "unsigned int" spelling, so a boxed int result would make
        /// the cast throw.
        /// </summary>
        public virtual unsafe uint GetChangeCounter()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetChangeCounter", GetChangeCounter17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }
    }
}
