/*
 * Defines the managed contracts for loading series data, two-dimensional grids, three-component
 * data, Int16 state values and GUI settings into chart display objects, and for reading GUI
 * settings back. Callers push single-axis or paired data through WIFacData, grids through
 * WIFacData2Dim, three-component data through WIFacTripleData, and named GUI values through
 * WIFacGuiData. WIFacGuiData's Connect and Disconnect register a WIFacGuiDataCallback under an int
 * cookie, and every callback method receives that cookie. Every bool return is marshaled as a
 * single byte via MarshalAs U1. Each partial WP_ class inherits or implements a CI type and holds
 * an unsafe pointer field plus an m_Object reference of that same CI type, so the project must
 * compile with unsafe code enabled.
 */
namespace DordeNia
{
  using CalteVik;
  using System;
  using System.Runtime.InteropServices;
  using System.Collections;

  /* --Backbone--------------------------------------------------------------*/
  #region WIShared

    #region SWCF_CD_I_DataSetArray
    public interface WIDataSetArray
    {
      /// <summary>
      /// Data is a non-generic IEnumerable, so its elements arrive as object and their type is not
      /// checked at compile time. iCount travels separately from the sequence. bTupleData is
      /// marshaled as one byte, matching the bool returns elsewhere in this file.
      /// </summary>
      void SetGenericArray(IEnumerable Data, [MarshalAs(UnmanagedType.U1)] bool bTupleData, int iDataAxis, int iCount);
      /// <summary>
      /// Takes the same untyped IEnumerable as SetGenericArray, but the target is a plain int
      /// rather than an enum, so the compiler does not restrict which values may be passed.
      /// </summary>
      void SetStateArrayOfShorts(IEnumerable Data, int iStateDataTarget, int iCount);
    }
    #endregion

    #region SWCF_CD_I_Data
    /// <summary>
    /// Series data contract built from two parallel overload families. One family is keyed by
    /// FacTupleDataAxes for paired values, the other by FacDataAxis for a single axis. Each family
    /// offers Set, Overwrite and Append in offset-taking and whole-array forms, plus per-element
    /// generic setters. A third family, keyed by FacStateDataTarget, handles state data whose
    /// single values are Int16.
    /// </summary>
    public interface WIFacData
    {
      /// <summary>
      /// Array is the untyped System.Array, so element type and rank are not enforced by the
      /// signature. uDestOffset is a uint, so a negative destination offset cannot be expressed.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(FacTupleDataAxes eTupleDataAxes, Array DataArray, uint uDestOffset); 

      /// <summary>
      /// Same parameter shape as the tuple overload above. Overload resolution chooses between the
      /// two only by the enum type of the first argument.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(FacDataAxis eDataAxis, Array DataArray, uint uDestOffset); 

      /// <summary>
      /// Scalar form for a tuple target: one X and one Y, both double, with no array or offset.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData( FacTupleDataAxes eTupleDataAxes, double dX, double dY ); 
      /// <summary>
      /// Whole-array form with no offset, which makes it the shortest way to hand a complete array
      /// to a tuple target.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData( FacTupleDataAxes eTupleDataAxes, Array DataArray ); 

      /// <summary>
      /// Takes a start and a delta, both double, in place of an array, so no element data is passed
      /// for the axis at all.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData( FacDataAxis eDataAxis, double dStart, double dDelta ); 
      /// <summary>
      /// Whole-array form for a single axis; the offset-taking variant above adds a uint
      /// destination offset.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData( FacDataAxis eDataAxis, Array DataArray ); 

      /// <summary>
      /// The three uint arguments address a slice of DataArray (uSrcOffset, uCountToCopy) and a
      /// position in the target (uDestOffset) independently. None of them can be negative.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool OverwriteData(FacTupleDataAxes eTupleDataAxes, Array DataArray, uint uSrcOffset, uint uDestOffset, uint uCountToCopy); 
      /// <summary>
      /// Single-axis counterpart of the tuple Overwrite above, with the same three unsigned offset
      /// and count arguments.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool OverwriteData( FacDataAxis eDataAxis, Array DataArray, uint uSrcOffset, uint uDestOffset, uint uCountToCopy ); 

      /// <summary>
      /// Append takes a source offset and a count but no destination offset, so the caller does not
      /// choose the write position.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool AppendData(FacTupleDataAxes eTupleDataAxes, Array DataArray, uint uSrcOffset, uint uCountToCopy ); 
      /// <summary>
      /// Whole-array Append for a tuple target, with no source offset or count.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool AppendData( FacTupleDataAxes eTupleDataAxes, Array DataArray ); 

