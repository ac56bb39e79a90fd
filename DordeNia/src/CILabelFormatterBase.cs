/*
 * Forwards the calls of a native interface to native code through CallNative, acting on a pointer
 * held in Reference that this class neither allocates nor frees. Connect and Disconnect pass a
 * callback object with an integer cookie and write the array's first slot back into the caller's
 * ref variable after the call. SetChanged and BaseObject pass no arguments.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace DordeNia
{
  /// <summary>
  /// Wraps a native CalteVik ILabelFormatterBase. As with the other interface wrappers, the pointer
  /// is stored as given and is null after the parameterless constructor.
  /// </summary>
  public class	CILabelFormatterBase  : CWrapperHelper, ILabelFormatterBase
  {
    /// <summary>
    /// Pointer every CallNative here acts on. The smart-pointer subclass sets it to the object its
    /// smart pointer holds.
    /// </summary>
    unsafe public CalteVik.ILabelFormatterBase*	Reference;

    // Create a new Wrapper Instance and a wrapped object
    //
    unsafe public CILabelFormatterBase() 
    {
      bool releaseInstance = false;
      try
      {
        Reference = null;
        releaseInstance = true;
      }
      finally
      {
        if (!releaseInstance)
        {
          base.Dispose(true);
        }
      }
    }

    // Create a new Wrapper (legacy)
    //
    unsafe public CILabelFormatterBase(System.IntPtr Arg) 
    {
      bool releaseInstance = false;
      try
      {
        // No check is made, so IntPtr.Zero gives a null Reference.
        Reference = (CalteVik.ILabelFormatterBase*) Arg.ToPointer();
        releaseInstance = true;
      }
      finally
      {
        if (!releaseInstance)
        {
          base.Dispose(true);
        }
      }
    }

    // Create a new Wrapper from a pointer
    //
    unsafe public CILabelFormatterBase(CalteVik.ILabelFormatterBase* Arg) 
    {
      bool releaseInstance = false;
      try
      {
        Reference = Arg;
        releaseInstance = true;
      }
      finally
      {
        if (!releaseInstance)
        {
          base.Dispose(true);
        }
      }
    }

    // Set a new Wrapped Reference
    //
    unsafe public void SetIFReference(CalteVik.ILabelFormatterBase* Arg)
    {
      // Replaces the target of later calls; the previous pointer is neither checked nor released.
      Reference = Arg;
    }

    // Method wrapper stub for 'BaseObject'
    //
    private List<string>BaseObject0_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'Connect'
    //
    private List<string>Connect1_Signature()
    {
      List<string> parameters = new List<string>();
      // Callback pointer, then cookie, then the bool flag, in Connect's parameter order.
      parameters.Add("CalteVik::ILabelFormatterCallback*");
      parameters.Add("int");
      parameters.Add("bool");
      return parameters;
    }

    // Method wrapper stub for 'Disconnect'
    //
    private List<string>Disconnect2_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::ILabelFormatterCallback*");
      parameters.Add("int");
      return parameters;
    }

    // Method wrapper stub for 'SetChanged'
    //
    private List<string>SetChanged3_Signature()
    {
      return new List<string>();
    }

    public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
      return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    public virtual unsafe bool Connect(ref ILabelFormatterCallback pICallback, Int32 iCallerCookie, bool bGetDefaultFormatting)
    {
      // pICallback is the managed callback object as it is, placed against a native callback
      // pointer entry.
      object[] __Args = new object[] { pICallback, iCallerCookie, bGetDefaultFormatting };
      object __RetVal = CallNative(Reference, "Connect", Connect1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      // Slot 0 is read back even though the callback is passed as input. A null slot gives null,
      // and an object that does not implement ILabelFormatterCallback throws InvalidCastException
      // before the result is returned.
      pICallback = (ILabelFormatterCallback)__Args[0];
      return (bool)__RetVal;
    }

    public virtual unsafe bool Disconnect(ref ILabelFormatterCallback pICallback, Int32 iCallerCookie)
    {
      object[] __Args = new object[] { pICallback, iCallerCookie };
      object __RetVal = CallNative(Reference, "Disconnect", Disconnect2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      // Same write-back of slot 0 as Connect.
      pICallback = (ILabelFormatterCallback)__Args[0];
      return (bool)__RetVal;
    }

    public virtual unsafe void SetChanged()
    {
      object[] __Args = new object[] { };
      // No arguments and a void result.
      CallNative(Reference, "SetChanged", SetChanged3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }
  }
}
