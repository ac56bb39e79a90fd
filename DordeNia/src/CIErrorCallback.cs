/*
 * Wraps a native CalteVik.IErrorCallback pointer so managed code can invoke its ThrowError and
 * RepairError entries. Each public method packs its five arguments into an object array and passes
 * them to CallNative, inherited from CWrapperHelper, together with the pointer held in Reference,
 * the entry name and a list of parameter types. The pointer is set by a constructor or later by
 * SetIFReference, and nothing here checks it for null.
 */
namespace DordeNia
{
    using System;
    using System.Collections.Generic;

    public class CIErrorCallback
        : CWrapperHelper
        , IErrorCallback
    {

#region initialise methods

        public unsafe CIErrorCallback()
        {
            // If the assignment throws, Dispose(true) runs before the exception is rethrown.
            try {
                Reference = null;
            }
            catch (Exception) {
                Dispose(true);
                throw;
            }
        }

        public unsafe CIErrorCallback(IntPtr Arg)
        {
            try {
                // Passing IntPtr.Zero leaves Reference as a null pointer.
                Reference = (CalteVik.IErrorCallback*)Arg.ToPointer();
            }
            catch (Exception) {
                Dispose(true);
                throw;
            }
        }

        public unsafe CIErrorCallback(CalteVik.IErrorCallback* Arg)
        {
            try {
                Reference = Arg;
            }
            catch (Exception) {
                Dispose(true);
                throw;
            }
        }

       /// <summary>
       /// Replaces the wrapped pointer and affects every later ThrowError or RepairError call.
       /// </summary>
       public unsafe void SetIFReference(CalteVik.IErrorCallback* Arg)
        {
            Reference = Arg;
        }

#endregion


#region Class members

        public unsafe CalteVik.IErrorCallback* Reference;

#endregion


#region ThrowError0

        /// <summary>
        /// The list follows the parameter order: condition, file and timestamp as char*, the line
        /// number as int, then info as char*.
        /// </summary>
        private List<string> ThrowError0_Signature()
        {
            List<string> list = new List<string>();
            list.Add("char*");
            list.Add("char*");
            list.Add("char*");
            list.Add("int");
            list.Add("char*");
            return list;
        }

#endregion

#region RepairError1

        /// <summary>
        /// Same five-entry layout as ThrowError0_Signature.
        /// </summary>
        private List<string> RepairError1_Signature()
        {
            List<string> list = new List<string>();
            list.Add("char*");
            list.Add("char*");
            list.Add("char*");
            list.Add("int");
            list.Add("char*");
            return list;
        }

#endregion

        public virtual unsafe void ThrowError(String pCondition, String pFile, String pTimestamp, int iLine, String pInfo)
        {
            object[] __Args = new object[] { pCondition, pFile, pTimestamp, iLine, pInfo };
            // The void return type is passed both as a Type and as the text "void", along with
            // this method's reflection info.
            CallNative(Reference, "ThrowError", ThrowError0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void RepairError(String pCondition, String pFile, String pTimestamp, int iLine, String pInfo)
        {
            object[] __Args = new object[] { pCondition, pFile, pTimestamp, iLine, pInfo };
            CallNative(Reference, "RepairError", RepairError1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }
    }
}
