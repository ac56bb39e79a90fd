/*
 * Managed wrappers over a native charting library, reached through the CallNative, ConvertReturn
 * and SetSPBase helpers of the base classes. CIFac3DChartCartesian forwards each chart operation
 * to CallNative with six things: its stored native pointer, the native method name, a list of
 * native parameter type names, the calling method, the managed and native return types, and a
 * boxed argument array. Values for ref parameters are read back from that array by index after the
 * call. The smart pointer class keeps a private unmanaged copy of a native smart pointer block and
 * points its base interface wrapper at the object inside that block. It frees the block when it
 * attaches another block, takes one over, or releases. TakeSmartPtr moves a block between wrappers
 * and clears the source, so only one wrapper owns and frees a given block.
 */
using System;
using System.Collections.Generic;
using System.Windows;

namespace DordeNia
{
    /// <summary>
    /// Managed facade over a native 3D cartesian chart interface; it holds only a raw pointer, so
    /// the native object's lifetime is governed elsewhere.
    /// </summary>
    public class CIFac3DChartCartesian : CWrapperHelper, IFac3DChartCartesian
    {
        /// <summary>
        /// Raw native pointer; may be null after the parameterless constructor, so callers must set
        /// it before any native call goes through it.
        /// </summary>
        public unsafe CalteVik.IFac3DChartCartesian* Reference;