      /// <summary>
      /// Single-axis Append that takes a source offset and a count into DataArray, both unsigned.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool AppendData( FacDataAxis eDataAxis, Array DataArray, uint uSrcOffset, uint uCountToCopy ); 
      /// <summary>
      /// Whole-array Append for a single axis.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool AppendData( FacDataAxis eDataAxis, Array DataArray ); 

      /// <summary>
      /// T is unconstrained, so any value or reference type compiles here, and nothing at compile
      /// time ties it to the stored element type. uIndex is unsigned.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetValue<T>( FacDataAxis eDataAxis, uint uIndex, T Value );

      /// <summary>
      /// Appends one generic value to a single axis; as in SetValue, T has no constraint.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool AppendValue<T>( FacDataAxis eDataAxis, T Value );

      /// <summary>
      /// Both components share the one type parameter T, so they are passed as the same type.
      /// uIndex selects the tuple position and is unsigned.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetTuple<T>( FacTupleDataAxes eTupleDataAxes, uint uIndex, T Value0, T Value1 ); 

      /// <summary>
      /// Appends one pair. Like SetTuple, both values share a single T.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool AppendTuple<T>( FacTupleDataAxes eTupleDataAxes, T Value0, T Value1 ); 

      /// <summary>
      /// State overloads mirror the data overloads but are addressed by FacStateDataTarget. Their
      /// single-value forms are fixed to Int16 rather than generic.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetStateData(FacStateDataTarget eStateDataTarget, Array DataArray, uint uDestOffset); 

      /// <summary>
      /// Among these state-data overloads, only this one takes a non-generic IEnumerable, so state
      /// values can come from any sequence, not only from a System.Array.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetStateData( FacStateDataTarget eStateDataTarget, IEnumerable Data ); 
      /// <summary>
      /// Whole-array form of SetStateData, with no destination offset.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetStateData( FacStateDataTarget eStateDataTarget, Array DataArray ); 

      /// <summary>
      /// Same source-offset, destination-offset and count layout as the data Overwrite overloads,
      /// all unsigned.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool OverwriteStateData(FacStateDataTarget eStateDataTarget, Array DataArray, uint uSrcOffset, uint uDestOffset, uint uCountToCopy); 

      /// <summary>
      /// State Append with an unsigned source offset and count; as with data Append, there is no
      /// destination offset.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool AppendStateData(FacStateDataTarget eStateDataTarget, Array DataArray, uint uSrcOffset, uint uCountToCopy); 
      /// <summary>
      /// Whole-array state Append.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool AppendStateData( FacStateDataTarget eStateDataTarget, Array DataArray ); 

      /// <summary>
      /// Writes one Int16 at an unsigned index. Unlike SetValue&lt;T&gt;, the element type is fixed
      /// by the signature.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetStateValue(FacStateDataTarget eStateDataTarget, uint uIndex, Int16 Value); 

      /// <summary>
      /// Appends one Int16 state value to the given target.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool AppendStateValue(FacStateDataTarget eStateDataTarget, Int16 Value); 
    }
    #endregion

    #region SWCF_CD_I_Data2DimArrayD
    /// <summary>
    /// Two-dimensional counterpart keyed by Fac2DimDataAxis. Its block offsets and row counts are
    /// signed int, while the SetValue&lt;T&gt; cell indices are unsigned uint.
    /// </summary>
    public interface WIFacData2Dim
    {
      /// <summary>
      /// Separate X and Y offsets place a block at a two-dimensional position. Because they are
      /// int, negative values are representable at the call site.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(Fac2DimDataAxis eDataAxis, Array DataArray, int uXOffset, int uYOffset); 
      /// <summary>
      /// Whole-array form with no X or Y offset.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData( Fac2DimDataAxis eDataAxis, Array DataArray ); 
      /// <summary>
      /// Append for two-dimensional data, taking only an axis and an array.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool AppendData( Fac2DimDataAxis eDataAxis, Array DataArray );

      /// <summary>
      /// Row-oriented write. iRowCount and iRowOffset are signed int, like the block offsets above.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetRows( Fac2DimDataAxis e2DimDataAxis, Array DataArray, int iRowCount, int iRowOffset);

      /// <summary>
      /// Addresses one cell by unsigned X and Y indices and takes an unconstrained generic value.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetValue<T>(Fac2DimDataAxis eDataAxis, uint uXIndex, uint uYIndex, T Value ); 
    }
    #endregion

