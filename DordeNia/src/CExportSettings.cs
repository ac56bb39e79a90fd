/*
 * Exposes a native export-settings object to managed code through paired setters and getters:
 * drawing flags for symbols, text, lines and ranges, a border size, two colours, fill and line
 * style indices, a curve export mode and three string resources. Each public wrapper packs its
 * arguments into an object array. It passes that array to CallNative together with Reference, the
 * native member name, the matching private signature list, its own MethodInfo and the expected
 * managed and native return types. The parameterless constructor allocates and constructs the
 * native object, while the IntPtr constructor takes Reference from CopyObject. Every wrapper reads
 * Reference at call time, so replacing that public field redirects all later calls.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Interop;
#pragma warning disable 1692, 1591

namespace DordeNia
{
    /// <summary>
    /// Wraps a native export settings object whose size is 80 bytes throughout this class. Each
    /// private *_Signature method lists the native parameter type names of one wrapped member, in
    /// call order. An empty list means the member takes no arguments.
    /// </summary>
    public class CExportSettings : CWrapperHelper
    {
        /// <summary>
        /// Holds null until a constructor assigns it, and stays null if either constructor throws
        /// before its assignment. Because the field is public and writable, any outside assignment
        /// changes the target of every later wrapper call.
        /// </summary>
        public unsafe CalteVik.CExportSettings* Reference;

        /// <summary>
        /// Builds a new native object. If anything throws before Return is set, the outer finally
        /// calls base.Dispose(true) and the exception then propagates.
        /// </summary>
        public unsafe CExportSettings()
        {
            // Return becomes true only as the last step of the try. This lets the finally below
            // tell a finished construction from one cut short by an exception at any earlier step.
            bool Return = false;
            try
            {

                CalteVik.CExportSettings* ret_;
                // lFixed is handed to ConvertArgs as the list of converted arguments and stays
                // empty for this parameterless constructor.
                List<object> lFixed = new List<object>();
                List<object> lUpdatabale = new List<object>();
                List<String> lFuncSignature = new List<string>();
                lFuncSignature = CExportSettings1_Signature();
                // CExportSettings1_Signature returns an empty list, matching this parameterless
                // constructor, so lFixed receives no converted arguments.
                ConvertArgs(lFixed, System.Reflection.MethodBase.GetCurrentMethod(), lFuncSignature);
                // temp_ret_ keeps the raw block apart from ret_, so the finally can still release
                // it when byu throws and ret_ is never assigned.
                CalteVik.CExportSettings* temp_ret_;
                // This 80 must stay equal to the size passed to delete below and to CopyObject in
                // the IntPtr constructor.
                temp_ret_ = (CalteVik.CExportSettings*)Module1.@new((ulong)80);
                bool bConstructed = false;
                // bConstructed is set only after byu returns. If byu throws, the finally releases
                // the block from @new with the same size. On success the block is kept and reached
                // through Reference.
                try
                {
                    // A null result from @new is never passed to byu. ret_ becomes null, so
                    // Reference ends up null without an exception.
                    ret_ = (temp_ret_ != null) ? Module1.byu(temp_ret_) : (CalteVik.CExportSettings*)0;
                    // This line is reached whenever the ternary finishes, whether byu ran or @new
                    // returned null. In both cases the finally leaves the block alone.
                    bConstructed = true;
                }
                finally
                {
                    if (!bConstructed)
                    {
                        // temp_ret_ is never null here. A null from @new skips byu and still sets
                        // bConstructed, and an @new that throws leaves before this try is entered.
                        Module1.delete((void*)temp_ret_, (ulong)80);
                    }
                }
                // Assigned only after the inner try completes normally. A byu failure therefore
                // leaves Reference at its default null instead of pointing at the block just
                // freed.
                Reference = ret_;
                Return = true;
            }
            finally
            {
                // Example: if ConvertArgs throws, nothing has been allocated yet and Return is
                // still false. base.Dispose(true) runs, and the exception continues to the code
                // that called new CExportSettings().
                if (!(Return))
                {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// Wraps an existing native object given as a raw pointer. The pointer is passed to
        /// CopyObject with the 80-byte size rather than stored as given, unlike the interface
        /// wrappers, which keep the caller's pointer.
        /// </summary>
        public unsafe CExportSettings(IntPtr Arg)
        {
            bool Return = false;
            try
            {

                // If CopyObject throws, the assignment never happens, so Reference keeps its
                // default null and the finally below disposes the wrapper before the exception
                // propagates.
                Reference = (CalteVik.CExportSettings*)CopyObject(Arg.ToPointer(), 80);
                Return = true;
            }
            finally
            {
                if (!(Return))
                {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// Overload suffix 0 takes another CExportSettings and suffix 1 takes nothing. The numeric
        /// suffix keeps overloads with the same name apart.
        /// </summary>
        private List<string> CExportSettings0_Signature()
        {
            // Each signature method builds a new list on every call, so a caller that changes the
            // returned list does not affect later calls.
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::CExportSettings");
            return lSignature;
        }
        private List<string> CExportSettings1_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        /// <summary>
        /// Setters list exactly one parameter type and their getters list none. Return types never
        /// appear in these lists; each wrapper passes them to CallNative separately, as a managed
        /// Type and a native type name.
        /// </summary>
        private List<string> SetDrawSymbol2_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            return lSignature;
        }
        /// <summary>
        /// The four Draw* getters take no arguments, so their signatures are empty while bool is
        /// named as the return type at each call site.
        /// </summary>
        private List<string> DrawSymbol3_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetDrawText4_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            return lSignature;
        }
        private List<string> DrawText5_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetDrawLine6_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            return lSignature;
        }
        private List<string> DrawLine7_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetDrawRange8_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            return lSignature;
        }
        private List<string> DrawRange9_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetUseCurveLineForegroundAsFillColor10_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            return lSignature;
        }
        private List<string> UseCurveLineForegroundAsFillColor11_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        /// <summary>
        /// SetAutoBorderSize, SetFillStyleIndex and SetLineStyleIndex each list a native int,
        /// matched by the C# int parameter of their wrappers.
        /// </summary>
        private List<string> SetAutoBorderSize12_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("int");
            return lSignature;
        }
        private List<string> GetAutoBorderSize13_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        /// <summary>
        /// Both colour setters list the native CalteVik::CColor by value, while their wrappers put
        /// a managed CColor into the argument array.
        /// </summary>
        private List<string> SetBackgroundColor14_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::CColor");
            return lSignature;
        }
        private List<string> GetBackgroundColor15_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetBlueboxColor16_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::CColor");
            return lSignature;
        }
        private List<string> GetBlueboxColor17_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetFillStyleIndex18_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("int");
            return lSignature;
        }
        private List<string> GetFillStyleIndex19_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetLineStyleIndex20_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("int");
            return lSignature;
        }
        private List<string> GetLineStyleIndex21_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetCurveExportMode22_Signature()
        {
            List<string> lSignature = new List<string>();

            // The enum type is spelled with its enclosing class because the native declaration
            // nests it there.
            lSignature.Add("CalteVik::CExportSettings::CurveExportMode");
            return lSignature;
        }
        /// <summary>
        /// The getter's call site repeats the nested enum spelling given in the setter's signature,
        /// this time as the native return type name.
        /// </summary>
        private List<string> GetCurveExportMode23_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetOtherSymbolResource24_Signature()
        {
            List<string> lSignature = new List<string>();

            // Each of the three SetOther* setters takes one char*. The matching Get* and
            // Get*Object accessors take no arguments.
            lSignature.Add("char*");
            return lSignature;
        }
        /// <summary>
        /// The string getters take no arguments. Their wrappers name char* as the native return
        /// type and request a managed string.
        /// </summary>
        private List<string> GetOtherSymbolResource25_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetOtherBorderStyle26_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            return lSignature;
        }
        private List<string> GetOtherBorderStyle27_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetOtherFillStyle28_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            return lSignature;
        }
        private List<string> GetOtherFillStyle29_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> GetOtherSymbolResourceObject30_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> GetOtherBorderStyleObject31_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> GetOtherFillStyleObject32_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }

        /// <summary>
        /// The flag is boxed into a one-element array whose single slot pairs with the lone bool in
        /// SetDrawSymbol2_Signature. The return type is void, so the CallNative result is
        /// discarded.
        /// </summary>
        public virtual unsafe void SetDrawSymbol(bool bValue)
        {
            object[] __Args = new object[] { bValue };
            // GetCurrentMethod is evaluated inside this method, so moving the call into a shared
            // helper would pass the helper's MethodInfo instead of this wrapper's.
            CallNative(Reference, "SetDrawSymbol", SetDrawSymbol2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool DrawSymbol()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "DrawSymbol", DrawSymbol3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Unboxing to bool throws NullReferenceException if CallNative returns null, and
            // InvalidCastException if it returns a boxed value of another type. The getter
            // therefore never turns a bad result into false.
            return (bool)__RetVal;
        }

        public virtual unsafe void SetDrawText(bool bValue)
        {
            object[] __Args = new object[] { bValue };
            CallNative(Reference, "SetDrawText", SetDrawText4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Same shape as DrawSymbol: an empty argument array, the native name, and bool given both
        /// as typeof(bool) and as the native name "bool".
        /// </summary>
        public virtual unsafe bool DrawText()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "DrawText", DrawText5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetDrawLine(bool bValue)
        {
            object[] __Args = new object[] { bValue };
            CallNative(Reference, "SetDrawLine", SetDrawLine6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The string literal is what tells this call apart from DrawSymbol and DrawText, apart
        /// from the signature method and MethodInfo. A typo in it changes the native name
        /// CallNative receives.
        /// </summary>
        public virtual unsafe bool DrawLine()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "DrawLine", DrawLine7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetDrawRange(bool bValue)
        {
            object[] __Args = new object[] { bValue };
            CallNative(Reference, "SetDrawRange", SetDrawRange8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool DrawRange()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "DrawRange", DrawRange9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The wrapper name, the string literal and the signature method all spell the same long
        /// member name. Renaming one without the others changes what CallNative receives.
        /// </summary>
        public virtual unsafe void SetUseCurveLineForegroundAsFillColor(bool bValue)
        {
            object[] __Args = new object[] { bValue };
            CallNative(Reference, "SetUseCurveLineForegroundAsFillColor", SetUseCurveLineForegroundAsFillColor10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool UseCurveLineForegroundAsFillColor()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "UseCurveLineForegroundAsFillColor", UseCurveLineForegroundAsFillColor11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Value is boxed as int and paired with the "int" entry of SetAutoBorderSize12_Signature.
        /// No range check happens here, so negative or very large values reach CallNative
        /// unchanged.
        /// </summary>
        public virtual unsafe void SetAutoBorderSize(int Value)
        {
            object[] __Args = new object[] { Value };
            CallNative(Reference, "SetAutoBorderSize", SetAutoBorderSize12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe int GetAutoBorderSize()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAutoBorderSize", GetAutoBorderSize13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            // Unboxing with (int) needs a boxed int. A boxed long or short coming back from
            // CallNative would throw InvalidCastException instead of being converted.
            return (int)__RetVal;
        }

        /// <summary>
        /// The managed CColor goes into the array as given. Turning it into the native CColor
        /// listed in the signature is left to CallNative.
        /// </summary>
        public virtual unsafe void SetBackgroundColor(CColor Value)
        {
            object[] __Args = new object[] { Value };
            CallNative(Reference, "SetBackgroundColor", SetBackgroundColor14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe CColor GetBackgroundColor()
        {
            object[] __Args = new object[] { };
            // typeof(CColor) and "CalteVik::CColor" are passed together, giving CallNative both
            // the managed target type and the native source type of the result.
            object __RetVal = CallNative(Reference, "GetBackgroundColor", GetBackgroundColor15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CColor), "CalteVik::CColor", __Args);
            return (CColor)__RetVal;
        }

        public virtual unsafe void SetBlueboxColor(CColor Value)
        {
            object[] __Args = new object[] { Value };
            CallNative(Reference, "SetBlueboxColor", SetBlueboxColor16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe CColor GetBlueboxColor()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetBlueboxColor", GetBlueboxColor17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CColor), "CalteVik::CColor", __Args);
            return (CColor)__RetVal;
        }

        /// <summary>
        /// Index values pass through without validation, and this wrapper does not map an index to
        /// any particular style.
        /// </summary>
        public virtual unsafe void SetFillStyleIndex(int Value)
        {
            object[] __Args = new object[] { Value };
            CallNative(Reference, "SetFillStyleIndex", SetFillStyleIndex18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe int GetFillStyleIndex()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetFillStyleIndex", GetFillStyleIndex19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        public virtual unsafe void SetLineStyleIndex(int Value)
        {
            object[] __Args = new object[] { Value };
            CallNative(Reference, "SetLineStyleIndex", SetLineStyleIndex20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe int GetLineStyleIndex()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLineStyleIndex", GetLineStyleIndex21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        /// <summary>
        /// The managed CurveExportMode value is boxed as that enum type and paired with the nested
        /// native enum name listed in SetCurveExportMode22_Signature.
        /// </summary>
        public virtual unsafe void SetCurveExportMode(CurveExportMode Value)
        {
            object[] __Args = new object[] { Value };
            CallNative(Reference, "SetCurveExportMode", SetCurveExportMode22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe CurveExportMode GetCurveExportMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetCurveExportMode", GetCurveExportMode23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CurveExportMode), "CalteVik::CExportSettings::CurveExportMode", __Args);
            return (CurveExportMode)__RetVal;
        }

        /// <summary>
        /// Value is placed in the array as a managed string. The char* entry of the signature tells
        /// CallNative which native form it must take.
        /// </summary>
        public virtual unsafe void SetOtherSymbolResource(string Value)
        {
            object[] __Args = new object[] { Value };
            CallNative(Reference, "SetOtherSymbolResource", SetOtherSymbolResource24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe string GetOtherSymbolResource()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetOtherSymbolResource", GetOtherSymbolResource25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            // Casting to string lets a null result through as null instead of throwing, unlike the
            // bool and int getters above.
            return (string)__RetVal;
        }

        /// <summary>
        /// Same single-string pattern as SetOtherSymbolResource, differing only in the native name
        /// and signature method.
        /// </summary>
        public virtual unsafe void SetOtherBorderStyle(string Value)
        {
            object[] __Args = new object[] { Value };
            CallNative(Reference, "SetOtherBorderStyle", SetOtherBorderStyle26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe string GetOtherBorderStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetOtherBorderStyle", GetOtherBorderStyle27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// The third char* setter. Its argument slot 0 pairs with the only entry of
        /// SetOtherFillStyle28_Signature.
        /// </summary>
        public virtual unsafe void SetOtherFillStyle(string Value)
        {
            object[] __Args = new object[] { Value };
            CallNative(Reference, "SetOtherFillStyle", SetOtherFillStyle28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Passes the empty list from GetOtherFillStyle29_Signature and, like the other string
        /// getters, lets a null result through to the caller.
        /// </summary>
        public virtual unsafe string GetOtherFillStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetOtherFillStyle", GetOtherFillStyle29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }
    }
}
#pragma warning restore 1692, 1591
