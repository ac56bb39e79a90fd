/*
 * Declares the contracts for chart objects: a coordinate-type enumeration, a context group that
 * holds child objects by string id, a general coordinate-system contract with cartesian, polar and
 * Smith variants, a cartesian curve, and a two-dimensional data array in double, float and short
 * versions. Members are only declared here, with no implementation. Many results come back through
 * ref parameters rather than return values. Every bool parameter or return carries
 * MarshalAs(UnmanagedType.U1), so it crosses an interop boundary as a single byte. The variant
 * interfaces do not inherit ICoordinateSystem; they reach the shared contracts through accessor
 * methods that return smart-pointer wrapper types.
 */
using System;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Runtime.InteropServices;
using System.Windows.Threading;
using System.Collections.Generic;
using System.Windows.Media.Media3D;
using System.Windows;

namespace DordeNia
{
    #region Enums

    /// <summary>
    /// Members have explicit values 0 through 3, so each keeps its number even if the declarations
    /// are reordered. Code that stores these values or passes them as integers relies on those
    /// numbers staying put.
    /// </summary>
    public enum CoordinateType
    {
        CT_x_based = 0,
        CT_r_x_based = 1,
        CT_3d_Euler_angle_based = 2,
        /// <summary>
        /// CT_unknown holds the highest value, 3. A member added after it without an explicit value
        /// would take 4, following the usual C# rule of previous value plus one.
        /// </summary>
        CT_unknown = 3
    }

    #endregion

