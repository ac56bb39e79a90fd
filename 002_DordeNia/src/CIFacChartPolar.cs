using System;
using CalteVik;
using CalteVikWfc;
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
        bool success = false;
        
        try
        {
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

    private List<string> GetCellPos2_Signature()
    {
        var returnList = new List<string>
        {
            @"unsigned int",
            @"unsigned int"
        };
        return returnList;
    }

    private List<string> SetCellAdjustmentGroup3_Signature()
    {
        var returnList = new List<string>
        {
            @"unsigned int",
            @"unsigned int"
        };
        return returnList;
    }

    private List<string> GetCellAdjustmentGroup4_Signature()
    {
        var returnList = new List<string>
        {
            @"unsigned int",
            @"unsigned int"
        };
        return returnList;
    }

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

    private List<string> SetScaleRangeAutomatically16_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacScaleOrientation"
        };
        return returnList;
    }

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

    private List<string> GetChartTitle29_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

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

    private List<string> GetLabelPrefixNotation35_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::IFacadeTypes::FacPrefixNotation"
        };
        return returnList;
    }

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

    private List<string> GetSPTitleRectangle46_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

} // class CIFacChartPolar
} // namespace DordeNia
