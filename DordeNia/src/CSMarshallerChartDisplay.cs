/*
 * Declares the managed contracts for chart display objects. They cover hot spot symbols and texts,
 * images and raw image data, input event routing, label formatters and their callbacks, layers,
 * and layout cells and layoutable objects. No member here has a body, and most are paired Set/Get
 * accessors. BaseObject(), ContextGroup() and similar accessors return typed handles, so one
 * object also gives access to its shared base interfaces. Styles, fonts, palettes and data are
 * passed as string ids rather than object references, and bool results and parameters are tagged
 * to marshal as one byte.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Configures a symbol hot spot. The first two members return the base object and context group
    /// handles, and the rest are Set/Get pairs keyed by string resource ids, enums, ints and
    /// CQuantity values.
    /// </summary>
    public interface IHotSpotSymbol
    {
        //IBaseObject Methods:
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        //IHotSpotBase Methods:
        CSmartPtr_CContextGroup_IContextGroup ContextGroup();

        //IHotSpotSymbol Methods:
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSymbolResource(string pSymbolResourceID);

        /// <summary>
        /// Counterpart of SetSymbolResource. The setter takes the id as a plain string and reports
        /// its outcome as a one-byte bool, like the other id setters in this interface.
        /// </summary>
        string GetSymbolResource();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetFillStyle(string pStyleId);

        string GetFillStyle();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetLineStyle(string pStyleId);

        string GetLineStyle();

        /// <summary>
        /// Unlike the id setters, the token text goes in by ref and the method returns nothing. A
        /// ref string lets the callee replace the caller's variable, so the argument must be an
        /// assigned local or field, not a literal.
        /// </summary>
        void SetTokenText(ref string TokenText);

        string GetTokenText();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetTokenFontResource(string pFontId);

        string GetTokenFontResource();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetTokenStyle(string pStyleId);

        string GetTokenStyle();

        /// <summary>
        /// The U1 tag on the parameter gives input bools the same one-byte layout as the tagged
        /// return values, instead of the four-byte default used for bool at a native boundary.
        /// </summary>
        void SetRotateInPolar([MarshalAs(UnmanagedType.U1)] bool bRotate);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRotateInPolar();

        void SetClipSymbol([MarshalAs(UnmanagedType.U1)] bool bClipSymbol);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetClipSymbol();

        void SetAlignmentCoordinateType(CoordinateType eCoordinateType);

        CoordinateType GetAlignmentCoordinateType();

        /// <summary>
        /// iIndex picks the alignment entry. GetAlignmentMaster, both relative-position accessors
        /// and both offset accessors take an index of the same int form, and this declaration sets
        /// no range for it.
        /// </summary>
        void SetAlignmentMaster(int iIndex, HotSpotAlignmentMaster eAlignmentMaster);

        HotSpotAlignmentMaster GetAlignmentMaster(int iIndex);

        void SetAlignmentRelativePosition(int iIndex, HotSpotRelativePosition eRelativePosition);

        HotSpotRelativePosition GetAlignmentRelativePosition(int iIndex);

        void SetOffsetCoordinateType(CoordinateType eCoordinateType);

        CoordinateType GetOffsetCoordinateType();

        /// <summary>
        /// The offset goes in by ref but comes back from GetOffset by value, so changing the
        /// returned CQuantity does not change the stored offset until it is passed to SetOffset
        /// again.
        /// </summary>
        void SetOffset(int iIndex, ref CQuantity Offset);

        CQuantity GetOffset(int iIndex);

        /// <summary>
        /// Holds one behaviour for each MoveDirection value, so moving in different directions can
        /// be configured separately. GetOutsideBehaviour reads back the entry for one direction.
        /// </summary>
        void SetOutsideBehaviour(MoveDirection eDirection, HotSpotOutsideBehaviour eOutsideBehaviour);

        HotSpotOutsideBehaviour GetOutsideBehaviour(MoveDirection eDirection);

        void SetSwitchEarly([MarshalAs(UnmanagedType.U1)] bool bSwitchEarly);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetSwitchEarly();

        /// <summary>
        /// There are three switch symbol resource variants (Hor_Right, Ver_Top, Corner_TopRight),
        /// each with its own setter and getter. They sit beside separate switch fill, line and
        /// token styles and the SetSwitchEarly flag.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSwitchSymbolResourceHor_Right(string pSymbolResourceID);

        string GetSwitchSymbolResourceHor_Right();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSwitchSymbolResourceVer_Top(string pSymbolResourceID);

        string GetSwitchSymbolResourceVer_Top();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSwitchSymbolResourceCorner_TopRight(string pSymbolResourceID);

        string GetSwitchSymbolResourceCorner_TopRight();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSwitchSymbolFillStyle(string pStyleId);

        string GetSwitchSymbolFillStyle();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSwitchSymbolLineStyle(string pStyleId);

        string GetSwitchSymbolLineStyle();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSwitchSymbolTokenStyle(string pStyleId);

        string GetSwitchSymbolTokenStyle();

        /// <summary>
        /// The hit id is a plain int with no bool result, unlike the id-string setters.
        /// </summary>
        void SetHitId(int iHitId);

        int GetHitId();
    };

    /// <summary>
    /// Configures a text hot spot. It repeats several member signatures of IHotSpotSymbol, such as
    /// the alignment coordinate type, offsets, outside behaviour and hit id. The two interfaces
    /// share no declared base, so those members cannot be called through a single type.
    /// </summary>
    public interface IHotSpotText
    {
        //IBaseObject Methods:
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        //IHotSpotBase Methods:
        CSmartPtr_CContextGroup_IContextGroup ContextGroup();

        //IHotSpotText Methods:
        void SetText(ref string hotSpotText);

        string GetText();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetFontResource(string pFontId);

        string GetFontResource();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetStyleResource(string pStyleId);

        string GetStyleResource();

        /// <summary>
        /// The alternate style is kept apart from the main style resource, with its own Set/Get
        /// pair.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAltStyleResource(string pAltStyleId);

        string GetAltStyleResource();

        /// <summary>
        /// The X and Y value formatters are set separately, each by a label formatter id string.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetXValueFormatter(string pLabelFormatterId);

        string GetXValueFormatter();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetYValueFormatter(string pLabelFormatterId);

        string GetYValueFormatter();

        void SetTextAlignment(HotSpotTextAlignment eTextAlignment);

        HotSpotTextAlignment GetTextAlignment();

        void SetTextOrientation(HotSpotTextOrientation eTextOrientation);

        HotSpotTextOrientation GetTextOrientation();

        void SetClipText([MarshalAs(UnmanagedType.U1)] bool bClipText);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetClipText(); 

        void SetAlignmentCoordinateType(CoordinateType eCoordinateType);

        CoordinateType GetAlignmentCoordinateType();

        /// <summary>
        /// This overload adds pSubElementId to the symbol version. The id is read back on its own
        /// through GetAlignmentMasterId with the same index, not through GetAlignmentMaster.
        /// </summary>
        void SetAlignmentMaster(int iIndex, HotSpotAlignmentMaster eMaster, string pSubElementId);

        HotSpotAlignmentMaster GetAlignmentMaster(int iIndex);

        string GetAlignmentMasterId(int iIndex);

        void SetAlignmentRelativePosition(int iIndex, HotSpotRelativePosition eRelativePosition);

        HotSpotRelativePosition GetAlignmentRelativePosition(int iIndex);

        void SetOffsetCoordinateType(CoordinateType eCoordinateType);

        CoordinateType GetOffsetCoordinateType();

        void SetOffset(int iIndex, ref CQuantity Offset);

        CQuantity GetOffset(int iIndex);

        /// <summary>
        /// Takes four CQuantity values by ref in left, top, right, bottom order. GetIndents writes
        /// back through the same four ref slots, so the caller must pass assigned variables, as C#
        /// requires for ref.
        /// </summary>
        void SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

        void GetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

        void SetOutsideBehaviour(MoveDirection eDirection, HotSpotOutsideBehaviour eOutsideBehaviour);

        HotSpotOutsideBehaviour GetOutsideBehaviour(MoveDirection eDirection);

        void SetFlipTextAtBorder([MarshalAs(UnmanagedType.U1)] bool bFlipTextAtBorder);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetFlipTextAtBorder();

        /// <summary>
        /// Holds a separate flag that sits beside SetFlipTextAtBorder and SetClipText.
        /// </summary>
        void SetOnlyVisibleOutside([MarshalAs(UnmanagedType.U1)] bool bOnlyVisibleOutside);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetOnlyVisibleOutside();

        void SetHitId(int iHitId);

        int GetHitId();

        /// <summary>
        /// The box arrange group is a plain int. This declaration does not say which values are
        /// grouped together.
        /// </summary>
        void SetBoxArrangeGroup(int iBoxArrangeGroup);

        int GetBoxArrangeGroup();
    };

    /// <summary>
    /// Describes an image display object. It exposes four handle accessors (BaseObject,
    /// ContextGroup, DisplayObject, LayoutableObject), then the destination size and mode, the
    /// physical destination and source rectangles, the data id and the image settings.
    /// </summary>
    public interface IImage
    {
        //IBaseObject Methods:
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        //IContextGroup Methods:
        CSmartPtr_CContextGroup_IContextGroup ContextGroup();

        //IDisplayObject Methods:
        CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

        //ILayoutableObject Methods:
        CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();

        //IImage Methods:
        void SetDestinationSizeMode(DestinationSizeMode eMode);

        DestinationSizeMode GetDestinationSizeMode();

        void SetDestinationSize(int iWidth, int iHeight);

        /// <summary>
        /// Reads the size back through two ref ints in the same width, height order that
        /// SetDestinationSize takes.
        /// </summary>
        void GetDestinationSize(ref int iWidth, ref int iHeight);

        /// <summary>
        /// The rectangle is given by two CPoint_double corners, left-top then right-bottom, not by
        /// origin and size. Both the setter and the getter return a one-byte bool.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetPhysicalDestinationRect(ref CPoint_double leftTop, ref CPoint_double rightBottom);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPhysicalDestinationRect(ref CPoint_double leftTop, ref CPoint_double rightBottom);

        /// <summary>
        /// The source rectangle is passed by value. DisableSourceRect takes no argument, and
        /// GetSourceRect writes through a ref CRect_int while also returning a one-byte bool.
        /// </summary>
        void EnableSourceRect(CRect_int sourceRect);

        void DisableSourceRect();

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetSourceRect(ref CRect_int sourceRect);

        /// <summary>
        /// Image data is linked by string id, like the other resources, not by an IImageData
        /// reference.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetData(string pMeasDataId);

        string GetData();

        void SetDestinationSettings(ref CImageSettings imageSettings);

        CImageSettings GetDestinationSettings();
    };

    /// <summary>
    /// Holds raw pixel data and its description: the format with a premultiplied flag, size, aspect
    /// ratio, stride, one or three memory buffers, and a palette given by id or read back as an
    /// interface.
    /// </summary>
    public interface IImageData
    {
        //IBaseObject Methods:
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        //IImageData Methods:
        void SetFormat([MarshalAs(UnmanagedType.U1)] bool bPremultiplied, ImageSourceFormat eImageSourceFormat);

        void GetFormat(ref bool bPremultiplied, ref ImageSourceFormat eImageSourceFormat);

        void SetSize(int iWidth, int iHeight);

        void GetSize(ref int iWidth, ref int iHeight);

        void SetAspectRatio(double dAspectRatio);

        double GetAspectRatio();

        void SetData(CMemoryPointer_char pData);

        /// <summary>
        /// The three-buffer overload sits beside the single-buffer SetData. GetData1, GetData2 and
        /// GetData3 each return one CMemoryPointer_char.
        /// </summary>
        void SetData(CMemoryPointer_char pData1, CMemoryPointer_char pData2, CMemoryPointer_char pData3);

        CMemoryPointer_char GetData1();

        CMemoryPointer_char GetData2();

        CMemoryPointer_char GetData3();

        /// <summary>
        /// Returns a managed List&lt;SByte&gt; rather than a memory pointer.
        /// </summary>
        List<SByte> GetConversionVector();

        void SetStride(int iStride);

        int GetStride();

        /// <summary>
        /// Unlike most id setters in this file, it returns void. GetColorPaletteInterface returns
        /// the palette as IColorPalette, while GetColorPalette returns the id string.
        /// </summary>
        void SetColorPalette(string pPaletteId);

        string GetColorPalette();

        IColorPalette GetColorPaletteInterface();

        /// <summary>
        /// The counter is an unsigned 32-bit value, so keep readings in UInt32 variables when
        /// comparing two of them.
        /// </summary>
        UInt32 GetImageChangeCounter();
    };

    /// <summary>
    /// Receives input events. Each of the five members returns a one-byte bool, each pointer event
    /// passes its position as a CPoint_float by ref, and every event method also takes a
    /// ModifierKey.
    /// </summary>
    public interface IInputDeviceEventHandling
    {
        [return: MarshalAs(UnmanagedType.U1)]
        bool MouseEvent(MouseEventType eMouseEvent, ref CPoint_float Position, ModifierKey eModifierKey);

        /// <summary>
        /// A single float delta serves both wheel axes, with bHorizontal choosing the axis.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool WheelEvent(float fDelta, [MarshalAs(UnmanagedType.U1)] bool bHorizontal, ref CPoint_float Position, ModifierKey eModifierKey);

        [return: MarshalAs(UnmanagedType.U1)]
        bool KeyEvent(KeyboardEvent eKeyEvent, Key eKey, ModifierKey eModifierKey);

        /// <summary>
        /// One call carries the gesture state together with the scale factor and rotation angle
        /// about centerPoint.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool PinchGestureEvent(GestureState eGestureState, ref CPoint_float centerPoint, float fScaleFactor, float fRotationAngle, ModifierKey eModifierKey);

        /// <summary>
        /// Takes no arguments and returns a one-byte bool, unlike the event methods above it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool UpdatePainting();
    };

    /// <summary>
    /// Formats numeric values as label strings. A string value list is declared ahead of the base
    /// accessors, most setters return a one-byte bool, and string settings go in by ref.
    /// </summary>
    public interface ILabelFormatter
    {
        // ILabelFormatter Methods:
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetStringValueList(ref List<string> stringValues);

        /// <summary>
        /// The list goes in by ref, so the callee may fill the caller's list or replace the
        /// reference outright. Callers should read the variable again after the call rather than
        /// keep an earlier reference.
        /// </summary>
        void GetStringValueList(ref List<string> stringValues);

        //IBaseObject Methods:
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        //ILabelFormatterBase Methods:
        CSmartPtr_CLabelFormatterBase_ILabelFormatterBase LabelFormatterBase();

        // ILabelFormatter Methods:
        [return: MarshalAs(UnmanagedType.U1)]
        bool Format(double dValue, [MarshalAs(UnmanagedType.U1)] bool bPerDivision, ref string sLabel);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetLeadingDigits(Int32 nLeadingDigits);

        Int32 GetLeadingDigits();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetTrailingDigits(Int32 nTrailingDigits);

        Int32 GetTrailingDigits();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetLabelFormat(Labelformat eLabelFormat);

        Labelformat GetLabelFormat();

        /// <summary>
        /// The base exponent and the fixed exponent are separate Int32 settings with their own
        /// Set/Get pairs.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetBaseExponent(Int32 nBaseExponent);

        Int32 GetBaseExponent();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetFixedExponent(Int32 nFixedExponent);

        Int32 GetFixedExponent();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetPrefixNotation(PrefixNotation ePrefixNotation);

        PrefixNotation GetPrefixNotation();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetUnitString(ref string sUnitString);

        string GetUnitString();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetPrependString(ref string sPrependString);

        string GetPrependString();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetPerDivisionString(ref string sPerDivisionString);

        string GetPerDivisionString();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetUseUnitInPerDivisionString([MarshalAs(UnmanagedType.U1)] bool bUseUnitInPerDivisionString);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetUseUnitInPerDivisionString();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetInvalidString(ref string sInvalidString);

        string GetInvalidString();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetReferenceVal(double dReferenceValue);

        double GetReferenceVal();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSeparateUnitFromValue([MarshalAs(UnmanagedType.U1)] bool bSeparateUnitFromValue);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetSeparateUnitFromValue();

        /// <summary>
        /// An Int32 offset paired with the string value list set through SetStringValueList.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetStringValueListOffset(Int32 iOffset);

        Int32 GetStringValueListOffset();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetMaxTrailingZeros(Int32 nMaxTrailingZeros);

        Int32 GetMaxTrailingZeros();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetResolution(double dResolution);

        double GetResolution();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetForceSign([MarshalAs(UnmanagedType.U1)] bool bForceSign);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetForceSign();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSignificantDigits(Int32 nSignificantDigits);

        Int32 GetSignificantDigits();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSignificantDigitsLimitedByResolution([MarshalAs(UnmanagedType.U1)] bool bSignificantDigitsLimitedByResolution);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetSignificantDigitsLimitedByResolution();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetFormatChangeControl(Int32 nFormatChangeControl);

        Int32 GetFormatChangeControl();

        /// <summary>
        /// The modulo value is a float, while the reference value and resolution in this interface
        /// are doubles.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetModuloValue(float fModuloVal);

        float GetModuloValue();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetShowModulo(ShowModulo eShowModulo);

        ShowModulo GetShowModulo();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAdaptExponents(AdaptExponents eAdaptExponents);

        AdaptExponents GetAdaptExponents();
    };

    /// <summary>
    /// Manages callback connections. Connect and Disconnect take the callback by ref together with
    /// an Int32 cookie, and SetChanged takes no arguments.
    /// </summary>
    public interface ILabelFormatterBase
    {
        //IBaseObject Methods:
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        //ILabelFormatterBase Methods:
        [return: MarshalAs(UnmanagedType.U1)]
        bool Connect(ref ILabelFormatterCallback pICallback, Int32 iCallerCookie, [MarshalAs(UnmanagedType.U1)] bool bGetDefaultFormatting);

        /// <summary>
        /// Takes the same callback and cookie pair as Connect. Each ILabelFormatterCallback method
        /// also takes an iCallerCookie, so one callback object can serve several connections under
        /// different cookies.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool Disconnect(ref ILabelFormatterCallback pICallback, Int32 iCallerCookie);

        void SetChanged();
    };

    public interface ILabelFormatterCallback
    {
        /// <summary>
        /// Formats a single value with its resolution and writes the text through the ref label.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool FormatLabel(Int32 iCallerCookie, double dResolution, double dValue, [MarshalAs(UnmanagedType.U1)] bool bPerDivision, ref string sLabel);

        /// <summary>
        /// The list form takes resolutions and values as two ref lists and returns labels through a
        /// third. All three are ref, so the callee may replace any of the caller's lists.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool FormatLabelList(Int32 iCallerCookie, ref List<double> vResolutions, ref List<double> vValues,
			[MarshalAs(UnmanagedType.U1)] bool bPerDivision, ref List<string> vLabels);

        /// <summary>
        /// Receives only the cookie, which identifies the connection made by Connect.
        /// </summary>
        void LabelFormatterTerminated(Int32 iCallerCookie);
    };

    /// <summary>
    /// Formats values as time of day. It declares Format and the prepend, per-division and invalid
    /// strings separately from ILabelFormatter, so neither interface can stand in for the other.
    /// </summary>
    public interface ILabelFormatterDayTime
    {
        // IBaseObject Methods:
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        // ILabelFormatterBase Methods:
        CSmartPtr_CLabelFormatterBase_ILabelFormatterBase LabelFormatterBase();

        // ILabelFormatterDayTime Methods:
        [return: MarshalAs(UnmanagedType.U1)]
        bool Format(double dValue, [MarshalAs(UnmanagedType.U1)] bool bPerDivision, ref string sLabel);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetPrependString(ref string sPrependString);

        string GetPrependString();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetPerDivisionString(ref string sPerDivisionString);

        string GetPerDivisionString();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetInvalidString(ref string sInvalidString);

        string GetInvalidString();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetHourDigits(Int32 iHourDigits);

        Int32 GetHourDigits();

        /// <summary>
        /// Each time unit has an Int32 digit count and, for hours and minutes, a separator string
        /// passed by ref.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetHourSeparator(ref string sHourSeparator);

        string GetHourSeparator();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetMinuteDigits(Int32 iMinuteDigits);

        Int32 GetMinuteDigits();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetMinuteSeparator(ref string sMinuteSeparator);

        string GetMinuteSeparator();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSecondDigits(Int32 iSecondDigits);

        Int32 GetSecondDigits();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSecondTrailingDigits(Int32 iSecondTrailingDigits);

        Int32 GetSecondTrailingDigits();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetTrailingString(ref string sTrailingString);

        string GetTrailingString();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetHoursModulo(Int32 iHoursModulo);

        Int32 GetHoursModulo();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetFormatString(ref string sFormatString);

        string GetFormatString();

        /// <summary>
        /// Unlike the other setters here, SetTimeZone returns void, so it gives the caller no
        /// success result.
        /// </summary>
        void SetTimeZone(double dTimeZone);

        double GetTimeZone();

        /// <summary>
        /// The scale factor and time offset are doubles with bool-returning setters.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleFactorToMs(double dScaleFactorToMs);

        double GetScaleFactorToMs();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetTimeOffsetMs(double dTimeOffsetMs);

        double GetTimeOffsetMs();
    };

    /// <summary>
    /// Queries a rendered layer: its surface, destination rectangle, buffer mode, emptiness,
    /// opacity, change counter and id. LayerInfoChanged is its only member that is not a query.
    /// </summary>
    public interface ILayer
    {
        IChartDisplaySurface GetSurface();

        CRect_int GetDestinationRect();

        void LayerInfoChanged();

        LayerBufferMode GetLayerBufferMode();

        [return: MarshalAs(UnmanagedType.U1)]
        bool IsLayerEmpty();

        [return: MarshalAs(UnmanagedType.U1)]
	    bool IsLayerOpaque();

        UInt32 GetChangeCounter();

        string GetId();
    }

    /// <summary>
    /// Configures a layer: exclusivity, renderer id, type, orientation, surface type, image
    /// settings, raster forcing, buffer mode, explicit draw, decay and palette.
    /// </summary>
    public interface ILayerDescription
    {
        // IBaseObject Methods:
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        // ILayerDescription Methods:
        [return: MarshalAs(UnmanagedType.U1)]
        bool IsExclusive();

        /// <summary>
        /// The exclusive flag has both IsExclusive and GetExclusive as readers, besides this
        /// setter.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetExclusive([MarshalAs(UnmanagedType.U1)] bool bExclusive);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetExclusive();

        string GetRenderer();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRenderer(string pId);

        LayerType GetLayerType();

        void SetLayerType(LayerType eLayerType);

        LayerOrientation GetLayerOrientation();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetLayerOrientation(LayerOrientation eOrientation);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSurfaceType(SurfaceType eSurfaceType);

        SurfaceType GetSurfaceType();

        void SetImageSettings(ref CImageSettings imageSettings);

        CImageSettings GetImageSettings();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetForceRaster([MarshalAs(UnmanagedType.U1)] bool bForceRaster);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetForceRaster();

        /// <summary>
        /// The buffer mode is set here. ILayer declares its own GetLayerBufferMode.
        /// </summary>
        void SetLayerBufferMode(LayerBufferMode eLayerBufferMode);

        LayerBufferMode GetLayerBufferMode();

        void SetUseExplicitDraw([MarshalAs(UnmanagedType.U1)] bool bUseExplicitDraw);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetUseExplicitDraw();

        /// <summary>
        /// The decay function enum and the double coefficient set with SetBufferDecayCoefficient
        /// are separate settings.
        /// </summary>
        void SetLayerDecayFunction(LayerDecayFunction eLayerDecayFunction);

        LayerDecayFunction GetLayerDecayFunction();

        void SetBufferDecayCoefficient(double dBufferDecayCoefficient);

        double GetBufferDecayCoefficient();

        /// <summary>
        /// The palette is set by id. GetColorPalette returns the id and GetIColorPalette the
        /// interface, the same pattern IImageData uses under other names.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetColorPalette(string pColorPaletteId);

        string GetColorPalette();

        IColorPalette GetIColorPalette();
    };

    /// <summary>
    /// Layer collection queries and teardown calls, plus a UInt32 change counter.
    /// </summary>
    public interface ILayerFrame
    {
        UInt32 GetLayerCount();

        void FreeAllLayers();

        void PrepareLayersForDestruct();

        UInt32 GetChangeCounter();
    };

    /// <summary>
    /// A layout cell. SetGeometry and GetGeometry use left, top, width, height order, and
    /// GetResultingGeometry and GetContentSize are separate readers.
    /// </summary>
    public interface ILayoutCell
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        void SetGeometry(int iLeft, int iTop, int iWidth, int iHeight);

        void GetGeometry(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight);

        /// <summary>
        /// Uses the same four ref ints, in the same order, as GetGeometry.
        /// </summary>
        void GetResultingGeometry(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight);

        void GetContentSize(ref int iWidth, ref int iHeight);
    };

    /// <summary>
    /// Extends a layout cell with an SGL position, span and size policy, each set and read per
    /// LayoutOrientation.
    /// </summary>
    public interface ILayoutCellGF
    {
        //IBaseObject Methods:
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        //ILayoutCell Methods:
        CSmartPtr_CLayoutCell_ILayoutCell LayoutCell();

        //ILayoutCellGF Methods:
        void SetSGLPosition(LayoutOrientation eLayoutOrientation, int iPosition);

        /// <summary>
        /// Position and span are kept per orientation, so the horizontal and vertical values are
        /// set with two calls.
        /// </summary>
        int GetSGLPosition(LayoutOrientation eLayoutOrientation);

        void SetSGLSpan(LayoutOrientation eLayoutOrientation, int iSpan);

        int GetSGLSpan(LayoutOrientation eLayoutOrientation);

        void SetSGLPolicy(LayoutOrientation eLayoutOrientation, SizePolicyGF eSizePolicy);

        SizePolicyGF GetSGLPolicy(LayoutOrientation eLayoutOrientation);

        void checkInvalidateSize();
    };

    /// <summary>
    /// The smallest layoutable contract: the base and layoutable object handles plus an int width
    /// and height.
    /// </summary>
    public interface ILayoutableItem
    { 
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();

        int GetWidth();

        int GetHeight();
    };

    /// <summary>
    /// Places an item in layout. IImage and ILayoutableItem return a
    /// CSmartPtr_CLayoutableObject_ILayoutableObject from LayoutableObject().
    /// </summary>
    public interface ILayoutableObject
    {
        void SetLayoutCell(string pLayoutCellId);

        string GetLayoutCell();

        void GetContentSize(ref int iWidth, ref int iHeight);

        void SetAlignment(HorizontalAlignment eHAlign, VerticalAlignment eVAlign);

        HorizontalAlignment GetHorizontalAlignment();

        VerticalAlignment GetVerticalAlignment();

        void SetHorizontalSizePolicy(SizePolicy ePolicy);

        void SetVerticalSizePolicy(SizePolicy ePolicy);

        SizePolicy GetHorizontalSizePolicy();

        SizePolicy GetVerticalSizePolicy();

        /// <summary>
        /// Indents use left, top, right, bottom order, while SetPositions uses left, right, top,
        /// bottom. SetIndents(a, b, c, d) therefore sets top to b, but SetPositions(a, b, c, d)
        /// sets right to b.
        /// </summary>
        void SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

        void GetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

        void SetLeftPosition(double dLeftPosition);

        double GetLeftPosition();

        void SetRightPosition(double dRightPosition);

        double GetRightPosition();

        void SetTopPosition(double dTopPosition);

        double GetTopPosition();

        void SetBottomPosition(double dBottomPosition);

        double GetBottomPosition();

        /// <summary>
        /// The argument order is left, right, top, bottom, and GetPositions writes the same order
        /// through its ref doubles.
        /// </summary>
        void SetPositions(double dLeftPosition, double dRightPosition, double dTopPosition, double dBottomPosition);

        void GetPositions(ref double dLeftPosition, ref double dRightPosition, ref double dTopPosition, ref double dBottomPosition);

        /// <summary>
        /// The coordinate system position reference is set by string id and returns a one-byte
        /// bool.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCoordinateSystemPosRef(string pId);

        string GetCoordinateSystemPosRef();

        void GetGeometry(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight);

        /// <summary>
        /// Same four ref ints and order as GetGeometry, returned from a separate logical geometry
        /// reader.
        /// </summary>
        void GetLogicalGeometry(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight);
    };
}
