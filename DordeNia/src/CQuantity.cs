/*
 * Wraps a native CalteVik.CQuantity in a managed class that holds a raw pointer in Reference. Each
 * public method forwards to the native object through CallNative, passing the method name, a
 * parameter-type list built by the matching *_Signature helper, the reflected managed method, the
 * expected return type and a boxed argument array. Constructors either allocate and wrap a fresh
 * native object, copy one from an existing pointer, or create a blank object with CopyObject and
 * then run a native constructor on it. Every constructor calls Dispose(true) and rethrows if any
 * step fails.
 */
using System;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia
{
  /// <summary>
  /// CopyObject, CallNative, ConvertArgs and Dispose are inherited from the base, since they are
  /// called here unqualified.
  /// </summary>
  public class CQuantity : CWrapperHelper
  {
    /// <summary>
    /// Every forwarding method below passes this pointer to CallNative; the default constructor
    /// leaves it null if allocation returned null.
    /// </summary>
    public unsafe CalteVik.CQuantity* Reference;
    public unsafe CQuantity() 
    {
      try
      {	
        // In C++: new CalteVik::CQuantity(void)
        CalteVik.CQuantity* Instance;
        List<Object> ConvertedArgs;
        List<string> Signature;

        Signature = new List<string>();
        ConvertedArgs = new List<Object>();
        List<Object> OriginalArgs = new List<Object>();
        ConvertArgs( ConvertedArgs, 
                     System.Reflection.MethodBase.GetCurrentMethod(), 
                     Signature );
        // The size 56 is also passed to CopyObject in the other constructors and to delete below,
        // so allocation and release use the same size.
        Instance = (CalteVik.CQuantity*)
                      Module1.@new( 56ul );
        try
        {
          // A null allocation does not throw; it leaves Reference null, and later calls then
          // receive a null target.
          if( Instance != null )
          {
            Reference = Module1.ccg(Instance);            
          }
          else Reference = null;
        }
        catch
        {
          // The raw block is released here because Reference was never assigned from it, so
          // nothing else holds the pointer; the exception then reaches the outer handler.
          Module1.delete( (void*)Instance, 56ul );
          throw;
        }
      }
      catch
      {
        // Runs after the inner cleanup too, so a failure in ConvertArgs, allocation or wrapping
        // always ends in Dispose(true) before the exception reaches the caller.
        Dispose( true );
        throw;
      }
    }
    public unsafe CQuantity( IntPtr Arg )
    {
      try
      {
        // Copies the object behind Arg into a new 56-byte native object rather than keeping Arg's
        // pointer.
        Reference = 
    	  (CalteVik.CQuantity*) CopyObject( Arg.ToPointer(), 
    	      56 );
      }
      catch
      {
        Dispose( true );
        throw;
      }
    }
  
    // C++ CalteVik::CQuantity::CQuantity(CalteVik::CQuantity const &)
    List<string> CQuantity0_Signature()
    {
      // Each helper returns a new list whose entries follow the order of the matching __Args
      // array.
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::CQuantity" );

      return Arguments;
    }
    // C++ CalteVik::CQuantity::CQuantity(double,CalteVik::CQuantity::QuantityUnit,unsigned char const *)
    List<string> CQuantity1_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "double" );
      Arguments.Add( "CalteVik::CQuantity::QuantityUnit" );
      // The native const unsigned char pointer is listed as "char*", and the managed string in
      // __Args supplies it.
      Arguments.Add( "char*" );

      return Arguments;
    }
    // C++ CalteVik::CQuantity::CQuantity(void)
    List<string> CQuantity2_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::CQuantity::SetValue(double)
    List<string> SetValue3_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "double" );

      return Arguments;
    }
    // C++ CalteVik::CQuantity::GetValue(void)
    List<string> GetValue4_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::CQuantity::SetUnit(CalteVik::CQuantity::QuantityUnit)
    List<string> SetUnit5_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::CQuantity::QuantityUnit" );

      return Arguments;
    }
    // C++ CalteVik::CQuantity::GetUnit(void)
    List<string> GetUnit6_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::CQuantity::GetPixel(void)
    List<string> GetPixel7_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::CQuantity::GetPixelValid(void)
    List<string> GetPixelValid8_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::CQuantity::SetFontResource(char const *)
    List<string> SetFontResource9_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "char*" );

      return Arguments;
    }
    // C++ CalteVik::CQuantity::GetFontResource(void)
    List<string> GetFontResource10_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::CQuantity::operator ==(CalteVik::CQuantity const &)
    List<string> operator__equal__equal11_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::CQuantity" );

      return Arguments;
    }
    // C++ CalteVik::CQuantity::operator !=(CalteVik::CQuantity const &)
    List<string> operator__not__equal12_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::CQuantity" );

      return Arguments;
    }

    /// <summary>
    /// A quantity without font resource (the font argument of the native constructor left empty).
    /// </summary>
    public unsafe CQuantity(double dValue, QuantityUnit eUnit) : this(dValue, eUnit, "")
    {
    }

    /// <summary>
    /// pFontResource names the font a QU_FONT quantity is measured in.
    /// </summary>
    public unsafe CQuantity(double dValue, QuantityUnit eUnit, string pFontResource)
    {
      try
      {
        // A null source gives CopyObject no object to copy; Reference must be assigned before
        // CallNative because it is the target the native constructor runs on.
        Reference = (CalteVik.CQuantity*)CopyObject(null, 56);
        object[] __Args = new object[] { dValue, eUnit, pFontResource };
        // The three values are passed in the order listed by CQuantity1_Signature: value, unit,
        // font resource.
        CallNative(Reference, "CQuantity", CQuantity1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }
      catch
      {
        Dispose(true);
        throw;
      }
    }

    public virtual unsafe void SetValue(double dValue)
    {
      object[] __Args = new object[] { dValue };
      CallNative(Reference, "SetValue", SetValue3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetValue()
    {
      object[] __Args = new object[] { };
      // The boxed result is unboxed as double, so CallNative must return a boxed double for this
      // cast to succeed.
      object __RetVal = CallNative(Reference, "GetValue", GetValue4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
      return (double)__RetVal;
    }

    public virtual unsafe void SetUnit(QuantityUnit eUnit)
    {
      object[] __Args = new object[] { eUnit };
      CallNative(Reference, "SetUnit", SetUnit5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe QuantityUnit GetUnit()
    {
      object[] __Args = new object[] { };
      // The managed enum type and the full native type name are both given, and the boxed result
      // is cast back to QuantityUnit.
      object __RetVal = CallNative(Reference, "GetUnit", GetUnit6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(QuantityUnit), "CalteVik::CQuantity::QuantityUnit", __Args);
      return (QuantityUnit)__RetVal;
    }

    public virtual unsafe double GetPixel()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetPixel", GetPixel7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
      return (double)__RetVal;
    }

    public virtual unsafe bool GetPixelValid()
    {
      object[] __Args = new object[] { };
      // The result is unboxed as bool, following the same pattern as GetPixel.
      object __RetVal = CallNative(Reference, "GetPixelValid", GetPixelValid8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetFontResource(string pFontResource)
    {
      object[] __Args = new object[] { pFontResource };
      // A managed string is passed where the native signature lists "char*".
      CallNative(Reference, "SetFontResource", SetFontResource9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe string GetFontResource()
    {
      object[] __Args = new object[] { };
      // The native char pointer result is requested as typeof(string) and cast directly to string.
      object __RetVal = CallNative(Reference, "GetFontResource", GetFontResource10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }
  }
}
