/*
 * Declares the settings of a chart marker: identification, visibility, legend title, drag mode and
 * data. It also covers a referenced trace id with follow flags, axis and scale types, and colour
 * adoption from that trace. Its symbol, line, indexed texts and range have their own settings.
 * Several multi-part getters return bool and deliver their values through ref parameters, and each
 * visual part exposes its object through a GetSP smart-pointer accessor.
 */
namespace DordeNia
{
    public interface
    IFacMarker
    {
        /// <summary> Returns a smart pointer to base object interface </summary>
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        /// <summary> Returns facility interface on internal marker data structure </summary>
        IFacData Data();

        // marker specific methods
        void SetMarkerType(
            FacMarkerType eFacMarkerType // (in)
        );

        FacMarkerType GetMarkerType();

        // identification
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetChartId(
            string pId
        );

        string GetChartId();

        void SetVisible(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
                bool bVisible
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetVisible();

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool IsVisible();

        void SetLegendTitle(
            ref string wsLegendTitle
        );

        string GetLegendTitle();

        void SetMarkerDragMode(
            FacDragMode eFacDragMode
        );

        FacDragMode GetMarkerDragMode();

        /// <summary>
        /// The referenced trace is named by a string id passed by value, the same form SetChartId
        /// uses for the marker's own id.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetReferencedFacTraceId(
            string pId
        );

        string GetReferencedFacTraceId();

        /// <summary>
        /// Following X points and following Y data are two separate flags, each with its own setter
        /// and getter.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetFollowXPoints(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
                bool bFollowXPoints
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetFollowXPoints();

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetFollowYData(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
                bool bFollowYData
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetFollowYData();

        // axis and scales
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetAxisTypes(
            FacCoordinateType eCoordinateType
        );

        FacCoordinateType GetAxisTypes();

        /// <summary>
        /// Both parameters have the same enum type, so a swapped pair still compiles; the order is
        /// index 0 then index 1, and GetScaleTypes fills its two refs in that order.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetScaleTypes(
            FacScaleType eFacScaleType0,
            FacScaleType eFacScaleType1
        );

        void GetScaleTypes(
            ref FacScaleType eFacScaleType0,
            ref FacScaleType eFacScaleType1
        );

        /// <summary>
        /// Symbol, text and line colour adoption are three bools in a row, so a call such as
        /// SetTakeColorsFromRefTrace(true, false, true) is matched by position alone; the getter
        /// returns them through refs in the same order.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetTakeColorsFromRefTrace(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
                bool bAdaptSymbolColor,
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
                bool bAdaptTextColor,
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
                bool bAdaptLineColor
        );

        void GetTakeColorsFromRefTrace(
            ref bool bAdaptSymbolColor,
            ref bool bAdaptTextColor,
            ref bool bAdaptLineColor
        );

        // markerext specific methods
        CSmartPtr_CMarkerExt_IMarkerExt GetSPMarkerExt();

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetSymbolType(
            FacSymbolType eType
        );

        FacSymbolType GetSymbolType();

        /// <summary>
        /// Horizontal comes first and vertical second, both of type FacSymbolAlignment, so the
        /// compiler will not flag a swapped pair.
        /// </summary>
        void SetSymbolAlignment(
            FacSymbolAlignment eSymbolHorizontalAlignment,
            FacSymbolAlignment eSymbolVerticalAlignment
        );

        /// <summary>
        /// The getter returns bool while the setter returns void; the alignments come back only
        /// through the two refs.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetSymbolAlignment(
            ref FacSymbolAlignment eSymbolHorizontalAlignment,
            ref FacSymbolAlignment eSymbolVerticalAlignment
        );

        /// <summary>
        /// The token text goes in by ref, so it needs a variable at the call; GetSymbolTokenText
        /// reads it back through a ref string and returns bool.
        /// </summary>
        void SetSymbolTokenText(
            ref string wsTokenText
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetSymbolTokenText(
            ref string wsTokenText
        );

        void SetSymbolVisible(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
                bool bVisible
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetSymbolVisible();

        CSmartPtr_CHotSpotSymbol_IHotSpotSymbol GetSPHotSpotSymbol();

        /// <summary>
        /// The four sides come in the order left, right, top, bottom, all of one enum type, so
        /// arguments are matched by position only; the getter fills its refs in the same order.
        /// </summary>
        void SetOutsideBehaviour(
            FacOutsideBehaviour eOutsideBehaviourLeft,
            FacOutsideBehaviour eOutsideBehaviourRight,
            FacOutsideBehaviour eOutsideBehaviourTop,
            FacOutsideBehaviour eOutsideBehaviourBottom
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetOutsideBehaviour(
            ref FacOutsideBehaviour eOutsideBehaviourLeft,
            ref FacOutsideBehaviour eOutsideBehaviourRight,
            ref FacOutsideBehaviour eOutsideBehaviourTop,
            ref FacOutsideBehaviour eOutsideBehaviourBottom
        );

        void SetLineOrientation(
            FacLineOrientation eLineOrientation
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetLineOrientation(
            ref FacLineOrientation eLineOrientation
        );

        void SetLineVisible(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
                bool bVisible
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetLineVisible();

        CSmartPtr_CHotSpotLine_IHotSpotLine GetSPHotSpotLine();

        /// <summary>
        /// The text members take a uint index next to this count setter and its getter, and the
        /// uint type rules out a negative index.
        /// </summary>
        void SetTextsCount(
            uint uCount
        );

        uint GetTextsCount();

        /// <summary>
        /// SetText takes the text by ref, while GetText returns bool and hands the text back
        /// through its own ref parameter.
        /// </summary>
        void SetText(
            uint uIndex,
            ref string wsMarkerText
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetText(
            uint uIndex,
            ref string wsMarkerText
        );

        /// <summary>
        /// Here horizontal and vertical alignment use two distinct enum types, so unlike in
        /// SetSymbolAlignment a swapped pair fails to compile.
        /// </summary>
        void SetTextAlignment(
            uint uIndex,
            FacTextHorizontalAlignment eTextHorizontalAlignment,
            FacTextVerticalAlignment eTextVerticalAlignment
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetTextAlignment(
            uint uIndex,
            ref FacTextHorizontalAlignment eTextHorizontalAlignment,
            ref FacTextVerticalAlignment eTextVerticalAlignment
        );

        void SetTextVisible(
            uint uIndex,
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
                bool bVisible
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetTextVisible(
            uint uIndex
        );

        /// <summary>
        /// The arrange group is a signed int set per text index and read back by
        /// GetTextBoxArrangeGroup with the same index.
        /// </summary>
        void SetTextBoxArrangeGroup(
            uint uIndex,
            int iBoxArrangeGroup
        );

        int GetTextBoxArrangeGroup(
            uint uIndex
        );

        /// <summary>
        /// Unlike the other GetSP accessors, this one takes an index and returns the smart pointer
        /// for a single text.
        /// </summary>
        CSmartPtr_CHotSpotText_IHotSpotText GetSPHotSpotText(
            uint uIndex
        );

        /// <summary>
        /// The range style is chosen by a signed int index with a bool result, and range visibility
        /// is a separate flag.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetRangeStyleIndex(
            int iStyleIndex
        );

        int GetRangeStyleIndex();

        void SetRangeVisible(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
                bool bVisible
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetRangeVisible();

        CSmartPtr_CHotSpotRange_IHotSpotRange GetSPHotSpotRange();
    }
}
