using System;
using System.Windows;
using System.Windows.Controls;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia
{
    // Interface class for DisplayObject 
    // Object managed by the display and contains all the information about the object.
    public class CIDisplayObject : CWrapperHelper, IDisplayObject
    {
        /// <summary>
        /// Raw pointer to the native display object; it stays null when the parameterless
        /// constructor is used, so every call through it needs a reference set first by
        /// SetIFReference or another constructor.
        /// </summary>
        public unsafe CalteVik.IDisplayObject* Reference = null;
        public unsafe CIDisplayObject()
            : base()
        {
        }
        public unsafe CIDisplayObject(IntPtr Arg)
            : base()
        {
            // The IntPtr is reinterpreted as the native object's address, so the wrapper refers to
            // that native object rather than owning a copy of it.
            Reference = (CalteVik.IDisplayObject*)Arg.ToPointer();
        }
        /// <summary>
        /// Wraps an existing native pointer as it is; no copy is made, so the native object must
        /// outlive this wrapper.
        /// </summary>
        public unsafe CIDisplayObject(CalteVik.IDisplayObject* Arg)	//usage of explicit CIDisplayObject, i.e. CIDisplayObject(_object)
            : base()
        {
            Reference = Arg;
        }
        /// <summary>
        /// Rebinds the wrapper to another native object; the previous pointer is simply replaced.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IDisplayObject *Arg)
        {
            Reference = Arg;
        }

        #region 0, BaseObject
        /// <sourcecode file="codegen.cs" startstring="#region 0, BaseObject" endstring="#endregion" running="true"/>
        private List<string> BaseObject0_Signature()
        {
            // An empty list means the native member takes no parameters.
            return new List<string>();
        }
        #endregion
        #region 1, ContextGroup
        /// <sourcecode file="codegen.cs" startstring="#region 1, ContextGroup" endstring="#endregion" running="true"/>
        private List<string> ContextGroup1_Signature()
        {
            return new List<string>();
        }
        #endregion
        #region 2, SetLayerDescription
        /// <sourcecode file="codegen.cs" startstring="#region 2, SetLayerDescription" endstring="#endregion" running="true"/>
        private List<string> SetLayerDescription2_Signature()
        {
            // Each signature list holds the native C++ parameter types in call order; the position
            // of an entry must match the position of the argument it describes.
            List<string> types = new List<string>();
            // The layer description is passed as a narrow char pointer, not as a wide string.
            types.Add("char*");
            return types;
        }


        #endregion
        #region 3, GetLayerDescription
        /// <sourcecode file="codegen.cs" startstring="#region 3, GetLayerDescription" endstring="#endregion" running="true"/>
        private List<string> GetLayerDescription3_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 4, SetCoordinateSystem
        /// <sourcecode file="codegen.cs" startstring="#region 4, SetCoordinateSystem" endstring="#endregion" running="true"/>
        private List<string> SetCoordinateSystem4_Signature()
        {
            List<string> types = new List<string>();
            // As with the layer description, the coordinate system is passed as a narrow char
            // pointer.
            types.Add("char*");
            return types;
        }


        #endregion
        #region 5, GetCoordinateSystem
        /// <sourcecode file="codegen.cs" startstring="#region 5, GetCoordinateSystem" endstring="#endregion" running="true"/>
        private List<string> GetCoordinateSystem5_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 6, GetPeriodLimits
        /// <sourcecode file="codegen.cs" startstring="#region 6, GetPeriodLimits" endstring="#endregion" running="true"/>
        private List<string> GetPeriodLimits6_Signature()
        {
            // One int followed by three doubles; the order must stay exactly as the native
            // parameter list declares it.
            List<string> types = new List<string>();
            types.Add("int");
            types.Add("double");
            types.Add("double");
            types.Add("double");
            return types;
        }


        #endregion
        #region 7, MapValueToPeriodNr
        /// <sourcecode file="codegen.cs" startstring="#region 7, MapValueToPeriodNr" endstring="#endregion" running="true"/>
        private List<string> MapValueToPeriodNr7_Signature()
        {
            // Same layout as GetPeriodLimits: one int then three doubles.
            List<string> types = new List<string>();
            types.Add("int");
            types.Add("double");
            types.Add("double");
            types.Add("double");
            return types;
        }
        #endregion
        #region 8, SetEnableHitTest
        /// <sourcecode file="codegen.cs" startstring="#region 8, SetEnableHitTest" endstring="#endregion" running="true"/>
        private List<string> SetEnableHitTest8_Signature()
        {
            List<string> types = new List<string>();
            types.Add("bool");
            return types;
        }


        #endregion
        #region 9, GetEnableHitTest
        /// <sourcecode file="codegen.cs" startstring="#region 9, GetEnableHitTest" endstring="#endregion" running="true"/>
        private List<string> GetEnableHitTest9_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 10, SetDragAction
        /// <sourcecode file="codegen.cs" startstring="#region 10, SetDragAction" endstring="#endregion" running="true"/>
        private List<string> SetDragAction10_Signature()
        {
            List<string> types = new List<string>();
            // Enum types are written with their full native scope so that conversion can tell them
            // apart from plain ints.
            types.Add("CalteVik::IDisplayObject::DragAction");
            return types;
        }


        #endregion
        #region 11, GetDragAction
        /// <sourcecode file="codegen.cs" startstring="#region 11, GetDragAction" endstring="#endregion" running="true"/>
        private List<string> GetDragAction11_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 12, SetDragLeaveAction
        /// <sourcecode file="codegen.cs" startstring="#region 12, SetDragLeaveAction" endstring="#endregion" running="true"/>
        private List<string> SetDragLeaveAction12_Signature()
        {
            List<string> types = new List<string>();
            types.Add("CalteVik::IDisplayObject::DragLeaveAction");
            return types;
        }


        #endregion
        #region 13, GetDragLeaveAction
        /// <sourcecode file="codegen.cs" startstring="#region 13, GetDragLeaveAction" endstring="#endregion" running="true"/>
        private List<string> GetDragLeaveAction13_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 14, SetDropAction
        /// <sourcecode file="codegen.cs" startstring="#region 14, SetDropAction" endstring="#endregion" running="true"/>
        private List<string> SetDropAction14_Signature()
        {
            List<string> types = new List<string>();
            types.Add("CalteVik::IDisplayObject::DropAction");
            return types;
        }


        #endregion
        #region 15, GetDropAction
        /// <sourcecode file="codegen.cs" startstring="#region 15, GetDropAction" endstring="#endregion" running="true"/>
        private List<string> GetDropAction15_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 16, SetLegendTitle
        /// <sourcecode file="codegen.cs" startstring="#region 16, SetLegendTitle" endstring="#endregion" running="true"/>
        private List<string> SetLegendTitle16_Signature()
        {
            List<string> types = new List<string>();
            // The legend title uses the fully expanded std::wstring type name, so this text has to
            // match the native spelling exactly.
            types.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return types;
        }


        #endregion
        #region 17, GetLegendTitle
        /// <sourcecode file="codegen.cs" startstring="#region 17, GetLegendTitle" endstring="#endregion" running="true"/>
        private List<string> GetLegendTitle17_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 18, GetFormattedLegendTitle
        /// <sourcecode file="codegen.cs" startstring="#region 18, GetFormattedLegendTitle" endstring="#endregion" running="true"/>
        private List<string> GetFormattedLegendTitle18_Signature()
        {
            return new List<string>();
        }
        #endregion
        #region 19, SetLegendGroup
        /// <sourcecode file="codegen.cs" startstring="#region 19, SetLegendGroup" endstring="#endregion" running="true"/>
        private List<string> SetLegendGroup19_Signature()
        {
            List<string> types = new List<string>();
            types.Add("int");
            return types;
        }


        #endregion
        #region 20, GetLegendGroup
        /// <sourcecode file="codegen.cs" startstring="#region 20, GetLegendGroup" endstring="#endregion" running="true"/>
        private List<string> GetLegendGroup20_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 21, SetLegendOrderValue
        /// <sourcecode file="codegen.cs" startstring="#region 21, SetLegendOrderValue" endstring="#endregion" running="true"/>
        private List<string> SetLegendOrderValue21_Signature()
        {
            List<string> types = new List<string>();
            types.Add("int");
            return types;
        }


        #endregion
        #region 22, GetLegendOrderValue
        /// <sourcecode file="codegen.cs" startstring="#region 22, GetLegendOrderValue" endstring="#endregion" running="true"/>
        private List<string> GetLegendOrderValue22_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 23, SetExcludeFromAutoscale
        /// <sourcecode file="codegen.cs" startstring="#region 23, SetExcludeFromAutoscale" endstring="#endregion" running="true"/>
        private List<string> SetExcludeFromAutoscale23_Signature()
        {
            List<string> types = new List<string>();
            types.Add("bool");
            return types;
        }


        #endregion
        #region 24, GetExcludeFromAutoscale
        /// <sourcecode file="codegen.cs" startstring="#region 24, GetExcludeFromAutoscale" endstring="#endregion" running="true"/>
        private List<string> GetExcludeFromAutoscale24_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 25, SetAutoscaleDirection
        /// <sourcecode file="codegen.cs" startstring="#region 25, SetAutoscaleDirection" endstring="#endregion" running="true"/>
        private List<string> SetAutoscaleDirection25_Signature()
        {
            List<string> types = new List<string>();
            types.Add("CalteVik::IDisplayObject::AutoscaleDirection");
            return types;
        }


        #endregion
        #region 26, GetAutoscaleDirection
        /// <sourcecode file="codegen.cs" startstring="#region 26, GetAutoscaleDirection" endstring="#endregion" running="true"/>
        private List<string> GetAutoscaleDirection26_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 27, SetAutoscaleXRangeConstraint
        /// <sourcecode file="codegen.cs" startstring="#region 27, SetAutoscaleXRangeConstraint" endstring="#endregion" running="true"/>
        private List<string> SetAutoscaleXRangeConstraint27_Signature()
        {
            List<string> types = new List<string>();
            types.Add("CalteVik::IDisplayObject::AutoscaleXRangeConstraint");
            return types;
        }


        #endregion
        #region 28, GetAutoscaleXRangeConstraint
        /// <sourcecode file="codegen.cs" startstring="#region 28, GetAutoscaleXRangeConstraint" endstring="#endregion" running="true"/>
        private List<string> GetAutoscaleXRangeConstraint28_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 29, SetAutoscaleIgnoreHiddenPoints
        /// <sourcecode file="codegen.cs" startstring="#region 29, SetAutoscaleIgnoreHiddenPoints" endstring="#endregion" running="true"/>
        private List<string> SetAutoscaleIgnoreHiddenPoints29_Signature()
        {
            List<string> types = new List<string>();
            types.Add("bool");
            return types;
        }


        #endregion
        #region 30, GetAutoscaleIgnoreHiddenPoints
        /// <sourcecode file="codegen.cs" startstring="#region 30, GetAutoscaleIgnoreHiddenPoints" endstring="#endregion" running="true"/>
        private List<string> GetAutoscaleIgnoreHiddenPoints30_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 31, SetSelectStyleIndex
        /// <sourcecode file="codegen.cs" startstring="#region 31, SetSelectStyleIndex" endstring="#endregion" running="true"/>
        private List<string> SetSelectStyleIndex31_Signature()
        {
            // An unsigned int followed by an int; keeping them in this order stops the two integer
            // arguments from being swapped.
            List<string> types = new List<string>();
            types.Add("unsigned int");
            types.Add("int");
            return types;
        }


        #endregion
        #region 32, GetSelectStyleIndex
        /// <sourcecode file="codegen.cs" startstring="#region 32, GetSelectStyleIndex" endstring="#endregion" running="true"/>
        private List<string> GetSelectStyleIndex32_Signature()
        {
            // Unlike most getters, this one takes a parameter: a single int.
            List<string> types = new List<string>();
            types.Add("int");
            return types;
        }


        #endregion
        #region 33, GetCurrentSelectedIndex
        /// <sourcecode file="codegen.cs" startstring="#region 33, GetCurrentSelectedIndex" endstring="#endregion" running="true"/>
        private List<string> GetCurrentSelectedIndex33_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 34, SetOverridePosition
        /// <sourcecode file="codegen.cs" startstring="#region 34, SetOverridePosition" endstring="#endregion" running="true"/>
        private List<string> SetOverridePosition34_Signature()
        {
            // Two doubles then an int; the 3D variant below adds a third double before the int.
            List<string> types = new List<string>();
            types.Add("double");
            types.Add("double");
            types.Add("int");
            return types;
        }


        #endregion
        #region 35, SetOverridePosition3D
        /// <sourcecode file="codegen.cs" startstring="#region 35, SetOverridePosition3D" endstring="#endregion" running="true"/>
        private List<string> SetOverridePosition3D35_Signature()
        {
            List<string> types = new List<string>();
            types.Add("double");
            types.Add("double");
            types.Add("double");
            types.Add("int");
            return types;
        }


        #endregion
        #region 36, SetNormalPosition
        /// <sourcecode file="codegen.cs" startstring="#region 36, SetNormalPosition" endstring="#endregion" running="true"/>
        private List<string> SetNormalPosition36_Signature()
        {
            List<string> types = new List<string>();
            types.Add("int");
            types.Add("bool");
            return types;
        }


        #endregion
        #region 37, GetHotSpotPosition
        /// <sourcecode file="codegen.cs" startstring="#region 37, GetHotSpotPosition" endstring="#endregion" running="true"/>
        private List<string> GetHotSpotPosition37_Signature()
        {
            List<string> types = new List<string>();
            types.Add("int");
            return types;
        }


        #endregion
        #region 38, GetPhysicalHotSpotPosition
        /// <sourcecode file="codegen.cs" startstring="#region 38, GetPhysicalHotSpotPosition" endstring="#endregion" running="true"/>
        private List<string> GetPhysicalHotSpotPosition38_Signature()
        {
            // One int followed by four doubles, compared with three doubles in the 3D variant that
            // follows.
            List<string> types = new List<string>();
            types.Add("int");
            types.Add("double");
            types.Add("double");
            types.Add("double");
            types.Add("double");
            return types;
        }


        #endregion
        #region 39, GetPhysicalHotSpotPosition3D
        /// <sourcecode file="codegen.cs" startstring="#region 39, GetPhysicalHotSpotPosition3D" endstring="#endregion" running="true"/>
        private List<string> GetPhysicalHotSpotPosition3D39_Signature()
        {
            List<string> types = new List<string>();
            types.Add("int");
            types.Add("double");
            types.Add("double");
            types.Add("double");
            return types;
        }


        #endregion
        #region 40, GetHotSpotCoordinateType
        /// <sourcecode file="codegen.cs" startstring="#region 40, GetHotSpotCoordinateType" endstring="#endregion" running="true"/>
        private List<string> GetHotSpotCoordinateType40_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 41, CanMovePixelHotSpot
        /// <sourcecode file="codegen.cs" startstring="#region 41, CanMovePixelHotSpot" endstring="#endregion" running="true"/>
        private List<string> CanMovePixelHotSpot41_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 42, SetHotSpotPosition
        /// <sourcecode file="codegen.cs" startstring="#region 42, SetHotSpotPosition" endstring="#endregion" running="true"/>
        private List<string> SetHotSpotPosition42_Signature()
        {
            List<string> types = new List<string>();
            types.Add("int");
            // The point is passed as a native CPoint<float> value, so a float-based point
            // conversion is expected.
            types.Add("CalteVik::CPoint<float>");
            return types;
        }


        #endregion
        #region 43, GetNearestValues
        /// <sourcecode file="codegen.cs" startstring="#region 43, GetNearestValues" endstring="#endregion" running="true"/>
        private List<string> GetNearestValues43_Signature()
        {
            // Nine parameters in total: four doubles, a YY mode, three doubles and a mouse mode;
            // both enum entries must stay at positions five and nine.
            List<string> types = new List<string>();
            types.Add("double");
            types.Add("double");
            types.Add("double");
            types.Add("double");
            types.Add("CalteVik::IDisplayObject::GetNearestYYMode");
            types.Add("double");
            types.Add("double");
            types.Add("double");
            types.Add("CalteVik::IDisplayObject::GetNearestMouseMode");
            return types;
        }
        #endregion
        #region 44, GetNextValue
        /// <sourcecode file="codegen.cs" startstring="#region 44, GetNextValue" endstring="#endregion" running="true"/>
        private List<string> GetNextValue44_Signature()
        {
            // Two ints, two doubles, the YY mode, two doubles, then the mouse mode.
            List<string> types = new List<string>();
            types.Add("int");
            types.Add("int");
            types.Add("double");
            types.Add("double");
            types.Add("CalteVik::IDisplayObject::GetNearestYYMode");
            types.Add("double");
            types.Add("double");
            types.Add("CalteVik::IDisplayObject::GetNearestMouseMode");
            return types;
        }
        #endregion
        #region 45, GetValueIndexCount
        /// <sourcecode file="codegen.cs" startstring="#region 45, GetValueIndexCount" endstring="#endregion" running="true"/>
        private List<string> GetValueIndexCount45_Signature()
        {
            return new List<string>();
        }
        #endregion
        #region 46, GetNearestValues3D
        /// <sourcecode file="codegen.cs" startstring="#region 46, GetNearestValues3D" endstring="#endregion" running="true"/>
        private List<string> GetNearestValues3D46_Signature()
        {
            // Three doubles, three bools, four doubles and a trailing YY mode; this list has no
            // mouse mode.
            List<string> types = new List<string>();
            types.Add("double");
            types.Add("double");
            types.Add("double");
            types.Add("bool");
            types.Add("bool");
            types.Add("bool");
            types.Add("double");
            types.Add("double");
            types.Add("double");
            types.Add("double");
            types.Add("CalteVik::IDisplayObject::GetNearestYYMode");
            return types;
        }


        #endregion
        #region 47, GetNearestValues3DByPixel
        /// <sourcecode file="codegen.cs" startstring="#region 47, GetNearestValues3DByPixel" endstring="#endregion" running="true"/>
        private List<string> GetNearestValues3DByPixel47_Signature()
        {
            List<string> types = new List<string>();
            // Starts with a pixel point rather than coordinate doubles, then three doubles and two
            // bools.
            types.Add("CalteVik::CPoint<float>");
            types.Add("double");
            types.Add("double");
            types.Add("double");
            types.Add("bool");
            types.Add("bool");
            return types;
        }


        #endregion
        #region 48, GetInterpolatedValue
        /// <sourcecode file="codegen.cs" startstring="#region 48, GetInterpolatedValue" endstring="#endregion" running="true"/>
        private List<string> GetInterpolatedValue48_Signature()
        {
            // A double followed by the YY mode; the order matters because both are passed by
            // position.
            List<string> types = new List<string>();
            types.Add("double");
            types.Add("CalteVik::IDisplayObject::GetNearestYYMode");
            return types;
        }


        #endregion
        #region 49, GetXFromYValue
        /// <sourcecode file="codegen.cs" startstring="#region 49, GetXFromYValue" endstring="#endregion" running="true"/>
        private List<string> GetXFromYValue49_Signature()
        {
            // Three doubles and the YY mode placed last.
            List<string> types = new List<string>();
            types.Add("double");
            types.Add("double");
            types.Add("double");
            types.Add("CalteVik::IDisplayObject::GetNearestYYMode");
            return types;
        }
        #endregion
    }	//end of CIDisplayObject class
    #region EndOfFileMarker
    // CIDisplayObject
    #endregion
} // namespace DordeNia
