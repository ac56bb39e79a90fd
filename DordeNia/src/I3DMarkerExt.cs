/*
 * Declares an extended 3D marker that exposes its base, context-group, display and
 * CSmartPtr_C3DHotSpotObject_I3DHotSpotObject handles. It can be tied to a referenced trace, with
 * three flags that choose which of the X, Y and Z values to follow. It also carries selection
 * modes, per-scale editability flags, an id for an additional hot-spot object and X/Y limits.
 * Multi-value getters return their results through ref parameters in the same order the matching
 * setter takes them.
 */
using System.Runtime.InteropServices;

namespace DordeNia
{
    public interface I3DMarkerExt
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        CSmartPtr_CContextGroup_IContextGroup ContextGroup();
        CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();
        CSmartPtr_C3DHotSpotObject_I3DHotSpotObject sp3DHotSpotObject();
        void SetNeedsRefTrace([MarshalAs(UnmanagedType.U1)] bool bNeedsRefTrace);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetNeedsRefTrace();
        [return : MarshalAs (UnmanagedType.U1)] bool SetReferencedTrace(string cTraceId);
        string GetReferencedTrace();
        /// <summary>
        /// The three follow flags are set in one call; GetTakeValuesFromRefTrace returns them
        /// through ref bools in the same X, Y, Z order.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetTakeValuesFromRefTrace([MarshalAs(UnmanagedType.U1)] bool bFollowXPoints, [MarshalAs(UnmanagedType.U1)] bool bFollowYPoints, [MarshalAs(UnmanagedType.U1)] bool bFollowZValues);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetTakeValuesFromRefTrace(ref bool bFollowXPoints, ref bool bFollowYPoints, ref bool bFollowZValues);
        /// <summary>
        /// The ZZ mode is typed with the GetNearestYYMode enum, so its values come from that enum.
        /// </summary>
        void SetMarkerZZMode(GetNearestYYMode eMarkerZZMode);
        GetNearestYYMode GetMarkerZZMode();
        void SetMarkerNearestMouseMode(NearestMouseMode3D eMarkerNearestMouseMode);
        NearestMouseMode3D GetMarkerNearestMouseMode();
        /// <summary>
        /// One editability flag per scale, 0 to 2, and GetEditableValues writes them back in that
        /// order.
        /// </summary>
        void SetEditableValues([MarshalAs(UnmanagedType.U1)] bool bEditableValScale0, [MarshalAs(UnmanagedType.U1)] bool bEditableValScale1, [MarshalAs(UnmanagedType.U1)] bool bEditableValScale2);
        void GetEditableValues(ref bool bEditableValScale0, ref bool bEditableValScale1, ref bool bEditableValScale2);
        [return : MarshalAs (UnmanagedType.U1)] bool SetAdditionalHSObject(string cHSObjectId);
        string GetAdditionalHSObject();
        [return : MarshalAs (UnmanagedType.U1)] bool DoUpdateDataDependencies();
        /// <summary>
        /// Limits are passed as min/max pairs, X first and then Y; GetXYLimits writes them back
        /// through four ref doubles in the same order.
        /// </summary>
        void SetXYLimits(double dXLimitMin, double dXLimitMax, double dYLimitMin, double dYLimitMax);
        void GetXYLimits(ref double dXLimitMin, ref double dXLimitMax, ref double dYLimitMin, ref double dYLimitMax);
    }
}
