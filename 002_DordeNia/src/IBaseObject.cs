using System;
using System.Collections.Generic;
using System.Security;
namespace DordeNia
{
    /// <summary>
    /// Wrapper over a native IBaseObject pointer. None of its constructors allocates or constructs
    /// a native object. Reference holds exactly the pointer handed in, or null.
    /// </summary>
    public unsafe class CIBaseObject : CWrapperHelper, IBaseObject
    {
        public global::CalteVik.IBaseObject* Reference;
        public CIBaseObject()
        {
            // Same pattern as CChartDisplay: the flag turns true only after the assignment, so
            // Dispose(true) runs only if that assignment threw.
            bool Disposing = false;

            try
            {
                // Starts detached with a null Reference. SetIFReference can attach a pointer
                // later.
                Reference = null;
                Disposing = true;
            }
            finally
            {
                if (!Disposing)
                    Dispose(true);
            }
        }
        public CIBaseObject(IntPtr Arg)
        {
            bool Disposing = false;

            try
            {
                // IntPtr.Zero yields a null Reference here, not an exception.
                Reference = (global::CalteVik.IBaseObject*)Arg.ToPointer();
                Disposing = true;
            }
            finally
            {
                if (!Disposing)
                    Dispose(true);
            }
        }
        public CIBaseObject(global::CalteVik.IBaseObject* Arg)
        {
            bool Disposing = false;

            try
            {
                // Stores the typed pointer as given, with no null check.
                Reference = Arg;
                Disposing = true;
            }
            finally
            {
                if (!Disposing)
                    Dispose(true);
            }
        }
        public void SetIFReference(global::CalteVik.IBaseObject* Arg)
        {
            // Overwrites the previous pointer without any call on it. It sets only this base-class
            // field.
            Reference = Arg;
        }
        List<string> GetId0_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> GetClass1_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> SetRefTemplate2_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> GetRefTemplate3_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> AddFixedProperty4_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> RemoveFixedProperty5_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> IsFixedProperty6_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> SetFixedProperties7_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("std::vector<char const *,std::allocator<char const *> >");
            return __Signature;
        }
        List<string> GetFixedProperties8_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("std::vector<char const *,std::allocator<char const *> >");
            return __Signature;
        }
        List<string> SetBaseObjectFlags9_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::IBaseObject::BaseObjectFlags");
            return __Signature;
        }
        List<string> GetBaseObjectFlags10_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> UpdateFromTemplate11_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
            __Signature.Add("bool");
            return __Signature;
        }
        List<string> CloneObject12_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("CalteVik::IBaseObject::BaseCloneOptions");
            return __Signature;
        }
    }
    /// <summary>
    /// This Reference hides CIBaseObject.Reference, and the two fields are independent. Code typed
    /// as CIBaseObject reads the base field, and SetIFReference never updates this one.
    /// </summary>
    public unsafe class CSmartPtr_CBaseObject_IBaseObject : CIBaseObject
    {
        public global::CalteVik.SmartPtr_CBaseObject_IBaseObject* Reference;
        /// <summary>
        /// Native constructor overloads 0 to 4 take, in order: a char* with a chart display, two
        /// char* with a chart display, a CPtr pointer, another smart pointer of the same type, and
        /// no parameters.
        /// </summary>
        List<string> CSmartPtr_CBaseObject_IBaseObject0_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("CalteVik::CChartDisplay*");
            return __Signature;
        }
        List<string> CSmartPtr_CBaseObject_IBaseObject1_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("char*");
            __Signature.Add("CalteVik::CChartDisplay*");
            return __Signature;
        }
        List<string> CSmartPtr_CBaseObject_IBaseObject2_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::CPtr*");
            return __Signature;
        }
        List<string> CSmartPtr_CBaseObject_IBaseObject3_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
            return __Signature;
        }
        List<string> CSmartPtr_CBaseObject_IBaseObject4_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        /// <summary>
        /// Create and Find take the same trailing CChartDisplay* as constructor overloads 1 and 0.
        /// </summary>
        List<string> Create5_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("char*");
            __Signature.Add("CalteVik::CChartDisplay*");
            return __Signature;
        }
        List<string> Find6_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("CalteVik::CChartDisplay*");
            return __Signature;
        }
        List<string> operator__ref7_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
    }
}