        //Konstruktoren
        public unsafe CIFac3DChartCartesian()
        {
            // The flag is set only as the last step in try, so the finally block disposes the
            // half-built object only when the assignment threw.
            bool b_reset = false;
            try
            {
                // Starts with no native object, so every facade method called before
                // SetIFReference passes a null target to CallNative.
                Reference = null;
                b_reset = true;
            }
            finally
            {
                // Base disposal runs only on a failed construction; a normal construction never
                // disposes here.
                if (!b_reset)
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// Takes a native address as IntPtr; the pointer is stored without a check, so IntPtr.Zero
        /// gives a null Reference.
        /// </summary>
        public unsafe CIFac3DChartCartesian(IntPtr Arg)
        {
            bool b_reset = false;
            try
            {
                // The IntPtr is reinterpreted as the native interface type; a pointer to any other
                // type is not detected.
                Reference = (CalteVik.IFac3DChartCartesian*)Arg.ToPointer();
                b_reset = true;
            }
            finally
            {
                // Dispose(true) is called through base, so it runs the base class implementation
                // directly and not an override in a subclass.
                if (!b_reset)
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// Stores the given native pointer as is; null is accepted.
        /// </summary>
        public unsafe CIFac3DChartCartesian(CalteVik.IFac3DChartCartesian* Arg)
        {
            bool b_reset = false;
            try
            {
                // No check or conversion: this pointer becomes the target of every later
                // CallNative made by this instance.
                Reference = Arg;
                b_reset = true;
            }
            finally
            {
                if (!b_reset)
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// Swaps the native pointer after construction without releasing or checking the old one.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IFac3DChartCartesian* Arg)
        {
            // Each facade method reads Reference at the moment it runs and nothing derived from it
            // is cached here, so all later calls use the new pointer.
            Reference = Arg;
        }

        //Funktionen
        private List<string> BaseObject0_Signature()
        {
            // BaseObject takes no parameters, so its list is empty. A fresh list is built on every
            // call, so a caller that changes one list does not affect the next call.
            return new List<string> { };
        }

        /// <summary>
        /// Each *_Signature method lists the native parameter type names of one facade call, in
        /// parameter order; an empty list means the call takes no parameters.
        /// </summary>
        private List<string> SetCellPos1_Signature()
        {
            // Row position comes first, then column position, in the order SetCellPos boxes
            // uCellRowPos and uCellColPos into its argument array.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("unsigned int");
            lSigna1.Add("unsigned int");
            return lSigna1;
        }

        private List<string> GetCellPos2_Signature()
        {
            // The getter lists the same two types as the setter because its values come back
            // through parameters. GetCellPos later reads them from slots 0 and 1 of its argument
            // array.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("unsigned int");
            lSigna1.Add("unsigned int");
            return lSigna1;
        }

        private List<string> SetVisible3_Signature()
        {
            // One entry for the single bool that SetVisible passes.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("bool");
            return lSigna1;
        }

        private List<string> GetVisible4_Signature()
        {
            // Nothing is passed in; GetVisible gets its answer only as the return value.
            return new List<string> { };
        }

        /// <summary>
        /// Four quantities per call; the order of the entries must match the native parameter
        /// order.
        /// </summary>
        private List<string> SetIndents5_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::CQuantity");
            lSigna1.Add("CalteVik::CQuantity");
            lSigna1.Add("CalteVik::CQuantity");
            lSigna1.Add("CalteVik::CQuantity");
            return lSigna1;
        }

        private List<string> GetIndents6_Signature()
        {
            // Same four entries as the setter list, because GetIndents reads left, top, right and
            // bottom back from slots 0 to 3.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::CQuantity");
            lSigna1.Add("CalteVik::CQuantity");
            lSigna1.Add("CalteVik::CQuantity");
            lSigna1.Add("CalteVik::CQuantity");
            return lSigna1;
        }

        private List<string> SetCameraDirection7_Signature()
        {
            // Two doubles, theta first and phi second, in the order SetCameraDirection builds its
            // argument array.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        private List<string> GetCameraDirection8_Signature()
        {
            // Mirrors the setter list; GetCameraDirection gets both angles back through the array
            // and also returns a bool.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        /// <summary>
        /// Overload taking orientation, two doubles and a scale type; SetScaleRangeManually10 is
        /// the same without the scale type.
        /// </summary>
        private List<string> SetScaleRangeManually9_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleType");
            return lSigna1;
        }

        private List<string> SetScaleRangeManually10_Signature()
        {
            // Three entries. The three-argument SetScaleRangeManually overload passes this list,
            // while the four-argument overload passes SetScaleRangeManually9_Signature, so the
            // number suffixes do not follow the order of the overloads.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        private List<string> SetScaleRangeAutomatically11_Signature()
        {
            // Orientation and scale type; this list is passed by the two-argument
            // SetScaleRangeAutomatically overload.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleType");
            return lSigna1;
        }

        private List<string> SetScaleRangeAutomatically12_Signature()
        {
            // Orientation only; this list is passed by the one-argument overload. The two
            // SetScaleRangeAutomatically overloads send lists of one entry and two entries under
            // the same native name.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            return lSigna1;
        }

        private List<string> IsScaleRangeSetAutomatically13_Signature()
        {
            // A single orientation; the answer comes back only as the bool return value.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            return lSigna1;
        }

        /// <summary>
        /// Getter that also reports a bool after the range values; the list has five entries.
        /// </summary>
        private List<string> GetScaleRange14_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            // Slot 0 holds the orientation and is an input only. GetScaleRange copies slots 1 to 4
            // back into its four ref parameters.
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleType");
            lSigna1.Add("bool");
            return lSigna1;
        }

        /// <summary>
        /// Orientation followed by seven doubles; a change to the native parameter count must be
        /// reflected here and in the matching getter.
        /// </summary>
        private List<string> SetAutoscaleRegion15_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        private List<string> GetAutoscaleRegion16_Signature()
        {
            // Same eight entries as SetAutoscaleRegion15_Signature. GetAutoscaleRegion copies
            // slots 1 to 7 back and leaves slot 0, the orientation, alone.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        private List<string> SetAutoscaleMinRange17_Signature()
        {
            // Orientation, then a min and max pair, in the order SetAutoscaleMinRange boxes them.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        private List<string> GetAutoscaleMinRange18_Signature()
        {
            // Mirrors the setter list; only the two doubles, slots 1 and 2, are read back by
            // GetAutoscaleMinRange.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        private List<string> TriggerAutoscale19_Signature()
        {
            // TriggerAutoscale passes no arguments and returns nothing, so its list is empty.
            return new List<string> { };
        }

        /// <summary>
        /// Three grid division modes, one per axis slot of the native call.
        /// </summary>
        private List<string> SetGridDivisionMode20_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
            lSigna1.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
            lSigna1.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
            return lSigna1;
        }

        private List<string> GetGridDivisionMode21_Signature()
        {
            // Mirrors the setter list; in GetGridDivisionMode, entries 0, 1 and 2 map to the X, Y
            // and Z modes.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
            lSigna1.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
            lSigna1.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
            return lSigna1;
        }

        private List<string> SetChartTitle22_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            // Fully spelled native wide string type name; it must match the native type name
            // exactly, as the typedef name is not used here.
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return lSigna1;
        }

        private List<string> GetChartTitle23_Signature()
        {
            // GetChartTitle takes no parameters and gets the title as its return value.
            return new List<string> { };
        }

        private List<string> SetAxisTitle24_Signature()
        {
            // Three wide strings for the X, Y and Z axis titles, in that order, each written with
            // the same fully spelled type name as the chart title.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return lSigna1;
        }

        private List<string> GetAxisTitle25_Signature()
        {
            // Mirrors the setter list; GetAxisTitle reads all three slots back as String.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return lSigna1;
        }

        private List<string> SetLabelUnitString26_Signature()
        {
            // X, Y and Z unit strings, with the same type name as the titles.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return lSigna1;
        }

        private List<string> GetLabelUnitString27_Signature()
        {
            // Mirrors the setter list for the unit strings; GetLabelUnitString copies all three
            // back.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return lSigna1;
        }

        private List<string> SetLabelPrefixNotation28_Signature()
        {
            // One prefix notation per axis, with X first.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
            lSigna1.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
            lSigna1.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
            return lSigna1;
        }

        private List<string> GetLabelPrefixNotation29_Signature()
        {
            // Mirrors the setter list; GetLabelPrefixNotation unboxes slots 0 to 2 as
            // FacPrefixNotation.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
            lSigna1.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
            lSigna1.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
            return lSigna1;
        }

        private List<string> GetSPDiagramLayoutCell30_Signature()
        {
            // Parameterless accessor, like the next three lists: the sub-object comes back as a
            // smart pointer return value, not through parameters.
            return new List<string> { };
        }

        private List<string> GetSPDiagramBackground31_Signature()
        {
            return new List<string> { };
        }

        private List<string> GetSP3DDiagramArea32_Signature()
        {
            return new List<string> { };
        }

        private List<string> GetSP3DCoordinateSystem33_Signature()
        {
            return new List<string> { };
        }

        /// <summary>
        /// Accessors returning sub-objects for one axis take only the 3D scale orientation.
        /// </summary>
        private List<string> GetSPScale34_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            return lSigna1;
        }

        private List<string> GetSP3DGrid35_Signature()
        {
            // Same single orientation entry as GetSPScale34_Signature, but each axis accessor
            // builds its own list.
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            return lSigna1;
        }

        private List<string> GetSPAxisLabel36_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            return lSigna1;
        }

        private List<string> GetSPLabelFormatter37_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            return lSigna1;
        }

        private List<string> GetSPTitleRectangle38_Signature()
        {
            // The title rectangle is not per axis, so no orientation is passed and the list is
            // empty.
            return new List<string> { };
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            // An empty argument array is still passed, so the argument count matches the empty
            // signature list.
            object[] __Args = new object[] { };
            // GetCurrentMethod runs inside this virtual method, so it names this declaration even
            // when a subclass override reaches it through base. The last native type string names
            // the full smart pointer template the native call returns.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            // The cast needs CallNative to return this wrapper type, a subclass of it, or null;
            // any other object throws InvalidCastException.
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe bool SetCellPos(uint uCellRowPos, uint uCellColPos)
        {
            // The two uint values are boxed in row, column order, matching the two entries of
            // SetCellPos1_Signature.
            object[] __Args = new object[] { uCellRowPos, uCellColPos };
            object __RetVal = CallNative(Reference, "SetCellPos", SetCellPos1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // __RetVal must be a boxed bool. Unboxing null throws NullReferenceException, and
            // unboxing any other boxed type throws InvalidCastException.
            return (bool)__RetVal;
        }

        public virtual unsafe void GetCellPos(ref uint uCellRowPos, ref uint uCellColPos)
        {
            // The caller's current values are the starting contents of the array, so a slot the
            // call leaves untouched gives the caller its own value back unchanged.
            object[] __Args = new object[] { uCellRowPos, uCellColPos };
            CallNative(Reference, "GetCellPos", GetCellPos2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Read-back goes by index: slot 0 goes to the row and slot 1 to the column. Each slot
            // must hold a boxed uint, or the unboxing throws.
            uCellRowPos = (uint)__Args[0]; uCellColPos = (uint)__Args[1];
        }

        public virtual unsafe void SetVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            // Nothing is returned: typeof(void) and "void" are passed as the return types, and the
            // result of CallNative is ignored.
            CallNative(Reference, "SetVisible", SetVisible3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetVisible()
        {
            object[] __Args = new object[] { };
            // No arguments are passed; the visibility flag comes back only through the return
            // value.
            object __RetVal = CallNative(Reference, "GetVisible", GetVisible4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
        {
            // The four quantities are boxed in left, top, right, bottom order, matching the four
            // entries of SetIndents5_Signature.
            object[] __Args = new object[] { left, top, right, bottom };
            object __RetVal = CallNative(Reference, "SetIndents", SetIndents5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The read-back happens before the return, so the ref arguments take the values in
            // slots 0 to 3 even when the call returns false.
            left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
        {
            // The array starts with the caller's values, so those values stand if the call writes
            // nothing into the array.
            object[] __Args = new object[] { left, top, right, bottom };
            CallNative(Reference, "GetIndents", GetIndents6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
        }

        public virtual unsafe bool SetCameraDirection(double dPolarTheta, double dAzimuthPhi)
        {
            // The angles are passed as given; this wrapper does no range check or unit conversion.
            object[] __Args = new object[] { dPolarTheta, dAzimuthPhi };
            object __RetVal = CallNative(Reference, "SetCameraDirection", SetCameraDirection7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetCameraDirection(ref double dPolarTheta, ref double dAzimuthPhi)
        {
            object[] __Args = new object[] { dPolarTheta, dAzimuthPhi };
            object __RetVal = CallNative(Reference, "GetCameraDirection", GetCameraDirection8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Both angles are copied back before the bool is returned, whether it is true or
            // false.
            dPolarTheta = (double)__Args[0]; dAzimuthPhi = (double)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetScaleRangeManually(FacScaleOrientation3D eScaleOrientation3D, double dScaleMin, double dScaleMax)
        {
            // Three arguments pair with the three-entry SetScaleRangeManually10_Signature:
            // orientation first, then min, then max.
            object[] __Args = new object[] { eScaleOrientation3D, dScaleMin, dScaleMax };
            object __RetVal = CallNative(Reference, "SetScaleRangeManually", SetScaleRangeManually10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetScaleRangeManually(FacScaleOrientation3D eScaleOrientation3D, double dScaleMin, double dScaleMax, FacScaleType eFacScaleType)
        {
            // The fourth argument, the scale type, pairs with the fourth entry of
            // SetScaleRangeManually9_Signature. The argument array and the list must keep the same
            // length and order.
            object[] __Args = new object[] { eScaleOrientation3D, dScaleMin, dScaleMax, eFacScaleType };
            object __RetVal = CallNative(Reference, "SetScaleRangeManually", SetScaleRangeManually9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetScaleRangeAutomatically(FacScaleOrientation3D eScaleOrientation3D)
        {
            object[] __Args = new object[] { eScaleOrientation3D };
            // One argument, paired with the one-entry SetScaleRangeAutomatically12_Signature.
            object __RetVal = CallNative(Reference, "SetScaleRangeAutomatically", SetScaleRangeAutomatically12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetScaleRangeAutomatically(FacScaleOrientation3D eScaleOrientation3D, FacScaleType eFacScaleType)
        {
            object[] __Args = new object[] { eScaleOrientation3D, eFacScaleType };
            // Two arguments, paired with the two-entry SetScaleRangeAutomatically11_Signature.
            object __RetVal = CallNative(Reference, "SetScaleRangeAutomatically", SetScaleRangeAutomatically11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool IsScaleRangeSetAutomatically(FacScaleOrientation3D eScaleOrientation3D)
        {
            object[] __Args = new object[] { eScaleOrientation3D };
            // The answer is given per orientation and comes back as an unboxed bool.
            object __RetVal = CallNative(Reference, "IsScaleRangeSetAutomatically", IsScaleRangeSetAutomatically13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void GetScaleRange(FacScaleOrientation3D eScaleOrientation3D, ref double dScaleMin, ref double dScaleMax, ref FacScaleType eFacScaleType, ref bool bIsSetAutomatically)
        {
            // All five values are boxed, including the current values of the four outputs, so the
            // array has the same length as the five-entry list.
            object[] __Args = new object[] { eScaleOrientation3D, dScaleMin, dScaleMax, eFacScaleType, bIsSetAutomatically };
            CallNative(Reference, "GetScaleRange", GetScaleRange14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Slot 0 is skipped because the orientation is not a ref parameter. Slots 1 to 4 go,
            // in that order, to min, max, scale type and the automatic flag.
            dScaleMin = (double)__Args[1]; dScaleMax = (double)__Args[2]; eFacScaleType = (FacScaleType)__Args[3]; bIsSetAutomatically = (bool)__Args[4];
        }

        public virtual unsafe bool SetAutoscaleRegion(FacScaleOrientation3D eScaleOrientation3D, double dViewMinShare, double dViewMinShareMin, double dViewMinShareMax, double dViewMaxShare, double dViewMaxShareMin, double dViewMaxShareMax, double dTimeoutMS)
        {
            // Eight arguments in parameter order: orientation, the three min-share values, the
            // three max-share values, then the timeout.
            object[] __Args = new object[] { eScaleOrientation3D, dViewMinShare, dViewMinShareMin, dViewMinShareMax, dViewMaxShare, dViewMaxShareMin, dViewMaxShareMax, dTimeoutMS };
            object __RetVal = CallNative(Reference, "SetAutoscaleRegion", SetAutoscaleRegion15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetAutoscaleRegion(FacScaleOrientation3D eScaleOrientation3D, ref double dViewMinShare, ref double dViewMinShareMin, ref double dViewMinShareMax, ref double dViewMaxShare, ref double dViewMaxShareMin, ref double dViewMaxShareMax, ref double dTimeoutMS)
        {
            object[] __Args = new object[] { eScaleOrientation3D, dViewMinShare, dViewMinShareMin, dViewMinShareMax, dViewMaxShare, dViewMaxShareMin, dViewMaxShareMax, dTimeoutMS };
            object __RetVal = CallNative(Reference, "GetAutoscaleRegion", GetAutoscaleRegion16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Seven doubles are read back from slots 1 to 7. The order must stay in step with the
            // parameter list, because swapping two values of the same type would not raise any
            // error.
            dViewMinShare = (double)__Args[1]; dViewMinShareMin = (double)__Args[2]; dViewMinShareMax = (double)__Args[3]; dViewMaxShare = (double)__Args[4]; dViewMaxShareMin = (double)__Args[5]; dViewMaxShareMax = (double)__Args[6]; dTimeoutMS = (double)__Args[7];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetAutoscaleMinRange(FacScaleOrientation3D eScaleOrientation3D, double dScaleMin, double dScaleMax)
        {
            // Orientation, then the min and max pair, matching SetAutoscaleMinRange17_Signature.
            object[] __Args = new object[] { eScaleOrientation3D, dScaleMin, dScaleMax };
            object __RetVal = CallNative(Reference, "SetAutoscaleMinRange", SetAutoscaleMinRange17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetAutoscaleMinRange(FacScaleOrientation3D eScaleOrientation3D, ref double dScaleMin, ref double dScaleMax)
        {
            object[] __Args = new object[] { eScaleOrientation3D, dScaleMin, dScaleMax };
            object __RetVal = CallNative(Reference, "GetAutoscaleMinRange", GetAutoscaleMinRange18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Only slots 1 and 2 are read back; the orientation in slot 0 is an input only.
            dScaleMin = (double)__Args[1]; dScaleMax = (double)__Args[2];
            return (bool)__RetVal;
        }

        public virtual unsafe void TriggerAutoscale()
        {
            object[] __Args = new object[] { };
            // No arguments and no result; whatever CallNative returns is discarded.
            CallNative(Reference, "TriggerAutoscale", TriggerAutoscale19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetGridDivisionMode(FacGridDivisionMode eXGridDivisionMode, FacGridDivisionMode eYGridDivisionMode, FacGridDivisionMode eZGridDivisionMode)
        {
            // The modes go into slots 0, 1 and 2 in X, Y, Z order.
            object[] __Args = new object[] { eXGridDivisionMode, eYGridDivisionMode, eZGridDivisionMode };
            CallNative(Reference, "SetGridDivisionMode", SetGridDivisionMode20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetGridDivisionMode(ref FacGridDivisionMode eXGridDivisionMode, ref FacGridDivisionMode eYGridDivisionMode, ref FacGridDivisionMode eZGridDivisionMode)
        {
            object[] __Args = new object[] { eXGridDivisionMode, eYGridDivisionMode, eZGridDivisionMode };
            CallNative(Reference, "GetGridDivisionMode", GetGridDivisionMode21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Each slot must hold a boxed FacGridDivisionMode for its unboxing to succeed.
            eXGridDivisionMode = (FacGridDivisionMode)__Args[0]; eYGridDivisionMode = (FacGridDivisionMode)__Args[1]; eZGridDivisionMode = (FacGridDivisionMode)__Args[2];
        }

        public virtual unsafe void SetChartTitle(ref string wsChartTitle)
        {
            // The title is an input, yet it is taken by ref and slot 0 is copied back after the
            // call. The caller's variable therefore ends up with whatever string that slot holds
            // afterwards.
            object[] __Args = new object[] { wsChartTitle };
            CallNative(Reference, "SetChartTitle", SetChartTitle22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // This is a reference cast, not an unboxing: a null slot gives a null title, not an
            // exception.
            wsChartTitle = (string)__Args[0];
        }

        public virtual unsafe String GetChartTitle()
        {
            object[] __Args = new object[] { };
            // The managed return type is String and the native return type name passed is "char*".
            // The cast below yields null when CallNative returns null.
            object __RetVal = CallNative(Reference, "GetChartTitle", GetChartTitle23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        public virtual unsafe bool SetAxisTitle(ref String wsXAxisTitle, ref String wsYAxisTitle, ref String wsZAxisTitle)
        {
            // Three titles in X, Y, Z order. All three are copied back from the array before the
            // bool result is returned.
            object[] __Args = new object[] { wsXAxisTitle, wsYAxisTitle, wsZAxisTitle };
            object __RetVal = CallNative(Reference, "SetAxisTitle", SetAxisTitle24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            wsXAxisTitle = (String)__Args[0]; wsYAxisTitle = (String)__Args[1]; wsZAxisTitle = (String)__Args[2];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetAxisTitle(ref String wsXAxisTitle, ref String wsYAxisTitle, ref String wsZAxisTitle)
        {
            object[] __Args = new object[] { wsXAxisTitle, wsYAxisTitle, wsZAxisTitle };
            // The array starts with the caller's strings. After the call, each ref parameter takes
            // the content of its slot, null included.
            CallNative(Reference, "GetAxisTitle", GetAxisTitle25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            wsXAxisTitle = (String)__Args[0]; wsYAxisTitle = (String)__Args[1]; wsZAxisTitle = (String)__Args[2];
        }

        public virtual unsafe bool SetLabelUnitString(ref String wsXUnitString, ref String wsYUnitString, ref String wsZUnitString)
        {
            // The unit strings use the same by-ref pattern as the axis titles, with read-back
            // before the bool is returned.
            object[] __Args = new object[] { wsXUnitString, wsYUnitString, wsZUnitString };
            object __RetVal = CallNative(Reference, "SetLabelUnitString", SetLabelUnitString26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            wsXUnitString = (String)__Args[0]; wsYUnitString = (String)__Args[1]; wsZUnitString = (String)__Args[2];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetLabelUnitString(ref String wsXUnitString, ref String wsYUnitString, ref String wsZUnitString)
        {
            object[] __Args = new object[] { wsXUnitString, wsYUnitString, wsZUnitString };
            // Same read-back as GetAxisTitle: slots 0, 1 and 2 go to the X, Y and Z unit strings.
            CallNative(Reference, "GetLabelUnitString", GetLabelUnitString27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            wsXUnitString = (String)__Args[0]; wsYUnitString = (String)__Args[1]; wsZUnitString = (String)__Args[2];
        }

        public virtual unsafe void SetLabelPrefixNotation(FacPrefixNotation eXPrefixNotation, FacPrefixNotation eYPrefixNotation, FacPrefixNotation eZPrefixNotation)
        {
            // One notation per axis, from X to Z, in slots 0 to 2.
            object[] __Args = new object[] { eXPrefixNotation, eYPrefixNotation, eZPrefixNotation };
            CallNative(Reference, "SetLabelPrefixNotation", SetLabelPrefixNotation28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetLabelPrefixNotation(ref FacPrefixNotation eXPrefixNotation, ref FacPrefixNotation eYPrefixNotation, ref FacPrefixNotation eZPrefixNotation)
        {
            object[] __Args = new object[] { eXPrefixNotation, eYPrefixNotation, eZPrefixNotation };
            CallNative(Reference, "GetLabelPrefixNotation", GetLabelPrefixNotation29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            eXPrefixNotation = (FacPrefixNotation)__Args[0]; eYPrefixNotation = (FacPrefixNotation)__Args[1]; eZPrefixNotation = (FacPrefixNotation)__Args[2];
        }

        public virtual unsafe CSmartPtr_CLayoutCell_ILayoutCell GetSPDiagramLayoutCell()
        {
            object[] __Args = new object[] { };
            // The native return type name is the full smart pointer template name, and the managed
            // type is the matching CSmartPtr_ wrapper class.
            object __RetVal = CallNative(Reference, "GetSPDiagramLayoutCell", GetSPDiagramLayoutCell30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutCell_ILayoutCell), "CalteVik::CSmartPtr<CalteVik::CLayoutCell,CalteVik::ILayoutCell>", __Args);
            return (CSmartPtr_CLayoutCell_ILayoutCell)__RetVal;
        }

        public virtual unsafe CSmartPtr_CRectangle_IRectangle GetSPDiagramBackground()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPDiagramBackground", GetSPDiagramBackground31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CRectangle_IRectangle), "CalteVik::CSmartPtr<CalteVik::CRectangle,CalteVik::IRectangle>", __Args);
            return (CSmartPtr_CRectangle_IRectangle)__RetVal;
        }

        public virtual unsafe CSmartPtr_C3DDiagramArea_I3DDiagramArea GetSP3DDiagramArea()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSP3DDiagramArea", GetSP3DDiagramArea32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DDiagramArea_I3DDiagramArea), "CalteVik::CSmartPtr<CalteVik::C3DDiagramArea,CalteVik::I3DDiagramArea>", __Args);
            return (CSmartPtr_C3DDiagramArea_I3DDiagramArea)__RetVal;
        }

        public virtual unsafe CSmartPtr_C3DCoordinateSystemCartesian_I3DCoordinateSystemCartesian GetSP3DCoordinateSystem()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSP3DCoordinateSystem", GetSP3DCoordinateSystem33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCoordinateSystemCartesian_I3DCoordinateSystemCartesian), "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystemCartesian,CalteVik::I3DCoordinateSystemCartesian>", __Args);
            return (CSmartPtr_C3DCoordinateSystemCartesian_I3DCoordinateSystemCartesian)__RetVal;
        }

        public virtual unsafe CSmartPtr_CScale_IScale GetSPScale(FacScaleOrientation3D eScaleOrientation3D)
        {
            object[] __Args = new object[] { eScaleOrientation3D };
            // The orientation picks which axis' scale is returned. GetSP3DGrid, GetSPAxisLabel and
            // GetSPLabelFormatter use the same one-argument pattern.
            object __RetVal = CallNative(Reference, "GetSPScale", GetSPScale34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CScale_IScale), "CalteVik::CSmartPtr<CalteVik::CScale,CalteVik::IScale>", __Args);
            return (CSmartPtr_CScale_IScale)__RetVal;
        }

        public virtual unsafe CSmartPtr_C3DGridCartesian_I3DGridCartesian GetSP3DGrid(FacScaleOrientation3D eScaleOrientation3D)
        {
            object[] __Args = new object[] { eScaleOrientation3D };
            object __RetVal = CallNative(Reference, "GetSP3DGrid", GetSP3DGrid35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DGridCartesian_I3DGridCartesian), "CalteVik::CSmartPtr<CalteVik::C3DGridCartesian,CalteVik::I3DGridCartesian>", __Args);
            return (CSmartPtr_C3DGridCartesian_I3DGridCartesian)__RetVal;
        }

        public virtual unsafe CSmartPtr_CAxisLabel_IAxisLabel GetSPAxisLabel(FacScaleOrientation3D eScaleOrientation3D)
        {
            object[] __Args = new object[] { eScaleOrientation3D };
            object __RetVal = CallNative(Reference, "GetSPAxisLabel", GetSPAxisLabel36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CAxisLabel_IAxisLabel), "CalteVik::CSmartPtr<CalteVik::CAxisLabel,CalteVik::IAxisLabel>", __Args);
            return (CSmartPtr_CAxisLabel_IAxisLabel)__RetVal;
        }

        public virtual unsafe CSmartPtr_CLabelFormatter_ILabelFormatter GetSPLabelFormatter(FacScaleOrientation3D eScaleOrientation3D)
        {
            object[] __Args = new object[] { eScaleOrientation3D };
            object __RetVal = CallNative(Reference, "GetSPLabelFormatter", GetSPLabelFormatter37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLabelFormatter_ILabelFormatter), "CalteVik::CSmartPtr<CalteVik::CLabelFormatter,CalteVik::ILabelFormatter>", __Args);
            return (CSmartPtr_CLabelFormatter_ILabelFormatter)__RetVal;
        }

        public virtual unsafe CSmartPtr_CTextRectangle_ITextRectangle GetSPTitleRectangle()
        {
            object[] __Args = new object[] { };
            // No orientation is passed: the chart has a single title rectangle.
            object __RetVal = CallNative(Reference, "GetSPTitleRectangle", GetSPTitleRectangle38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CTextRectangle_ITextRectangle), "CalteVik::CSmartPtr<CalteVik::CTextRectangle,CalteVik::ITextRectangle>", __Args);
            return (CSmartPtr_CTextRectangle_ITextRectangle)__RetVal;
        }
    }

    /// <summary>
    /// Wraps a native smart pointer type; its signature lists describe constructors, Create, Find
    /// and the dereference operator.
    /// </summary>
    public class CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier : CIChartDisplaySupplier
    {

        /// <summary>
        /// Pointer to the native smart pointer object, kept separately from the base class state.
        /// </summary>
        public unsafe CalteVik.ef* Reference;

        /// <summary>
        /// The constructor lists are numbered 0 to 4. Lists 0 and 1 are also the ones passed for
        /// the Find and Create calls in the constructors below.
        /// </summary>
        private List<string> CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier0_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("char*");
            lSigna1.Add("CalteVik::CChartDisplay*");
            return lSigna1;
        }

        /// <summary>
        /// Class name, id, then chart display: the order in which the Create path boxes pClassName,
        /// pId and pChartDisplay.
        /// </summary>
        private List<string> CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier1_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("char*");
            lSigna1.Add("char*");
            lSigna1.Add("CalteVik::CChartDisplay*");
            return lSigna1;
        }

        /// <summary>
        /// Overload that takes a pointer to a native CPtr; the next overload copies from another
        /// smart pointer of the same type.
        /// </summary>
        private List<string> CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier2_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::CPtr*");
            return lSigna1;
        }

        private List<string> CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier3_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::CSmartPtr<CalteVik::CChartDisplaySupplier,CalteVik::IChartDisplaySupplier>");
            return lSigna1;
        }

        /// <summary>
        /// The parameterless native constructor takes no arguments.
        /// </summary>
        private List<string> CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier4_Signature()
        {
            return new List<string> { };
        }

        /// <summary>
        /// Same entries as list 1, the one passed for Create in the three-argument constructor.
        /// </summary>
        private List<string> Create5_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("char*");
            lSigna1.Add("char*");
            lSigna1.Add("CalteVik::CChartDisplay*");
            return lSigna1;
        }

        /// <summary>
        /// Same entries as list 0, the one passed for Find in the two-argument constructor.
        /// </summary>
        private List<string> Find6_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("char*");
            lSigna1.Add("CalteVik::CChartDisplay*");
            return lSigna1;
        }

        /// <summary>
        /// operator-&gt; takes no parameters.
        /// </summary>
        private List<string> operator__ref7_Signature()
        {
            return new List<string> { };
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier()
        {
            // Clears only this class's block field. Nothing is allocated here, so ReleaseSmartPtr
            // has nothing to free for this instance until a block is attached or taken over.
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier(System.IntPtr Arg)
        {
            // AttachSmartPtr makes its own copy of the bytes at Arg and keeps no reference to Arg,
            // so the caller's memory may be freed after this constructor returns.
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier(CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier Arg)
        {
            // Copies from the other wrapper's own block, so the two wrappers end up with separate
            // blocks of identical bytes and each frees only its own. A null Arg gives an empty
            // smart pointer.
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier(string pId, CChartDisplay pChartDisplay)
        {
            // Arguments are boxed in pId, pChartDisplay order, matching the two entries of list 0.
            object[] __Args = new object[] { pId, pChartDisplay };
            // The target is null because there is no native object yet. The result is a separate
            // wrapper whose block TakeSmartPtr moves into this one; a null result leaves this
            // wrapper empty.
            TakeSmartPtr((CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier)CallNative(null, "Find", CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier), "CalteVik::CSmartPtr<CalteVik::CChartDisplaySupplier,CalteVik::IChartDisplaySupplier>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            // Same flow as the Find constructor, but with list 1 and the native name "Create".
            TakeSmartPtr((CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier)CallNative(null, "Create", CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier), "CalteVik::CSmartPtr<CalteVik::CChartDisplaySupplier,CalteVik::IChartDisplaySupplier>", __Args));
        }

        public static CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            // Static entry point; all the work happens in the three-argument constructor.
            return new CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier Find(string pId, CChartDisplay pChartDisplay)
        {
            // Static form of the two-argument constructor, which runs the native Find.
            return new CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IChartDisplaySupplier op_MemberSelection()
        {
            // Reads the hidden base field, not this class's Reference. For an empty smart pointer
            // the IntPtr is zero. The cast needs ConvertReturn to return a CIChartDisplaySupplier
            // or a subclass.
            return (CIChartDisplaySupplier)ConvertReturn(typeof(CIChartDisplaySupplier), "CalteVik::IChartDisplaySupplier*", new System.IntPtr(base.Reference));
        }

        /// <summary>
        /// Copies the native smart pointer at Arg into a block owned by this wrapper, points the
        /// interface wrapper at the object it holds and hands the copy to IsValid, ClassName and IsA.
        /// </summary>
        private unsafe void AttachSmartPtr(System.IntPtr Arg)
        {
            // Frees any block this wrapper already owns, so attaching a second time does not leave
            // the earlier copy allocated.
            ReleaseSmartPtr();
            // Zero means empty: only the object pointer needs clearing, because ReleaseSmartPtr
            // has already set Reference to null.
            if (Arg == System.IntPtr.Zero)
            {
                base.Reference = null;
                return;
            }
            // The copy is exactly sizeof(CSmartPtrBase) bytes, the layout through which m_pObject
            // is read two lines below.
            int Size = sizeof(global::CalteVik.CSmartPtrBase);
            // AllocHGlobal throws OutOfMemoryException when it cannot allocate. The matching
            // FreeHGlobal call is in ReleaseSmartPtr.
            System.IntPtr Copy = System.Runtime.InteropServices.Marshal.AllocHGlobal(Size);
            // This is a raw byte copy, so no native copy constructor or any other native code
            // runs.
            System.Buffer.MemoryCopy(Arg.ToPointer(), Copy.ToPointer(), Size, Size);
            Reference = (CalteVik.ef*)Copy.ToPointer();
            // The object pointer is read from the copy, not from Arg, so it does not depend on the
            // caller's block staying alive.
            base.Reference = (global::CalteVik.IChartDisplaySupplier*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier Other)
        {
            // Frees any block this wrapper already holds before it is replaced by the one taken
            // from Other.
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            // Ownership moves: the other wrapper's block becomes this wrapper's block without any
            // copy.
            Reference = Other.Reference;
            // The cast to the base class reaches its hidden Reference field, since field access
            // follows the static type and not the runtime type.
            base.Reference = ((CIChartDisplaySupplier)Other).Reference;
            // Clearing Other.Reference stops Other's own ReleaseSmartPtr from freeing the same
            // block a second time.
            Other.Reference = null;
            // Other's base-side link to the block is cut too, so it no longer points at memory
            // this wrapper now owns.
            Other.SetSPBase(null);
            SetSPBase(Reference);
        }

        private unsafe void ReleaseSmartPtr()
        {
            // The null check makes every call after the first do nothing, until a new block is
            // attached or taken over.
            if (Reference != null)
            {
                // The base link is cleared before the memory is freed. base.Reference is left as
                // it is here, and AttachSmartPtr and TakeSmartPtr overwrite it right after calling
                // this method.
                SetSPBase(null);
                // Blocks are freed with FreeHGlobal to match AllocHGlobal. A block moved in by
                // TakeSmartPtr is freed the same way.
                System.Runtime.InteropServices.Marshal.FreeHGlobal(new System.IntPtr(Reference));
                Reference = null;
            }
        }

        protected override unsafe void ReleaseUnmanaged()
        {
            // This class's block is freed first, and only then does the base implementation
            // release its own resources.
            ReleaseSmartPtr();
            base.ReleaseUnmanaged();
        }
    }
}
