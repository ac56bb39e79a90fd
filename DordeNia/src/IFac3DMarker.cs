/*
 * Declares the members of a 3D marker. It sets a position as one X, Y, Z triple and has a marker
 * type, drag mode, a referenced trace id and one follow flag per coordinate. Submarker groups
 * cover symbol, lines, planes and texts. Each group pairs setters with getters that return values
 * directly or through ref parameters, and the symbol, line, plane and text groups each expose a
 * smart-pointer getter for their hotspot object. Cartesian and curved-axis variants of scale types
 * and of line and plane visibility sit side by side, and the caller picks which to use.
 */
using System.Runtime.InteropServices;



namespace DordeNia
{
    public interface IFac3DMarker
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        IFacData Data();

        /// <summary>
        /// The position is set in one call with all three coordinates; there is no per-axis setter
        /// and no matching getter.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetValueTriple(double dX, double dY, double dZ);

        // marker type
        void SetMarkerType(Fac3DMarkerType eFac3DMarkerType);
        Fac3DMarkerType GetMarkerType();

        // cartesian coordinate system
        void SetForceCartesian([MarshalAs(UnmanagedType.U1)] bool bForceCartesian);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetForceCartesian();

        // public methods

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetChartId(string pId);
        string GetChartId();
        void SetVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetVisible();
        [return: MarshalAs(UnmanagedType.U1)]
        bool IsVisible();

        // legend title
        void SetLegendTitle(ref string wsLegendTitle);
        string GetLegendTitle();

        // marker drag mode
        void SetMarkerDragMode(FacDragMode eFacDragMode);
        FacDragMode GetMarkerDragMode();

        // refed FAC trace id
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetReferencedFacTraceId(string pId);
        string GetReferencedFacTraceId();

        // scaling type
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleTypes(FacScaleType eFacScaleType0, FacScaleType eFacScaleType1, FacScaleType eFacScaleType2);

        void GetScaleTypes(ref FacScaleType eFacScaleType0, ref FacScaleType eFacScaleType1, ref FacScaleType eFacScaleType2);

        /// <summary>
        /// The curved-axes scale setter takes two types, theta then phi, against three for the
        /// cartesian SetScaleTypes.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleTypesCurvedAxes(FacScaleType eFacScaleTypeTheta, FacScaleType eFacScaleTypePhi);

        void GetScaleTypesCurvedAxes(ref FacScaleType eFacScaleTypeTheta, ref FacScaleType eFacScaleTypePhi);

        // follow links
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetFollowXPoints([MarshalAs(UnmanagedType.U1)] bool bFollowXPoints);

        /// <summary>
        /// Follow flags come one per coordinate: X points, Y points and Z values. Each has its own
        /// setter returning a U1 bool and its own getter.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetFollowXPoints();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetFollowYPoints([MarshalAs(UnmanagedType.U1)] bool bFollowYPoints);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetFollowYPoints();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetFollowZValues([MarshalAs(UnmanagedType.U1)] bool bFollowZValues);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetFollowZValues();

        // BaseSP
        CSmartPtr_C3DMarkerExt_I3DMarkerExt GetSP3DMarkerExt();

        // Submarker - Group Symbol
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSymbolType(FacSymbolType eType);

        FacSymbolType GetSymbolType();

        // Submarker - Group Symbol, 3D Text
        void SetSymbolAlignment(Fac3DSymbolAlignment e3DSymbolAlignment);
        Fac3DSymbolAlignment GetSymbolAlignment();
        /// <summary>
        /// The token text goes in by ref, and GetSymbolTokenText returns it through a ref string
        /// plus a one-byte bool, not as a return value the way GetLegendTitle does.
        /// </summary>
        void SetSymbolTokenText(ref string wsTokenText);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetSymbolTokenText(ref string wsTokenText);
        void SetSymbolVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetSymbolVisible();

        // Submarker - Group Symbol, Hotspot
        CSmartPtr_C3DHotSpotSymbol_I3DHotSpotSymbol GetSP3DHotSpotSymbol();

        // Submarker - Group Line
        void SetLineVisibles([MarshalAs(UnmanagedType.U1)] bool bXDirVisible, [MarshalAs(UnmanagedType.U1)] bool bYDirVisible, [MarshalAs(UnmanagedType.U1)] bool bZDirVisible);