    #region SWCF_CD_I_GuiData
    /// <summary>
    /// GUI value store addressed by GuiDataSubItem. It offers scalar Set and Get overloads for
    /// string, double, int and bool, each with an optional uint index, and array forms of the same
    /// four types. It also holds numeric limits, callback registration, and identity and validity
    /// queries.
    /// </summary>
    public interface WIFacGuiData
    {
      /// <summary>
      /// Scalar setters come in pairs for each value type: one without an index and one with a uint
      /// uDataIndex, which cannot be negative.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(GuiDataSubItem eSubItem, string sValue); 

      /// <summary>
      /// Indexed string setter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(GuiDataSubItem eSubItem, string sValue, uint uDataIndex); 

      /// <summary>
      /// Double setter; overloads are told apart only by the argument's static type, so an int
      /// literal binds to the int overload, not this one.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(GuiDataSubItem eSubItem, double dValue); 

      /// <summary>
      /// Indexed double setter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(GuiDataSubItem eSubItem, double dValue, uint uDataIndex); 

      /// <summary>
      /// Int setter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(GuiDataSubItem eSubItem, int iValue); 

      /// <summary>
      /// Indexed int setter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(GuiDataSubItem eSubItem, int iValue, uint uDataIndex); 

      /// <summary>
      /// Bool setter whose bool value is marshaled as one byte, like the return.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(GuiDataSubItem eSubItem, [MarshalAs(UnmanagedType.U1)] bool bValue); 

      /// <summary>
      /// Indexed bool setter with the same one-byte marshaling of the value.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(GuiDataSubItem eSubItem, [MarshalAs(UnmanagedType.U1)] bool bValue, uint uDataIndex); 

      /// <summary>
      /// Array setters are chosen by the array's element type: string[], double[], Int32[] or
      /// bool[].
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetDataArray(GuiDataSubItem eSubItem, string[] vsValues); 

      /// <summary>
      /// Double array setter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetDataArray(GuiDataSubItem eSubItem, double[] vdValues); 

      /// <summary>
      /// Int32 array setter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetDataArray(GuiDataSubItem eSubItem, Int32[] viValues); 

      /// <summary>
      /// Bool array setter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetDataArray(GuiDataSubItem eSubItem, bool[] vbValues);

      /// <summary>
      /// The double form of limits carries a resolution in addition to min and max.
      /// bLimitsChangeable is marshaled as one byte.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetDataLimits(GuiDataSubItem eSubItem, double dValueMin, double dValueMax, double dResolution, [MarshalAs(UnmanagedType.U1)] bool bLimitsChangeable);

      /// <summary>
      /// The int form of limits has no resolution argument; otherwise it matches the double form.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetDataLimits(GuiDataSubItem eSubItem, int iValueMin, int iValueMax, [MarshalAs(UnmanagedType.U1)] bool bLimitsChangeable);

      /// <summary>
      /// Limits are returned through ref variables, which C# requires the caller to initialize
      /// before the call; the bool return is reported separately.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetDataLimits(GuiDataSubItem eSubItem, ref double dValueMin, ref double dValueMax, ref double dResolution, ref bool bLimitsChangeable);

      /// <summary>
      /// Int form of the limit getter, again without a resolution.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetDataLimits(GuiDataSubItem eSubItem, ref int iValueMin, ref int iValueMax, ref bool bLimitsChangeable);

      /// <summary>
      /// Scalar getters write into a caller-initialized ref variable and report through their bool
      /// return, so that result is separate from the value itself.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetData(GuiDataSubItem eSubItem, ref string sValue); 

      /// <summary>
      /// Indexed getters use UInt32 for uDataIndex, the same type as the uint used by the setters.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetData(GuiDataSubItem eSubItem, ref string sValue, UInt32 uDataIndex); 

      /// <summary>
      /// Double getter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetData(GuiDataSubItem eSubItem, ref double dValue); 

      /// <summary>
      /// Indexed double getter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetData(GuiDataSubItem eSubItem, ref double dValue, UInt32 uDataIndex); 

      /// <summary>
      /// Int getter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetData(GuiDataSubItem eSubItem, ref int iValue); 

      /// <summary>
      /// Indexed int getter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetData(GuiDataSubItem eSubItem, ref int iValue, UInt32 uDataIndex); 

      /// <summary>
      /// Bool getter through a ref variable.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetData(GuiDataSubItem eSubItem, ref bool bValue); 

