using System;
using System.Collections.Generic;

namespace DordeNia
{
    /******************************************/
    /**** CIBufferDisplayObject declaration ****/
    public class CIBufferDisplayObject : CWrapperHelper, IBufferDisplayObject
    {

        /// <summary>
        /// Raw pointer to the native buffer display interface, kept as given. Null means the
        /// wrapper is unbound.
        /// </summary>
        public unsafe CalteVik.IBufferDisplayObject* Reference;

        public unsafe CIBufferDisplayObject()
        {
            try
            {
                Reference = null;
            }
            catch (Exception)
            {
                // A failed construction releases base resources before rethrowing, since no caller
                // holds the object.
                base.Dispose(true);
                throw;
            }
        }

        public unsafe CIBufferDisplayObject(IntPtr Arg)
        {
            try
            {
                // IntPtr.Zero leaves Reference null, as with the parameterless constructor.
                Reference = (CalteVik.IBufferDisplayObject*)Arg.ToPointer();
            }
            catch (Exception)
            {
                base.Dispose(true);
                throw;
            }
        }

        public unsafe CIBufferDisplayObject(CalteVik.IBufferDisplayObject* Arg)
        {
            try
            {
                Reference = Arg;
            }
            catch (Exception)
            {
                base.Dispose(true);
                throw;
            }
        }

        public unsafe void SetIFReference(CalteVik.IBufferDisplayObject* Arg)
        {
            Reference = Arg;
        }

        // Parameters signature methods
        private List<string> BaseObject0_Signature()
        {
            // Entries are native parameter types in order. An empty list marks a parameterless
            // method, which covers every getter and the buffer actions DrawToBuffer9 through
            // TriggerColorAutoscale12.
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> ContextGroup1_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> DisplayObject2_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetViewChangeAction3_Signature()
        {
            List<string> functionSignature = new List<string>();
            // The argument type is nested in the native IBufferDisplayObject, so its spelling
            // carries the interface name.
            functionSignature.Add("CalteVik::IBufferDisplayObject::ViewChangeAction");
            return functionSignature;
        }

        private List<string> GetViewChangeAction4_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetDecayFreeze5_Signature()
        {
            List<string> functionSignature = new List<string>();
            // DecayFreeze and Freeze are separate flags, each with its own bool setter and
            // parameterless getter.
            functionSignature.Add("bool");
            return functionSignature;
        }

        private List<string> GetDecayFreeze6_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetFreeze7_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("bool");
            return functionSignature;
        }

        private List<string> GetFreeze8_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> DrawToBuffer9_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> FinalizeDrawToBuffer10_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> ClearBuffer11_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> TriggerColorAutoscale12_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> RegisterCallback13_Signature()
        {
            List<string> functionSignature = new List<string>();
            // Takes the raw native pointer, as held in CIBufferCallback.Reference, not the managed
            // wrapper.
            functionSignature.Add("CalteVik::IBufferCallback*");
            return functionSignature;
        }

        private List<string> UnregisterCallback14_Signature()
        {
            List<string> functionSignature = new List<string>();
            // Same parameter type as RegisterCallback13, so one callback pointer fits both calls.
            functionSignature.Add("CalteVik::IBufferCallback*");
            return functionSignature;
        }
    }
}