        /// <summary>
        /// The three direction flags come back through ref bools in X, Y, Z order, the same order
        /// SetLineVisibles takes.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetLineVisibles(ref bool bXDirVisible, ref bool bYDirVisible, ref bool bZDirVisible);

        void SetLineVisiblesCurvedAxes([MarshalAs(UnmanagedType.U1)] bool bThetaVisible, [MarshalAs(UnmanagedType.U1)] bool bAzimuthVisible, [MarshalAs(UnmanagedType.U1)] bool bHeightVisible);

        /// <summary>
        /// Curved-axes line flags run theta, azimuth, height; the curved scale types above use only
        /// theta and phi.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetLineVisiblesCurvedAxes(ref bool bThetaVisible, ref bool bAzimuthVisible, ref bool bHeightVisible);

        void SetLineGroundMarksVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetLineGroundMarksVisible();

        void SetLineHotSpotToWallOnly([MarshalAs(UnmanagedType.U1)] bool bHotSpotToWallOnly);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetLineHotSpotToWallOnly();

        // Submarker - Group Line
        CSmartPtr_C3DHotSpotLine_I3DHotSpotLine GetSP3DHotSpotLine();

        // Submarker - Group Plane
        void SetPlaneVisibles([MarshalAs(UnmanagedType.U1)] bool bXDirVisible, [MarshalAs(UnmanagedType.U1)] bool bYDirVisible, [MarshalAs(UnmanagedType.U1)] bool bZDirVisible);

        /// <summary>
        /// Plane visibility follows the same X, Y, Z ref-bool pattern as the line group, with its
        /// own curved-axes variant below.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPlaneVisibles(ref bool bXDirVisible, ref bool bYDirVisible, ref bool bZDirVisible);

        void SetPlaneVisiblesCurvedAxes([MarshalAs(UnmanagedType.U1)] bool bThetaVisible, [MarshalAs(UnmanagedType.U1)] bool bAzimuthVisible, [MarshalAs(UnmanagedType.U1)] bool bHeightVisible);
 
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPlaneVisiblesCurvedAxes(ref bool bThetaVisible, ref bool bAzimuthVisible, ref bool bHeightVisible);

        // Submarker - Group Plane
        CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane GetSP3DHotSpotPlane();

        // Submarker - Group Text
        void SetTextsCount(uint uCount);
        /// <summary>
        /// Text members take an unsigned index, so a negative index cannot be passed; the ground
        /// mark text further down takes a signed direction index instead.
        /// </summary>
        uint GetTextsCount();
        /// <summary>
        /// SetText takes the string by ref, and GetText fills a ref string and returns a U1 bool,
        /// so callers read the text from the argument, not from the return value.
        /// </summary>
        void SetText(uint uIndex, ref string wsMarkerText);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetText(uint uIndex, ref string wsMarkerText);

        void SetTextAlignment(uint uIndex, Fac3DTextHorizontalAlignment e3DTextHorizontalAlignment, Fac3DTextVerticalAlignment e3DTextVerticalAlignment);

        /// <summary>
        /// Alignment is split into horizontal and vertical parts, set together and read back
        /// together through ref arguments for one index.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetTextAlignment(uint uIndex, ref Fac3DTextHorizontalAlignment e3DTextHorizontalAlignment, ref Fac3DTextVerticalAlignment e3DTextVerticalAlignment);

        void SetTextVisible(uint uIndex, [MarshalAs(UnmanagedType.U1)] bool bVisible);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetTextVisible(uint uIndex);

        // Submarker - Group Text, Hotspot
        void SetGroundMarkText(int iDirIndex, ref string wsGroundMarkText);
        /// <summary>
        /// Ground mark text is keyed by an int direction index and returned directly as a string,
        /// with no bool result.
        /// </summary>
        string GetGroundMarkText(int iDirIndex);
        /// <summary>
        /// Takes an index per text, unlike the other hotspot getters in this interface, which take
        /// no argument.
        /// </summary>
        CSmartPtr_C3DHotSpotText_I3DHotSpotText GetSP3DHotSpotText(uint uIndex);
    }
}