      /// <summary>
      /// Indexed bool getter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetData(GuiDataSubItem eSubItem, ref bool bValue, UInt32 uDataIndex);

      /// <summary>
      /// GetBoolValue, GetIntValue and GetDoubleValue return the value directly, so they have no
      /// separate result channel like the ref-based GetData overloads.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetBoolValue(GuiDataSubItem eSubItem); 

      /// <summary>
      /// Indexed form of GetBoolValue.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetBoolValue(GuiDataSubItem eSubItem, UInt32 uDataIndex); 

      /// <summary>
      /// Returns the int directly.
      /// </summary>
      int GetIntValue(GuiDataSubItem eSubItem); 

      /// <summary>
      /// Indexed form of GetIntValue.
      /// </summary>
      int GetIntValue(GuiDataSubItem eSubItem, UInt32 uDataIndex); 

      /// <summary>
      /// Returns the double directly.
      /// </summary>
      double GetDoubleValue(GuiDataSubItem eSubItem); 

      /// <summary>
      /// Indexed form of GetDoubleValue.
      /// </summary>
      double GetDoubleValue(GuiDataSubItem eSubItem, UInt32 uDataIndex); 

      /// <summary>
      /// Array getters take the array by ref, so an implementation can replace the caller's array
      /// reference outright, not only write into the array passed in.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetDataArray(GuiDataSubItem eSubItem, ref string[] vsValues); 

      /// <summary>
      /// Double array getter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetDataArray(GuiDataSubItem eSubItem, ref double[] vdValues); 

      /// <summary>
      /// Int array getter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetDataArray(GuiDataSubItem eSubItem, ref int[] viValues); 

      /// <summary>
      /// Bool array getter.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetDataArray(GuiDataSubItem eSubItem, ref bool[] vbValues);

      /// <summary>
      /// Registers a callback object together with an int cookie. The same cookie comes back as
      /// iCallerCookie in every WIFacGuiDataCallback method, so one callback object can tell its
      /// registrations apart.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool Connect(WIFacGuiDataCallback pICallback, int iCallerCookie); 

      /// <summary>
      /// Disconnect takes the same callback-and-cookie pair that Connect takes.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool Disconnect(WIFacGuiDataCallback pICallback, int iCallerCookie); 

      /// <summary>
      /// Returns the identifier through a ref string, with the result reported by the bool return.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetObjectId(ref string sId); 

      /// <summary>
      /// Parameterless validity query returning a one-byte-marshaled bool.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool IsValid(); 
    }
    #endregion

    #region SWCF_CD_I_GuiDataCallback
    /// <summary>
    /// Listener side of Connect. Every method receives the WIFacGuiData that raised it and the
    /// cookie given to Connect.
    /// </summary>
    public interface WIFacGuiDataCallback
    {
      /// <summary>
      /// Reports which GuiDataSubItem of the given object changed.
      /// </summary>
      void GuiDataChanged(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie); 

      /// <summary>
      /// Carries no GuiDataSubItem, only the object and the cookie.
      /// </summary>
      void GuiDataTerminated(WIFacGuiData pIGuiData, int iCallerCookie); 

      /// <summary>
      /// Lets the listener supply an integer minimum and maximum through ref parameters, with a
      /// bool result. It mirrors the int form of GetDataLimits but has no changeable flag.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetMinMax_Int(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie, ref int piMinimum, ref int piMaximum); 

      /// <summary>
      /// Double counterpart of GetMinMax_Int, which also supplies a resolution, matching the double
      /// form of GetDataLimits.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool GetMinMaxRes_Double(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie, ref double pdMinimum, ref double pdMaximum, ref double pdResolution); 
    }
    #endregion

    #region SWCF_CD_I_DataTupleArrayD
    /// <summary>
    /// Three-component counterpart of the tuple part of WIFacData, keyed by FacTripleDataAxes. It
    /// has no single-axis overloads, no Overwrite and no offset-taking Append.
    /// </summary>
    public interface WIFacTripleData
    {
      /// <summary>
      /// The offset here is named uOffset and is unsigned, like the offsets in WIFacData.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(FacTripleDataAxes eTripleDataAxes, Array DataArray, uint uOffset); 

      /// <summary>
      /// Scalar form taking X, Y and Z as doubles, with no array.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(FacTripleDataAxes eTripleDataAxes, double dX, double dY, double dZ); 

      /// <summary>
      /// Whole-array form with no offset.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetData(FacTripleDataAxes eDataAxes, Array DataArray);

