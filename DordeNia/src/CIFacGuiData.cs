/*
 * Bridges managed code to a native GUI data object held by raw pointer, exposing setters, getters,
 * list transfers, limit calls, callback registration and an id query. Every data method follows
 * one path: it boxes its arguments into an object array in native parameter order, picks a private
 * list of C++ type names, and hands the pointer, the native call name, that list, its own
 * reflection info and the expected return type to the inherited CallNative. Afterwards, ref
 * parameters are refilled from the same array slots and the result is unboxed to the declared
 * type. Reference is the only instance state, read by every data call and written only by the
 * constructors and SetIFReference.
 */
using System;
using System.Collections.Generic;


using CalteVik;





namespace DordeNia
{
    /// <summary>
    /// Wraps a raw pointer to the native CalteVik.IFacGuiData object and describes, per data
    /// call, the native argument types the bridging layer must marshal. The wrapper never allocates
    /// or frees the native object itself, so whoever supplies the pointer keeps ownership and must
    /// keep it alive while this wrapper is used.
    /// </summary>
    public class CIFacGuiData : CWrapperHelper, IFacGuiData
    {
        /// <summary>
        /// May be null: the parameterless constructor leaves it null until SetIFReference is
        /// called, so any call through it must come after a pointer has been assigned.
        /// </summary>
        public unsafe CalteVik.IFacGuiData* Reference;


        /// <summary>
        /// All three constructors share one try/finally shape and differ only in where the pointer
        /// comes from: nothing, an IntPtr, or a typed pointer.
        /// </summary>
        public CIFacGuiData() 
        {
            // Assigning to a pointer-typed field needs an unsafe context, so the body is wrapped
            // in an unsafe block rather than the constructor being marked unsafe.
            unsafe
            {
                // The flag is only set after the last statement of the try block; if anything
                // before it throws, the finally block releases the base helper so a half-built
                // wrapper does not linger.
                bool WasFullyConstructed = false;
                try
                {
                    
                    Reference = null;
                    WasFullyConstructed = true;
                }
                finally
                {
                    // True here only when the try block exited by an exception; after the base
                    // release runs, that exception still propagates out of the constructor.
                    if (!WasFullyConstructed)
                    {
                        base.Dispose(true);
                    }
                }
            }
        }

      
        /// <summary>
        /// Reinterprets the address held in the IntPtr as the native interface pointer; IntPtr.Zero
        /// yields a null Reference.
        /// </summary>
        public CIFacGuiData(IntPtr Arg)
        {
            // IntPtr.ToPointer returns void*, and casting that to a typed pointer needs an unsafe
            // context.
            unsafe
            {
                bool WasFullyConstructed = false;
                try
                {
                    // The cast from void* checks nothing about the pointee, so the address must
                    // already designate a CalteVik.IFacGuiData object.
                    Reference = (CalteVik.IFacGuiData*)Arg.ToPointer();
                    WasFullyConstructed = true;
                }
                finally
                {
                    if (!WasFullyConstructed)
                    {
                        base.Dispose(true);
                    }
                }
            }
        }

        /// <summary>
        /// Takes the pointer as given, with no null check and no copy of the native object.
        /// </summary>
        public unsafe CIFacGuiData(CalteVik.IFacGuiData* Arg)
        {
            // Marking the whole constructor unsafe lets it take a pointer parameter directly, so,
            // unlike the other two constructors, no inner unsafe block is needed.
            bool WasFullyConstructed = false;
            try
            {
                Reference = Arg;
                WasFullyConstructed = true;
            }
            finally
            {
                if (!WasFullyConstructed)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Replaces the pointer without releasing or checking the previous one, so the caller stays
        /// responsible for the lifetime of both objects.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IFacGuiData* Arg)
        {
            // A null Arg is stored as it is, returning the wrapper to the unbound state the
            // parameterless constructor produces.
            Reference = Arg;
        }

        #region methodes privées
        /// <summary>
        /// Each *_Signature method returns a fresh list of C++ type names in parameter order; the
        /// strings must match the native declaration exactly, since the bridging layer goes by
        /// these names. Changing one here without changing the native side breaks the call.
        /// </summary>
        private System.Collections.Generic.List<string> SetData0_Signature()
        {
            List<string> args = new List<string>();
            // The first entry is the sub-item index and the last, unsigned int, carries
            // uDataIndex; the string overload of SetData uses this list.
            args.Add("int");
            // Written in fully expanded template form, whereas the string vector entries use the
            // std::string alias; the two spellings are kept as they stand.
            args.Add("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
            args.Add("unsigned int");
            return args;
        }

        /// <summary>
        /// Used by the double overload of SetData; the suffix numbers run opposite to the public
        /// overload order, so string uses 0, double 1, int 2 and bool 3.
        /// </summary>
        private System.Collections.Generic.List<string> SetData1_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("double");
            args.Add("unsigned int");
            return args;
        }

        /// <summary>
        /// Used by the int overload of SetData, whose value parameter is named bValue although it
        /// is an int.
        /// </summary>
        private System.Collections.Generic.List<string> SetData2_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("int");
            args.Add("unsigned int");
            return args;
        }

        /// <summary>
        /// Used by the bool overload of SetData.
        /// </summary>
        private System.Collections.Generic.List<string> SetData3_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("bool");
            args.Add("unsigned int");
            return args;
        }

