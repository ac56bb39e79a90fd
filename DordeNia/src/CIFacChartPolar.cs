/*
 * Routes a native polar chart object's methods through the inherited CallNative helper, with one
 * managed method per native one. Each public method boxes its arguments into an object array. It
 * passes CallNative the stored Reference, the native method name, the type list from the matching
 * private _Signature method, the reflection handle of the running method, and the managed and
 * native return type names, then unboxes the result. For ref parameters it reads each array
 * element back after the call, so whatever ends up in the array reaches the caller. Every call
 * reads the one shared Reference field, so CallNative receives whatever pointer is stored at that
 * moment, null included.
 */
using System;
using CalteVik;
namespace DordeNia
{
using System.Collections.Generic;

/// <summary>
/// Managed wrapper around a native polar chart settings object. It holds a raw pointer to that
/// object, and each private _Signature method lists, in order, the native parameter types of one
/// method it mirrors.
/// </summary>
public class CIFacChartPolar : CWrapperHelper, IFacChartPolar
{
    /// <summary>
    /// May be null, because the parameterless constructor stores null and SetIFReference accepts
    /// any pointer, so check it before dereferencing.
    /// </summary>
    public unsafe CalteVik.IFacChartPolar* Reference;
    
    /// <summary>
    /// Builds a wrapper that points at nothing until SetIFReference supplies a native object.
    /// </summary>
    public unsafe CIFacChartPolar()
    {
        // Declared outside the try so the finally block can still see it, because a local declared
        // inside try is out of scope in finally.
        bool success = false;
        
        try
        {
            // A pointer field already starts as null. The explicit store makes this constructor's
            // result match the IntPtr constructor given IntPtr.Zero.
            Reference = null;
            success = true;
        }
        finally
        {
            // The flag stays false only if an exception leaves the try body, and only then is
            // Dispose(true) called on the partly built wrapper before the exception propagates.
            if(!success)
                Dispose(true);
        }
    }
    
    /// <summary>
    /// The parameter list has no pointer type, so code without an unsafe context can call this
    /// constructor; the unsafe modifier only covers the body's ToPointer cast.
    /// </summary>
    public unsafe CIFacChartPolar(System.IntPtr Arg)
    {
        bool success = false;
        
        try
        {
            // The handle is cast without any check, so IntPtr.Zero yields a null Reference, the
            // same state the parameterless constructor produces.
            Reference = (CalteVik.IFacChartPolar*)Arg.ToPointer();
            success = true;
        }
        finally
        {
            if(!success)
                Dispose(true);
        }
    }
    
    /// <summary>
    /// Stores the caller's pointer as given; nothing here copies the native object.
    /// </summary>
    public unsafe CIFacChartPolar(CalteVik.IFacChartPolar* Arg)
    {
        // Two wrappers built from the same pointer share one native object, because each only
        // keeps the address.
        bool success = false;
        
        try
        {
            Reference = Arg;
            success = true;
        }
        finally
        {
            if(!success)
                Dispose(true);
        }
    }
    
    /// <summary>
    /// Replaces the stored pointer and does nothing with the previous one, so one wrapper can be
    /// pointed at a different native object after construction.
    /// </summary>
    public unsafe void SetIFReference(CalteVik.IFacChartPolar* Arg)
    {
        Reference = Arg;
    }

    /// <summary>
    /// An empty list means the native method takes no parameters. The numeric suffix numbers the
    /// mirrored methods from 0 to 46 in sequence, and a new list is built on every call, so callers
    /// may modify it.
    /// </summary>
    private List<string> BaseObject0_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    /// <summary>
    /// Entry order is the native parameter order. Two unsigned ints are listed here, and the same
    /// pair appears in GetCellPos2.
    /// </summary>
    private List<string> SetCellPos1_Signature()
    {
        var returnList = new List<string>
        {
            @"unsigned int",
            @"unsigned int"
        };
        return returnList;
    }

    /// <summary>
    /// Lists the same types as the setter because GetCellPos passes both values as ref parameters
    /// instead of returning them, so the native call still has two parameters.
    /// </summary>
    private List<string> GetCellPos2_Signature()
    {
        var returnList = new List<string>
        {
            @"unsigned int",
            @"unsigned int"
        };
        return returnList;
    }

    /// <summary>
    /// Row group first, then column group, in the same order that SetCellAdjustmentGroup puts its
    /// two uints into the argument array.
    /// </summary>
    private List<string> SetCellAdjustmentGroup3_Signature()
    {
        var returnList = new List<string>
        {
            @"unsigned int",
            @"unsigned int"
        };
        return returnList;
    }