      /// <summary>
      /// Appends a whole array; no source offset or count variant exists in this interface.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool AppendData(FacTripleDataAxes eTripleDataAxes, Array DataArray); 

      /// <summary>
      /// All three components share one type parameter T, and the position is an unsigned index.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool SetTriple<T>(FacTripleDataAxes eTripleDataAxes, uint uIndex, T Value0, T Value1, T Value2); 

      /// <summary>
      /// Appends one triple whose three values share a single T.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)] 
      bool AppendTriple<T>(FacTripleDataAxes eTripleDataAxes, T Value0, T Value1, T Value2); 
    }
    #endregion

  #endregion /* --WIShared------------------------------------------------------------*/

  /* --Backbone--------------------------------------------------------------*/
  #region WP_1DMeasDataInfo
    public partial class WP_1DMeasDataInfo : CI1DMeasDataInfo { unsafe public ez* pSPReference; public CI1DMeasDataInfo m_Object; }
  #endregion
  #region WP_2DMeasDataInfo
    public partial class WP_2DMeasDataInfo : CI2DMeasDataInfo { unsafe public fa* pSPReference; public CI2DMeasDataInfo m_Object; }
  #endregion
  #region WP_3DAxisLabel
    public partial class WP_3DAxisLabel : CI3DAxisLabel { unsafe public fn* pSPReference; public CI3DAxisLabel m_Object; }
  #endregion
  #region WP_3DChartDisplaySupplier
    public partial class WP_3DChartDisplaySupplier : CI3DChartDisplaySupplier { unsafe public fw* pSPReference; public CI3DChartDisplaySupplier m_Object; }
  #endregion
  #region WP_3DCoordinateSystem
    public partial class WP_3DCoordinateSystem : CI3DCoordinateSystem { unsafe public cr* pSPReference; public CI3DCoordinateSystem m_Object; }
  #endregion
  #region WP_3DCoordinateSystemCartesian
    public partial class WP_3DCoordinateSystemCartesian : CI3DCoordinateSystemCartesian { unsafe public ee* pSPReference; public CI3DCoordinateSystemCartesian m_Object; }
  #endregion
  #region WP_3DCoordinateSystemCylindrical
    public partial class WP_3DCoordinateSystemCylindrical : CI3DCoordinateSystemCylindrical { unsafe public dr* pSPReference; public CI3DCoordinateSystemCylindrical m_Object; }
  #endregion
  #region WP_3DCoordinateSystemSpherical
    public partial class WP_3DCoordinateSystemSpherical : CI3DCoordinateSystemSpherical { unsafe public ed* pSPReference; public CI3DCoordinateSystemSpherical m_Object; }
  #endregion
  #region WP_3DCurve
    public partial class WP_3DCurve : CI3DCurve { unsafe public ec* pSPReference; public CI3DCurve m_Object; }
  #endregion
  #region WP_3DDiagramArea
    public partial class WP_3DDiagramArea : CI3DDiagramArea { unsafe public dq* pSPReference; public CI3DDiagramArea m_Object; }
  #endregion
  #region WP_3DGridCartesian
    public partial class WP_3DGridCartesian : CI3DGridCartesian { unsafe public ds* pSPReference; public CI3DGridCartesian m_Object; }
  #endregion
  #region WP_3DHotSpotLine
    public partial class WP_3DHotSpotLine : CI3DHotSpotLine { unsafe public dz* pSPReference; public CI3DHotSpotLine m_Object; }
  #endregion
  #region WP_3DHotSpotObject
    public partial class WP_3DHotSpotObject : CI3DHotSpotObject { unsafe public du* pSPReference; public CI3DHotSpotObject m_Object; }
  #endregion
  #region WP_3DHotSpotPlane
    public partial class WP_3DHotSpotPlane : CI3DHotSpotPlane { unsafe public ea* pSPReference; public CI3DHotSpotPlane m_Object; }
  #endregion
  #region WP_3DHotSpotSymbol
    public partial class WP_3DHotSpotSymbol : CI3DHotSpotSymbol { unsafe public dw* pSPReference; public CI3DHotSpotSymbol m_Object; }
  #endregion
  #region WP_3DHotSpotText
    public partial class WP_3DHotSpotText : CI3DHotSpotText { unsafe public eb* pSPReference; public CI3DHotSpotText m_Object; }
  #endregion
  #region WP_3DMarkerExt
    public partial class WP_3DMarkerExt : CI3DMarkerExt { unsafe public dv* pSPReference; public CI3DMarkerExt m_Object; }
  #endregion
  #region WP_3DShapeGeometrical
    public partial class WP_3DShapeGeometrical : CI3DShapeGeometrical { unsafe public fo* pSPReference; public CI3DShapeGeometrical m_Object; }
  #endregion
  #region WP_3DShapeUserDefined
    public partial class WP_3DShapeUserDefined : CI3DShapeUserDefined { unsafe public fp* pSPReference; public CI3DShapeUserDefined m_Object; }
  #endregion
  #region WP_3DSurface
    public partial class WP_3DSurface : CI3DSurface { unsafe public dt* pSPReference; public CI3DSurface m_Object; }
  #endregion
  #region WP_Annotation
    public partial class WP_Annotation : CIAnnotation { unsafe public dn* pSPReference; public CIAnnotation m_Object; }
  #endregion
  #region WP_AutoFontsizeHelper
    public partial class WP_AutoFontsizeHelper : CIAutoFontsizeHelper { unsafe public fi* pSPReference; public CIAutoFontsizeHelper m_Object; }
  #endregion
  #region WP_AutoScaleHelper
    public partial class WP_AutoScaleHelper : CIAutoScaleHelper { unsafe public fj* pSPReference; public CIAutoScaleHelper m_Object; }
  #endregion
  #region WP_AxisLabel
    public partial class WP_AxisLabel : CIAxisLabel { unsafe public ct* pSPReference; public CIAxisLabel m_Object; }
  #endregion
  #region WP_BaseObject
    public partial class WP_BaseObject : CIBaseObject { unsafe public au* pSPReference; public CIBaseObject m_Object; }
  #endregion
  #region WP_BufferDisplayObject
    public partial class WP_BufferDisplayObject : CIBufferDisplayObject { unsafe public bk* pSPReference; public CIBufferDisplayObject m_Object; }
  #endregion
  #region WP_ChartDisplaySupplier
    public partial class WP_ChartDisplaySupplier : CIChartDisplaySupplier { unsafe public ef* pSPReference; public CIChartDisplaySupplier m_Object; }
  #endregion
  #region WP_ColorLegend
    public partial class WP_ColorLegend : CIColorLegend { unsafe public ej* pSPReference; public CIColorLegend m_Object; }
  #endregion
  #region WP_ColorMap
    public partial class WP_ColorMap : CIColorMap { unsafe public dj* pSPReference; public CIColorMap m_Object; }
  #endregion
  #region WP_ColorPalette
    public partial class WP_ColorPalette : CIColorPalette { unsafe public cz* pSPReference; public CIColorPalette m_Object; }
  #endregion
  #region WP_ContextGroup
    public partial class WP_ContextGroup : CIContextGroup { unsafe public bb* pSPReference; public CIContextGroup m_Object; }
  #endregion
  #region WP_CoordinateSystem
    public partial class WP_CoordinateSystem : CICoordinateSystem { unsafe public cl* pSPReference; public CICoordinateSystem m_Object; }
  #endregion
  #region WP_CoordinateSystemCartesian
    public partial class WP_CoordinateSystemCartesian : CICoordinateSystemCartesian { unsafe public dg* pSPReference; public CICoordinateSystemCartesian m_Object; }
  #endregion
  #region WP_CoordinateSystemPolar
    public partial class WP_CoordinateSystemPolar : CICoordinateSystemPolar { unsafe public cn* pSPReference; public CICoordinateSystemPolar m_Object; }
  #endregion
  #region WP_CoordinateSystemSmith
    public partial class WP_CoordinateSystemSmith : CICoordinateSystemSmith { unsafe public dk* pSPReference; public CICoordinateSystemSmith m_Object; }
  #endregion
  #region WP_CurveCartesian
    public partial class WP_CurveCartesian : CICurveCartesian { unsafe public cy* pSPReference; public CICurveCartesian m_Object; }
  #endregion
  #region WP_Data2DimArrayD
    public partial class WP_Data2DimArrayD : CIData2DimArray_double { unsafe public el* pSPReference; public CIData2DimArray_double m_Object; }
  #endregion
  #region WP_Data2DimArrayF
    public partial class WP_Data2DimArrayF : CIData2DimArray_float { unsafe public em* pSPReference; public CIData2DimArray_float m_Object; }
  #endregion
  #region WP_Data2DimArrayS
    public partial class WP_Data2DimArrayS : CIData2DimArray_short { unsafe public en* pSPReference; public CIData2DimArray_short m_Object; }
  #endregion
  #region WP_DataArrayD
    public partial class WP_DataArrayD : CIDataArray_double { unsafe public eo* pSPReference; public CIDataArray_double m_Object; }
  #endregion
  #region WP_DataArrayF
    public partial class WP_DataArrayF : CIDataArray_float { unsafe public ep* pSPReference; public CIDataArray_float m_Object; }
  #endregion
  #region WP_DataArrayS
    public partial class WP_DataArrayS : CIDataArray_short { unsafe public eq* pSPReference; public CIDataArray_short m_Object; }
  #endregion
  #region WP_DataEquidistantD
    public partial class WP_DataEquidistantD : CIDataEquidistant_double { unsafe public er* pSPReference; public CIDataEquidistant_double m_Object; }
  #endregion
  #region WP_DataTripleArrayD
    public partial class WP_DataTripleArrayD : CIDataTripleArray_double { unsafe public ew* pSPReference; public CIDataTripleArray_double m_Object; }
  #endregion
  #region WP_DataTripleArrayF
    public partial class WP_DataTripleArrayF : CIDataTripleArray_float { unsafe public ex* pSPReference; public CIDataTripleArray_float m_Object; }
  #endregion
  #region WP_DataTripleArrayS
    public partial class WP_DataTripleArrayS : CIDataTripleArray_short { unsafe public ey* pSPReference; public CIDataTripleArray_short m_Object; }
  #endregion
  #region WP_DataTripleD
    public partial class WP_DataTripleD : CIDataTriple_double { unsafe public es* pSPReference; public CIDataTriple_double m_Object; }
  #endregion
  #region WP_DataTupleArrayD
    public partial class WP_DataTupleArrayD : CIDataTupleArray_double { unsafe public et* pSPReference; public CIDataTupleArray_double m_Object; }
  #endregion
  #region WP_DataTupleArrayF
    public partial class WP_DataTupleArrayF : CIDataTupleArray_float { unsafe public eu* pSPReference; public CIDataTupleArray_float m_Object; }
  #endregion
  #region WP_DataTupleArrayS
    public partial class WP_DataTupleArrayS : CIDataTupleArray_short { unsafe public ev* pSPReference; public CIDataTupleArray_short m_Object; }
  #endregion
  #region WP_DiagramArea
    public partial class WP_DiagramArea : CIDiagramArea { unsafe public co* pSPReference; public CIDiagramArea m_Object; }
  #endregion
  #region WP_DisplayObject
    public partial class WP_DisplayObject : CIDisplayObject { unsafe public bj* pSPReference; public CIDisplayObject m_Object; }
  #endregion
  #region WP_Fac3DChartCartesian
    public partial class WP_Fac3DChartCartesian : CIFac3DChartCartesian { unsafe public ft* pSPReference; public CIFac3DChartCartesian m_Object; }
  #endregion
  #region WP_Fac3DChartCylindrical
    public partial class WP_Fac3DChartCylindrical : CIFac3DChartCylindrical { unsafe public fv* pSPReference; public CIFac3DChartCylindrical m_Object; }
  #endregion
  #region WP_Fac3DChartSpherical
    public partial class WP_Fac3DChartSpherical : CIFac3DChartSpherical { unsafe public fu* pSPReference; public CIFac3DChartSpherical m_Object; }
  #endregion
  #region WP_FacChartCartesian
    public partial class WP_FacChartCartesian : CIFacChartCartesian { unsafe public fq* pSPReference; public CIFacChartCartesian m_Object; }
  #endregion
  #region WP_FacChartPolar
    public partial class WP_FacChartPolar : CIFacChartPolar { unsafe public fr* pSPReference; public CIFacChartPolar m_Object; }
  #endregion
  #region WP_FacChartSmith
    public partial class WP_FacChartSmith : CIFacChartSmith { unsafe public fs* pSPReference; public CIFacChartSmith m_Object; }
  #endregion
  #region WP_FocusControl
    public partial class WP_FocusControl : CIFocusControl { unsafe public fb* pSPReference; public CIFocusControl m_Object; }
  #endregion
  #region WP_FontResource
    public partial class WP_FontResource : CIFontResource { unsafe public cv* pSPReference; public CIFontResource m_Object; }
  #endregion
  #region WP_FontResourceSet
    public partial class WP_FontResourceSet : CIFontResourceSet { unsafe public fk* pSPReference; public CIFontResourceSet m_Object; }
  #endregion
  #region WP_GridCartesian
    public partial class WP_GridCartesian : CIGridCartesian { unsafe public cs* pSPReference; public CIGridCartesian m_Object; }
  #endregion
  #region WP_GridPolar
    public partial class WP_GridPolar : CIGridPolar { unsafe public dm* pSPReference; public CIGridPolar m_Object; }
  #endregion
  #region WP_GridSmith
    public partial class WP_GridSmith : CIGridSmith { unsafe public dl* pSPReference; public CIGridSmith m_Object; }
  #endregion
  #region WP_Histogram
    public partial class WP_Histogram : CIHistogram { unsafe public db* pSPReference; public CIHistogram m_Object; }
  #endregion
  #region WP_HotSpotAnnotation
    public partial class WP_HotSpotAnnotation : CIHotSpotAnnotation { unsafe public dp* pSPReference; public CIHotSpotAnnotation m_Object; }
  #endregion
  #region WP_HotSpotLine
    public partial class WP_HotSpotLine : CIHotSpotLine { unsafe public dd* pSPReference; public CIHotSpotLine m_Object; }
  #endregion
  #region WP_HotSpotObject
    public partial class WP_HotSpotObject : CIHotSpotObject { unsafe public bt* pSPReference; public CIHotSpotObject m_Object; }
  #endregion
  #region WP_HotSpotRange
    public partial class WP_HotSpotRange : CIHotSpotRange { unsafe public de* pSPReference; public CIHotSpotRange m_Object; }
  #endregion
  #region WP_HotSpotSymbol
    public partial class WP_HotSpotSymbol : CIHotSpotSymbol { unsafe public dc* pSPReference; public CIHotSpotSymbol m_Object; }
  #endregion
  #region WP_HotSpotText
    public partial class WP_HotSpotText : CIHotSpotText { unsafe public cd* pSPReference; public CIHotSpotText m_Object; }
  #endregion
  #region WP_Image
    public partial class WP_Image : CIImage { unsafe public fc* pSPReference; public CIImage m_Object; }
  #endregion
  #region WP_ImageData
    public partial class WP_ImageData : CIImageData { unsafe public ck* pSPReference; public CIImageData m_Object; }
  #endregion
  #region WP_LabelFormatter
    public partial class WP_LabelFormatter : CILabelFormatter { unsafe public dh* pSPReference; public CILabelFormatter m_Object; }
  #endregion
  #region WP_LabelFormatterBase
    public partial class WP_LabelFormatterBase : CILabelFormatterBase { unsafe public bh* pSPReference; public CILabelFormatterBase m_Object; }
  #endregion
  #region WP_LabelFormatterDayTime
    public partial class WP_LabelFormatterDayTime : CILabelFormatterDayTime { unsafe public ei* pSPReference; public CILabelFormatterDayTime m_Object; }
  #endregion
  #region WP_LayerDescription
    public partial class WP_LayerDescription : CILayerDescription { unsafe public eg* pSPReference; public CILayerDescription m_Object; }
  #endregion
  #region WP_LayoutCell
    public partial class WP_LayoutCell : CILayoutCell { unsafe public cw* pSPReference; public CILayoutCell m_Object; }
  #endregion
  #region WP_LayoutableItem
    public partial class WP_LayoutableItem : CILayoutableItem { unsafe public fd* pSPReference; public CILayoutableItem m_Object; }
  #endregion
  #region WP_LayoutableObject
    public partial class WP_LayoutableObject : CILayoutableObject { unsafe public be* pSPReference; public CILayoutableObject m_Object; }
  #endregion
  #region WP_Legend
    public partial class WP_Legend : CILegend { unsafe public df* pSPReference; public CILegend m_Object; }
  #endregion
  #region WP_MarkerExt
    public partial class WP_MarkerExt : CIMarkerExt { unsafe public cx* pSPReference; public CIMarkerExt m_Object; }
  #endregion
  #region WP_OffsetManager
    public partial class WP_OffsetManager : CIOffsetManager { unsafe public fe* pSPReference; public CIOffsetManager m_Object; }
  #endregion
  #region WP_PieChart
    public partial class WP_PieChart : CIPieChart { unsafe public ff* pSPReference; public CIPieChart m_Object; }
  #endregion
  #region WP_PolygonList
    public partial class WP_PolygonList : CIPolygonList { unsafe public fg* pSPReference; public CIPolygonList m_Object; }
  #endregion
  #region WP_PolygonShape
    public partial class WP_PolygonShape : CIPolygonShape { unsafe public eh* pSPReference; public CIPolygonShape m_Object; }
  #endregion

}