        /// <summary>
        /// Lists 4 to 7 differ only in the vector element type; SetDataArray maps string to 4,
        /// double to 5, int to 6 and bool to 7.
        /// </summary>
        private System.Collections.Generic.List<string> SetDataArray4_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            // Unlike lists 5 to 7, this vector is spelled without an explicit allocator argument.
            args.Add("std::vector<std::string>");
            return args;
        }

        private System.Collections.Generic.List<string> SetDataArray5_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("std::vector<double,std::allocator<double> >");
            return args;
        }

        private System.Collections.Generic.List<string> SetDataArray6_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("std::vector<int,std::allocator<int> >");
            return args;
        }

        private System.Collections.Generic.List<string> SetDataArray7_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            // Used by the bool-list overload of SetDataArray.
            args.Add("std::vector<bool,std::allocator<bool> >");
            return args;
        }

        /// <summary>
        /// Double variant of the limits call: an index, three doubles and a flag. Its type list is
        /// identical to GetDataLimits10, so the two differ only by call name.
        /// </summary>
        private System.Collections.Generic.List<string> SetDataLimits8_Signature()
        {
            // The double SetDataLimits passes index, min, max, resolution and flag in this order,
            // and its array slots 0 to 4 line up with these entries.
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("double");
            args.Add("double");
            args.Add("double");
            args.Add("bool");
            return args;
        }

        /// <summary>
        /// Integer variant of the limits call, with the same shape as GetDataLimits11.
        /// </summary>
        private System.Collections.Generic.List<string> SetDataLimits9_Signature()
        {
            // Used by the int SetDataLimits, which has no resolution argument, so the list has
            // four entries instead of five.
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("int");
            args.Add("int");
            args.Add("bool");
            return args;
        }

		/// <summary>
		/// Used by the double GetDataLimits, whose slots 1 to 4 are read back after the call.
		/// </summary>
		private System.Collections.Generic.List<string> GetDataLimits10_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("double");
            args.Add("double");
            args.Add("double");
            args.Add("bool");
            return args;
        }

        /// <summary>
        /// Used by the int GetDataLimits, whose slots 1 to 3 are read back after the call.
        /// </summary>
        private System.Collections.Generic.List<string> GetDataLimits11_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("int");
            args.Add("int");
            args.Add("bool");
            return args;
        }

        /// <summary>
        /// Get lists 12 to 15 match set lists 0 to 3 entry for entry, and GetData maps string to
        /// 12, double to 13, int to 14 and bool to 15.
        /// </summary>
        private System.Collections.Generic.List<string> GetData12_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
            args.Add("unsigned int");
            return args;
        }

        private System.Collections.Generic.List<string> GetData13_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("double");
            args.Add("unsigned int");
            return args;
        }

        private System.Collections.Generic.List<string> GetData14_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("int");
            args.Add("unsigned int");
            return args;
        }

        private System.Collections.Generic.List<string> GetData15_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("bool");
            args.Add("unsigned int");
            return args;
        }        

        /// <summary>
        /// The typed single-value getters share one argument list, an int followed by an unsigned
        /// int, matching the trailing unsigned int of the SetData and GetData calls; the value type
        /// appears only in the call name.
        /// </summary>
        private System.Collections.Generic.List<string> GetBoolValue16_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("unsigned int");
            return args;
        }

        /// <summary>
        /// Same two entries as list 16; GetIntValue tells itself apart only through its call name
        /// and the int return type it passes to CallNative.
        /// </summary>
        private System.Collections.Generic.List<string> GetIntValue17_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("unsigned int");
            return args;
        }

        /// <summary>
        /// Used by GetDoubleValue, which passes double as its return type.
        /// </summary>
        private System.Collections.Generic.List<string> GetDoubleValue18_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("unsigned int");
            return args;
        }

        /// <summary>
        /// Lists 19 to 22 match 4 to 7 entry for entry; GetDataArray maps string to 19, double to
        /// 20, int to 21 and bool to 22.
        /// </summary>
        private System.Collections.Generic.List<string> GetDataArray19_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("std::vector<std::string>");
            return args;
        }

        private System.Collections.Generic.List<string> GetDataArray20_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("std::vector<double,std::allocator<double> >");
            return args;
        }

        private System.Collections.Generic.List<string> GetDataArray21_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("std::vector<int,std::allocator<int> >");
            return args;
        }

        private System.Collections.Generic.List<string> GetDataArray22_Signature()
        {
            List<string> args = new List<string>();
            args.Add("int");
            args.Add("std::vector<bool,std::allocator<bool> >");
            return args;
        }

        /// <summary>
        /// Connect and Disconnect take the same callback pointer and int, so a callback registered
        /// with given arguments is paired with a Disconnect using the same pair.
        /// </summary>
        private System.Collections.Generic.List<string> Connect23_Signature()
        {
            List<string> args = new List<string>();
            // The managed side puts an IFacGuiDataCallback interface reference in the slot this
            // pointer entry describes; the cookie int follows.
            args.Add("CalteVik::IFacGuiDataCallback*");
            args.Add("int");
            return args;
        }

        private System.Collections.Generic.List<string> Disconnect24_Signature()
        {
            List<string> args = new List<string>();
            args.Add("CalteVik::IFacGuiDataCallback*");
            args.Add("int");
            return args;
        }

        /// <summary>
        /// Takes a single string argument.
        /// </summary>
        private System.Collections.Generic.List<string> GetObjectId25_Signature()
        {
            List<string> args = new List<string>();
            // Only entry; GetObjectId places its string in slot 0 and reads slot 0 back.
            args.Add("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
            return args;
        }
        

        /// <summary>
        /// Value parameters go in only, so this overload reads nothing back from the array and
        /// returns just the native result.
        /// </summary>
        public virtual unsafe bool SetData(int iSubItemIdx, bool bValue, uint uDataIndex)
        {
            // Array order must follow the signature list: index, value, data index, matching the
            // entries int, bool, unsigned int of list 3.
            object[] __Args = new object[] { iSubItemIdx, bValue, uDataIndex };
            // GetCurrentMethod yields the reflection info of this exact overload, so when copying
            // this body into a new method only the call name, signature list, return type and
            // argument array need editing.
            object __RetVal = CallNative(Reference, "SetData", SetData3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Unboxing requires a boxed bool; a null or differently typed result makes this cast
            // throw.
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetData(int iSubItemIdx, int bValue, uint uDataIndex)
        {
            object[] __Args = new object[] { iSubItemIdx, bValue, uDataIndex };
            object __RetVal = CallNative(Reference, "SetData", SetData2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetData(int iSubItemIdx, double bValue, uint uDataIndex)
        {
            object[] __Args = new object[] { iSubItemIdx, bValue, uDataIndex };
            object __RetVal = CallNative(Reference, "SetData", SetData1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The string travels by ref: the caller's string goes into slot 1, and whatever slot 1
        /// holds after the call is written back.
        /// </summary>
        public virtual unsafe bool SetData(int iSubItemIdx, ref string bValue, uint uDataIndex)
        {
            object[] __Args = new object[] { iSubItemIdx, bValue, uDataIndex };
            object __RetVal = CallNative(Reference, "SetData", SetData0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // If slot 1 is left untouched, bValue keeps the reference it came in with; any object
            // there that is not a string makes this cast throw.
            bValue = (string)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetDataArray(int iSubItemIdx, ref System.Collections.Generic.List<bool> vbValues)
        {
            object[] __Args = new object[] { iSubItemIdx, vbValues };
            object __RetVal = CallNative(Reference, "SetDataArray", SetDataArray7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The cast accepts a List<bool> or null in slot 1; the caller's variable then points
            // at that object, which may be the list it passed or another one.
            vbValues = (System.Collections.Generic.List<bool>)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetDataArray(int iSubItemIdx, ref System.Collections.Generic.List<int> vbValues)
        {
            object[] __Args = new object[] { iSubItemIdx, vbValues };
            object __RetVal = CallNative(Reference, "SetDataArray", SetDataArray6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vbValues = (System.Collections.Generic.List<int>)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetDataArray(int iSubItemIdx, ref System.Collections.Generic.List<double> vbValues)
        {
            object[] __Args = new object[] { iSubItemIdx, vbValues };
            object __RetVal = CallNative(Reference, "SetDataArray", SetDataArray5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vbValues = (System.Collections.Generic.List<double>)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetDataArray(int iSubItemIdx, ref System.Collections.Generic.List<string> vbValues)
        {
            object[] __Args = new object[] { iSubItemIdx, vbValues };
            object __RetVal = CallNative(Reference, "SetDataArray", SetDataArray4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vbValues = (System.Collections.Generic.List<string>)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Uses list 9: index, min, max, flag; nothing is read back since all parameters are by
        /// value.
        /// </summary>
        public virtual unsafe bool SetDataLimits(int iSubItemIdx, int iValueMin, int iValueMax, bool bLimitsChangeable)
        {
            object[] __Args = new object[] { iSubItemIdx, iValueMin, iValueMax, bLimitsChangeable };
            object __RetVal = CallNative(Reference, "SetDataLimits", SetDataLimits9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Uses list 8, where dResolution sits between the bounds and the flag; for example bounds
        /// 0 and 10 with resolution 0.5 go into slots 1, 2 and 3 in that order.
        /// </summary>
        public virtual unsafe bool SetDataLimits(int iSubItemIdx, double dValueMin, double dValueMax, double dResolution, bool bLimitsChangeable)
        {
            object[] __Args = new object[] { iSubItemIdx, dValueMin, dValueMax, dResolution, bLimitsChangeable };
            object __RetVal = CallNative(Reference, "SetDataLimits", SetDataLimits8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetDataLimits(int iSubItemIdx, ref int iValueMin, ref int iValueMax, ref bool bLimitsChangeable)
        {
            // The caller's current ref values are boxed in as the slots' starting contents, so
            // CallNative sees them before any result is copied back.
            object[] __Args = new object[] { iSubItemIdx, iValueMin, iValueMax, bLimitsChangeable };
            object __RetVal = CallNative(Reference, "GetDataLimits", GetDataLimits11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Unboxing needs exact types: if slot 1 ends as boxed 0 and slot 2 as boxed 100,
            // iValueMin becomes 0 and iValueMax 100, while a boxed long in either slot would
            // throw. Slot 0, the index, is never copied back.
            iValueMin = (int)__Args[1]; iValueMax = (int)__Args[2]; bLimitsChangeable = (bool)__Args[3];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetDataLimits(int iSubItemIdx, ref double dValueMin, ref double dValueMax, ref double dResolution, ref bool bLimitsChangeable)
        {
            object[] __Args = new object[] { iSubItemIdx, dValueMin, dValueMax, dResolution, bLimitsChangeable };
            object __RetVal = CallNative(Reference, "GetDataLimits", GetDataLimits10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Slots 1 to 4 map to min, max, resolution and flag in list 10 order; a boxed float in
            // a double slot would make its cast throw rather than widen.
            dValueMin = (double)__Args[1]; dValueMax = (double)__Args[2]; dResolution = (double)__Args[3]; bLimitsChangeable = (bool)__Args[4];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Uses list 15; bValue is both passed in slot 1 and refilled from it.
        /// </summary>
        public virtual unsafe bool GetData(int iSubItemIdx, ref bool bValue, uint uDataIndex)
        {
            object[] __Args = new object[] { iSubItemIdx, bValue, uDataIndex };
            object __RetVal = CallNative(Reference, "GetData", GetData15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            bValue = (bool)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetData(int iSubItemIdx, ref int bValue, uint uDataIndex)
        {
            object[] __Args = new object[] { iSubItemIdx, bValue, uDataIndex };
            object __RetVal = CallNative(Reference, "GetData", GetData14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            bValue = (int)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Uses list 13; the double in slot 1 must come back as a boxed double for the cast below.
        /// </summary>
        public virtual unsafe bool GetData(int iSubItemIdx, ref double bValue, uint uDataIndex)
        {
            object[] __Args = new object[] { iSubItemIdx, bValue, uDataIndex };
            object __RetVal = CallNative(Reference, "GetData", GetData13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            bValue = (double)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Uses list 12, the same type list as the string SetData, so only the call name separates
        /// getting from setting here.
        /// </summary>
        public virtual unsafe bool GetData(int iSubItemIdx, ref string bValue, uint uDataIndex)
        {
            object[] __Args = new object[] { iSubItemIdx, bValue, uDataIndex };
            object __RetVal = CallNative(Reference, "GetData", GetData12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            bValue = (string)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Both parameters are by value, so the answer comes back only as the unboxed return value.
        /// </summary>
        public virtual unsafe bool GetBoolValue(int iSubItemIdx, uint uDataIndex)
        {
            object[] __Args = new object[] { iSubItemIdx, uDataIndex };
            object __RetVal = CallNative(Reference, "GetBoolValue", GetBoolValue16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe int GetIntValue(int iSubItemIdx, uint uDataIndex)
        {
            object[] __Args = new object[] { iSubItemIdx, uDataIndex };
            // Passes int and typeof(int), so the result object must be a boxed int for the cast
            // below.
            object __RetVal = CallNative(Reference, "GetIntValue", GetIntValue17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        public virtual unsafe double GetDoubleValue(int iSubItemIdx, uint uDataIndex)
        {
            object[] __Args = new object[] { iSubItemIdx, uDataIndex };
            // Passes double as the return type; a boxed int result would make the double cast
            // throw rather than convert.
            object __RetVal = CallNative(Reference, "GetDoubleValue", GetDoubleValue18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            return (double)__RetVal;
        }

        /// <summary>
        /// The incoming list is handed over in slot 1, and the caller's variable is replaced by
        /// whatever slot 1 holds afterwards.
        /// </summary>
        public virtual unsafe bool GetDataArray(int iSubItemIdx, ref System.Collections.Generic.List<bool> vbValues)
        {
            object[] __Args = new object[] { iSubItemIdx, vbValues };
            object __RetVal = CallNative(Reference, "GetDataArray", GetDataArray22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vbValues = (System.Collections.Generic.List<bool>)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetDataArray(int iSubItemIdx, ref System.Collections.Generic.List<int> vbValues)
        {
            object[] __Args = new object[] { iSubItemIdx, vbValues };
            object __RetVal = CallNative(Reference, "GetDataArray", GetDataArray21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vbValues = (System.Collections.Generic.List<int>)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetDataArray(int iSubItemIdx, ref System.Collections.Generic.List<double> vbValues)
        {
            object[] __Args = new object[] { iSubItemIdx, vbValues };
            object __RetVal = CallNative(Reference, "GetDataArray", GetDataArray20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vbValues = (System.Collections.Generic.List<double>)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetDataArray(int iSubItemIdx, ref System.Collections.Generic.List<string> vbValues)
        {
            object[] __Args = new object[] { iSubItemIdx, vbValues };
            object __RetVal = CallNative(Reference, "GetDataArray", GetDataArray19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vbValues = (System.Collections.Generic.List<string>)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Callback in slot 0 and cookie in slot 1, matching list 23; only the callback is copied
        /// back.
        /// </summary>
        public virtual unsafe bool Connect(ref IFacGuiDataCallback pICallback, int iCallerCookie)
        {
            object[] __Args = new object[] { pICallback, iCallerCookie };
            object __RetVal = CallNative(Reference, "Connect", Connect23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The cast accepts any IFacGuiDataCallback or null left in slot 0 and throws for
            // another type.
            pICallback = (IFacGuiDataCallback)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool Disconnect(ref IFacGuiDataCallback pICallback, int iCallerCookie)
        {
            object[] __Args = new object[] { pICallback, iCallerCookie };
            // Uses list 24, identical to 23, so only the call name tells Connect and Disconnect
            // apart.
            object __RetVal = CallNative(Reference, "Disconnect", Disconnect24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            pICallback = (IFacGuiDataCallback)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetObjectId(ref string sId)
        {
            object[] __Args = new object[] { sId };
            object __RetVal = CallNative(Reference, "GetObjectId", GetObjectId25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Slot 0 is read back, so sId takes whatever string or null the call left there.
            sId = (string)__Args[0];
            return (bool)__RetVal;
        }
    }
        #endregion

}
