/*
 * Wraps a native buffer display interface pointer and forwards each public call to it through
 * CallNative from CWrapperHelper. Each public method packs its arguments into an object array and
 * passes CallNative the held Reference, the native method name, the parameter type list from its
 * matching private signature method, and the managed and native return types; it then casts
 * whatever comes back. Reference is set by a constructor or SetIFReference and read by every
 * forwarded call, and nothing in this class checks it for null. The signature methods are numbered
 * 0 to 14 in the same order as the public methods. The two callback methods take their argument by
 * ref and copy slot 0 of the argument array back into it after the call.
 */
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

        /// <summary>
        /// Starts unbound; until SetIFReference attaches a pointer, every forwarded call passes a
        /// null Reference to CallNative.
        /// </summary>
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

        /// <summary>
        /// Stores the typed pointer as given, with no null check, so a null Arg gives the same
        /// unbound wrapper as the parameterless constructor.
        /// </summary>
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

        /// <summary>
        /// Replaces the pointer without any call on the previous one, so the next forwarded call
        /// goes to the new native object.
        /// </summary>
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

        /// <summary>
        /// Also empty: the return type is passed separately at the call site, so ContextGroup and
        /// DisplayObject need no signature entries for it.
        /// </summary>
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

        /// <summary>
        /// The empty getter list pairs with SetViewChangeAction3, whose single entry names the same
        /// nested enum that GetViewChangeAction passes as its native return type.
        /// </summary>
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

        /// <summary>
        /// Each of the three accessors casts CallNative's result to a smart pointer wrapper; the
        /// cast leaves a null result null but throws InvalidCastException on an object of another
        /// type.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        /// <summary>
        /// The native return type string names the smart pointer template with its object class and
        /// interface, alongside the managed wrapper type CSmartPtr_CContextGroup_IContextGroup.
        /// </summary>
        public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
            return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
        }

        public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
            return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
        }

        /// <summary>
        /// The managed ViewChangeAction is boxed into the argument array, and CallNative gets the
        /// native enum spelling from SetViewChangeAction3.
        /// </summary>
        public virtual unsafe void SetViewChangeAction(ViewChangeAction eViewChangeAction)
        {
            object[] __Args = new object[] { eViewChangeAction };
            // Void calls pass typeof(void) and the "void" type string and ignore whatever
            // CallNative returns.
            CallNative(Reference, "SetViewChangeAction", SetViewChangeAction3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe ViewChangeAction GetViewChangeAction()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetViewChangeAction", GetViewChangeAction4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ViewChangeAction), "CalteVik::IBufferDisplayObject::ViewChangeAction", __Args);
            // Unboxing needs CallNative to return a boxed ViewChangeAction or a value of its
            // underlying type; a null result throws NullReferenceException.
            return (ViewChangeAction)__RetVal;
        }

        /// <summary>
        /// Setting a flag returns nothing, so the value can only be read back through the matching
        /// getter: GetDecayFreeze here and GetFreeze for the other flag.
        /// </summary>
        public virtual unsafe void SetDecayFreeze(bool bFreeze)
        {
            object[] __Args = new object[] { bFreeze };
            CallNative(Reference, "SetDecayFreeze", SetDecayFreeze5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetDecayFreeze()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDecayFreeze", GetDecayFreeze6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The cast unboxes, so CallNative must return a boxed bool here; the same rule holds
            // for GetFreeze.
            return (bool)__RetVal;
        }

        public virtual unsafe void SetFreeze(bool bFreeze)
        {
            object[] __Args = new object[] { bFreeze };
            CallNative(Reference, "SetFreeze", SetFreeze7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetFreeze()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetFreeze", GetFreeze8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// All four buffer actions take no arguments and return nothing, so they pass an empty
        /// array and differ only in the name and signature method handed to CallNative.
        /// </summary>
        public virtual unsafe void DrawToBuffer()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "DrawToBuffer", DrawToBuffer9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void FinalizeDrawToBuffer()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "FinalizeDrawToBuffer", FinalizeDrawToBuffer10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void ClearBuffer()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "ClearBuffer", ClearBuffer11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void TriggerColorAutoscale()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "TriggerColorAutoscale", TriggerColorAutoscale12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The caller's object goes into slot 0 of the argument array, and after the call the
        /// caller's variable is replaced by whatever that slot holds.
        /// </summary>
        public virtual unsafe bool RegisterCallback(ref IBufferCallback pBufferCallback)
        {
            object[] __Args = new object[] { pBufferCallback };
            // This method does no conversion itself; turning the IBufferCallback into the native
            // pointer type named in RegisterCallback13 is left to CallNative.
            object __RetVal = CallNative(Reference, "RegisterCallback", RegisterCallback13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The cast accepts null, so a slot that CallNative cleared sets the caller's variable
            // to null; an object that is not an IBufferCallback throws InvalidCastException.
            pBufferCallback = (IBufferCallback)__Args[0];
            // The write-back above runs before this return whatever the native bool result is.
            return (bool)__RetVal;
        }

        public virtual unsafe bool UnregisterCallback(ref IBufferCallback pBufferCallback)
        {
            object[] __Args = new object[] { pBufferCallback };
            object __RetVal = CallNative(Reference, "UnregisterCallback", UnregisterCallback14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Write-back works as in RegisterCallback, so after either call the caller's variable
            // holds whatever CallNative left in slot 0.
            pBufferCallback = (IBufferCallback)__Args[0];
            return (bool)__RetVal;
        }
    }
}
