/*
 * Wraps a native display object in a managed class and forwards each member through one generic
 * bridge call, CallNative, inherited from the base helper. Each public method packs its arguments
 * into an object array in native parameter order and gets the native parameter type names from a
 * matching private signature method. It passes both, with the stored native pointer, the native
 * member name, its own reflection info and the managed and native return type names, to
 * CallNative, then casts the boxed result back. Parameters declared ref are copied back out of the
 * same array by position after the call, so the array order, the signature list order and the
 * native parameter order must all agree. Every forwarding method reads the one Reference field at
 * call time, so rebinding it redirects all later calls.
 */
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
        /// <summary>
        /// Leaves Reference at its null initializer so the wrapper can be created first and bound
        /// later; each forwarding method passes Reference to CallNative as it is, with no null
        /// check of its own.
        /// </summary>
        public unsafe CIDisplayObject()
            : base()
        {
        }
        /// <summary>
        /// Builds a wrapper from an address carried as an IntPtr; passing IntPtr.Zero gives a null
        /// Reference, the same state the parameterless constructor leaves.
        /// </summary>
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
            // Because each forwarding method reads Reference when it runs, calls made after this
            // assignment go to the new native object, while a call already under way keeps the
            // pointer value it was given.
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
            // ContextGroup takes no native arguments, so this list is empty and ContextGroup()
            // passes an empty argument array to match the zero count.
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
            // A new list is built on each call, so whoever receives it can change it without
            // affecting any later call to this method.
            return types;
        }


        #endregion
        #region 3, GetLayerDescription
        /// <sourcecode file="codegen.cs" startstring="#region 3, GetLayerDescription" endstring="#endregion" running="true"/>
        private List<string> GetLayerDescription3_Signature()
        {
            // Only parameters are described by these lists; the char* return type of
            // GetLayerDescription is given separately in its CallNative call.
            return new List<string>();
        }


        #endregion
        #region 4, SetCoordinateSystem
        /// <sourcecode file="codegen.cs" startstring="#region 4, SetCoordinateSystem" endstring="#endregion" running="true"/>
        private List<string> SetCoordinateSystem4_Signature()
        {
            // SetCoordinateSystem returns a bool, but that return type does not appear here; the
            // list holds only the single pId parameter.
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
            // GetCoordinateSystem takes no parameters; its result comes back as the return value
            // of the bridge call.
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
            // Entry 0 pairs with iScaleIndex and entries 1 to 3 with dPeriodNr, dMinValue and
            // dMaxValue; GetPeriodLimits copies the last two back into its ref parameters.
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
            // Entry 3 pairs with dMappedValue, the only slot MapValueToPeriodNr reads back after
            // the call; the first three entries are inputs only.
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
            // The single bool pairs with bSet, boxed as a System.Boolean in SetEnableHitTest's
            // argument array.
            types.Add("bool");
            return types;
        }


        #endregion
        #region 9, GetEnableHitTest
        /// <sourcecode file="codegen.cs" startstring="#region 9, GetEnableHitTest" endstring="#endregion" running="true"/>
        private List<string> GetEnableHitTest9_Signature()
        {
            // GetEnableHitTest passes nothing and receives a bool as its return value.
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
            // Names the DragLeaveAction enum rather than DragAction, matching the managed
            // DragLeaveAction value that SetDragLeaveAction boxes.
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
            // Same pattern for drops: one scoped enum entry for the single eDropAction argument.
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
            // GetLegendTitle takes no parameters; its text comes back through the return value,
            // not through an argument slot.
            return new List<string>();
        }


        #endregion
        #region 18, GetFormattedLegendTitle
        /// <sourcecode file="codegen.cs" startstring="#region 18, GetFormattedLegendTitle" endstring="#endregion" running="true"/>
        private List<string> GetFormattedLegendTitle18_Signature()
        {
            // The formatted variant likewise takes no parameters, so GetFormattedLegendTitle
            // passes an empty array.
            return new List<string>();
        }
        #endregion
        #region 19, SetLegendGroup
        /// <sourcecode file="codegen.cs" startstring="#region 19, SetLegendGroup" endstring="#endregion" running="true"/>
        private List<string> SetLegendGroup19_Signature()
        {
            List<string> types = new List<string>();
            // The legend group number is passed as a plain int; no range check is made on the
            // managed side before the call.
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
            // The order value is a single int, forwarded as it stands with no managed-side check.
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
            // The single bool pairs with bSet in SetExcludeFromAutoscale.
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
            // Scoped enum name for eAutoscaleDirection, the only argument of
            // SetAutoscaleDirection.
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
            // Scoped enum name for eAutoscaleXRangeConstraint; the managed enum type carries the
            // same final name segment.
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
            // The single bool pairs with bAutoscaleIgnoreHiddenPoints.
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
            // nItemIndex comes last at index 2, the same slot SetOverridePosition fills in its
            // argument array.
            types.Add("int");
            return types;
        }


        #endregion
        #region 35, SetOverridePosition3D
        /// <sourcecode file="codegen.cs" startstring="#region 35, SetOverridePosition3D" endstring="#endregion" running="true"/>
        private List<string> SetOverridePosition3D35_Signature()
        {
            List<string> types = new List<string>();
            // The extra dZ is inserted before the int, so in the 3D variant nItemIndex moves from
            // index 2 to index 3.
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
            // int then bool, matching nItemIndex and bKeepPeriod in the order SetNormalPosition
            // boxes them.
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
            // GetHotSpotPosition takes the item index only; the point itself comes back as the
            // return value rather than through a ref parameter.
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
            // Entries 1 to 4 are dX, dY, dCurrentXPeriod and dCurrentYPeriod, all of which
            // GetPhysicalHotSpotPosition copies back after the call.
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
            // The 3D variant drops the two period values and adds dZ, leaving dX, dY and dZ at
            // indexes 1 to 3.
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
            // GetHotSpotCoordinateType takes no parameters; its native return type is scoped under
            // ICoreTypes rather than IDisplayObject.
            return new List<string>();
        }


        #endregion
        #region 41, CanMovePixelHotSpot
        /// <sourcecode file="codegen.cs" startstring="#region 41, CanMovePixelHotSpot" endstring="#endregion" running="true"/>
        private List<string> CanMovePixelHotSpot41_Signature()
        {
            // CanMovePixelHotSpot takes no parameters and yields only a bool.
            return new List<string>();
        }


        #endregion
        #region 42, SetHotSpotPosition
        /// <sourcecode file="codegen.cs" startstring="#region 42, SetHotSpotPosition" endstring="#endregion" running="true"/>
        private List<string> SetHotSpotPosition42_Signature()
        {
            List<string> types = new List<string>();
            // The item index comes first, followed by the point that SetHotSpotPosition passes by
            // ref in slot 1.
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
            // Entries 5 and 6 are the X limits and entry 7 is dYInput, matching the positions
            // GetNearestValues uses in its argument array.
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
            // Index 0 is iMeasDataIndex, which GetNextValue copies back, and index 1 is iIncr,
            // which it does not.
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
            // GetValueIndexCount takes no parameters and returns an int.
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
            // The three bools are the follow flags for X, Y and Z at indexes 3 to 5 of
            // GetNearestValues3D's argument array.
            types.Add("bool");
            types.Add("bool");
            types.Add("bool");
            // Indexes 6 to 9 carry the X minimum, X maximum, Y minimum and Y maximum, in that
            // order.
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
            // Indexes 1 to 3 are dX, dY and dZ, copied back after the call together with the point
            // at index 0.
            types.Add("double");
            types.Add("double");
            types.Add("double");
            // Only X and Y follow flags are listed here, whereas GetNearestValues3D also has one
            // for Z.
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

        /// <summary>
        /// Returns the native base object as a smart pointer wrapper. CallNative gets both the
        /// managed type to build and the native type spelling, and the result is cast straight to
        /// the wrapper type, so a returned object of any other type makes the cast throw
        /// InvalidCastException.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            // An empty array keeps the argument count at zero, matching the empty list from
            // BaseObject0_Signature.
            object[] __Args = new object[] { };
            // GetCurrentMethod hands CallNative this method's own MethodInfo, so the bridge
            // receives the managed declaration alongside the native member name and type lists.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        /// <summary>
        /// Same shape as BaseObject, returning the context group smart pointer instead.
        /// </summary>
        public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
            return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
        }

        /// <summary>
        /// Forwards pId as the single argument; the wrapper puts the managed string in the array
        /// unchanged and does no conversion itself, while the signature describes it as char*.
        /// </summary>
        public virtual unsafe void SetLayerDescription(string pId)
        {
            object[] __Args = new object[] { pId };
            // typeof(void) with the native name void marks a call without a result, and the value
            // CallNative returns is discarded.
            CallNative(Reference, "SetLayerDescription", SetLayerDescription2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Returns the layer description as text; the final cast is a reference cast, so a null
        /// returned from CallNative reaches the caller as null rather than throwing.
        /// </summary>
        public virtual unsafe string GetLayerDescription()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLayerDescription", GetLayerDescription3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// The bool result is unboxed at the end, so a null return from CallNative would throw
        /// NullReferenceException and a boxed value of another type would throw
        /// InvalidCastException.
        /// </summary>
        public virtual unsafe bool SetCoordinateSystem(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetCoordinateSystem", SetCoordinateSystem4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Same call shape as GetLayerDescription, with the native return type also given as char*.
        /// </summary>
        public virtual unsafe string GetCoordinateSystem()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetCoordinateSystem", GetCoordinateSystem5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// dMinValue and dMaxValue go in with their current values and are read back from indexes 2
        /// and 3. For example, with iScaleIndex 0 and dPeriodNr 1.0 the array starts as {0, 1.0,
        /// min, max}, and whatever doubles sit in slots 2 and 3 after the call become the caller's
        /// new min and max.
        /// </summary>
        public virtual unsafe void GetPeriodLimits(int iScaleIndex, double dPeriodNr, ref double dMinValue, ref double dMaxValue)
        {
            // Boxing copies the double values into the array, so the call itself cannot change the
            // caller's ref variables; only the explicit assignments below do.
            object[] __Args = new object[] { iScaleIndex, dPeriodNr, dMinValue, dMaxValue };
            CallNative(Reference, "GetPeriodLimits", GetPeriodLimits6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // If a slot still holds its original boxed double, the caller simply gets the input
            // value back. If CallNative throws, neither assignment runs and both variables keep
            // their old values.
            dMinValue = (double)__Args[2]; dMaxValue = (double)__Args[3];
        }

        /// <summary>
        /// Only dMappedValue is a ref parameter; iScaleIndex, dPeriodNr and dValue are inputs and
        /// are not read back.
        /// </summary>
        public virtual unsafe void MapValueToPeriodNr(int iScaleIndex, double dPeriodNr, double dValue, ref double dMappedValue)
        {
            object[] __Args = new object[] { iScaleIndex, dPeriodNr, dValue, dMappedValue };
            CallNative(Reference, "MapValueToPeriodNr", MapValueToPeriodNr7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Index 3 is the last of four slots, the position of dMappedValue in both the argument
            // array and the signature list.
            dMappedValue = (double)__Args[3];
        }

        /// <summary>
        /// Boxes bSet and forwards it to the native setter; no result is read.
        /// </summary>
        public virtual unsafe void SetEnableHitTest(bool bSet)
        {
            object[] __Args = new object[] { bSet };
            CallNative(Reference, "SetEnableHitTest", SetEnableHitTest8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Reads the hit-test flag back as a bool unboxed from CallNative's return value.
        /// </summary>
        public virtual unsafe bool GetEnableHitTest()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetEnableHitTest", GetEnableHitTest9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The managed enum value is boxed as its enum type and sent in slot 0, paired with the
        /// scoped native enum name from SetDragAction10_Signature.
        /// </summary>
        public virtual unsafe void SetDragAction(DragAction eDragAction)
        {
            object[] __Args = new object[] { eDragAction };
            CallNative(Reference, "SetDragAction", SetDragAction10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Both the managed enum type and the native enum spelling are passed to CallNative, and
        /// the boxed result is unboxed to DragAction before returning.
        /// </summary>
        public virtual unsafe DragAction GetDragAction()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDragAction", GetDragAction11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(DragAction), "CalteVik::IDisplayObject::DragAction", __Args);
            return (DragAction)__RetVal;
        }

        /// <summary>
        /// Forwards the drag-leave setting in slot 0 with no value read back.
        /// </summary>
        public virtual unsafe void SetDragLeaveAction(DragLeaveAction eDragLeaveAction)
        {
            object[] __Args = new object[] { eDragLeaveAction };
            CallNative(Reference, "SetDragLeaveAction", SetDragLeaveAction12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Reads the drag-leave setting back as the DragLeaveAction enum.
        /// </summary>
        public virtual unsafe DragLeaveAction GetDragLeaveAction()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDragLeaveAction", GetDragLeaveAction13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(DragLeaveAction), "CalteVik::IDisplayObject::DragLeaveAction", __Args);
            return (DragLeaveAction)__RetVal;
        }

        /// <summary>
        /// Forwards the drop setting in slot 0; nothing is returned.
        /// </summary>
        public virtual unsafe void SetDropAction(DropAction eDropAction)
        {
            object[] __Args = new object[] { eDropAction };
            CallNative(Reference, "SetDropAction", SetDropAction14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Reads the drop setting back as the DropAction enum, the type named in both type
        /// arguments of the call.
        /// </summary>
        public virtual unsafe DropAction GetDropAction()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDropAction", GetDropAction15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(DropAction), "CalteVik::IDisplayObject::DropAction", __Args);
            return (DropAction)__RetVal;
        }

        /// <summary>
        /// title is sent in slot 0 and read back from the same slot, so after the call the caller's
        /// variable holds whatever string that slot contains; if the slot is left unchanged, the
        /// caller gets its own text back.
        /// </summary>
        public virtual unsafe void SetLegendTitle(ref string title)
        {
            object[] __Args = new object[] { title };
            CallNative(Reference, "SetLegendTitle", SetLegendTitle16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            title = (string)__Args[0];
        }

        /// <summary>
        /// Reads the legend title back as a managed string through a reference cast, so a null
        /// result is passed on as null.
        /// </summary>
        public virtual unsafe string GetLegendTitle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLegendTitle", GetLegendTitle17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Same call shape as GetLegendTitle, returning the formatted title through the same
        /// reference cast.
        /// </summary>
        public virtual unsafe string GetFormattedLegendTitle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetFormattedLegendTitle", GetFormattedLegendTitle18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Boxes the legend group number into slot 0 and forwards it.
        /// </summary>
        public virtual unsafe void SetLegendGroup(int iLegendGroup)
        {
            object[] __Args = new object[] { iLegendGroup };
            CallNative(Reference, "SetLegendGroup", SetLegendGroup19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Returns the legend group as an int unboxed from CallNative's result.
        /// </summary>
        public virtual unsafe int GetLegendGroup()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLegendGroup", GetLegendGroup20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        /// <summary>
        /// Boxes the order value into slot 0 and forwards it; no result is used.
        /// </summary>
        public virtual unsafe void SetLegendOrderValue(int iLegendOrderValue)
        {
            object[] __Args = new object[] { iLegendOrderValue };
            CallNative(Reference, "SetLegendOrderValue", SetLegendOrderValue21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Returns the legend order value as an int.
        /// </summary>
        public virtual unsafe int GetLegendOrderValue()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLegendOrderValue", GetLegendOrderValue22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        /// <summary>
        /// Forwards the autoscale exclusion flag; no result is read.
        /// </summary>
        public virtual unsafe void SetExcludeFromAutoscale(bool bSet)
        {
            object[] __Args = new object[] { bSet };
            CallNative(Reference, "SetExcludeFromAutoscale", SetExcludeFromAutoscale23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Reads the autoscale exclusion flag back as a bool.
        /// </summary>
        public virtual unsafe bool GetExcludeFromAutoscale()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetExcludeFromAutoscale", GetExcludeFromAutoscale24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Forwards the autoscale direction enum in slot 0.
        /// </summary>
        public virtual unsafe void SetAutoscaleDirection(AutoscaleDirection eAutoscaleDirection)
        {
            object[] __Args = new object[] { eAutoscaleDirection };
            CallNative(Reference, "SetAutoscaleDirection", SetAutoscaleDirection25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Reads the autoscale direction back, with the native enum name given as the return
        /// spelling.
        /// </summary>
        public virtual unsafe AutoscaleDirection GetAutoscaleDirection()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAutoscaleDirection", GetAutoscaleDirection26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AutoscaleDirection), "CalteVik::IDisplayObject::AutoscaleDirection", __Args);
            return (AutoscaleDirection)__RetVal;
        }

        /// <summary>
        /// Forwards the X range constraint enum in slot 0.
        /// </summary>
        public virtual unsafe void SetAutoscaleXRangeConstraint(AutoscaleXRangeConstraint eAutoscaleXRangeConstraint)
        {
            object[] __Args = new object[] { eAutoscaleXRangeConstraint };
            CallNative(Reference, "SetAutoscaleXRangeConstraint", SetAutoscaleXRangeConstraint27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Reads the X range constraint back as its managed enum type.
        /// </summary>
        public virtual unsafe AutoscaleXRangeConstraint GetAutoscaleXRangeConstraint()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAutoscaleXRangeConstraint", GetAutoscaleXRangeConstraint28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AutoscaleXRangeConstraint), "CalteVik::IDisplayObject::AutoscaleXRangeConstraint", __Args);
            return (AutoscaleXRangeConstraint)__RetVal;
        }

        /// <summary>
        /// Forwards the hidden-points flag for autoscaling.
        /// </summary>
        public virtual unsafe void SetAutoscaleIgnoreHiddenPoints(bool bAutoscaleIgnoreHiddenPoints)
        {
            object[] __Args = new object[] { bAutoscaleIgnoreHiddenPoints };
            CallNative(Reference, "SetAutoscaleIgnoreHiddenPoints", SetAutoscaleIgnoreHiddenPoints29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Reads the hidden-points flag back as a bool.
        /// </summary>
        public virtual unsafe bool GetAutoscaleIgnoreHiddenPoints()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAutoscaleIgnoreHiddenPoints", GetAutoscaleIgnoreHiddenPoints30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Arguments are boxed as uint then int, the order of the signature list; swapping them in
        /// the array would pair uStyleIndex with the int entry.
        /// </summary>
        public virtual unsafe void SetSelectStyleIndex(uint uStyleIndex, int nItemIndex)
        {
            object[] __Args = new object[] { uStyleIndex, nItemIndex };
            CallNative(Reference, "SetSelectStyleIndex", SetSelectStyleIndex31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Sends only the item index and returns the style index as a uint, given as unsigned int
        /// on the native side.
        /// </summary>
        public virtual unsafe uint GetSelectStyleIndex(int nItemIndex)
        {
            object[] __Args = new object[] { nItemIndex };
            object __RetVal = CallNative(Reference, "GetSelectStyleIndex", GetSelectStyleIndex32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        /// <summary>
        /// Returns the currently selected index as an int; the call takes no arguments.
        /// </summary>
        public virtual unsafe int GetCurrentSelectedIndex()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetCurrentSelectedIndex", GetCurrentSelectedIndex33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        /// <summary>
        /// Boxes dX, dY and nItemIndex in the order of the signature: double, double, int.
        /// </summary>
        public virtual unsafe void SetOverridePosition(double dX, double dY, int nItemIndex)
        {
            object[] __Args = new object[] { dX, dY, nItemIndex };
            CallNative(Reference, "SetOverridePosition", SetOverridePosition34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Same as SetOverridePosition with dZ added before the item index, so the array has four
        /// slots.
        /// </summary>
        public virtual unsafe void SetOverridePosition3D(double dX, double dY, double dZ, int nItemIndex)
        {
            object[] __Args = new object[] { dX, dY, dZ, nItemIndex };
            CallNative(Reference, "SetOverridePosition3D", SetOverridePosition3D35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Forwards the item index and the bKeepPeriod flag in signature order; nothing is read
        /// back.
        /// </summary>
        public virtual unsafe void SetNormalPosition(int nItemIndex, bool bKeepPeriod)
        {
            object[] __Args = new object[] { nItemIndex, bKeepPeriod };
            CallNative(Reference, "SetNormalPosition", SetNormalPosition36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Returns the hot-spot position of one item as a CPoint_float, with
        /// CalteVik::CPoint&lt;float&gt; given as the native return spelling.
        /// </summary>
        public virtual unsafe CPoint_float GetHotSpotPosition(int iItemIndex)
        {
            object[] __Args = new object[] { iItemIndex };
            object __RetVal = CallNative(Reference, "GetHotSpotPosition", GetHotSpotPosition37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CPoint_float), "CalteVik::CPoint<float>", __Args);
            return (CPoint_float)__RetVal;
        }

        /// <summary>
        /// All four outputs are ref doubles; their incoming values are sent along and then replaced
        /// from slots 1 to 4. For item 2 the array starts as {2, dX, dY, xp, yp}, and after the
        /// call slot 1 becomes the new dX and slot 4 the new dCurrentYPeriod.
        /// </summary>
        public virtual unsafe void GetPhysicalHotSpotPosition(int iItemIndex, ref double dX, ref double dY, ref double dCurrentXPeriod, ref double dCurrentYPeriod)
        {
            object[] __Args = new object[] { iItemIndex, dX, dY, dCurrentXPeriod, dCurrentYPeriod };
            CallNative(Reference, "GetPhysicalHotSpotPosition", GetPhysicalHotSpotPosition38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The four assignments run only if CallNative returns normally; an exception leaves
            // every ref variable at its old value.
            dX = (double)__Args[1]; dY = (double)__Args[2]; dCurrentXPeriod = (double)__Args[3]; dCurrentYPeriod = (double)__Args[4];
        }

        /// <summary>
        /// The 3D form copies dX, dY and dZ back from slots 1 to 3; the item index in slot 0 is
        /// input only.
        /// </summary>
        public virtual unsafe void GetPhysicalHotSpotPosition3D(int iItemIndex, ref double dX, ref double dY, ref double dZ)
        {
            object[] __Args = new object[] { iItemIndex, dX, dY, dZ };
            CallNative(Reference, "GetPhysicalHotSpotPosition3D", GetPhysicalHotSpotPosition3D39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            dX = (double)__Args[1]; dY = (double)__Args[2]; dZ = (double)__Args[3];
        }

        /// <summary>
        /// Returns the hot-spot coordinate type, whose native enum is scoped under ICoreTypes.
        /// </summary>
        public virtual unsafe CoordinateType GetHotSpotCoordinateType()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetHotSpotCoordinateType", GetHotSpotCoordinateType40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CoordinateType), "CalteVik::ICoreTypes::CoordinateType", __Args);
            return (CoordinateType)__RetVal;
        }

        /// <summary>
        /// Returns whether the pixel hot spot can be moved, as a bool from a call with no
        /// arguments.
        /// </summary>
        public virtual unsafe bool CanMovePixelHotSpot()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "CanMovePixelHotSpot", CanMovePixelHotSpot41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// fPos is sent in slot 1 and read back from the same slot before the bool result is
        /// returned, so the caller's point reflects whatever that slot holds after the call.
        /// </summary>
        public virtual unsafe bool SetHotSpotPosition(int iItemIndex, ref CPoint_float fPos)
        {
            object[] __Args = new object[] { iItemIndex, fPos };
            object __RetVal = CallNative(Reference, "SetHotSpotPosition", SetHotSpotPosition42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            fPos = (CPoint_float)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Nine arguments in signature order. The ref values at indexes 1 to 3 are copied back,
        /// while dXInput, the two limits, dYInput and both modes are inputs only. The copies happen
        /// before the bool is returned, so the ref outputs are updated even when the result is
        /// false.
        /// </summary>
        public virtual unsafe bool GetNearestValues(double dXInput, ref double dYInterpolated, ref double dXNearest, ref double dYForNearestX, GetNearestYYMode eGetNearestYYMode, double dXLimitMin, double dXLimitMax, double dYInput, GetNearestMouseMode eGetNearestMouseMode)
        {
            object[] __Args = new object[] { dXInput, dYInterpolated, dXNearest, dYForNearestX, eGetNearestYYMode, dXLimitMin, dXLimitMax, dYInput, eGetNearestMouseMode };
            object __RetVal = CallNative(Reference, "GetNearestValues", GetNearestValues43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            dYInterpolated = (double)__Args[1]; dXNearest = (double)__Args[2]; dYForNearestX = (double)__Args[3];
            return (bool)__RetVal;
        }

        /// <summary>
        /// iMeasDataIndex is both input and output. For example, passing index 5 with iIncr 1 sends
        /// {5, 1, ...}, and afterwards the caller's index is whatever slot 0 holds. iIncr, the
        /// limits and both modes are not read back.
        /// </summary>
        public virtual unsafe bool GetNextValue(ref int iMeasDataIndex, int iIncr, ref double dX, ref double dY, GetNearestYYMode eGetNearestYYMode, double dXLimitMin, double dXLimitMax, GetNearestMouseMode eGetNearestMouseMode)
        {
            object[] __Args = new object[] { iMeasDataIndex, iIncr, dX, dY, eGetNearestYYMode, dXLimitMin, dXLimitMax, eGetNearestMouseMode };
            object __RetVal = CallNative(Reference, "GetNextValue", GetNextValue44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            iMeasDataIndex = (int)__Args[0]; dX = (double)__Args[2]; dY = (double)__Args[3];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Returns the value index count as an int from a call with no arguments.
        /// </summary>
        public virtual unsafe int GetValueIndexCount()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetValueIndexCount", GetValueIndexCount45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        /// <summary>
        /// dX, dY and dZ serve as both the search input and the result and are read back from slots
        /// 0 to 2; the three follow flags, four limits and the mode are inputs only.
        /// </summary>
        public virtual unsafe bool GetNearestValues3D(ref double dX, ref double dY, ref double dZ, bool bFollowXPoints, bool bFollowYPoints, bool bFollowZValues, double dXLimitMin, double dXLimitMax, double dYLimitMin, double dYLimitMax, GetNearestYYMode eGetNearestZZMode)
        {
            object[] __Args = new object[] { dX, dY, dZ, bFollowXPoints, bFollowYPoints, bFollowZValues, dXLimitMin, dXLimitMax, dYLimitMin, dYLimitMax, eGetNearestZZMode };
            object __RetVal = CallNative(Reference, "GetNearestValues3D", GetNearestValues3D46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            dX = (double)__Args[0]; dY = (double)__Args[1]; dZ = (double)__Args[2];
            return (bool)__RetVal;
        }

        /// <summary>
        /// pos and the three coordinates occupy slots 0 to 3 and are all copied back, while the two
        /// follow flags in slots 4 and 5 are not.
        /// </summary>
        public virtual unsafe bool GetNearestValues3DByPixel(ref CPoint_float pos, ref double dX, ref double dY, ref double dZ, bool bFollowXPoints, bool bFollowYPoints)
        {
            object[] __Args = new object[] { pos, dX, dY, dZ, bFollowXPoints, bFollowYPoints };
            object __RetVal = CallNative(Reference, "GetNearestValues3DByPixel", GetNearestValues3DByPixel47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            pos = (CPoint_float)__Args[0]; dX = (double)__Args[1]; dY = (double)__Args[2]; dZ = (double)__Args[3];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Passes dX and the mode in signature order and returns the double unboxed from
        /// CallNative's result.
        /// </summary>
        public virtual unsafe double GetInterpolatedValue(double dX, GetNearestYYMode eGetNearestYYMode)
        {
            object[] __Args = new object[] { dX, eGetNearestYYMode };
            object __RetVal = CallNative(Reference, "GetInterpolatedValue", GetInterpolatedValue48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            return (double)__RetVal;
        }

        /// <summary>
        /// Sends dY with an X search window from dXMin to dXMax and the mode placed last, then
        /// returns the result as a double; no argument is read back.
        /// </summary>
        public virtual unsafe double GetXFromYValue(double dY, double dXMin, double dXMax, GetNearestYYMode eGetNearestYYMode)
        {
            object[] __Args = new object[] { dY, dXMin, dXMax, eGetNearestYYMode };
            object __RetVal = CallNative(Reference, "GetXFromYValue", GetXFromYValue49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            return (double)__RetVal;
        }
    }	//end of CIDisplayObject class
    #region EndOfFileMarker
    // CIDisplayObject
    #endregion
} // namespace DordeNia
