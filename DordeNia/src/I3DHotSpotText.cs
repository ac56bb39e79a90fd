/*
 * Declares the members of a 3D hot-spot text: its main text, the texts above and below limits,
 * ground-mark texts, tick lines, value formatters, alignment and offsets. Fonts, styles,
 * formatters and the alignment sub-element are handled as string ids, while coordinate types,
 * alignment and relative positions use enums. Offsets and tick length are CQuantity values that go
 * in by ref and come back by value. Each bool result is marked UnmanagedType.U1, so it is
 * marshaled as one byte.
 */
using System.Runtime.InteropServices;

namespace DordeNia
{
    public interface I3DHotSpotText
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        CSmartPtr_CContextGroup_IContextGroup ContextGroup();
        [return : MarshalAs (UnmanagedType.U1)] bool SetText(ref string hotSpotText);
        string GetText();
        /// <summary>
        /// Both limit texts are set in a single call, and GetOutsideLimitsTexts hands both strings
        /// back through the same ref pair, separately from its bool result.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetOutsideLimitsTexts(ref string wsAboveLimitText, ref string wsBelowLimitText);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetOutsideLimitsTexts(ref string wsAboveLimitText, ref string wsBelowLimitText);
        [return : MarshalAs (UnmanagedType.U1)] bool SetTextFont(string pFontId);
        string GetTextFont();
        [return : MarshalAs (UnmanagedType.U1)] bool SetTextStyle(string pStyleId);
        string GetTextStyle();
        void SetCoordinateType(CoordinateType eCoordinateType);
        CoordinateType GetCoordinateType();
        /// <summary>
        /// The X, Y and Z axes each have their own label formatter id, and each is set and read
        /// independently.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetXValueFormatter(string pLabelFormatterId);
        string GetXValueFormatter();
        [return : MarshalAs (UnmanagedType.U1)] bool SetYValueFormatter(string pLabelFormatterId);
        string GetYValueFormatter();
        [return : MarshalAs (UnmanagedType.U1)] bool SetZValueFormatter(string pLabelFormatterId);
        string GetZValueFormatter();
        /// <summary>
        /// SetAlignmentSubElement takes a string alongside the TextAlignment3D enum, so an
        /// alignment can name a sub-element by id.
        /// </summary>
        void SetAlignment(TextAlignment3D eTextAlignment);
        TextAlignment3D GetAlignment();
        [return : MarshalAs (UnmanagedType.U1)] bool SetAlignmentSubElement(string pSubElement);
        string GetAlignmentSubElement();
        void SetRelativePositionHorizontal(RelativePositionHorizontal3D eRelPosHorizontal);
        RelativePositionHorizontal3D GetRelativePositionHorizontal();
        void SetRelativePositionVertical(RelativePositionVertical3D eRelPosVertical);
        RelativePositionVertical3D GetRelativePositionVertical();
        /// <summary>
        /// A CQuantity offset is passed by ref but returned by value, so the getter gives back a
        /// copy of the struct rather than a reference to it; vertical offset and tick length follow
        /// the same pattern.
        /// </summary>
        void SetOffsetHorizontal(ref CQuantity offset);
        CQuantity GetOffsetHorizontal();
        void SetOffsetVertical(ref CQuantity offset);
        CQuantity GetOffsetVertical();
        /// <summary>
        /// Ground-mark texts are addressed by an int index, whereas the font and style setters
        /// below take no index.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetGroundMarkText(int iIndex, ref string text);
        string GetGroundMarkText(int iIndex);
        [return : MarshalAs (UnmanagedType.U1)] bool SetGroundMarkTextFont(string pFontId);
        string GetGroundMarkTextFont();
        [return : MarshalAs (UnmanagedType.U1)] bool SetGroundMarkTextStyle(string pStyleId);
        string GetGroundMarkTextStyle();
        /// <summary>
        /// There is a second font and style pair for ground-mark text outside limits, kept apart
        /// from the normal pair above.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetGroundMarkTextFontOutsideLimits(string pFontId);
        string GetGroundMarkTextFontOutsideLimits();
        [return : MarshalAs (UnmanagedType.U1)] bool SetGroundMarkTextStyleOutsideLimits(string pStyleId);
        string GetGroundMarkTextStyleOutsideLimits();
        /// <summary>
        /// Outside behaviour for ground marks is also set per index, using
        /// OutsideBehaviourGroundmarks3D rather than the OutsideBehaviour3D type used by symbols.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetGroundMarkOutsideBehaviour(int iIndex, OutsideBehaviourGroundmarks3D eOutsideBehaviour);
        OutsideBehaviourGroundmarks3D GetGroundMarkOutsideBehaviour(int iIndex);
        [return : MarshalAs (UnmanagedType.U1)] bool SetTickLineStyle(string pStyleId);
        string GetTickLineStyle();
        void SetTickLineLength(ref CQuantity length);
        CQuantity GetTickLineLength();
        [return : MarshalAs (UnmanagedType.U1)] bool SetUncoverFactor(int iUncoverFactor);
        int GetUncoverFactor();
        void SetHitId(int iHitId);
        int GetHitId();
    }
}
