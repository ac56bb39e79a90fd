/*
 * Wraps a native 4×4 float matrix for managed callers, holding a pointer to a 64-byte block that
 * the constructor fills from unmanaged memory through CopyObject. Each wrapper method follows one
 * pattern: build an argument list, pass it through ConvertArgs with the current method and a
 * signature list, act on the block Reference points to, then call ReConvertArgs and FreeMemory in
 * that order. The private *_Signature methods each return one overload's native parameter types as
 * strings, in parameter order, and an empty list means no parameters. The constructor's ok flag
 * makes a failed copy dispose the half-built wrapper before the exception leaves.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;

namespace DordeNia
{
    public class C4DMatrix_float : CWrapperHelper
    {
        // the unmanaged reference pointer for this wrapper object
        public unsafe CalteVik.C4DMatrix<float>* Reference;
        // constructor
        public unsafe C4DMatrix_float(System.IntPtr Arg)
        {
            // Stays false if CopyObject throws, so the finally block can tell a failed
            // construction from a finished one.
            bool ok = false;
            try
            {
                // make a private copy of the data from unmanaged space
                this.Reference = (CalteVik.C4DMatrix<float>*)CopyObject(Arg.ToPointer(), 64);
                ok = true;
            }
            finally
            {
                // Reached with ok false only when the copy threw. Dispose(true) then runs before
                // the exception propagates, because a throwing constructor returns no object the
                // caller could dispose later.
                if (!ok)
                {
                    Dispose(true);
                }
            }
            
        }
        /// <summary>
        /// One parameter of the native matrix type.
        /// </summary>
        private System.Collections.Generic.List<string> C4DMatrix_float0_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C4DMatrix<float>");
            return ret;
        }
        /// <summary>
        /// Empty list, so this overload takes no parameters.
        /// </summary>
        private System.Collections.Generic.List<string> C4DMatrix_float1_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        private System.Collections.Generic.List<string> Set2_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("float*");
            return ret;
        }
        /// <summary>
        /// Index first, then the float value, in the native call's parameter order.
        /// </summary>
        private System.Collections.Generic.List<string> SetIndex3_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            ret.Add("float");
            return ret;
        }
        /// <summary>
        /// The two SetRow lists differ only in the second parameter: a C3DPoint&lt;float&gt; here
        /// and a float pointer in the next one. The SetColumn pair below splits the same way.
        /// </summary>
        private System.Collections.Generic.List<string> SetRow4_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> SetRow5_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            ret.Add("float*");
            return ret;
        }
        private System.Collections.Generic.List<string> SetColumn6_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> SetColumn7_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            ret.Add("float*");
            return ret;
        }
        /// <summary>
        /// Both operator___equal lists name the same single matrix parameter, so the lists alone do
        /// not tell these two overloads apart.
        /// </summary>
        private System.Collections.Generic.List<string> operator___equal8_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C4DMatrix<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> operator___equal9_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C4DMatrix<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> operator__mul__equal10_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C4DMatrix<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> Transpose11_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        /// <summary>
        /// Six float parameters, in the order the native projection setter takes them.
        /// </summary>
        private System.Collections.Generic.List<string> SetOrthoProjectionMatrix12_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("float");
            ret.Add("float");
            ret.Add("float");
            ret.Add("float");
            ret.Add("float");
            ret.Add("float");
            return ret;
        }
        /// <summary>
        /// An unsigned int followed by a bool.
        /// </summary>
        private System.Collections.Generic.List<string> TransposeSubMatrix13_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("unsigned int");
            ret.Add("bool");
            return ret;
        }
        /// <summary>
        /// The two operator__mul lists take a C3DPoint&lt;float&gt; here and a
        /// C4DVector&lt;float&gt; in the next one.
        /// </summary>
        private System.Collections.Generic.List<string> operator__mul14_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> operator__mul15_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C4DVector<float>");
            return ret;
        }
        /// <summary>
        /// The equality and inequality lists both take one matrix argument to compare against.
        /// </summary>
        private System.Collections.Generic.List<string> operator__equal__equal16_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C4DMatrix<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> operator__not__equal17_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C4DMatrix<float>");
            return ret;
        }
        /// <summary>
        /// GetIndex and the [] operator list share one int parameter.
        /// </summary>
        private System.Collections.Generic.List<string> GetIndex18_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            return ret;
        }
        private System.Collections.Generic.List<string> operator__lsqbracket__rsqbracket19_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            return ret;
        }
        // method wrapper function
        public virtual unsafe void SetIdentity()
        {
            // NETArgs stays empty because SetIdentity takes no managed arguments. ConvertArgs and
            // ReConvertArgs still run, so this method passes through the same conversion steps as
            // every other wrapper.
            System.Collections.Generic.List<object> NETArgs;
            // An empty signature list, matching SetIdentity20_Signature below.
            System.Collections.Generic.List<string> SignatureList = new System.Collections.Generic.List<string>();
            NETArgs = new System.Collections.Generic.List<object>();
            // argument list
            System.Collections.Generic.List<object> NETOutArgs = new System.Collections.Generic.List<object>();
            // MethodInfo.GetCurrentMethod() passes this wrapper's own reflection data along with
            // the arguments.
            System.Collections.Generic.List<object> Converted = ConvertArgs(NETArgs, MethodInfo.GetCurrentMethod(), SignatureList);
            // unmanaged call
            Module1.SetIdentity_C4DMatrix_float(this.Reference);
            // Runs after the native call and before FreeMemory, while the Converted list from
            // ConvertArgs is still at hand.
            ReConvertArgs(NETArgs, Converted, MethodInfo.GetCurrentMethod(), SignatureList);
            // The last step; nothing after it uses the converted values.
            FreeMemory();
        }
        /// <summary>
        /// Empty list, since SetIdentity takes no parameters.
        /// </summary>
        private System.Collections.Generic.List<string> SetIdentity20_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        // method wrapper function
        public virtual unsafe float get()
        {
            System.Collections.Generic.List<object> NETArgs;
            System.Collections.Generic.List<string> SignatureList = new System.Collections.Generic.List<string>();
            NETArgs = new System.Collections.Generic.List<object>();
            // argument list
            System.Collections.Generic.List<object> NETOutArgs = new System.Collections.Generic.List<object>();
            // Even with no arguments, get keeps the ConvertArgs, ReConvertArgs and FreeMemory
            // sequence used by the other wrapper methods.
            System.Collections.Generic.List<object> Converted = ConvertArgs(NETArgs, MethodInfo.GetCurrentMethod(), SignatureList);
            float ret;
            System.IntPtr Out0;
            // Out0 is the start address of the 64-byte block. No native function is called here,
            // so the result comes only from what ConvertReturn does with this address.
            Out0 = new System.IntPtr((void*)this.Reference);
            // convert return value
            ret = (float)ConvertReturn(typeof(float), "float*", Out0);
            // Runs after ConvertReturn has produced ret, so the return value is already in managed
            // form when cleanup starts.
            ReConvertArgs(NETArgs, Converted, MethodInfo.GetCurrentMethod(), SignatureList);
            FreeMemory();
            return ret;
        }
        /// <summary>
        /// Empty list, since get takes no parameters.
        /// </summary>
        private System.Collections.Generic.List<string> get21_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
    }
}
