/*
 * Exposes a native polar coordinate system through three setter and getter pairs, for the radius
 * at the centre, the start angle and the clockwise flag, plus two accessors that return smart
 * pointers. Each method puts its argument, if any, into an object array and passes it to the
 * inherited CallNative along with Reference, the native name, the signature list from the matching
 * private method and the expected return types. It then casts the result. Nothing is cached here,
 * so each getter goes through CallNative again on every call.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Wrapper for the native polar coordinate system. Reference is stored unchecked, exactly as in
    /// the other wrappers, and is null after the parameterless constructor or after IntPtr.Zero.
    /// </summary>
    public class CICoordinateSystemPolar : CWrapperHelper, ICoordinateSystemPolar
    {
        public unsafe CalteVik.ICoordinateSystemPolar * Reference;
        /// <summary>
        /// All three constructors pass true to the base constructor, and only the stored pointer
        /// differs between them.
        /// </summary>
        public unsafe CICoordinateSystemPolar()
            : base(true)
        {
            Reference = null;
        }
        public unsafe CICoordinateSystemPolar(IntPtr Arg)
            : base(true)
        {
            Reference = (CalteVik.ICoordinateSystemPolar *)Arg.ToPointer();
        }
        /// <summary>
        /// The pointer is stored as given, so a null Arg behaves like the parameterless
        /// constructor.
        /// </summary>
        public unsafe CICoordinateSystemPolar(CalteVik.ICoordinateSystemPolar * Arg)
            : base(true)
        {
            Reference = Arg;
        }
        /// <summary>
        /// Later calls use the new pointer, because every wrapper reads Reference when it runs.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.ICoordinateSystemPolar * Arg)
        {
            Reference = (CalteVik.ICoordinateSystemPolar *)Arg;
        }

    /// <summary>
    /// An empty list means no parameters. Each setter below takes one value and its matching getter
    /// takes none.
    /// </summary>
    private List<String> CoordinateSystem0_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> BaseObject1_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> SetRadiusAtCenter2_Signature()
    {
        List<String> Signature = new List<String>();

        // The radius and the start angle are passed as double, unlike the float values in the 3D
        // engine signatures.
        Signature.Add("double");
        
        return Signature;
    }
    
    private List<String> GetRadiusAtCenter3_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> SetStartAngle4_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("double");
        
        return Signature;
    }
    
    private List<String> GetStartAngle5_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    /// <summary>
    /// The clockwise flag is passed as a native bool, and its getter takes nothing.
    /// </summary>
    private List<String> SetAnglesClockwise6_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("bool");
        
        return Signature;
    }
    
    private List<String> GetAnglesClockwise7_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    

    /// <summary>
    /// This takes no arguments. The managed and native return types both name the coordinate system
    /// smart pointer, and BaseObject below does the same for the base object.
    /// </summary>
    public virtual unsafe CSmartPtr_CCoordinateSystem_ICoordinateSystem CoordinateSystem()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "CoordinateSystem", CoordinateSystem0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystem_ICoordinateSystem), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystem,CalteVik::ICoordinateSystem>", __Args);
       return (CSmartPtr_CCoordinateSystem_ICoordinateSystem)__RetVal;
    }

    public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "BaseObject", BaseObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
       return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    /// <summary>
    /// The setters pass their value in slot 0 and discard CallNative's return value, since both of
    /// their return types are void.
    /// </summary>
    public virtual unsafe void SetRadiusAtCenter(double dRadiusAtCenter)
    {
       object[] __Args = new object[] { dRadiusAtCenter };
       CallNative(Reference, "SetRadiusAtCenter", SetRadiusAtCenter2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// The unboxing cast needs a boxed double, so a null result would throw NullReferenceException
    /// and any other boxed type would throw InvalidCastException.
    /// </summary>
    public virtual unsafe double GetRadiusAtCenter()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetRadiusAtCenter", GetRadiusAtCenter3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
       return (double)__RetVal;
    }

    public virtual unsafe void SetStartAngle(double dStartAngle)
    {
       object[] __Args = new object[] { dStartAngle };
       CallNative(Reference, "SetStartAngle", SetStartAngle4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetStartAngle()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetStartAngle", GetStartAngle5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
       return (double)__RetVal;
    }

    public virtual unsafe void SetAnglesClockwise(bool bAnglesClockwise)
    {
       object[] __Args = new object[] { bAnglesClockwise };
       CallNative(Reference, "SetAnglesClockwise", SetAnglesClockwise6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// The result is unboxed to bool under the same rules as the double getters above.
    /// </summary>
    public virtual unsafe bool GetAnglesClockwise()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetAnglesClockwise", GetAnglesClockwise7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }
    }
}