    /// <summary>
    /// Like GetCellPos2, the getter keeps the parameter list of its setter because the two groups
    /// come back through ref arguments.
    /// </summary>
    private List<string> GetCellAdjustmentGroup4_Signature()
    {
        var returnList = new List<string>
        {
            @"unsigned int",
            @"unsigned int"
        };
        return returnList;
    }

    /// <summary>
    /// One bool parameter, while GetVisible6 is empty because that getter returns the flag as its
    /// result rather than through a parameter.
    /// </summary>
    private List<string> SetVisible5_Signature()
    {
        var returnList = new List<string>
        {
            @"bool"
        };
        return returnList;
    }

    private List<string> GetVisible6_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    /// <summary>
    /// Four CQuantity entries. The getter in GetIndents8 lists the same four types in the same
    /// order.
    /// </summary>
    private List<string> SetIndents7_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::CQuantity",
            @"CalteVik::CQuantity",
            @"CalteVik::CQuantity",
            @"CalteVik::CQuantity"
        };
        return returnList;
    }

    private List<string> GetIndents8_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::CQuantity",
            @"CalteVik::CQuantity",
            @"CalteVik::CQuantity",
            @"CalteVik::CQuantity"
        };
        return returnList;
    }

    /// <summary>
    /// Same shape as SetVisible5: a single bool in, with the matching getter taking nothing and
    /// returning bool.
    /// </summary>
    private List<string> SetAngularAxisLabels9_Signature()
    {
        var returnList = new List<string>
        {
            @"bool"
        };
        return returnList;
    }

    private List<string> GetAngularAxisLabels10_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    /// <summary>
    /// Radial twin of SetAngularAxisLabels9, with an identical list; the two are told apart only by
    /// the method name passed to CallNative.
    /// </summary>
    private List<string> SetRadialAxisLabels11_Signature()
    {
        var returnList = new List<string>
        {
            @"bool"
        };
        return returnList;
    }

    private List<string> GetRadialAxisLabels12_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    /// <summary>
    /// Same native name as SetScaleRangeManually14, and only the suffix tells the two overloads
    /// apart. This one takes a trailing FacScaleType, for four parameters instead of three.
    /// </summary>
    private List<string> SetScaleRangeManually13_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacScaleOrientation",
            @"double",
            @"double",
            @"CalteVik::IFacadeTypes::FacScaleType"
        };
        return returnList;
    }

    /// <summary>
    /// Used by the three-argument SetScaleRangeManually, while the four-argument overload uses
    /// number 13, so the suffix order is the reverse of the order in which the public overloads are
    /// declared. Swapping them would send a type list whose length differs from the argument array.
    /// </summary>
    private List<string> SetScaleRangeManually14_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacScaleOrientation",
            @"double",
            @"double"
        };
        return returnList;
    }

    /// <summary>
    /// Overload of SetScaleRangeAutomatically16 with an extra FacScaleType after the orientation.
    /// </summary>
    private List<string> SetScaleRangeAutomatically15_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacScaleOrientation",
            @"CalteVik::IFacadeTypes::FacScaleType"
        };
        return returnList;
    }

    /// <summary>
    /// Used by the one-argument SetScaleRangeAutomatically; the overload that adds a FacScaleType
    /// takes number 15.
    /// </summary>
    private List<string> SetScaleRangeAutomatically16_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacScaleOrientation"
        };
        return returnList;
    }

    /// <summary>
    /// A single orientation and no output parameters, because the answer comes back as the bool
    /// return value.
    /// </summary>
    private List<string> IsScaleRangeSetAutomatically17_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacScaleOrientation"
        };
        return returnList;
    }

    /// <summary>
    /// Five entries, the four of SetScaleRangeManually13 followed by a bool. Keep that order when
    /// matching against the native method.
    /// </summary>
    private List<string> GetScaleRange18_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacScaleOrientation",
            @"double",
            @"double",
            @"CalteVik::IFacadeTypes::FacScaleType",
            @"bool"
        };
        return returnList;
    }

    /// <summary>
    /// The four doubles match SetAutoscaleRegion's arguments in order: share, share minimum, share
    /// maximum, then the timeout value.
    /// </summary>
    private List<string> SetAutoscaleRegion19_Signature()
    {
        var returnList = new List<string>
        {
            @"double",
            @"double",
            @"double",
            @"double"
        };
        return returnList;
    }

    /// <summary>
    /// Identical to the setter's list because GetAutoscaleRegion passes all four doubles by ref and
    /// reads them back.
    /// </summary>
    private List<string> GetAutoscaleRegion20_Signature()
    {
        var returnList = new List<string>
        {
            @"double",
            @"double",
            @"double",
            @"double"
        };
        return returnList;
    }

    /// <summary>
    /// Same four doubles as SetAutoscaleRegion19. Only the method name distinguishes the two.
    /// </summary>
    private List<string> SetAutoscaleRegionRMin21_Signature()
    {
        var returnList = new List<string>
        {
            @"double",
            @"double",
            @"double",
            @"double"
        };
        return returnList;
    }

    private List<string> GetAutoscaleRegionRMin22_Signature()
    {
        var returnList = new List<string>
        {
            @"double",
            @"double",
            @"double",
            @"double"
        };
        return returnList;
    }

    /// <summary>
    /// Two doubles, a minimum then a maximum, in the order SetAutoscaleMinRange boxes them.
    /// </summary>
    private List<string> SetAutoscaleMinRange23_Signature()
    {
        var returnList = new List<string>
        {
            @"double",
            @"double"
        };
        return returnList;
    }

    private List<string> GetAutoscaleMinRange24_Signature()
    {
        var returnList = new List<string>
        {
            @"double",
            @"double"
        };
        return returnList;
    }

    /// <summary>
    /// Empty because TriggerAutoscale takes no arguments and returns nothing.
    /// </summary>
    private List<string> TriggerAutoscale25_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    /// <summary>
    /// Two FacGridDivisionMode entries, and the getter in GetGridDivisionMode27 lists the same
    /// pair.
    /// </summary>
    private List<string> SetGridDivisionMode26_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacGridDivisionMode",
            @"CalteVik::IFacadeTypes::FacGridDivisionMode"
        };
        return returnList;
    }

    /// <summary>
    /// Angular mode first, radial second, the order in which GetGridDivisionMode reads them back
    /// from the argument array.
    /// </summary>
    private List<string> GetGridDivisionMode27_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacGridDivisionMode",
            @"CalteVik::IFacadeTypes::FacGridDivisionMode"
        };
        return returnList;
    }

    /// <summary>
    /// The type names are C++ spellings kept verbatim, so the wide string appears in its fully
    /// expanded template form.
    /// </summary>
    private List<string> SetChartTitle28_Signature()
    {
        var returnList = new List<string>
        {
            @"std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"
        };
        return returnList;
    }

    /// <summary>
    /// Empty because the title is the return value, not a parameter.
    /// </summary>
    private List<string> GetChartTitle29_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    /// <summary>
    /// Same single wide string entry as SetChartTitle28, here paired with a bool return in
    /// SetRadialAxisTitle.
    /// </summary>
    private List<string> SetRadialAxisTitle30_Signature()
    {
        var returnList = new List<string>
        {
            @"std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"
        };
        return returnList;
    }

    private List<string> GetRadialAxisTitle31_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    /// <summary>
    /// Two wide string parameters, listed in the same expanded spelling as SetChartTitle28.
    /// </summary>
    private List<string> SetLabelUnitString32_Signature()
    {
        var returnList = new List<string>
        {
            @"std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >",
            @"std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"
        };
        return returnList;
    }

    /// <summary>
    /// Both wide strings are listed because GetLabelUnitString delivers the angular and radial
    /// strings through ref parameters, not a return value.
    /// </summary>
    private List<string> GetLabelUnitString33_Signature()
    {
        var returnList = new List<string>
        {
            @"std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >",
            @"std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"
        };
        return returnList;
    }

    private List<string> SetLabelPrefixNotation34_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacPrefixNotation"
        };
        return returnList;
    }

    /// <summary>
    /// Unlike GetVisible6, this getter lists a parameter, because GetLabelPrefixNotation returns
    /// void and hands the notation back through a ref argument.
    /// </summary>
    private List<string> GetLabelPrefixNotation35_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacPrefixNotation"
        };
        return returnList;
    }

    /// <summary>
    /// One signed int, matching SetZoomGroup's int argument; GetZoomGroup37 is empty and returns
    /// the int instead.
    /// </summary>
    private List<string> SetZoomGroup36_Signature()
    {
        var returnList = new List<string>
        {
            @"int"
        };
        return returnList;
    }

    private List<string> GetZoomGroup37_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    /// <summary>
    /// Like the other GetSP methods from here to the end, this takes no parameters or only a
    /// FacScaleOrientation.
    /// </summary>
    private List<string> GetSPDiagramLayoutCell38_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    private List<string> GetSPDiagramBackground39_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    private List<string> GetSPDiagramArea40_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    private List<string> GetSPCoordinateSystem41_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    /// <summary>
    /// From here the orientation is the only parameter of the scale, grid, axis label and label
    /// formatter getters, and their public methods forward it unchanged.
    /// </summary>
    private List<string> GetSPScale42_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacScaleOrientation"
        };
        return returnList;
    }

    private List<string> GetSPGrid43_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacScaleOrientation"
        };
        return returnList;
    }

    private List<string> GetSPAxisLabel44_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacScaleOrientation"
        };
        return returnList;
    }

    private List<string> GetSPLabelFormatter45_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacScaleOrientation"
        };
        return returnList;
    }

    /// <summary>
    /// Last signature, number 46, and empty like the other parameterless getters.
    /// </summary>
    private List<string> GetSPTitleRectangle46_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    /// <summary>
    /// The native return type is given in its C++ smart pointer spelling alongside the managed
    /// CSmartPtr type. The cast on the result throws InvalidCastException if CallNative returns an
    /// object of another type.
    /// </summary>
    public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
    {
        object[] __Args = new object[] { };
        object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
        return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    /// <summary>
    /// Arguments are passed by value and nothing is read back from the array, so any value
    /// CallNative leaves there is discarded.
    /// </summary>
    public virtual unsafe bool SetCellPos(uint uCellRowPos, uint uCellColPos)
    {
        object[] __Args = new object[] { uCellRowPos, uCellColPos };
        object __RetVal = CallNative(Reference, "SetCellPos", SetCellPos1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    /// <summary>
    /// The caller's current values go into the array as inputs, then both elements are copied back.
    /// For example, with 0 and 0 passed in and 3 and 5 left in the array, the caller ends with row
    /// 3 and column 5.
    /// </summary>
    public virtual unsafe void GetCellPos(ref uint uCellRowPos, ref uint uCellColPos)
    {
        object[] __Args = new object[] { uCellRowPos, uCellColPos };
        CallNative(Reference, "GetCellPos", GetCellPos2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        // Unboxing needs the exact boxed type, so an element holding a boxed int instead of a uint
        // throws InvalidCastException even when the number would fit.
        uCellRowPos = (uint)__Args[0]; uCellColPos = (uint)__Args[1];
    }

    public virtual unsafe bool SetCellAdjustmentGroup(uint uRowAdjustGroup, uint uColAdjustGroup)
    {
        object[] __Args = new object[] { uRowAdjustGroup, uColAdjustGroup };
        object __RetVal = CallNative(Reference, "SetCellAdjustmentGroup", SetCellAdjustmentGroup3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    /// <summary>
    /// Same copy-back pattern as GetCellPos: the row group is element zero and the column group is
    /// element one.
    /// </summary>
    public virtual unsafe void GetCellAdjustmentGroup(ref uint uRowAdjustGroup, ref uint uColAdjustGroup)
    {
        object[] __Args = new object[] { uRowAdjustGroup, uColAdjustGroup };
        CallNative(Reference, "GetCellAdjustmentGroup", GetCellAdjustmentGroup4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        uRowAdjustGroup = (uint)__Args[0]; uColAdjustGroup = (uint)__Args[1];
    }

    public virtual unsafe void SetVisible(bool bVisible)
    {
        object[] __Args = new object[] { bVisible };
        CallNative(Reference, "SetVisible", SetVisible5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Unboxing null to bool throws NullReferenceException, so this relies on CallNative producing
    /// a boxed bool for a bool method.
    /// </summary>
    public virtual unsafe bool GetVisible()
    {
        object[] __Args = new object[] { };
        object __RetVal = CallNative(Reference, "GetVisible", GetVisible6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    /// <summary>
    /// Although it sets values, all four indents are ref and are copied back after the call, so the
    /// caller's CQuantity variables can be replaced by whatever the array holds.
    /// </summary>
    public virtual unsafe bool SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
    {
        object[] __Args = new object[] { left, top, right, bottom };
        object __RetVal = CallNative(Reference, "SetIndents", SetIndents7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
        return (bool)__RetVal;
    }

    /// <summary>
    /// Same array layout and copy-back as SetIndents, in the order left, top, right, bottom; only
    /// the method name, the signature and the void return differ.
    /// </summary>
    public virtual unsafe void GetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
    {
        object[] __Args = new object[] { left, top, right, bottom };
        CallNative(Reference, "GetIndents", GetIndents8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
    }

    public virtual unsafe void SetAngularAxisLabels(bool bAngularAxisLabels)
    {
        object[] __Args = new object[] { bAngularAxisLabels };
        CallNative(Reference, "SetAngularAxisLabels", SetAngularAxisLabels9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetAngularAxisLabels()
    {
        object[] __Args = new object[] { };
        object __RetVal = CallNative(Reference, "GetAngularAxisLabels", GetAngularAxisLabels10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    public virtual unsafe void SetRadialAxisLabels(bool bRadialAxisLabels)
    {
        object[] __Args = new object[] { bRadialAxisLabels };
        CallNative(Reference, "SetRadialAxisLabels", SetRadialAxisLabels11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetRadialAxisLabels()
    {
        object[] __Args = new object[] { };
        object __RetVal = CallNative(Reference, "GetRadialAxisLabels", GetRadialAxisLabels12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    /// <summary>
    /// Three-argument overload, paired with signature 14. The reflection handle passed along is
    /// this overload's own, which differs from the four-argument one.
    /// </summary>
    public virtual unsafe bool SetScaleRangeManually(FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax)
    {
        object[] __Args = new object[] { eScaleOrientation, dScaleMin, dScaleMax };
        object __RetVal = CallNative(Reference, "SetScaleRangeManually", SetScaleRangeManually14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    /// <summary>
    /// Adds the FacScaleType as a fourth array element, so it uses the four-entry signature 13.
    /// </summary>
    public virtual unsafe bool SetScaleRangeManually(FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax, FacScaleType eFacScaleType)
    {
        object[] __Args = new object[] { eScaleOrientation, dScaleMin, dScaleMax, eFacScaleType };
        object __RetVal = CallNative(Reference, "SetScaleRangeManually", SetScaleRangeManually13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    /// <summary>
    /// Pairs with the one-entry signature 16, while the two-argument overload below uses 15.
    /// </summary>
    public virtual unsafe bool SetScaleRangeAutomatically(FacScaleOrientation eScaleOrientation)
    {
        object[] __Args = new object[] { eScaleOrientation };
        object __RetVal = CallNative(Reference, "SetScaleRangeAutomatically", SetScaleRangeAutomatically16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    public virtual unsafe bool SetScaleRangeAutomatically(FacScaleOrientation eScaleOrientation, FacScaleType eFacScaleType)
    {
        object[] __Args = new object[] { eScaleOrientation, eFacScaleType };
        object __RetVal = CallNative(Reference, "SetScaleRangeAutomatically", SetScaleRangeAutomatically15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    /// <summary>
    /// Reads only the orientation and returns the native bool directly.
    /// </summary>
    public virtual unsafe bool IsScaleRangeSetAutomatically(FacScaleOrientation eScaleOrientation)
    {
        object[] __Args = new object[] { eScaleOrientation };
        object __RetVal = CallNative(Reference, "IsScaleRangeSetAutomatically", IsScaleRangeSetAutomatically17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    /// <summary>
    /// The orientation is passed by value, so the copy-back starts at index 1. Of the five array
    /// elements, index 0 is never read back, and indices 1 to 4 fill minimum, maximum, scale type
    /// and the automatic flag.
    /// </summary>
    public virtual unsafe void GetScaleRange(FacScaleOrientation eScaleOrientation, ref double dScaleMin, ref double dScaleMax, ref FacScaleType eFacScaleType, ref bool bIsSetAutomatically)
    {
        object[] __Args = new object[] { eScaleOrientation, dScaleMin, dScaleMax, eFacScaleType, bIsSetAutomatically };
        CallNative(Reference, "GetScaleRange", GetScaleRange18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        dScaleMin = (double)__Args[1]; dScaleMax = (double)__Args[2]; eFacScaleType = (FacScaleType)__Args[3]; bIsSetAutomatically = (bool)__Args[4];
    }

    /// <summary>
    /// All four doubles are by value, so nothing is copied back; the result is only the bool.
    /// </summary>
    public virtual unsafe bool SetAutoscaleRegion(double dRMaxShare, double dRMaxShareMin, double dRMaxShareMax, double dTimeoutMS)
    {
        object[] __Args = new object[] { dRMaxShare, dRMaxShareMin, dRMaxShareMax, dTimeoutMS };
        object __RetVal = CallNative(Reference, "SetAutoscaleRegion", SetAutoscaleRegion19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    /// <summary>
    /// The copy-back runs whatever bool comes back, so the four ref doubles are overwritten from
    /// the array even when the return is false.
    /// </summary>
    public virtual unsafe bool GetAutoscaleRegion(ref double dRMaxShare, ref double dRMaxShareMin, ref double dRMaxShareMax, ref double dTimeoutMS)
    {
        object[] __Args = new object[] { dRMaxShare, dRMaxShareMin, dRMaxShareMax, dTimeoutMS };
        object __RetVal = CallNative(Reference, "GetAutoscaleRegion", GetAutoscaleRegion20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        dRMaxShare = (double)__Args[0]; dRMaxShareMin = (double)__Args[1]; dRMaxShareMax = (double)__Args[2]; dTimeoutMS = (double)__Args[3];
        return (bool)__RetVal;
    }

    /// <summary>
    /// RMin counterpart of SetAutoscaleRegion, with the same four doubles and bool result.
    /// </summary>
    public virtual unsafe bool SetAutoscaleRegionRMin(double dRMinShare, double dRMinShareMin, double dRMinShareMax, double dTimeoutMS)
    {
        object[] __Args = new object[] { dRMinShare, dRMinShareMin, dRMinShareMax, dTimeoutMS };
        object __RetVal = CallNative(Reference, "SetAutoscaleRegionRMin", SetAutoscaleRegionRMin21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    /// <summary>
    /// Same unconditional copy-back as GetAutoscaleRegion, in the order share, share minimum, share
    /// maximum, timeout.
    /// </summary>
    public virtual unsafe bool GetAutoscaleRegionRMin(ref double dRMinShare, ref double dRMinShareMin, ref double dRMinShareMax, ref double dTimeoutMS)
    {
        object[] __Args = new object[] { dRMinShare, dRMinShareMin, dRMinShareMax, dTimeoutMS };
        object __RetVal = CallNative(Reference, "GetAutoscaleRegionRMin", GetAutoscaleRegionRMin22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        dRMinShare = (double)__Args[0]; dRMinShareMin = (double)__Args[1]; dRMinShareMax = (double)__Args[2]; dTimeoutMS = (double)__Args[3];
        return (bool)__RetVal;
    }

    public virtual unsafe bool SetAutoscaleMinRange(double dScaleMin, double dScaleMax)
    {
        object[] __Args = new object[] { dScaleMin, dScaleMax };
        object __RetVal = CallNative(Reference, "SetAutoscaleMinRange", SetAutoscaleMinRange23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        return (bool)__RetVal;
    }

    /// <summary>
    /// Minimum is element zero and maximum element one when copied back, matching their order in
    /// the argument array.
    /// </summary>
    public virtual unsafe bool GetAutoscaleMinRange(ref double dScaleMin, ref double dScaleMax)
    {
        object[] __Args = new object[] { dScaleMin, dScaleMax };
        object __RetVal = CallNative(Reference, "GetAutoscaleMinRange", GetAutoscaleMinRange24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        dScaleMin = (double)__Args[0]; dScaleMax = (double)__Args[1];
        return (bool)__RetVal;
    }

    /// <summary>
    /// No arguments and no return value, so the empty array and empty signature are all that is
    /// passed.
    /// </summary>
    public virtual unsafe void TriggerAutoscale()
    {
        object[] __Args = new object[] { };
        CallNative(Reference, "TriggerAutoscale", TriggerAutoscale25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Angular mode first, radial second, matching signature 26.
    /// </summary>
    public virtual unsafe void SetGridDivisionMode(FacGridDivisionMode eAngularGridDivisionMode, FacGridDivisionMode eRadialGridDivisionMode)
    {
        object[] __Args = new object[] { eAngularGridDivisionMode, eRadialGridDivisionMode };
        CallNative(Reference, "SetGridDivisionMode", SetGridDivisionMode26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Both enum values are unboxed back, so each element must hold a boxed FacGridDivisionMode.
    /// </summary>
    public virtual unsafe void GetGridDivisionMode(ref FacGridDivisionMode eAngularGridDivisionMode, ref FacGridDivisionMode eRadialGridDivisionMode)
    {
        object[] __Args = new object[] { eAngularGridDivisionMode, eRadialGridDivisionMode };
        CallNative(Reference, "GetGridDivisionMode", GetGridDivisionMode27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        eAngularGridDivisionMode = (FacGridDivisionMode)__Args[0]; eRadialGridDivisionMode = (FacGridDivisionMode)__Args[1];
    }

    /// <summary>
    /// Replacing a string in the array does not change the caller's variable, so the copy-back is
    /// what lets a different string object reach the caller through the ref parameter.
    /// </summary>
    public virtual unsafe void SetChartTitle(ref string wsChartTitle)
    {
        object[] __Args = new object[] { wsChartTitle };
        CallNative(Reference, "SetChartTitle", SetChartTitle28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        wsChartTitle = (string)__Args[0];
    }

    /// <summary>
    /// The title is taken only from the return value and cast to string, and a null result passes
    /// through that cast as null.
    /// </summary>
    public virtual unsafe string GetChartTitle()
    {
        object[] __Args = new object[] { };
        object __RetVal = CallNative(Reference, "GetChartTitle", GetChartTitle29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
        return (string)__RetVal;
    }

    /// <summary>
    /// Returns the native bool and also copies the title back from the array, as SetChartTitle
    /// does.
    /// </summary>
    public virtual unsafe bool SetRadialAxisTitle(ref string wsRadialAxisTitle)
    {
        object[] __Args = new object[] { wsRadialAxisTitle };
        object __RetVal = CallNative(Reference, "SetRadialAxisTitle", SetRadialAxisTitle30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        wsRadialAxisTitle = (string)__Args[0];
        return (bool)__RetVal;
    }

    public virtual unsafe string GetRadialAxisTitle()
    {
        object[] __Args = new object[] { };
        object __RetVal = CallNative(Reference, "GetRadialAxisTitle", GetRadialAxisTitle31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
        return (string)__RetVal;
    }

    /// <summary>
    /// Angular string is element zero and radial is element one, both copied back before the bool
    /// is returned.
    /// </summary>
    public virtual unsafe bool SetLabelUnitString(ref string wsAngularUnitString, ref string wsRadialUnitString)
    {
        object[] __Args = new object[] { wsAngularUnitString, wsRadialUnitString };
        object __RetVal = CallNative(Reference, "SetLabelUnitString", SetLabelUnitString32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        wsAngularUnitString = (string)__Args[0]; wsRadialUnitString = (string)__Args[1];
        return (bool)__RetVal;
    }

    /// <summary>
    /// The caller's current strings are sent as inputs and then replaced by the array contents
    /// after the call.
    /// </summary>
    public virtual unsafe void GetLabelUnitString(ref string wsAngularUnitString, ref string wsRadialUnitString)
    {
        object[] __Args = new object[] { wsAngularUnitString, wsRadialUnitString };
        CallNative(Reference, "GetLabelUnitString", GetLabelUnitString33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        wsAngularUnitString = (string)__Args[0]; wsRadialUnitString = (string)__Args[1];
    }

    /// <summary>
    /// Only one notation value, the radial one, is passed; there is no angular argument.
    /// </summary>
    public virtual unsafe void SetLabelPrefixNotation(FacPrefixNotation eRadialPrefixNotation)
    {
        object[] __Args = new object[] { eRadialPrefixNotation };
        CallNative(Reference, "SetLabelPrefixNotation", SetLabelPrefixNotation34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// The caller's current value goes in as element zero and whatever is there after the call is
    /// cast back to FacPrefixNotation.
    /// </summary>
    public virtual unsafe void GetLabelPrefixNotation(ref FacPrefixNotation eRadialPrefixNotation)
    {
        object[] __Args = new object[] { eRadialPrefixNotation };
        CallNative(Reference, "GetLabelPrefixNotation", GetLabelPrefixNotation35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        eRadialPrefixNotation = (FacPrefixNotation)__Args[0];
    }

    /// <summary>
    /// The zoom group is a signed int, so negative values are passed through as given.
    /// </summary>
    public virtual unsafe void SetZoomGroup(int iZoomGroup)
    {
        object[] __Args = new object[] { iZoomGroup };
        CallNative(Reference, "SetZoomGroup", SetZoomGroup36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// The native return type is named int and the result is unboxed as int, so a boxed value of
    /// any other numeric type would throw.
    /// </summary>
    public virtual unsafe int GetZoomGroup()
    {
        object[] __Args = new object[] { };
        object __RetVal = CallNative(Reference, "GetZoomGroup", GetZoomGroup37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
        return (int)__RetVal;
    }

    /// <summary>
    /// The parameterless smart pointer getters from here on follow one pattern: an empty array and
    /// a native return type naming both the concrete class and its interface.
    /// </summary>
    public virtual unsafe CSmartPtr_CLayoutCell_ILayoutCell GetSPDiagramLayoutCell()
    {
        object[] __Args = new object[] { };
        object __RetVal = CallNative(Reference, "GetSPDiagramLayoutCell", GetSPDiagramLayoutCell38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutCell_ILayoutCell), "CalteVik::CSmartPtr<CalteVik::CLayoutCell,CalteVik::ILayoutCell>", __Args);
        return (CSmartPtr_CLayoutCell_ILayoutCell)__RetVal;
    }

    public virtual unsafe CSmartPtr_CRectangle_IRectangle GetSPDiagramBackground()
    {
        object[] __Args = new object[] { };
        object __RetVal = CallNative(Reference, "GetSPDiagramBackground", GetSPDiagramBackground39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CRectangle_IRectangle), "CalteVik::CSmartPtr<CalteVik::CRectangle,CalteVik::IRectangle>", __Args);
        return (CSmartPtr_CRectangle_IRectangle)__RetVal;
    }

    public virtual unsafe CSmartPtr_CDiagramArea_IDiagramArea GetSPDiagramArea()
    {
        object[] __Args = new object[] { };
        object __RetVal = CallNative(Reference, "GetSPDiagramArea", GetSPDiagramArea40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDiagramArea_IDiagramArea), "CalteVik::CSmartPtr<CalteVik::CDiagramArea,CalteVik::IDiagramArea>", __Args);
        return (CSmartPtr_CDiagramArea_IDiagramArea)__RetVal;
    }

    /// <summary>
    /// The native type names the polar coordinate system class, so the managed result is the
    /// polar-specific smart pointer type.
    /// </summary>
    public virtual unsafe CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar GetSPCoordinateSystem()
    {
        object[] __Args = new object[] { };
        object __RetVal = CallNative(Reference, "GetSPCoordinateSystem", GetSPCoordinateSystem41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystemPolar,CalteVik::ICoordinateSystemPolar>", __Args);
        return (CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar)__RetVal;
    }

    /// <summary>
    /// The orientation is boxed as the only argument and sent with signature 42; the smart pointer
    /// comes back only as the return value.
    /// </summary>
    public virtual unsafe CSmartPtr_CScale_IScale GetSPScale(FacScaleOrientation eScaleOrientation)
    {
        object[] __Args = new object[] { eScaleOrientation };
        object __RetVal = CallNative(Reference, "GetSPScale", GetSPScale42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CScale_IScale), "CalteVik::CSmartPtr<CalteVik::CScale,CalteVik::IScale>", __Args);
        return (CSmartPtr_CScale_IScale)__RetVal;
    }

    /// <summary>
    /// Returns the polar grid smart pointer for the orientation given; nothing is copied back
    /// because the argument is by value.
    /// </summary>
    public virtual unsafe CSmartPtr_CGridPolar_IGridPolar GetSPGrid(FacScaleOrientation eScaleOrientation)
    {
        object[] __Args = new object[] { eScaleOrientation };
        object __RetVal = CallNative(Reference, "GetSPGrid", GetSPGrid43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CGridPolar_IGridPolar), "CalteVik::CSmartPtr<CalteVik::CGridPolar,CalteVik::IGridPolar>", __Args);
        return (CSmartPtr_CGridPolar_IGridPolar)__RetVal;
    }

    public virtual unsafe CSmartPtr_CAxisLabel_IAxisLabel GetSPAxisLabel(FacScaleOrientation eScaleOrientation)
    {
        object[] __Args = new object[] { eScaleOrientation };
        object __RetVal = CallNative(Reference, "GetSPAxisLabel", GetSPAxisLabel44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CAxisLabel_IAxisLabel), "CalteVik::CSmartPtr<CalteVik::CAxisLabel,CalteVik::IAxisLabel>", __Args);
        return (CSmartPtr_CAxisLabel_IAxisLabel)__RetVal;
    }

    /// <summary>
    /// Same single-orientation pattern, returning the label formatter smart pointer.
    /// </summary>
    public virtual unsafe CSmartPtr_CLabelFormatter_ILabelFormatter GetSPLabelFormatter(FacScaleOrientation eScaleOrientation)
    {
        object[] __Args = new object[] { eScaleOrientation };
        object __RetVal = CallNative(Reference, "GetSPLabelFormatter", GetSPLabelFormatter45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLabelFormatter_ILabelFormatter), "CalteVik::CSmartPtr<CalteVik::CLabelFormatter,CalteVik::ILabelFormatter>", __Args);
        return (CSmartPtr_CLabelFormatter_ILabelFormatter)__RetVal;
    }

    /// <summary>
    /// Last mirrored method, pairing with signature 46 and taking no arguments.
    /// </summary>
    public virtual unsafe CSmartPtr_CTextRectangle_ITextRectangle GetSPTitleRectangle()
    {
        object[] __Args = new object[] { };
        object __RetVal = CallNative(Reference, "GetSPTitleRectangle", GetSPTitleRectangle46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CTextRectangle_ITextRectangle), "CalteVik::CSmartPtr<CalteVik::CTextRectangle,CalteVik::ITextRectangle>", __Args);
        return (CSmartPtr_CTextRectangle_ITextRectangle)__RetVal;
    }
} // class CIFacChartPolar
} // namespace DordeNia