    /// <summary>
    /// Child objects are named by string id throughout. Add and MoveTo also take a reference id and
    /// a ZPosition, so each placement is stated relative to another child rather than by numeric
    /// index.
    /// </summary>
    public interface IContextGroup
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        /// <summary>
        /// The U1 marshalling on the argument and on the matching getters must stay identical on
        /// both sides of the boundary; a mismatch in bool size would misread the value.
        /// </summary>
        void SetVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetVisible();
        /// <summary>
        /// IsVisible is declared separately from GetVisible with the same signature, so the two are
        /// distinct calls and one cannot stand in for the other without checking the
        /// implementation.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool IsVisible();
        void SetVisibleInOverview([MarshalAs(UnmanagedType.U1)] bool bVisibleInOverview);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetVisibleInOverview();
        [return: MarshalAs(UnmanagedType.U1)]
        bool Add(string pId, string pRefId, ZPosition eZPosition);
        [return: MarshalAs(UnmanagedType.U1)]
        bool ToFront(string pId);
        [return: MarshalAs(UnmanagedType.U1)]
        bool ToBack(string pId);
        [return: MarshalAs(UnmanagedType.U1)]
        bool MoveTo(string pId, string pRefId, ZPosition eZPosition);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Remove(string pId);
        void SetParentCombination(ParentCombination eParentCombination);
        ParentCombination GetParentCombination();
        /// <summary>
        /// The list is passed by ref, so an implementation may assign a different List instance to
        /// the caller's variable. Read the results through that variable after the call, not
        /// through a reference saved earlier. Unlike the parent query below, this one returns
        /// nothing.
        /// </summary>
        void GetAllChildObjectIds(ref List<string> childIdVector);
        /// <summary>
        /// Returns a one-byte bool alongside the ref list, so a caller can learn about the outcome
        /// of the parent lookup as well as receive the ids.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetAllParentObjectIds(ref List<string> parentIdVector);
        void Sort(string pId);
    }

    /// <summary>
    /// Covers the mapping between data values and drawing positions, the viewport in several units,
    /// zoom settings and scale queries. Scales are addressed by int index, and GetNrOfScales gives
    /// the count to use when iterating them.
    /// </summary>
    public interface ICoordinateSystem
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetDiagramArea(string pId);
        string GetDiagramArea();
        /// <summary>
        /// All four outputs come back through ref ints, so the caller must pass four assignable int
        /// variables; literals and properties are not accepted as ref arguments.
        /// </summary>
        void GetDiagramAreaGeometry(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScale(int iIndex, string pID);
        string GetScale(int iIndex);
        ScaleType GetScaleType(int iIndex);
        /// <summary>
        /// Four GetPosition overloads exist. The ref argument's type must match exactly, so passing
        /// a ref float selects one of the int-index forms and passing a ref CPoint_float selects
        /// one of the two-value forms.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPosition(int iIndex, double dValue, ref float fPos);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPosition(int iIndex, double dValue, ScaleType eDataScaleType, ref float fPos);
        /// <summary>
        /// The first parameter is a double even though it is named iIndex. An int argument converts
        /// to it implicitly, so a call with an int and a ref CPoint_float resolves here.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPosition(double iIndex, double dValue, ref CPoint_float fPos);
        /// <summary>
        /// Takes one value and one scale type per axis and returns a single point, which is the
        /// two-value counterpart of the per-scale overloads above.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPosition(double dValueOfScale0, double dValueOfScale1, ScaleType eDataScaleType0, ScaleType eDataScaleType1, ref CPoint_float pos);
        /// <summary>
        /// Inverse of GetPosition: takes a float position along one scale and writes the value into
        /// the ref double.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetValueAt(int iIndex, float fPos, ref double dValue);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetValueAt(int iIndex, float fPos, ScaleType eScaleType, ref double dValue);
        /// <summary>
        /// pos is a ref parameter even though it is the input point, so the caller must pass a
        /// variable, and the implementation may write to it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetValuesAt(ref CPoint_float pos, ref double dVal0, ref double dVal1);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetValuesAtScaled(ref CPoint_float pos, ScaleType eScaleType0, ScaleType eScaleType1, AxisType eAxisType0, AxisType eAxisType1, ref double dVal0, ref double dVal1);
        int GetNrOfScales();
        [return: MarshalAs(UnmanagedType.U1)]
        bool IsZoomed();
        /// <summary>
        /// The viewport can be set in scaled values with per-axis AxisType, in percent, in pixels,
        /// or in 3D. Of these, only the pixel form has no matching getter here.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetViewportScaled(CPoint_double ViewMin, CPoint_double ViewMax, AxisType eAxisType0, AxisType eAxisType1);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetViewportScaled(ref CPoint_double ViewMin, ref CPoint_double ViewMax, AxisType eAxisType0, AxisType eAxisType1);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetViewportPercent(CPoint_double ViewMin, CPoint_double ViewMax);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetViewportPercent(ref CPoint_double ViewMin, ref CPoint_double ViewMax);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetViewportPixel(CPoint_float ViewMinPix, CPoint_float ViewMaxPix);
        /// <summary>
        /// Takes no arguments and returns nothing, so it gives the caller no result to check,
        /// unlike the bool-returning viewport setters.
        /// </summary>
        void ResetViewport();
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetViewport3D(C3DPoint_double ViewMin, C3DPoint_double ViewMax);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetViewport3D(ref C3DPoint_double ViewMin, ref C3DPoint_double ViewMax);
        void SetViewConstraint(ViewConstraint eViewConstraint);
        ViewConstraint GetViewConstraint();
        void SetZoomUsePercent([MarshalAs(UnmanagedType.U1)] bool bUsePercent);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetZoomUsePercent();
        /// <summary>
        /// SetZoomGroups takes separate X and Y values, while SetZoomGroup takes a single value.
        /// GetZoomGroups always reports the pair through two ref ints.
        /// </summary>
        void SetZoomGroups(int iZoomGroupX, int iZoomGroupY);
        void SetZoomGroup(int iZoomGroup);
        void GetZoomGroups(ref int iZoomGroupX, ref int iZoomGroupY);
        /// <summary>
        /// Same parameter layout as GetValuesAtScaled but in the opposite direction: two values in,
        /// one point out through the ref pos.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPositionScaled(double dVal0, double dVal1, ScaleType eScaleType0, ScaleType eScaleType1, AxisType eAxisType0, AxisType eAxisType1, ref CPoint_float pos);
        ScaleOrientation GetScaleOrientation(int iIndex);
        CoordinateType GetCoordinateType();
    }
    /// <summary>
    /// Does not extend ICoordinateSystem. Callers reach the general members through
    /// CoordinateSystem() and the base members through BaseObject().
    /// </summary>
    public interface ICoordinateSystemCartesian
    {
        CSmartPtr_CCoordinateSystem_ICoordinateSystem CoordinateSystem();
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        /// <summary>
        /// The setter takes the quantity by ref while the getter returns it by value, so a call to
        /// the setter needs an assignable CQuantity variable.
        /// </summary>
        void SetGapSize(ref CQuantity qGapSize);
        CQuantity GetGapSize();
    }
    /// <summary>
    /// Same accessor pattern as the cartesian variant, with scalar settings for radius at center,
    /// start angle and angle direction.
    /// </summary>
    public interface ICoordinateSystemPolar
    {
        CSmartPtr_CCoordinateSystem_ICoordinateSystem CoordinateSystem();
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        void SetRadiusAtCenter(double dRadiusAtCenter);
        double GetRadiusAtCenter();
        void SetStartAngle(double dStartAngle);
        double GetStartAngle();
        void SetAnglesClockwise([MarshalAs(UnmanagedType.U1)] bool bAnglesClockwise);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetAnglesClockwise();
    }
    /// <summary>
    /// Adds a third accessor, CoordinateSystemPolar(), so the polar settings are reachable from a
    /// Smith object as well as the general coordinate-system members.
    /// </summary>
    public interface ICoordinateSystemSmith
    {
        CSmartPtr_CCoordinateSystem_ICoordinateSystem CoordinateSystem();
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar CoordinateSystemPolar();
        void SetSmithInverted([MarshalAs(UnmanagedType.U1)] bool bInverted);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetSmithInverted();
    }

    /// <summary>
    /// Exposes four accessors to related object contracts, then settings for drawing, styles and
    /// resources, and the measurement-data ids the curve uses.
    /// </summary>
    public interface ICurveCartesian
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        CSmartPtr_CContextGroup_IContextGroup ContextGroup();
        CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();
        CSmartPtr_CBufferDisplayObject_IBufferDisplayObject BufferDisplayObject();
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetDrawMode(string pMode);
        string GetDrawMode();
        /// <summary>
        /// Returns an int and also fills the ref list, so the caller gets a count together with the
        /// mode names.
        /// </summary>
        int GetDrawModes(ref List<string> modes);
        void SetCurveClipping(CurveClipping eCurveClipping);
        CurveClipping GetCurveClipping();
        void SetInterpolationMode(InterpolationMode eInterpolationMode);
        InterpolationMode GetInterpolationMode();
        void SetDataReductionMode(DataReductionModeCurve eDataReductionMode);
        DataReductionModeCurve GetDataReductionMode();
        void SetExtendedEndLines(ExtendedEndLines eExtendedEndLines);
        ExtendedEndLines GetExtendedEndLines();
        void SetLineVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetLineVisible();
        void SetSymbolVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetSymbolVisible();
        void SetOversamplingFactor(uint uOversamplingFactor);
        uint GetOversamplingFactor();
        void SetOversamplingOffset(uint uOversamplingOffset);
        uint GetOversamplingOffset();
        void SetLineStyleDefault(string pStyleId);
        string GetLineStyleDefault();
        void SetSymbolLineStyleDefault(string pStyleId);
        string GetSymbolLineStyleDefault();
        void SetSymbolFillStyleDefault(string pStyleId);
        string GetSymbolFillStyleDefault();
        void SetSymbolResource(string pSymbolResourceID);
        string GetSymbolResource();
        void SetLineStyleResourceTable(string pId);
        string GetLineStyleResourceTable();
        void SetSymbolLineStyleResourceTable(string pId);
        string GetSymbolLineStyleResourceTable();
        void SetSymbolFillStyleResourceTable(string pId);
        string GetSymbolFillStyleResourceTable();
        void SetOptimizeDrawing(OptimizeDrawing eOptimizeDrawing);
        OptimizeDrawing GetOptimizeDrawing();
        void SetOptimizeAsBitmap(OptimizeAsBitmap eOptimizeAsBitmap);
        OptimizeAsBitmap GetOptimizeAsBitmap();
        /// <summary>
        /// Measurement data is attached by uint index and string id. GetDataList returns all ids at
        /// once through the ref list.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetData(uint uIndex, string pMeasDataId);
        string GetData(uint uIndex);
        void GetDataList(ref List<string> measDataVector);
        /// <summary>
        /// Separate measurement-data ids can drive line styles and symbol styles, each with its own
        /// setter and getter.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetLineStyleData(string pMeasDataId);
        string GetLineStyleData();
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSymbolStyleData(string pMeasDataId);
        string GetSymbolStyleData();
        void RemoveAllMeasData();
    }

    /// <summary>
    /// Every bulk write comes in a double[] overload and a List&lt;double&gt; overload with
    /// identical remaining parameters. Both take the buffer by ref, so the caller must pass an
    /// assignable variable.
    /// </summary>
    public interface IData2DimArray_double
    {
        /// <summary>
        /// The region is given as an offset and a count in X and in Y, plus uPadByteCount.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValues(ref double[] Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValues(ref List<double> Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount);
        /// <summary>
        /// Same parameters as Set2DimValues. It is a separate call, so the two are not
        /// interchangeable without checking the implementation.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValuesAndAdjustCount(ref double[] Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValuesAndAdjustCount(ref List<double> Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount);
        /// <summary>
        /// Separate source and destination offsets plus explicit copy counts allow a sub-block to
        /// be copied into a different position. fillValue has the element type of this interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool Overwrite2DimValues(ref double[] Values, uint uSrcCountX, uint uSrcOffsetX, uint uSrcOffsetY, uint uDestOffsetX, uint uDestOffsetY, uint uCountToCopyX, uint uCountToCopyY, double fillValue);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Overwrite2DimValues(ref List<double> Values, uint uSrcCountX, uint uSrcOffsetX, uint uSrcOffsetY, uint uDestOffsetX, uint uDestOffsetY, uint uCountToCopyX, uint uCountToCopyY, double fillValue);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRowValues(ref double[] Values, uint uXOffset, uint uYOffset);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRowValues(ref List<double> Values, uint uXOffset, uint uYOffset);
        /// <summary>
        /// The row count is passed explicitly rather than derived from the buffer length.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendRowValues(ref double[] Values, uint uRowCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendRowValues(ref List<double> Values, uint uRowCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool PrependRowValues(ref double[] Values, uint uRowCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool PrependRowValues(ref List<double> Values, uint uRowCount);
        void SetDataStartYIndex(uint uStartYIndex);
        uint GetDataStartYIndex();
        void SetEvaluationType(ParameterEvaluation Arg1);
        /// <summary>
        /// The parameters are named only Arg1 to Arg5. GetIndexCount returns three uints, matching
        /// the three uint parameters here.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetIndexCount(uint Arg1, uint Arg2, uint Arg3, [MarshalAs(UnmanagedType.U1)] bool Arg4, [MarshalAs(UnmanagedType.U1)] bool Arg5);
        void GetIndexCount(ref uint Arg1, ref uint Arg2, ref uint Arg3);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetReservedDataCount(uint Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2, [MarshalAs(UnmanagedType.U1)] bool Arg3);
        uint GetReservedDataCount();
        /// <summary>
        /// Boolean here is the same type as bool. It carries the same one-byte marshalling as the
        /// other flags.
        /// </summary>
        void SetRingbufferMode([MarshalAs(UnmanagedType.U1)] Boolean Arg1);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRingbufferMode();
        void SetRingbufferCapacity(uint Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2);
        uint GetRingbufferCapacity();
        /// <summary>
        /// Takes one value of the element type and a uint count.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendNewRows(double Arg1, uint Arg2);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetValue(uint Arg1, uint Arg2, double Arg3);
        void SetAxisType(AxisType Arg1);
        AxisType GetAxisType();
        void SetScaleType(ScaleType Arg1);
        ScaleType GetScaleType();
        /// <summary>
        /// The marker value has the interface's element type, so each of the three versions stores
        /// it at its own precision.
        /// </summary>
        void SetNotANumberValue(double Arg1);
        double GetNotANumberValue();
    }
    /// <summary>
    /// Mirrors the double version member for member. Every element-typed parameter, fill value and
    /// marker is float instead.
    /// </summary>
    public interface IData2DimArray_float
    {
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValues(ref float[] Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValues(ref List<float> Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValuesAndAdjustCount(ref float[] Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValuesAndAdjustCount(ref List<float> Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Overwrite2DimValues(ref float[] Values, uint uSrcCountX, uint uSrcOffsetX, uint uSrcOffsetY, uint uDestOffsetX, uint uDestOffsetY, uint uCountToCopyX, uint uCountToCopyY, float fillValue);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Overwrite2DimValues(ref List<float> Values, uint uSrcCountX, uint uSrcOffsetX, uint uSrcOffsetY, uint uDestOffsetX, uint uDestOffsetY, uint uCountToCopyX, uint uCountToCopyY, float fillValue);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRowValues(ref float[] Values, uint uXOffset, uint uYOffset);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRowValues(ref List<float> Values, uint uXOffset, uint uYOffset);
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendRowValues(ref float[] Values, uint uRowCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendRowValues(ref List<float> Values, uint uRowCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool PrependRowValues(ref float[] Values, uint uRowCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool PrependRowValues(ref List<float> Values, uint uRowCount);
        void SetDataStartYIndex(uint uStartYIndex);
        uint GetDataStartYIndex();
        void SetEvaluationType(ParameterEvaluation Arg1);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetIndexCount(uint Arg1, uint Arg2, uint Arg3, [MarshalAs(UnmanagedType.U1)] bool Arg4, [MarshalAs(UnmanagedType.U1)] bool Arg5);
        void GetIndexCount(ref uint Arg1, ref uint Arg2, ref uint Arg3);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetReservedDataCount(uint Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2, [MarshalAs(UnmanagedType.U1)] bool Arg3);
        uint GetReservedDataCount();
        void SetRingbufferMode([MarshalAs(UnmanagedType.U1)] Boolean Arg1);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRingbufferMode();
        void SetRingbufferCapacity(uint Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2);
        uint GetRingbufferCapacity();
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendNewRows(float Arg1, uint Arg2);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetValue(uint Arg1, uint Arg2, float Arg3);
        void SetAxisType(AxisType Arg1);
        AxisType GetAxisType();
        void SetScaleType(ScaleType Arg1);
        ScaleType GetScaleType();
        /// <summary>
        /// A float marker compares differently from a double one, so code moving between these
        /// versions must convert the marker explicitly.
        /// </summary>
        void SetNotANumberValue(float Arg1);
        float GetNotANumberValue();
    }
    /// <summary>
    /// Mirrors the other two versions with short elements; the uint offsets, counts and flags are
    /// unchanged.
    /// </summary>
    public interface IData2DimArray_short
    {
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValues(ref short[] Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValues(ref List<short> Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValuesAndAdjustCount(ref short[] Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValuesAndAdjustCount(ref List<short> Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Overwrite2DimValues(ref short[] Values, uint uSrcCountX, uint uSrcOffsetX, uint uSrcOffsetY, uint uDestOffsetX, uint uDestOffsetY, uint uCountToCopyX, uint uCountToCopyY, short fillValue);
        [return: MarshalAs(UnmanagedType.U1)]
        bool Overwrite2DimValues(ref List<short> Values, uint uSrcCountX, uint uSrcOffsetX, uint uSrcOffsetY, uint uDestOffsetX, uint uDestOffsetY, uint uCountToCopyX, uint uCountToCopyY, short fillValue);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRowValues(ref short[] Values, uint uXOffset, uint uYOffset);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRowValues(ref List<short> Values, uint uXOffset, uint uYOffset);
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendRowValues(ref short[] Values, uint uRowCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendRowValues(ref List<short> Values, uint uRowCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool PrependRowValues(ref short[] Values, uint uRowCount);
        [return: MarshalAs(UnmanagedType.U1)]
        bool PrependRowValues(ref List<short> Values, uint uRowCount);
        void SetDataStartYIndex(uint uStartYIndex);
        uint GetDataStartYIndex();
        void SetEvaluationType(ParameterEvaluation Arg1);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetIndexCount(uint Arg1, uint Arg2, uint Arg3, [MarshalAs(UnmanagedType.U1)] bool Arg4, [MarshalAs(UnmanagedType.U1)] bool Arg5);
        void GetIndexCount(ref uint Arg1, ref uint Arg2, ref uint Arg3);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetReservedDataCount(uint Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2, [MarshalAs(UnmanagedType.U1)] bool Arg3);
        uint GetReservedDataCount();
        void SetRingbufferMode([MarshalAs(UnmanagedType.U1)] Boolean Arg1);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRingbufferMode();
        void SetRingbufferCapacity(uint Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2);
        uint GetRingbufferCapacity();
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendNewRows(short Arg1, uint Arg2);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetValue(uint Arg1, uint Arg2, short Arg3);
        void SetAxisType(AxisType Arg1);
        AxisType GetAxisType();
        void SetScaleType(ScaleType Arg1);
        ScaleType GetScaleType();
        /// <summary>
        /// short has no NaN, so the marker must be an ordinary short in the range -32768 to 32767.
        /// An equal data value cannot be told apart from it.
        /// </summary>
        void SetNotANumberValue(short Arg1);
        short GetNotANumberValue();
    }
}
