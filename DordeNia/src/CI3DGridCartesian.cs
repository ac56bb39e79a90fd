using System;
using System.Collections.Generic;
using System.Xml.Serialization;
namespace DordeNia
{
    public class CI3DGridCartesian:CWrapperHelper,I3DGridCartesian
    {
        #region constructor

        public unsafe CalteVik.I3DGridCartesian* Reference;

        public unsafe CI3DGridCartesian()
        {
            try
            {
                Reference = null;
            }
            catch
            {
                Dispose(true);
#if DEBUG
                Console.WriteLine(GetType() + "CWrapperHelper.CI3DGridCartesian() catch");
#endif
                throw;
            }
        }

        public unsafe CI3DGridCartesian(IntPtr Arg)
        {
            try
            {
                Reference = (CalteVik.I3DGridCartesian*)Arg;
            }
            catch
            {
                Dispose(true);
#if DEBUG
                Console.WriteLine(GetType() + "CWrapperHelper.CI3DGridCartesian() catch");
#endif
                throw;
            }
        }

        public unsafe CI3DGridCartesian(CalteVik.I3DGridCartesian* Arg)
        {
            try
            {
                Reference = (CalteVik.I3DGridCartesian*)Arg;
            }
            catch
            {
                Dispose(true);
#if DEBUG
                Console.WriteLine(GetType() + "CWrapperHelper.CI3DGridCartesian() catch");
#endif
                throw;
            }
        }

        public unsafe void SetIFReference(CalteVik.I3DGridCartesian* Arg)
        {
            Reference = Arg;
        }
        #endregion
        List<String> BaseObject0_Signature(){ return new List<String>(); }
        List<String> ContextGroup1_Signature() { return new List<String>(); }

        private List<String> DisplayObject2_Signature()
        {
            return new List<String>();
        }
        List<String> GridCartesian3_Signature() { return new List<String>(); }
        List<String> SetAxisPosition4_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("CalteVik::C3DPoint<double>");
            return ret;
        }
        List<String> GetAxisPosition5_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("CalteVik::C3DPoint<double>");
            return ret;
        }
        List<String> SetAxisPositionAutomatic6_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("bool");
            return ret;
        }
        List<String> GetAxisPositionAutomatic7_Signature()
        {
            return new List<String>();
        }

        List<String> SetAxisLineStyle8_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetAxisLineStyle9_Signature()
        {
            return new List<String>();
        }

        List<String> SetBoundaryLineStyle10_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetBoundaryLineStyle11_Signature()
        {
            return new List<String>();
        }

        List<String> SetMarkedLinePlaneFillStyles12_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("std::vector<char const *,std::allocator<char const *> >");
            return ret;
        }
        List<String> GetMarkedLinePlaneFillStyles13_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("std::vector<char const *,std::allocator<char const *> >");
            return ret;
        }

        List<String> SetWallFillStyle14_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetWallFillStyle15_Signature()
        {
            return new List<String>();
        }
        List<String> SetHideOverlappingElementsOfSecondGrid16_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetHideOverlappingElementsOfSecondGrid17_Signature()
        {
            return new List<String>();
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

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

        public virtual unsafe CSmartPtr_CGridCartesian_IGridCartesian GridCartesian()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GridCartesian", GridCartesian3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CGridCartesian_IGridCartesian), "CalteVik::CSmartPtr<CalteVik::CGridCartesian,CalteVik::IGridCartesian>", __Args);
            return (CSmartPtr_CGridCartesian_IGridCartesian)__RetVal;
        }

        public virtual unsafe bool SetAxisPosition(C3DPoint_double AxisPosition)
        {
            object[] __Args = new object[] { AxisPosition };
            object __RetVal = CallNative(Reference, "SetAxisPosition", SetAxisPosition4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetAxisPosition(ref C3DPoint_double AxisPosition)
        {
            object[] __Args = new object[] { AxisPosition };
            object __RetVal = CallNative(Reference, "GetAxisPosition", GetAxisPosition5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            AxisPosition = (C3DPoint_double)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe void SetAxisPositionAutomatic(bool bAutomatic)
        {
            object[] __Args = new object[] { bAutomatic };
            CallNative(Reference, "SetAxisPositionAutomatic", SetAxisPositionAutomatic6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetAxisPositionAutomatic()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAxisPositionAutomatic", GetAxisPositionAutomatic7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetAxisLineStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetAxisLineStyle", SetAxisLineStyle8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetAxisLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAxisLineStyle", GetAxisLineStyle9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetBoundaryLineStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetBoundaryLineStyle", SetBoundaryLineStyle10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetBoundaryLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetBoundaryLineStyle", GetBoundaryLineStyle11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetMarkedLinePlaneFillStyles(ref List<string> styles)
        {
            object[] __Args = new object[] { styles };
            object __RetVal = CallNative(Reference, "SetMarkedLinePlaneFillStyles", SetMarkedLinePlaneFillStyles12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            styles = (List<string>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetMarkedLinePlaneFillStyles(ref List<string> styles)
        {
            object[] __Args = new object[] { styles };
            object __RetVal = CallNative(Reference, "GetMarkedLinePlaneFillStyles", GetMarkedLinePlaneFillStyles13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            styles = (List<string>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetWallFillStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetWallFillStyle", SetWallFillStyle14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetWallFillStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetWallFillStyle", GetWallFillStyle15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetHideOverlappingElementsOfSecondGrid(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetHideOverlappingElementsOfSecondGrid", SetHideOverlappingElementsOfSecondGrid16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetHideOverlappingElementsOfSecondGrid()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetHideOverlappingElementsOfSecondGrid", GetHideOverlappingElementsOfSecondGrid17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }
    }


}
