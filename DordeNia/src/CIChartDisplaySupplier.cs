using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using System.Drawing;
using CalteVik;

namespace DordeNia
{
  #region CIChartDisplaySupplier

  /// <summary>
  /// Interface for core functionality needed by chart displays
  /// </summary>
  /// <remarks>Contain nothing more than interaction with mouse and interval
  /// timer callbacks, to read out the display of displays and some settings.
  ///
  /// This interface is also intended for experiments to simulate a display
  /// without LIVA. However this is not really usefull in praxis, so one can
  /// omit to implement this.
  ///
  /// Additional settings:
  /// - CaptureDistance, TracePointPassDistance and SelectPositionTolerance
  ///   are determing when a trace gets assigned or a log point trace is continued.
  ///   These are default settings which might be clobbered by user definitions.
  /// </remarks>
  public class CIChartDisplaySupplier:CWrapperHelper, IChartDisplaySupplier
  {
    /// <summary>
    /// Raw pointer to the native supplier object. It is null after the parameterless constructor,
    /// and also after the IntPtr constructor when given IntPtr.Zero. It stays null until a pointer
    /// constructor or SetIFReference assigns it, so any native call through it needs a non-null
    /// value first. The type is written with its namespace so the pointer always has the native
    /// type, whichever type the unqualified IChartDisplaySupplier in the base list resolves to. The
    /// field is public and writable, so any holder of the wrapper can replace the address.
    /// </summary>
    public unsafe CalteVik.IChartDisplaySupplier* Reference;

    public unsafe CIChartDisplaySupplier()
    {
      // The success flag is set only as the last statement of the try block. If anything in the
      // block throws before that, the finally block sees false and calls Dispose(true) before the
      // exception leaves the constructor. Keep success = true as the final statement: any code
      // added after it would run outside this cleanup.
      Boolean success = false;

      try
      {
        // Set explicitly so a wrapper built without an argument starts with no native object,
        // rather than depending on the field default.
        Reference = null;
        success=true;
      }
      finally
      {
        // This runs only when the try block threw before success was set. On normal completion
        // nothing is disposed and the wrapper keeps its pointer.
        if (!success)
          Dispose(true);
      }
    }

    public unsafe CIChartDisplaySupplier(IntPtr Arg)
    {
      Boolean success = false;

      try
      {
        // ToPointer only reinterprets the handle as an address. Nothing checks that it points at a
        // native supplier. Only the address is stored: the native object is not copied and no
        // reference is added to it here.
        Reference =(CalteVik.IChartDisplaySupplier*)Arg.ToPointer();
        success = true;
      }
      finally
      {
        if (!success)
          Dispose(true);
      }
    }

    public unsafe CIChartDisplaySupplier(CalteVik.IChartDisplaySupplier* Arg)
    {
      Boolean success = false;

      try
      {
        // The address is stored as given, so the native object has to stay alive for as long as
        // calls go through this wrapper. A null argument is accepted and leaves the wrapper in the
        // same state as the parameterless constructor.
        Reference = Arg;
        success=true;
      }
      finally
      {
        if (!success)
          Dispose(true);
      }
    }

    public unsafe void SetIFReference(CalteVik.IChartDisplaySupplier* Arg)
    {
      // This replaces the pointer and does nothing else. The previously held native object is
      // neither released nor notified here, and null is accepted. Anything that depended on the
      // old address must be handled before this call.
      Reference = Arg;
    }

    /// <summary>
    /// Get wrapped interface IBaseObject.
    /// </summary>
    private List<string> BaseObject0_Signature()
    {
      // Each *_Signature method builds a new list on every call. The list holds the native
      // argument types as C++ type text, one entry per parameter in call order. A call without
      // parameters gives an empty list, never null. The numbers in the method names run from 0 to
      // 128 in file order without gaps. This call takes no arguments, so the list stays empty.
      List<string> BaseObject0_Argument = new List<string>();
      return BaseObject0_Argument;
    }

    /// <summary>
    /// Set a reference to a (later) created CChartDisplay.
    /// </summary>
    /// <remarks>This will set an own reference to a CChartDisplay, which is internally held by the
    /// wrapper. You do not have to call this functionality yourself, unless you use custom callback
    /// function calls. Those functions must get a reference to the
    /// ChartDisplay they are called by. This reference is retrieved by the passed IChartDisplaySupplier
    /// of those functions.</remarks>
    /// <param name="Display">The new display.</param>
    private List<string> SetChartDisplay1_Signature()
    {
      List<string> SetChartDisplay1_Argument = new List<string>();
 	    // This is a raw pointer, not one of the smart pointers used for coordinate systems and
 	    // base objects below, so the type text ends in a plain '*'.
 	    SetChartDisplay1_Argument.Add("CalteVik::CChartDisplay*");      
      return SetChartDisplay1_Argument;
    }

    /// <summary>
    /// Sets pointer to the IChartDisplaySupplierCallback instance
    /// </summary>
    /// <param name="Callback">Pointer to the callback handler (chart display manager)</param>
    ///
    private List<string> SetIChartDisplaySupplierCallback2_Signature()
    {
      List<string> SetIChartDisplaySupplierCallback2_Argument = new List<string>();
 	    // The callback handler is passed as a raw interface pointer, also without a smart pointer.
 	    SetIChartDisplaySupplierCallback2_Argument.Add("CalteVik::IChartDisplaySupplierCallback*");      
      return SetIChartDisplaySupplierCallback2_Argument;
    }

    /// <summary>
    /// Get pointer to the IInputDeviceEventHandling instance.
    /// </summary>
    private List<string> GetInputDeviceEventHandling3_Signature()
    {
      List<string> GetInputDeviceEventHandling3_Argument = new List<string>();
      return GetInputDeviceEventHandling3_Argument;
    }

    /// <summary>
    /// Get pointer to the IDragDropHandling instance.
    /// </summary>
    private List<string> GetDragDropHandling4_Signature()
    {
      List<string> GetDragDropHandling4_Argument = new List<string>();
      return GetDragDropHandling4_Argument;
    }

    /// <summary>
    /// Callback function to process pinching gesture action.
    /// </summary>
    /// <param name="MiddlePoint">Center of input devices</param>
    /// <param name="Distance">Distance between touch device</param>
    /// <param name="State">State of pinching.</param>
    private List<string> doPinchGesture5_Signature()
    {
      List<string> doPinchGesture5_Argument = new List<string>();
 	    // This list has four entries, although the parameter notes above name three. The modifier
 	    // key type comes last, after the gesture state. Both the centre point and the distance use
 	    // float, so fractional values pass through unchanged.
 	    doPinchGesture5_Argument.Add("CalteVik::CPoint<float>");
	    doPinchGesture5_Argument.Add("float");
	    doPinchGesture5_Argument.Add("CalteVik::IInputDeviceEventHandling::GestureState");
	    doPinchGesture5_Argument.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");      

      return doPinchGesture5_Argument;
    }

    /// <summary>
    /// Set the state of the Supplier
    /// </summary>
    /// <param name="NewState">The new state</param>
    private List<string> SetSupplierState6_Signature()
    {
      List<string> SetSupplierState6_Argument = new List<string>();
 	    // The state enum is nested in the native supplier interface, so the type text names it
 	    // through that scope.
 	    SetSupplierState6_Argument.Add("CalteVik::IChartDisplaySupplier::SupplierState");      
      return SetSupplierState6_Argument;
    }

    /// <summary>
    /// Get the state of the Supplier
    /// </summary>
    private List<string> GetSupplierState7_Signature()
    {
      List<string> GetSupplierState7_Argument = new List<string>();
      return GetSupplierState7_Argument;
    }

    /// <summary>
    /// Find the object nearest to the given point.
    /// </summary>
    /// <param name="Position">Position where to search for an object</param>
    /// <param name="StayInBorders">If false the search is executed in the embedding
    /// coordinate system else only within the coordinate system themselves.</param>
    /// <param name="SelectionAlgorithm">Way to find the object in the view area</param>
    private List<string> FindBestObject8_Signature()
    {
      List<string> FindBestObject8_Argument = new List<string>();
 	    // The order is point, then bool, then int. FindAndStoreBestObject9 lists exactly the same
 	    // types. The selection algorithm goes in as a plain int here, while
 	    // SetSelectionAlgorithm22 uses the SelectionAlgorithm enum type.
 	    FindBestObject8_Argument.Add("CalteVik::CPoint<float>");
	    FindBestObject8_Argument.Add("bool");
	    FindBestObject8_Argument.Add("int");      

      return FindBestObject8_Argument;
    }

    /// <summary>
    /// Find the object nearest to the given point.
    /// </summary>
    /// <param name="Position">Position where to search for an object</param>
    /// <param name="StayInBorders">If false the search is executed in the embedding
    /// coordinate system else only within the coordinate system themselves.</param>
    /// <param name="SelectionAlgorithm">Way to find the object in the view area</param>
    private List<string> FindAndStoreBestObject9_Signature()
    {
      List<string> FindAndStoreBestObject9_Argument = new List<string>();
 	    // These entries are identical to FindBestObject8. The two calls cannot be told apart by
 	    // this list alone.
 	    FindAndStoreBestObject9_Argument.Add("CalteVik::CPoint<float>");
	    FindAndStoreBestObject9_Argument.Add("bool");
	    FindAndStoreBestObject9_Argument.Add("int");      

      return FindAndStoreBestObject9_Argument;
    }
 
    /// <summary>
    /// Get index (or framecounter value) of uppermost ObjectArtist at Position:
    /// Every coordinate system is asked which object it covers.
    /// Find the uppermost object and return its index.
    /// </summary>
    /// <param name="Position">Position on screen to search the uppermost object for</param>
    /// <param name="Active">If true the active CoordinateSystem is used to search for the nearest object.
    /// If false the best ObjectArtist is returned.</param>
    /// <remarks>If there are several charts/object present at the given position
    /// only the index of the object in the uppermost chart is returned.</remarks>
    private List<string> GetActiveObject10_Signature()
    {
      List<string> GetActiveObject10_Argument = new List<string>();
 	    // The list holds a single int. The Position and Active parameters described above do not
 	    // appear as separate entries.
 	    GetActiveObject10_Argument.Add("int");      

      return GetActiveObject10_Argument;
    }

    /// <summary>
    /// Find a coordinate system at Position.
    /// </summary>
    /// <param name="Position">Screen position to search a coordinate system</param>
    private List<string> FindCoordSystem11_Signature()
    {
      List<string> FindCoordSystem11_Argument = new List<string>();
 	    // The smart pointer for the coordinate system comes first and the search position second.
 	    // This is the reverse of the point-first order that FindBestObject8 uses.
 	    FindCoordSystem11_Argument.Add("CalteVik::CSmartPtr<CalteVik::CCoordinateSystem,CalteVik::ICoordinateSystem>");
	    FindCoordSystem11_Argument.Add("CalteVik::CPoint<float>");      

      return FindCoordSystem11_Argument;
    }

    /// <summary>
    /// Set the default mouse move action.
    /// </summary>
    /// <remarks>If the supplier contains only one coordinate system this is set to the
    /// chart move action. If there are several coordinate systems this is the diagram move action.
    /// You can change this behaviour in overriding #doMouseMove.</remarks>
    /// <param name="NewAction">The new action.</param>
    private List<string> SetDefaultMouseMoveAction12_Signature()
    {
      List<string> SetDefaultMouseMoveAction12_Argument = new List<string>();
 	    // The default action and the current action (SetMouseMoveAction14) take the same enum
 	    // type.
 	    SetDefaultMouseMoveAction12_Argument.Add("CalteVik::IChartDisplaySupplier::MouseMoveAction");      
      return SetDefaultMouseMoveAction12_Argument;
    }

    /// <summary>
    /// Get the current default mouse move action.
    /// </summary>
    /// <returns>Default mouse move action</returns>
    private List<string> GetDefaultMouseMoveAction13_Signature()
    {
      List<string> GetDefaultMouseMoveAction13_Argument = new List<string>();
      return GetDefaultMouseMoveAction13_Argument;
    }

    /// <summary>
    /// Set current mouse move action.
    /// </summary>
    /// <param name="NewAction">The new action.</param>
    private List<string> SetMouseMoveAction14_Signature()
    {
      List<string> SetMouseMoveAction14_Argument = new List<string>();
 	    SetMouseMoveAction14_Argument.Add("CalteVik::IChartDisplaySupplier::MouseMoveAction");      
      return SetMouseMoveAction14_Argument;
    }

    /// <summary>
    /// Get current mouse move action.
    /// </summary>
    /// <returns>Current mouse move action</returns>
    private List<string> GetMouseMoveAction15_Signature()
    {
      List<string> GetMouseMoveAction15_Argument = new List<string>();
      return GetMouseMoveAction15_Argument;
    }

    /// <summary>
    /// Set current mouse wheel action.
    /// </summary>
    /// <param name="NewAction">The new action.</param>
    private List<string> SetMouseWheelAction16_Signature()
    {
      List<string> SetMouseWheelAction16_Argument = new List<string>();
 	    // The wheel action uses its own enum, separate from the move action enum.
 	    SetMouseWheelAction16_Argument.Add("CalteVik::IChartDisplaySupplier::MouseWheelAction");      
      return SetMouseWheelAction16_Argument;
    }

    /// <summary>
    /// Get current mouse wheel action.
    /// </summary>
    /// <returns>Current mouse wheel action</returns>
    private List<string> GetMouseWheelAction17_Signature()
    {
      List<string> GetMouseWheelAction17_Argument = new List<string>();
      return GetMouseWheelAction17_Argument;
    }

    /// <summary>
    /// Set the default pinch gesture action.
    /// </summary>
    /// <param name="NewAction">The new action.</param>
    private List<string> SetPinchGestureAction18_Signature()
    {
      List<string> SetPinchGestureAction18_Argument = new List<string>();
 	    // The pinch action also has its own enum type.
 	    SetPinchGestureAction18_Argument.Add("CalteVik::IChartDisplaySupplier::PinchGestureAction");      
      return SetPinchGestureAction18_Argument;
    }

    /// <summary>
    /// Get the current default pinch gesture action.
    /// </summary>
    /// <returns>Default pinch gesture action</returns>
    private List<string> GetPinchGestureAction19_Signature()
    {
      List<string> GetPinchGestureAction19_Argument = new List<string>();
      return GetPinchGestureAction19_Argument;
    }
    /// <summary>
    /// Set whether double click causes zooming undo to the original values.
    /// </summary>
    /// <param name="TrueFalse">Switch whether double click causes zooming undo</param>
    private List<string> SetEnableDoubleClickUndoZoom20_Signature()
    {
      List<string> SetEnableDoubleClickUndoZoom20_Argument = new List<string>();
 	    // A single bool switches double-click zoom undo.
 	    SetEnableDoubleClickUndoZoom20_Argument.Add("bool");      
      return SetEnableDoubleClickUndoZoom20_Argument;
    }

    /// <summary>
    /// Get whether double click causes zooming undo to the original values.
    /// </summary>
    /// <returns>Switch whether double click causes zooming undo</returns>
    private List<string> GetEnableDoubleClickUndoZoom21_Signature()
    {
      List<string> GetEnableDoubleClickUndoZoom21_Argument = new List<string>();
      return GetEnableDoubleClickUndoZoom21_Argument;
    }

    /// <summary>
    /// Set the algorithm to find object at given position.
    /// </summary>
    /// <param name="NewSelectionAlgorithm">How to find an object at a given position</param>
    private List<string> SetSelectionAlgorithm22_Signature()
    {
      List<string> SetSelectionAlgorithm22_Argument = new List<string>();
 	    // Here the selection algorithm is typed as the enum.
 	    SetSelectionAlgorithm22_Argument.Add("CalteVik::IChartDisplaySupplier::SelectionAlgorithm");      
      return SetSelectionAlgorithm22_Argument;
    }

    /// <summary>
    /// Get the algorithm to find object at given position.
    /// </summary>
    /// <returns>How to find an object at a given position</returns>
    private List<string> GetSelectionAlgorithm23_Signature()
    {
      List<string> GetSelectionAlgorithm23_Argument = new List<string>();
      return GetSelectionAlgorithm23_Argument;
    }

    /// <summary>
    /// Set pixel distance to ensure that you really get an error plot (or metric result) if you click on it.
    /// </summary>
    /// <param name="Val">The new tolerance in pixel</param>
    private List<string> SetSelectPositionTolerance24_Signature()
    {
      List<string> SetSelectPositionTolerance24_Argument = new List<string>();
 	    // This tolerance is a signed int, whereas the move and detach distances below are unsigned
 	    // int.
 	    SetSelectPositionTolerance24_Argument.Add("int");      
      return SetSelectPositionTolerance24_Argument;
    }

    /// <summary>
    /// Get pixel distance to ensure that you really get an error plot (or metric result) if you click on it.
    /// </summary>
    /// <returns>The current tolerance in pixel</returns>
    private List<string> GetSelectPositionTolerance25_Signature()
    {
      List<string> GetSelectPositionTolerance25_Argument = new List<string>();
      return GetSelectPositionTolerance25_Argument;
    }

    /// <summary>
    /// Set the minimum mouse movement before a trace is created when the "Create Trace" mouse move action is active.
    /// </summary>
    /// <remarks>The value is takken as default for all input surpliers. For each supplier you can however specify
    /// a different value explicitely
    /// </remarks>
    /// <param name="Val">Value to set</param>
    private List<string> SetCaptureDistance26_Signature()
    {
      List<string> SetCaptureDistance26_Argument = new List<string>();
 	    // This is a signed int, like the select tolerance.
 	    SetCaptureDistance26_Argument.Add("int");      
      return SetCaptureDistance26_Argument;
    }

    /// <summary>
    /// Get the minimum mouse movement before a trace is created when the "Create Trace" mouse move action is active.
    /// </summary>
    /// <returns>Current value in use</returns>
    private List<string> GetCaptureDistance27_Signature()
    {
      List<string> GetCaptureDistance27_Argument = new List<string>();
      return GetCaptureDistance27_Argument;
    }

    /// <summary>
    /// Set the minimum mouse movement before a trace is not created anymore when the "Create Trace" mouse move action is active.
    /// </summary>
    /// <remarks>The value is takken as default for all input surpliers. For each supplier you can however specify
    /// a different value explicitely
    /// </remarks>
    /// <param name="Val">Value to set</param>
    private List<string> SetTraceAssignDecisionTime28_Signature()
    {
      List<string> SetTraceAssignDecisionTime28_Argument = new List<string>();
 	    // This is also a signed int.
 	    SetTraceAssignDecisionTime28_Argument.Add("int");      
      return SetTraceAssignDecisionTime28_Argument;
    }

    /// <summary>
    /// Get the minimum mouse movement before a trace is not created anymore when the "Create Trace" mouse move action is active.
    /// </summary>
    /// <returns>Current value in use</returns>
    private List<string> GetTraceAssignDecisionTime29_Signature()
    {
      List<string> GetTraceAssignDecisionTime29_Argument = new List<string>();
      return GetTraceAssignDecisionTime29_Argument;
    }

    /// <summary>
    /// Sets the pixel distance at which a movement is recognized at a device.
    /// </summary>
    /// <remarks>
    /// The value is taken as default for all input suppliers. For each supplier you can
    /// however specify a different value explicitly
    /// </remarks>
    /// <param name="x">x Pixel distance to be used in x direction</param>
    /// <param name="y">y Pixel distance to be used in y direction</param>
    private List<string> SetMinPixelDistanceForMove30_Signature()
    {
      List<string> SetMinPixelDistanceForMove30_Argument = new List<string>();
 	    // Both values are unsigned int, x first, then y. A negative number has no native
 	    // counterpart. If one were cast to this type unchecked it would wrap, so -1 would become
 	    // 4294967295 in a 32-bit unsigned int.
 	    SetMinPixelDistanceForMove30_Argument.Add("unsigned int");
	    SetMinPixelDistanceForMove30_Argument.Add("unsigned int");      
      return SetMinPixelDistanceForMove30_Argument;
    }

    /// <summary>
    /// Gets the pixel distance at which a movement is recognized at a device.
    /// </summary>
    /// <param name="x">x Pixel distance to be used in x direction</param>
    /// <param name="y">y Pixel distance to be used in y direction</param>
    private List<string> GetMinPixelDistanceForMove31_Signature()
    {
      List<string> GetMinPixelDistanceForMove31_Argument = new List<string>();
 	    // Unlike most getters in this class, this one lists arguments. They are the two unsigned
 	    // int values for x and y, in the same order as the setter, through which the native side
 	    // hands back the distances.
 	    GetMinPixelDistanceForMove31_Argument.Add("unsigned int");
	    GetMinPixelDistanceForMove31_Argument.Add("unsigned int");      
      return GetMinPixelDistanceForMove31_Argument;
    }

    /// <summary>
    /// Sets the pixel distance at which a movement is recognized to detach a trace point marker.
    /// </summary>
    /// <remarks>
    /// The value is taken as default for all input suppliers. For each supplier you can
    /// however specify a different value explicitly
    /// </remarks>
    /// <param name="x">x Pixel distance to be used in x direction</param>
    /// <param name="y">y Pixel distance to be used in y direction</param>
    private List<string> SetPixelDistanceForDetachMarker32_Signature()
    {
      List<string> SetPixelDistanceForDetachMarker32_Argument = new List<string>();
 	    // There are two unsigned int values, x then y, as for the move distance. The same wrap on
 	    // a negative value applies.
 	    SetPixelDistanceForDetachMarker32_Argument.Add("unsigned int");
	    SetPixelDistanceForDetachMarker32_Argument.Add("unsigned int");      
      return SetPixelDistanceForDetachMarker32_Argument;
    }

    /// <summary>
    /// Gets the pixel distance at which a movement is recognized to detach a trace point marker.
    /// </summary>
    /// <param name="x">x Pixel distance to be used in x direction</param>
    /// <param name="y">y Pixel distance to be used in y direction</param>
    private List<string> GetPixelDistanceForDetachMarker33_Signature()
    {
      List<string> GetPixelDistanceForDetachMarker33_Argument = new List<string>();
 	    // As with the move distance getter, the x and y values come back through the two listed
 	    // parameters.
 	    GetPixelDistanceForDetachMarker33_Argument.Add("unsigned int");
	    GetPixelDistanceForDetachMarker33_Argument.Add("unsigned int");      
      return GetPixelDistanceForDetachMarker33_Argument;
    }

    /// <summary>
    /// Set minimum magnification started for zoom.
    /// </summary>
    /// <remarks>
    /// If you compare this value to .net you divide the inXOffset and inYOffset values through the actual
    /// zoom factor.<p></p>
    ///
    /// So if you zoom into a diagram with very large zoom factor, the minimum zoom is extended.
    /// If you want to avoid this set #useRelativePanningSymbols "false".
    /// </remarks>
    /// <param name="NewMagnification">The new magnification.</param>
    private List<string> SetMinMagnifyForZoom34_Signature()
    {
      List<string> SetMinMagnifyForZoom34_Argument = new List<string>();
 	    // This is a double, so fractional magnifications such as 1.5 can be set.
 	    SetMinMagnifyForZoom34_Argument.Add("double");      
      return SetMinMagnifyForZoom34_Argument;
    }

    /// <summary>
    /// Get minimum magnification started for zoom.
    /// </summary>
    /// <returns>Current value.</returns>
    private List<string> GetMinMagnifyForZoom35_Signature()
    {
      List<string> GetMinMagnifyForZoom35_Argument = new List<string>();
      return GetMinMagnifyForZoom35_Argument;
    }

    /// <summary>
    /// Set maximum allowed magnification.
    /// </summary>
    /// <remarks>
    /// Defaults to 500% (5.0). An percent value is calculated by multiplying 100.0
    /// and subtracting 100.0.
    /// </remarks>
    /// <param name="NewMagnification">The new magnification.</param>
    private List<string> SetMaxMagnifyLimit36_Signature()
    {
      List<string> SetMaxMagnifyLimit36_Argument = new List<string>();
 	    // The upper magnification limit is a double.
 	    SetMaxMagnifyLimit36_Argument.Add("double");      
      return SetMaxMagnifyLimit36_Argument;
    }

    /// <summary>
    /// Get maximum allowed magnification.
    /// </summary>
    /// <remarks>
    /// Defaults to 500% (5.0). An percent value is calculated by multiplying 100.0
    /// and subtracting 100.0.
    /// </remarks>
    /// <returns>The current magnification.</returns>
    private List<string> GetMaxMagnifyLimit37_Signature()
    {
      List<string> GetMaxMagnifyLimit37_Argument = new List<string>();
      return GetMaxMagnifyLimit37_Argument;
    }

    /// <summary>
    /// Set multiplicator to increase/decrease magnification with mouse wheel.
    /// </summary>
    //  The factor is defaulted to 1.1.
    //  This gives a 10% percent zoom for one mouse wheel degree.
    /// <param name="NewFactor">The new factor.</param>
    private List<string> SetWheelMagnifyFactor38_Signature()
    {
      List<string> SetWheelMagnifyFactor38_Argument = new List<string>();
 	    // The factor is a double multiplier. For example, a factor of 1.1 turns a magnification of
 	    // 2.0 into 2.2 for one step up.
 	    SetWheelMagnifyFactor38_Argument.Add("double");      
      return SetWheelMagnifyFactor38_Argument;
    }

    /// <summary>
    /// Get multiplicator to increase/decrease magnification with mouse wheel.
    /// </summary>
    //  The factor is defaulted to 1.1.
    //  This gives a 10% percent zoom for one mouse wheel degree.
    /// <returns>The current factor.</returns>
    private List<string> GetWheelMagnifyFactor39_Signature()
    {
      List<string> GetWheelMagnifyFactor39_Argument = new List<string>();
      return GetWheelMagnifyFactor39_Argument;
    }

    /// <summary>
    /// Set the policy at which zoom rectangle is calculated
    /// </summary>
    //
    // Defaulted to CENTER_POINT
    /// <param name="NewPolicy">The new policy for zoom start</param>
    private List<string> SetZoomStartPolicy40_Signature()
    {
      List<string> SetZoomStartPolicy40_Argument = new List<string>();
 	    // The zoom start policy is a nested enum of the native supplier interface.
 	    SetZoomStartPolicy40_Argument.Add("CalteVik::IChartDisplaySupplier::ZoomStartPolicy");      
      return SetZoomStartPolicy40_Argument;
    }

    /// <summary>
    /// Get the policy at which zoom rectangle is calculated
    /// </summary>
    //
    // Defaulted to CENTER_POINT
    /// <returns>The current policy for zoom start</returns>
    private List<string> GetZoomStartPolicy41_Signature()
    {
      List<string> GetZoomStartPolicy41_Argument = new List<string>();
      return GetZoomStartPolicy41_Argument;
    }

    /// <summary>
    /// Set the maximum number of mouse movements per second above which
    /// move actions will be discarded.
    /// </summary>
    /// Default is 25
    /// <param name="Val">The new minimum time</param>
    private List<string> SetMaxEventsPerSecond42_Signature()
    {
      List<string> SetMaxEventsPerSecond42_Argument = new List<string>();
 	    // The limit is an unsigned int count per second. At the documented default of 25, that is
 	    // one accepted move per 1000 / 25 = 40 ms on average. Moves beyond that rate are the ones
 	    // described as discarded.
 	    SetMaxEventsPerSecond42_Argument.Add("unsigned int");      
      return SetMaxEventsPerSecond42_Argument;
    }

    /// <summary>
    /// Get the maximum number of mouse movements per second above which
    /// move actions will be discarded.
    /// </summary>
    /// Default is 25
    private List<string> GetMaxEventsPerSecond43_Signature()
    {
      List<string> GetMaxEventsPerSecond43_Argument = new List<string>();
      return GetMaxEventsPerSecond43_Argument;
    }

    /// <summary>
    /// Set whether left mouse button up should accept changes in zome actions or only in mouse move actions.
    /// </summary>
    /// <param name="Accept">If true, changes are always accepted at left mouse button down and up</param>
    private List<string> SetButtonUpDoesAccept44_Signature()
    {
      List<string> SetButtonUpDoesAccept44_Argument = new List<string>();
 	    // A single bool.
 	    SetButtonUpDoesAccept44_Argument.Add("bool");      
      return SetButtonUpDoesAccept44_Argument;
    }

    /// <summary>
    /// Get whether left mouse button up should accept changes in zome actions or only in mouse move actions.
    /// </summary>
    /// <returns>If true, changes are always accepted at left mouse button down and up</returns>
    private List<string> GetButtonUpDoesAccept45_Signature()
    {
      List<string> GetButtonUpDoesAccept45_Argument = new List<string>();
      return GetButtonUpDoesAccept45_Argument;
    }

    /// <summary>
    /// Set whether the viewport should be limited to the scaling dimension.
    /// </summary>
    /// <remarks>Default is true.</remarks>
    /// <param name="LimitViewport">If true, viewport is limited to scaling</param>
    private List<string> SetLimitViewportToScale46_Signature()
    {
      List<string> SetLimitViewportToScale46_Argument = new List<string>();
 	    // A single bool.
 	    SetLimitViewportToScale46_Argument.Add("bool");      
      return SetLimitViewportToScale46_Argument;
    }

    /// <summary>
    /// Get whether the viewport should be limited to the scaling dimension.
    /// </summary>
    /// <remarks>Default is true.</remarks>
    /// <returns>If true, viewport is limited to scaling</returns>
    private List<string> GetLimitViewportToScale47_Signature()
    {
      List<string> GetLimitViewportToScale47_Argument = new List<string>();
      return GetLimitViewportToScale47_Argument;
    }
    /// <summary>
    /// Set whether scales should always run in zoom mode.
    /// </summary>
    /// <remarks>When zoom mode is enabled the zoom values are based on
    /// ther current "zoom coordinate system" even if #zoomDirection is set to zero.<p></p></remarks>
    private List<string> SetScalesAlwaysZoom48_Signature()
    {
      List<string> SetScalesAlwaysZoom48_Argument = new List<string>();
 	    // A single bool.
 	    SetScalesAlwaysZoom48_Argument.Add("bool");      
      return SetScalesAlwaysZoom48_Argument;
    }

    /// <summary>
    /// Get whether scales should always run in zoom mode.
    /// </summary>
    /// <remarks>When zoom mode is enabled the zoom values are based on
    /// ther current "zoom coordinate system" even if #zoomDirection is set to zero.<p></p></remarks>
    private List<string> GetScalesAlwaysZoom49_Signature()
    {
      List<string> GetScalesAlwaysZoom49_Argument = new List<string>();
      return GetScalesAlwaysZoom49_Argument;
    }
    /// <summary>
    /// Set whether scaling disables automatic scaling.
    /// </summary>
    //
    //  Applying an interactive of the diagram will always lead to disabled autoscale
    //  mode, when ths method is invoked with Squelch set to false.
    /// <param name="Squelch">True if scaling should disable automatic scaling.</param>
    private List<string> SetScalingDisablesAutoscale50_Signature()
    {
      List<string> SetScalingDisablesAutoscale50_Argument = new List<string>();
 	    // The bool is named Squelch in the notes above. True selects the disabling behaviour.
 	    SetScalingDisablesAutoscale50_Argument.Add("bool");      
      return SetScalingDisablesAutoscale50_Argument;
    }

    /// <summary>
    /// Get whether scaling disables automatic scaling.
    /// </summary>
    /// <returns>True if scaling should disable automatic scaling.</returns>
    private List<string> GetScalingDisablesAutoscale51_Signature()
    {
      List<string> GetScalingDisablesAutoscale51_Argument = new List<string>();
      return GetScalingDisablesAutoscale51_Argument;
    }

    /// <summary>
    /// Set whether scaling operations should disable the displayed area.
    /// </summary>
    /// <param name="Squelch">True if scaling should disable automatic scaling x-direction.</param>
    /// <param name="Squelch">True if scaling should disable automatic scaling y-direction.</param>
    private List<string> SetScalingMoveAxisRegion52_Signature()
    {
      List<string> SetScalingMoveAxisRegion52_Argument = new List<string>();
 	    // There are two bools, the x direction first and then y. The getter below has the same
 	    // pair in the same order.
 	    SetScalingMoveAxisRegion52_Argument.Add("bool");
	    SetScalingMoveAxisRegion52_Argument.Add("bool");      
      return SetScalingMoveAxisRegion52_Argument;
    }

    /// <summary>
    /// Get whether scaling operations should disable the displayed area.
    /// </summary>
    /// <param name="Squelch">True if scaling should disable automatic scaling x-direction.</param>
    /// <param name="Squelch">True if scaling should disable automatic scaling y-direction.</param>
    private List<string> GetScalingMoveAxisRegion53_Signature()
    {
      List<string> GetScalingMoveAxisRegion53_Argument = new List<string>();
 	    // This getter lists the same two bools, which come back through the parameters.
 	    GetScalingMoveAxisRegion53_Argument.Add("bool");
	    GetScalingMoveAxisRegion53_Argument.Add("bool");      
      return GetScalingMoveAxisRegion53_Argument;
    }

    /// <summary>
    /// Set rectangle info string to select an object in AFTER the next mouse move event was passed on to an artist
    /// </summary>
    /// <param name="Rect">The new Rect info</param>
    private List<string> SetZoomRect54_Signature()
    {
      List<string> SetZoomRect54_Argument = new List<string>();
 	    // The rectangle is passed as char* text, not as a point or rectangle type.
 	    SetZoomRect54_Argument.Add("char*");      
      return SetZoomRect54_Argument;
    }

    /// <summary>
    /// Get rectangle info string to select an object in AFTER the next mouse move event was passed on to an artist
    /// </summary>
    /// <returns>Rectangle in the diagram coordinates</returns>
    private List<string> GetZoomRect55_Signature()
    {
      List<string> GetZoomRect55_Argument = new List<string>();
      return GetZoomRect55_Argument;
    }

    /// <summary>
    /// Set the direction of zoom
    /// </summary>
    /// <param name="NewDirection">The new direction</param>
    private List<string> SetZoomDirection56_Signature()
    {
      List<string> SetZoomDirection56_Argument = new List<string>();
 	    // This enum also appears as an entry in the ZoomByRect125, ScaleByPinchPan126 and
 	    // ScaleByDragging127 lists.
 	    SetZoomDirection56_Argument.Add("CalteVik::IChartDisplaySupplier::ZoomDirection");      
      return SetZoomDirection56_Argument;
    }

    /// <summary>
    /// Get the direction of zoom
    /// </summary>
    /// <returns>Current zoom direction</returns>
    private List<string> GetZoomDirection57_Signature()
    {
      List<string> GetZoomDirection57_Argument = new List<string>();
      return GetZoomDirection57_Argument;
    }

    /// <summary>
    /// Set which charts should be included in zooming (or panning)
    /// </summary>
    /// <param name="NewSetting"> The new setting</param>
    private List<string> SetZoomMultipleDiagrams58_Signature()
    {
      List<string> SetZoomMultipleDiagrams58_Argument = new List<string>();
 	    // The choice of which diagrams to include is a nested enum.
 	    SetZoomMultipleDiagrams58_Argument.Add("CalteVik::IChartDisplaySupplier::ZoomMultipleDiagrams");      
      return SetZoomMultipleDiagrams58_Argument;
    }

    /// <summary>
    /// Get which charts should be included in zooming (or panning)
    /// </summary>
    /// <returns>Current zoom setting</returns>
    private List<string> GetZoomMultipleDiagrams59_Signature()
    {
      List<string> GetZoomMultipleDiagrams59_Argument = new List<string>();
      return GetZoomMultipleDiagrams59_Argument;
    }
    /// <summary>
    /// Set the list of symbols for ObjectArtists which also should be zoomed.
    /// </summary>
    /// <remarks>This function is especially usefull if you want to zoom additional diagrams.<p></p></remarks>
    /// <param name="zoomObjs">A list of pointers to null byte strings. The list must be embedded in curly
    /// brackets. It is safe to pass a \c NULL pointer. This disables the backup symbols held by the supplier.</param>
    private List<string> SetZoomOverviewObjects60_Signature()
    {
      List<string> SetZoomOverviewObjects60_Argument = new List<string>();
 	    // The vector stores pointers to char, not copies of the text. Each entry refers to a
 	    // null-terminated string owned elsewhere. The type text keeps the full allocator argument
 	    // and the space in '> >' exactly as written. These are plain strings and nothing in this
 	    // file normalises them.
 	    SetZoomOverviewObjects60_Argument.Add("std::vector<char const *,std::allocator<char const *> >");      
      return SetZoomOverviewObjects60_Argument;
    }

    /// <summary>
    /// Get the currently active list of symbols for ObjectArtists which also should be zoomed.
    /// </summary>
    /// <remarks>This function is especially usefull if you want to zoom additional diagrams.<p></p></remarks>
    /// <param name="zoomObjs">A pointer to list of pointers to null byte strings.
    /// The returned list is embedded in curly brackets.</param>
    private List<string> GetZoomOverviewObjects61_Signature()
    {
      List<string> GetZoomOverviewObjects61_Argument = new List<string>();
 	    // This getter lists the same vector type as the setter. The list of symbols is handed back
 	    // through that parameter, not as a separate entry.
 	    GetZoomOverviewObjects61_Argument.Add("std::vector<char const *,std::allocator<char const *> >");      
      return GetZoomOverviewObjects61_Argument;
    }

    /// <summary>
    /// Set whether clicking into a zoom overview diagram should also move the viewport
    /// </summary>
    /// <param name="ClickMoves"> The new setting</param>
    private List<string> SetClickZoomOverviewMovesViewport62_Signature()
    {
      List<string> SetClickZoomOverviewMovesViewport62_Argument = new List<string>();
 	    // A single bool.
 	    SetClickZoomOverviewMovesViewport62_Argument.Add("bool");      
      return SetClickZoomOverviewMovesViewport62_Argument;
    }

    /// <summary>
    /// Get the current setting for moving viewport when clicking into zoom overview diagram
    /// </summary>
    /// <returns>Current setting</returns>
    private List<string> GetClickZoomOverviewMovesViewport63_Signature()
    {
      List<string> GetClickZoomOverviewMovesViewport63_Argument = new List<string>();
      return GetClickZoomOverviewMovesViewport63_Argument;
    }

    /// <summary>
    /// Set whether scaling symbols belonging together should be aligned to the same symbol
    /// subset.
    /// </summary>
    /// <param name="Align"> The new setting</param>
    private List<string> SetAlignScalingSymbolsWithAxis64_Signature()
    {
      List<string> SetAlignScalingSymbolsWithAxis64_Argument = new List<string>();
 	    // A single bool.
 	    SetAlignScalingSymbolsWithAxis64_Argument.Add("bool");      
      return SetAlignScalingSymbolsWithAxis64_Argument;
    }

    /// <summary>
    /// Get whether scaling symbols belonging together should be aligned to the same symbol
    /// subset.
    /// </summary>
    /// <returns>Current setting</returns>
    private List<string> GetAlignScalingSymbolsWithAxis65_Signature()
    {
      List<string> GetAlignScalingSymbolsWithAxis65_Argument = new List<string>();
      return GetAlignScalingSymbolsWithAxis65_Argument;
    }
    /// <summary>
    /// Set the list of axis symbols used as backup symbol of the affected coordinates for horizontal scaling.
    /// </summary>
    /// <param name="symbols"> List of symbols to scale in X direction.</param>
    private List<string> SetScalingSymbolsX66_Signature()
    {
      List<string> SetScalingSymbolsX66_Argument = new List<string>();
 	    // This is the same vector type as the overview objects, for X scaling. The five symbol
 	    // lists use identical type text and differ only by call: X scaling, X viewport, Y scaling,
 	    // Y viewport and radius scaling. There is no radius viewport pair.
 	    SetScalingSymbolsX66_Argument.Add("std::vector<char const *,std::allocator<char const *> >");      
      return SetScalingSymbolsX66_Argument;
    }

    /// <summary>
    /// Get the list of axis symbols used as backup symbol of the affected coordinates for horizontal scaling.
    /// </summary>
    /// <returns>List of symbols to scale in X direction.</returns>
    private List<string> GetScalingSymbolsX67_Signature()
    {
      // The getter takes the vector as its single parameter, mirroring the setter.
      List<string> GetScalingSymbolsX67_Argument = new List<string>();
 	    GetScalingSymbolsX67_Argument.Add("std::vector<char const *,std::allocator<char const *> >");      
      return GetScalingSymbolsX67_Argument;
    }

    /// <summary>
    /// Set the list of axis symbols used as backup symbol of the affected coordinates for horizontal panning.
    /// </summary>
    /// <param name="symbols"> List of symbols to pan in X direction.</param>
    private List<string> SetViewportSymbolsX68_Signature()
    {
      List<string> SetViewportSymbolsX68_Argument = new List<string>();
 	    // The X viewport list is separate from the X scaling list above, so panning and scaling
 	    // can name different axes.
 	    SetViewportSymbolsX68_Argument.Add("std::vector<char const *,std::allocator<char const *> >");      
      return SetViewportSymbolsX68_Argument;
    }

    /// <summary>
    /// Get the list of axis symbols used as backup symbol of the affected coordinates for horizontal panning.
    /// </summary>
    /// <returns>List of symbols to pan in X direction.</returns>
    private List<string> GetViewportSymbolsX69_Signature()
    {
      List<string> GetViewportSymbolsX69_Argument = new List<string>();
 	    GetViewportSymbolsX69_Argument.Add("std::vector<char const *,std::allocator<char const *> >");      
      return GetViewportSymbolsX69_Argument;
    }
 
    /// <summary>
    /// Set the list of axis symbols used as backup symbol of the affected coordinates for vertical scaling.
    /// </summary>
    /// <param name="symbols"> List of symbols to scale in Y direction.</param>
    private List<string> SetScalingSymbolsY70_Signature()
    {
      List<string> SetScalingSymbolsY70_Argument = new List<string>();
 	    // The Y scaling list has the same shape as the X one.
 	    SetScalingSymbolsY70_Argument.Add("std::vector<char const *,std::allocator<char const *> >");      
      return SetScalingSymbolsY70_Argument;
    }

    /// <summary>
    /// Get the list of axis symbols used as backup symbol of the affected coordinates  for vertical scaling.
    /// </summary>
    /// <returns>List of symbols to scale in Y direction.</returns>
    private List<string> GetScalingSymbolsY71_Signature()
    {
      List<string> GetScalingSymbolsY71_Argument = new List<string>();
 	    GetScalingSymbolsY71_Argument.Add("std::vector<char const *,std::allocator<char const *> >");      
      return GetScalingSymbolsY71_Argument;
    }

    /// <summary>
    /// Set the list of axis symbols used as backup symbol of the affected coordinates for vertical panning.
    /// </summary>
    /// <param name="symbols"> List of symbols to pan in Y direction.</param>
    private List<string> SetViewportSymbolsY72_Signature()
    {
      List<string> SetViewportSymbolsY72_Argument = new List<string>();
 	    // The Y viewport list has the same shape as the X one.
 	    SetViewportSymbolsY72_Argument.Add("std::vector<char const *,std::allocator<char const *> >");      
      return SetViewportSymbolsY72_Argument;
    }

    /// <summary>
    /// Get the list of axis symbols used as backup symbol of the affected coordinates for vertical panning.
    /// </summary>
    /// <returns>List of symbols to pan in Y direction.</returns>
    private List<string> GetViewportSymbolsY73_Signature()
    {
      List<string> GetViewportSymbolsY73_Argument = new List<string>();
 	    GetViewportSymbolsY73_Argument.Add("std::vector<char const *,std::allocator<char const *> >");      
      return GetViewportSymbolsY73_Argument;
    }

    /// <summary>
    /// Set the list of axis symbols used as backup symbol of the affected coordinates for radius scaling.
    /// </summary>
    /// <param name="symbols"> List of symbols to scale in Radius direction.</param>
    private List<string> SetScalingSymbolsRadius74_Signature()
    {
      List<string> SetScalingSymbolsRadius74_Argument = new List<string>();
 	    // Radius scaling has no viewport counterpart in this class.
 	    SetScalingSymbolsRadius74_Argument.Add("std::vector<char const *,std::allocator<char const *> >");      
      return SetScalingSymbolsRadius74_Argument;
    }

    /// <summary>
    /// Get the list of axis symbols used as backup symbol of the affected coordinates  for radius scaling.
    /// </summary>
    /// <returns>List of symbols to scale in Radius direction.</returns>
    private List<string> GetScalingSymbolsRadius75_Signature()
    {
      List<string> GetScalingSymbolsRadius75_Argument = new List<string>();
 	    GetScalingSymbolsRadius75_Argument.Add("std::vector<char const *,std::allocator<char const *> >");      
      return GetScalingSymbolsRadius75_Argument;
    }
    /// <summary>
    /// Set the symbol, whose TextViewportHint and ParameterViewportHint controls horizontal panning.
    /// </summary>
    /// <param name="sym">A string holding a valid symbol of a diagram.</param>
    private List<string> SetPanSymbol76_Signature()
    {
      List<string> SetPanSymbol76_Argument = new List<string>();
 	    // The pan symbol is passed as char* text.
 	    SetPanSymbol76_Argument.Add("char*");      
      return SetPanSymbol76_Argument;
    }

    /// <summary>
    /// Get the symbol, whose TextViewportHint and ParameterViewportHint controls horizontal panning.
    /// </summary>
    /// <returns>A string holding a valid symbol of a diagram.</returns>
    private List<string> GetPanSymbol77_Signature()
    {
      List<string> GetPanSymbol77_Argument = new List<string>();
      return GetPanSymbol77_Argument;
    }
    /// <summary>
    /// Set the axis symbol, whose ParameterViewportHint controls horizontal panning.
    /// </summary>
    /// <param name="sym">A valid symbol of any horizontal axis in the diagram.</param>
    private List<string> SetPanSymbolHorizontal78_Signature()
    {
      List<string> SetPanSymbolHorizontal78_Argument = new List<string>();
 	    // The horizontal axis symbol is passed as char* text.
 	    SetPanSymbolHorizontal78_Argument.Add("char*");      
      return SetPanSymbolHorizontal78_Argument;
    }

    /// <summary>
    /// Get the axis symbol, whose ParameterViewportHint controls horizontal panning.
    /// </summary>
    /// <returns>The index of the horizontal axis to pan.</returns>
    private List<string> GetPanSymbolHorizontal79_Signature()
    {
      List<string> GetPanSymbolHorizontal79_Argument = new List<string>();
      return GetPanSymbolHorizontal79_Argument;
    }

    /// <summary>
    /// Set the axis symbol, whose ParameterViewportHint controls vertical panning.
    /// </summary>
    /// <param name="sym">A valid symbol of any vertical axis in the diagram.</param>
    private List<string> SetPanSymbolVertical80_Signature()
    {
      List<string> SetPanSymbolVertical80_Argument = new List<string>();
 	    // The vertical axis symbol is passed as char* text.
 	    SetPanSymbolVertical80_Argument.Add("char*");      
      return SetPanSymbolVertical80_Argument;
    }

    /// <summary>
    /// Get the axis symbol, whose ParameterViewportHint controls vertical panning.
    /// </summary>
    /// <returns>pointer name of a valid vertical axis in the diagram.</returns>
    private List<string> GetPanSymbolVertical81_Signature()
    {
      List<string> GetPanSymbolVertical81_Argument = new List<string>();
      return GetPanSymbolVertical81_Argument;
    }
    /// <summary>
    /// Set additional horizontal scaling object to call, after all other scalings have take place.
    /// </summary>
    /// <remarks>This property is restorded to NULL after the call.
    /// Default set is the mouse move action to pan the diagram. This object is called only
    /// the left mouse button is held down and the right mouse button is pressed.
    /// </remarks>
    //   pass NULL pointer to disable scaling object.
    /// <param name="symbol">Pointer to a symbol string</param>
    private List<string> SetAdditionalHSObject82_Signature()
    {
      List<string> SetAdditionalHSObject82_Argument = new List<string>();
 	    // The symbol is passed as char*. The notes say a null pointer disables the object.
 	    SetAdditionalHSObject82_Argument.Add("char*");      
      return SetAdditionalHSObject82_Argument;
    }

    /// <summary>
    /// Get additional horizontal scaling object to call, after all other scalings have take place.
    /// </summary>
    /// <remarks>This property is restorded to NULL after the call.
    /// Default set is the mouse move action to pan the diagram. This object is called only
    /// the left mouse button is held down and the right mouse button is pressed.
    /// </remarks>
    private List<string> GetAdditionalHSObject83_Signature()
    {
      List<string> GetAdditionalHSObject83_Argument = new List<string>();
      return GetAdditionalHSObject83_Argument;
    }

    /// <summary>
    /// Set additional trace point marker to align horizontal scaling to.
    /// </summary>
    /// <param name="symbol">Char pointer to identify the marker via RtTextMarker::symbol()</param>
    private List<string> SetAdditionalTracePointMarker84_Signature()
    {
      List<string> SetAdditionalTracePointMarker84_Argument = new List<string>();
 	    // The marker symbol is passed as char*.
 	    SetAdditionalTracePointMarker84_Argument.Add("char*");      
      return SetAdditionalTracePointMarker84_Argument;
    }

    /// <summary>
    /// Get additional trace point marker to align horizontal scaling to.
    /// </summary>
    private List<string> GetAdditionalTracePointMarker85_Signature()
    {
      List<string> GetAdditionalTracePointMarker85_Argument = new List<string>();
      return GetAdditionalTracePointMarker85_Argument;
    }

    /// <summary>
    /// Set symbol name of ExternalTracePointMarker which should also be moved .
    /// </summary>
    /// <param name="symbol">A symbol referencing a "RtTextMarker"</param>
    private List<string> SetAdditionalMarkerMoveHandle86_Signature()
    {
      List<string> SetAdditionalMarkerMoveHandle86_Argument = new List<string>();
 	    // The symbol is passed as char*.
 	    SetAdditionalMarkerMoveHandle86_Argument.Add("char*");      
      return SetAdditionalMarkerMoveHandle86_Argument;
    }

    /// <summary>
    ///  Get symbol name of ExternalTracePointMarker which should also be moved .
    /// </summary>
    private List<string> GetAdditionalMarkerMoveHandle87_Signature()
    {
      List<string> GetAdditionalMarkerMoveHandle87_Argument = new List<string>();
      return GetAdditionalMarkerMoveHandle87_Argument;
    }

    /// <summary>
    /// Set marker to show on hover or always
    /// </summary>
    /// <param name="Value">The new value</param>
    private List<string> SetEnableMarkerMoveHandleOnHover88_Signature()
    {
      List<string> SetEnableMarkerMoveHandleOnHover88_Argument = new List<string>();
 	    // A single bool.
 	    SetEnableMarkerMoveHandleOnHover88_Argument.Add("bool");      
      return SetEnableMarkerMoveHandleOnHover88_Argument;
    }

    /// <summary>
    /// Get marker to show on hover or always
    /// </summary>
    /// <returns>The current value</returns>
    private List<string> GetEnableMarkerMoveHandleOnHover89_Signature()
    {
      List<string> GetEnableMarkerMoveHandleOnHover89_Argument = new List<string>();
      return GetEnableMarkerMoveHandleOnHover89_Argument;
    }

    /// <summary>
    /// Set time marker to show on hover or always
    /// </summary>
    /// <param name="time">The new value</param>
    private List<string> SetMarkerMoveHandleShowTime90_Signature()
    {
      List<string> SetMarkerMoveHandleShowTime90_Argument = new List<string>();
 	    // The show time is a signed int.
 	    SetMarkerMoveHandleShowTime90_Argument.Add("int");      
      return SetMarkerMoveHandleShowTime90_Argument;
    }

    /// <summary>
    /// Get time marker to show on hover or always
    /// </summary>
    /// <returns>The current value</returns>
    private List<string> GetMarkerMoveHandleShowTime91_Signature()
    {
      List<string> GetMarkerMoveHandleShowTime91_Argument = new List<string>();
      return GetMarkerMoveHandleShowTime91_Argument;
    }

    /// <summary>
    /// Set the symbol of the active marker
    /// </summary>
    /// <param name="symbol">The active marker (or nullPtr if no marker active)</param>
    private List<string> SetExternalMarkerMoveHandle92_Signature()
    {
      List<string> SetExternalMarkerMoveHandle92_Argument = new List<string>();
 	    // This list has three entries: the marker symbol, then two bools. The parameter notes
 	    // above describe only the symbol. Keep the two bools in this order behind the char*.
 	    SetExternalMarkerMoveHandle92_Argument.Add("char*");
	    SetExternalMarkerMoveHandle92_Argument.Add("bool");
	    SetExternalMarkerMoveHandle92_Argument.Add("bool");      
      return SetExternalMarkerMoveHandle92_Argument;
    }

    /// <summary>
    /// Get the symbol of the active marker
    /// </summary>
    /// <returns>The active marker (or nullPtr if no marker active)</returns>
    private List<string> GetActiveMarkerMoveHandle93_Signature()
    {
      List<string> GetActiveMarkerMoveHandle93_Argument = new List<string>();
      return GetActiveMarkerMoveHandle93_Argument;
    }
 
    /// <summary>
    /// Has there been a time assigned and not cancelled?
    /// </summary>
    private List<string> HasActiveTimer94_Signature()
    {
      // This query takes no arguments.
      List<string> HasActiveTimer94_Argument = new List<string>();
      return HasActiveTimer94_Argument;
    }

    /// <summary>
    /// Has there been a preceding action assigned from current device input event and not cancelled?
    /// </summary>
    private List<string> HasActiveMoveAction95_Signature()
    {
      // This query takes no arguments.
      List<string> HasActiveMoveAction95_Argument = new List<string>();
      return HasActiveMoveAction95_Argument;
    }

    /// <summary>
    /// Set whether curve legend items should be drawn as curve or with own symbol
    /// </summary>
    /// <param name="Value">The value to be set</param>
    private List<string> SetLegendCurveUseOwnSymbol96_Signature()
    {
      List<string> SetLegendCurveUseOwnSymbol96_Argument = new List<string>();
 	    // A single bool.
 	    SetLegendCurveUseOwnSymbol96_Argument.Add("bool");      
      return SetLegendCurveUseOwnSymbol96_Argument;
    }

    /// <summary>
    /// Get whether curve legend items should be drawn as curve or with own symbol
    /// </summary>
    /// <returns>The current value</returns>
    private List<string> GetLegendCurveUseOwnSymbol97_Signature()
    {
      List<string> GetLegendCurveUseOwnSymbol97_Argument = new List<string>();
      return GetLegendCurveUseOwnSymbol97_Argument;
    }
    /// <summary>
    /// Set symbol to be used for curve legend (if set is requested to true)
    /// </summary>
    /// <param name="Unit">The symbol to be used</param>
    private List<string> SetLegendDrawCurveOtherSymbol98_Signature()
    {
      List<string> SetLegendDrawCurveOtherSymbol98_Argument = new List<string>();
 	    // The symbol is passed as char*.
 	    SetLegendDrawCurveOtherSymbol98_Argument.Add("char*");      
      return SetLegendDrawCurveOtherSymbol98_Argument;
    }

    /// <summary>
    /// Get symbol to be used for curve legend (if set is requested to true)
    /// </summary>
    /// <returns>The symbol to be used</returns>
    private List<string> GetLegendDrawCurveOtherSymbol99_Signature()
    {
      List<string> GetLegendDrawCurveOtherSymbol99_Argument = new List<string>();
      return GetLegendDrawCurveOtherSymbol99_Argument;
    }

    /// <summary>
    /// Set curve legend draw mode
    /// </summary>
    /// <param name="Mode">The curve mode to be set</param>
    private List<string> SetLegendDrawCurveMode100_Signature()
    {
      List<string> SetLegendDrawCurveMode100_Argument = new List<string>();
 	    // The enum type belongs to CExportSettings, not to the supplier interface, so its scope
 	    // differs from the other enums in this class.
 	    SetLegendDrawCurveMode100_Argument.Add("CalteVik::CExportSettings::CurveExportMode");      
      return SetLegendDrawCurveMode100_Argument;
    }

    /// <summary>
    /// Get curve legend draw mode
    /// </summary>
    /// <returns>The current curve mode</returns>
    private List<string> GetLegendDrawCurveMode101_Signature()
    {
      List<string> GetLegendDrawCurveMode101_Argument = new List<string>();
      return GetLegendDrawCurveMode101_Argument;
    }

    /// <summary>
    /// Set size of the drag icon
    /// </summary>
    /// <param name="Unit">The new drag icon size</param>
    private List<string> SetDragIconSize102_Signature()
    {
      List<string> SetDragIconSize102_Argument = new List<string>();
 	    // The icon size is a CQuantity, the same type used for the helper region widths.
 	    SetDragIconSize102_Argument.Add("CalteVik::CQuantity");      
      return SetDragIconSize102_Argument;
    }

    /// <summary>
    /// Get size of the drag icon
    /// </summary>
    /// <returns>The drag icon size</returns>
    private List<string> GetDragIconSize103_Signature()
    {
      List<string> GetDragIconSize103_Argument = new List<string>();
      return GetDragIconSize103_Argument;
    }

    /// <summary>
    /// Set background color for the legend (only relevant in LegendContextFocusPolicy
    /// ALWAYS_WITH_BACKGROUND or WITH_BACKGROUND_ON_HOVER with visible bounding box
    /// </summary>
    /// <param name="Color">The background color</param>
    private List<string> SetLegendBackgroundColor104_Signature()
    {
      List<string> SetLegendBackgroundColor104_Argument = new List<string>();
 	    // The colour is passed as a CColor value.
 	    SetLegendBackgroundColor104_Argument.Add("CalteVik::CColor");      
      return SetLegendBackgroundColor104_Argument;
    }

    /// <summary>
    /// Get background color for the legend (only relevant in LegendContextFocusPolicy
    /// ALWAYS_WITH_BACKGROUND or WITH_BACKGROUND_ON_HOVER with visible bounding box
    /// </summary>
    /// <returns>The background color</returns>
    private List<string> GetLegendBackgroundColor105_Signature()
    {
      List<string> GetLegendBackgroundColor105_Argument = new List<string>();
      return GetLegendBackgroundColor105_Argument;
    }
    /// <summary>
    /// Set scaling helper flag to use regions as areas to activate scaling.
    /// </summary>
    //
    //  If the mouse moves into these areas, the symbol of this area is returned as object to be
    // moved and changed scaling is returned.
    /// <param name="compact">If true, the viewport area helper regions are ignored and only
    /// regions of affected symbols are taken.</param>
    private List<string> SetUseScalingHelperRegions106_Signature()
    {
      List<string> SetUseScalingHelperRegions106_Argument = new List<string>();
 	    // A single bool.
 	    SetUseScalingHelperRegions106_Argument.Add("bool");      
      return SetUseScalingHelperRegions106_Argument;
    }

    /// <summary>
    /// Get scaling helper flag to use regions as areas to activate scaling.
    /// </summary>
    //
    //  If the mouse moves into these areas, the symbol of this area is returned as object to be
    // moved and changed scaling is returned.
    /// <returns>If true, the viewport area helper regions are ignored and only regions of affected
    /// symbols are taken.</returns>
    private List<string> GetUseScalingHelperRegions107_Signature()
    {
      List<string> GetUseScalingHelperRegions107_Argument = new List<string>();
      return GetUseScalingHelperRegions107_Argument;
    }

    /// <summary>
    /// Set the helper regions for scaling next to the axises.
    /// </summary>
    /// <param name="left">The width of the left area (starting from the left border)</param>
    /// <param name="bottom">The width of the bottom area (starting from the borrom border)</param>
    /// <param name="right">The width of the right area (starting at the right border AFTER leaving the top down to the left axis)</param>
    /// <param name="top">The width of the top area (starting from the top border AFTER leaving the right border down to the bottom axis)</param>
    /// <param name="Raster">If true, divide the "border" cross into two.</param>
    private List<string> SetScalingHelperRegions108_Signature()
    {
      List<string> SetScalingHelperRegions108_Argument = new List<string>();
 	    // The four widths come in the order left, bottom, right, top, followed by the Raster flag.
 	    // This is not left, top, right, bottom. Swapping two entries would pair a width with the
 	    // wrong border. The getter below uses the same order.
 	    SetScalingHelperRegions108_Argument.Add("CalteVik::CQuantity");
	    SetScalingHelperRegions108_Argument.Add("CalteVik::CQuantity");
	    SetScalingHelperRegions108_Argument.Add("CalteVik::CQuantity");
	    SetScalingHelperRegions108_Argument.Add("CalteVik::CQuantity");
	    SetScalingHelperRegions108_Argument.Add("bool");      
      return SetScalingHelperRegions108_Argument;
    }

    /// <summary>
    /// Get the helper regions for scaling next to the axises.
    /// </summary>
    /// <param name="left">The width of the left area (starting from the left border)</param>
    /// <param name="bottom">The width of the bottom area (starting from the borrom border)</param>
    /// <param name="right">The width of the right area (starting at the right border AFTER leaving the top down to the left axis)</param>
    /// <param name="top">The width of the top area (starting from the top border AFTER leaving the right border down to the bottom axis)</param>
    /// <param name="Raster">If true, divide the "border" cross into two.</param>
    private List<string> GetScalingHelperRegions109_Signature()
    {
      List<string> GetScalingHelperRegions109_Argument = new List<string>();
 	    // This getter mirrors the setter entry for entry, including the trailing bool. The widths
 	    // come back through the parameters in the order left, bottom, right, top.
 	    GetScalingHelperRegions109_Argument.Add("CalteVik::CQuantity");
	    GetScalingHelperRegions109_Argument.Add("CalteVik::CQuantity");
	    GetScalingHelperRegions109_Argument.Add("CalteVik::CQuantity");
	    GetScalingHelperRegions109_Argument.Add("CalteVik::CQuantity");
	    GetScalingHelperRegions109_Argument.Add("bool");      
      return GetScalingHelperRegions109_Argument;
    }

    /// <summary>
    /// Set the relative (0.0-1.0) value for the different scaling sections
    /// </summary>
    /// <param name="left">The x value at the border of this an the left section.</param>
    /// <param name="bottom">The y value at the border of this an the bottom section.</param>
    /// <param name="right">The x value at the border of this an the right section.</param>
    /// <param name="top">The y value at the border of this an the top section.</param>
    private List<string> SetScalingHelperSections110_Signature()
    {
      List<string> SetScalingHelperSections110_Argument = new List<string>();
 	    // These are four doubles in the same left, bottom, right, top order as the helper regions,
 	    // each meant to lie in 0.0 to 1.0. For example, left 0.25 and right 0.75 leave the central
 	    // half of the width between the left and right sections.
 	    SetScalingHelperSections110_Argument.Add("double");
	    SetScalingHelperSections110_Argument.Add("double");
	    SetScalingHelperSections110_Argument.Add("double");
	    SetScalingHelperSections110_Argument.Add("double");      
      return SetScalingHelperSections110_Argument;
    }

    /// <summary>
    /// Get the relative (0.0-1.0) value for the different scaling sections
    /// </summary>
    /// <param name="left">The x value at the border of this an the left section.</param>
    /// <param name="bottom">The y value at the border of this an the bottom section.</param>
    /// <param name="right">The x value at the border of this an the right section.</param>
    /// <param name="top">The y value at the border of this an the top section.</param>
    private List<string> GetScalingHelperSections111_Signature()
    {
      List<string> GetScalingHelperSections111_Argument = new List<string>();
 	    // This getter lists the same four doubles as the setter, in the same order, so the values
 	    // come back through the parameters.
 	    GetScalingHelperSections111_Argument.Add("double");
	    GetScalingHelperSections111_Argument.Add("double");
	    GetScalingHelperSections111_Argument.Add("double");
	    GetScalingHelperSections111_Argument.Add("double");      
      return GetScalingHelperSections111_Argument;
    }
    /// <summary>
    /// Get possible context actions.
    /// </summary>
    /// <param name="Pos">The screen position where the context menu shall appears.</param>
    /// <param name="useCompleteList"> If flag is true, both existing and non-existing object lists
    /// are given. If false, only enabled actions are returned.</param>
    /// <param name="Active">A list of flags,each one selecting,whether the action is currently available.</param>
    /// <param name="Names">A list of names,each one giving the display name of the action.</param>
    /// <param name="Object">Pointer to an activatedObject reference in the current diagram (if any).</param>
    private List<string> GetPossibleContextActions112_Signature()
    {
      List<string> GetPossibleContextActions112_Argument = new List<string>();
 	    // The order is: position, the complete-list flag, the availability flags, the display
 	    // names, then a pointer to a smart pointer. Active and Names describe the same actions, so
 	    // they are read side by side. The trailing '*' on the smart pointer type means the object
 	    // is passed by address, unlike the by-value smart pointer in GetKeyboardFocusObject119.
 	    GetPossibleContextActions112_Argument.Add("CalteVik::CPoint<float>");
	    GetPossibleContextActions112_Argument.Add("bool");
	    GetPossibleContextActions112_Argument.Add("std::vector<bool,std::allocator<bool> >");
	    GetPossibleContextActions112_Argument.Add("std::vector<char const *,std::allocator<char const *> >");
	    GetPossibleContextActions112_Argument.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>*");      
      return GetPossibleContextActions112_Argument;
    }

    /// <summary>
    /// Trigger a context menu action.
    /// </summary>
    /// <param name="Action">Action,which was clicked.</param>
    /// <param name="ActionName">Name of the selected action.</param>
    /// <param name="Object">Optional index into an existing or non-existing object
    /// controlled by the current ObjectArtist.</param>
    private List<string> TriggerContextAction113_Signature()
    {
      List<string> TriggerContextAction113_Argument = new List<string>();
 	    // The order is: the action enum, a vector of name strings, then an int index. The names
 	    // travel as the same pointer vector used by the symbol lists.
 	    TriggerContextAction113_Argument.Add("CalteVik::IChartDisplaySupplier::ContextMenuActions");
	    TriggerContextAction113_Argument.Add("std::vector<char const *,std::allocator<char const *> >");
	    TriggerContextAction113_Argument.Add("int");      
      return TriggerContextAction113_Argument;
    }

    /// <summary>
    /// Switch on or off wether dragging/dropping objects use text transfer as data letting
    /// other programms react on the dragging event.
    /// </summary>
    /// <param name="UseTextData">If false, such objects are only useful within the same process.</param>
    private List<string> SetDragObjectsUseTextData114_Signature()
    {
      List<string> SetDragObjectsUseTextData114_Argument = new List<string>();
 	    // A single bool.
 	    SetDragObjectsUseTextData114_Argument.Add("bool");      
      return SetDragObjectsUseTextData114_Argument;
    }

    /// <summary>
    /// Get whether dragging/dropping is configured to use text transfer which can be used by programms
    /// to use the dragging event
    /// </summary>
    /// <param name="UseTextData">If false, such objects are only useful within the same process</param>
    private List<string> GetDragObjectsUseTextData115_Signature()
    {
      List<string> GetDragObjectsUseTextData115_Argument = new List<string>();
      return GetDragObjectsUseTextData115_Argument;
    }
    /// <summary>
    /// Set whether keyboard focus object is used for object.
    /// </summary>
    //
    /// If true, pressed Tab key purges activated object and switches through focus object.
    /// Example for focus object options is to switch between different measurment objects
    ///  in many receiver charts.
    /// <param name="TrueFalse">The new value</param>
    private List<string> SetUseKeyboardFocus116_Signature()
    {
      List<string> SetUseKeyboardFocus116_Argument = new List<string>();
 	    // A single bool.
 	    SetUseKeyboardFocus116_Argument.Add("bool");      
      return SetUseKeyboardFocus116_Argument;
    }

    /// <summary>
    /// Get whether keyboard focus object is used for object.
    /// </summary>
    //
    /// If true, pressed Tab key purges activated object and switches through focus object.
    /// Example for focus object options is to switch between different measurment objects
    ///  in many receiver charts.
    /// <returns>The current value</returns>
    private List<string> GetUseKeyboardFocus117_Signature()
    {
      List<string> GetUseKeyboardFocus117_Argument = new List<string>();
      return GetUseKeyboardFocus117_Argument;
    }

    /// <summary>
    /// Set special keyboard focused object.
    /// </summary>
    //
    /// Keyboard focused object is activated after keynav action.
    /// If a focus object is held and a mouse action is processed, interactive is processed immediately.
    /// <param name="marker">The marker symbol</param>
    /// <param name="trace">The trace number</param>
    private List<string> SetKeyboardFocusObject118_Signature()
    {
      List<string> SetKeyboardFocusObject118_Argument = new List<string>();
 	    // The marker is passed as a char* symbol and the trace as an int. The getter below hands
 	    // back a smart pointer instead of the symbol.
 	    SetKeyboardFocusObject118_Argument.Add("char*");
	    SetKeyboardFocusObject118_Argument.Add("int");      
      return SetKeyboardFocusObject118_Argument;
    }

    /// <summary>
    /// Get special keyboard focused object.
    /// </summary>
    //
    /// Keyboard focused object is activated after keynav action.
    /// If a focus object is held and a mouse action is processed, interactive is processed immediately.
    /// <returns>A smart pointer to the object</returns>
    private List<string> GetKeyboardFocusObject119_Signature()
    {
      List<string> GetKeyboardFocusObject119_Argument = new List<string>();
 	    // The smart pointer is listed by value, without a trailing '*', followed by the trace
 	    // number as int. GetObjectForMove122 has exactly the same pair.
 	    GetKeyboardFocusObject119_Argument.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
	    GetKeyboardFocusObject119_Argument.Add("int");      
      return GetKeyboardFocusObject119_Argument;
    }

    /// <summary>
    /// Set object to be moved as soon as a mouse left-button-down event
    /// is received.
    /// </summary>
    /// <param name="sym">An objects symbol (not case senstive) which has previousy set via diagram</param>
    /// <param name="traceNr">If zero and the object to be moved is a graph the visible trace is selected. If you pass
    /// another than 0 you have to submitt the "real" trace number of the object. As for now graphs
    /// have maximum of 2 traces, only 1 and 2 are allowed. If zero the nearest object is taken. This behaviour is
    /// overridable in SetMoveObjectNearest()</param>
    // If no object is passed, the nearest object to the start position is used.
    // The active object symbol is always set to sym (NULL=empty)
    //
    // Device is now in preparation, on next mouse event the object is moved.
    /// <param name="Pos">The position of the device when this call is performed</param>
    private List<string> SetObjectForPrepareMove120_Signature()
    {
      List<string> SetObjectForPrepareMove120_Argument = new List<string>();
 	    // The order is symbol, trace number, then the current device position. Move-related calls
 	    // such as SetObjectForMove121 have no position entry.
 	    SetObjectForPrepareMove120_Argument.Add("char*");
	    SetObjectForPrepareMove120_Argument.Add("int");
	    SetObjectForPrepareMove120_Argument.Add("CalteVik::CPoint<float>");      
      return SetObjectForPrepareMove120_Argument;
    }

    /// <summary>
    /// Set object to be moved.
    /// </summary>
    /// <param name="sym">An objects symbol (not case senstive) which has previousy set via diagram</param>
    /// <param name="traceNr">If zero and the object to be moved is a graph the visible trace is selected. If you pass
    /// another than 0 you have to submitt the "real" trace number of the object. As for now graphs
    /// have maximum of 2 traces, only 1 and 2 are allowed. If zero the nearest object is taken. This behaviour is
    /// overridable in SetMoveObjectNearest()</param>
    private List<string> SetObjectForMove121_Signature()
    {
      List<string> SetObjectForMove121_Argument = new List<string>();
 	    // The symbol and trace number here are the same as in SetObjectForPrepareMove120, without
 	    // the position.
 	    SetObjectForMove121_Argument.Add("char*");
	    SetObjectForMove121_Argument.Add("int");      
      return SetObjectForMove121_Argument;
    }

    /// <summary>
    /// Get object to be moved.
    /// </summary>
    /// <param name="sym">pointer to an objects symbol</param>
    /// <param name="traceNr">Pointer to an integer</param>
    private List<string> GetObjectForMove122_Signature()
    {
      List<string> GetObjectForMove122_Argument = new List<string>();
 	    // The getter returns the object as a by-value smart pointer plus the trace int, not as the
 	    // char* symbol the setter takes.
 	    GetObjectForMove122_Argument.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
	    GetObjectForMove122_Argument.Add("int");      
      return GetObjectForMove122_Argument;
    }

    /// <summary>
    /// (Re)Move an object to a new position using pixel position change.
    /// </summary>
    /// <param name="Movement">Mode of movement</param>
    /// <param name="symbol">The symbol of the object to move.</param>
    /// If the symbol is empty the global MoveObject is used.
    ///
    /// The new position is calculated by current position minus movement... (difference
    /// between start and end position of a mouse move operation
    /// The macro let you e.g. control whether to move th whole curve or only the selected point
    /// by overriding the macro.
    /// <param name="traceNr">The trace number to use. If macro is maximum the trace ignored.</param>
    /// @param xOffset The relative offset to use for horizontal moving
    /// @param yOffset the relative offset to use for vertical moving
    private List<string> MoveObject123_Signature()
    {
      List<string> MoveObject123_Argument = new List<string>();
 	    // The order is: operation state first, then the symbol, the trace number, and the x and y
 	    // offsets as floats. The offsets are relative values, not absolute positions.
 	    MoveObject123_Argument.Add("CalteVik::IChartDisplaySupplier::OperationState");
	    MoveObject123_Argument.Add("char*");
	    MoveObject123_Argument.Add("int");
	    MoveObject123_Argument.Add("float");
	    MoveObject123_Argument.Add("float");      
      return MoveObject123_Argument;
    }

    /// <summary>
    /// Initialize: (Re)Select an object or set the object and perform a double click action.
    /// </summary>
    /// <param name="symbol">The symbol of the object to select</param>
    /// <param name="traceNr">The trace number to use</param>
    private List<string> SelectObject124_Signature()
    {
      List<string> SelectObject124_Argument = new List<string>();
 	    // This list has three entries: the symbol, then two ints. The parameter notes name only
 	    // the symbol and the trace number, so the second int has no description here.
 	    SelectObject124_Argument.Add("char*");
	    SelectObject124_Argument.Add("int");
	    SelectObject124_Argument.Add("int");      
      return SelectObject124_Argument;
    }

    /// <summary>
    /// Perform ZoomByRect operation.
    /// </summary>
    /// <param name="Movement">Mode of movement</param>
    /// <param name="symbol">The symbol of the object to move</param>
    /// <param name="xOffset">The relative offset to use for horizontal moving</param>
    /// <param name="yOffset">The relative offset to use for vertical moving</param>
    private List<string> ZoomByRect125_Signature()
    {
      List<string> ZoomByRect125_Argument = new List<string>();
 	    // The operation state and symbol lead here as in MoveObject123. There is no trace number,
 	    // and a ZoomDirection closes the list.
 	    ZoomByRect125_Argument.Add("CalteVik::IChartDisplaySupplier::OperationState");
	    ZoomByRect125_Argument.Add("char*");
	    ZoomByRect125_Argument.Add("float");
	    ZoomByRect125_Argument.Add("float");
	    ZoomByRect125_Argument.Add("CalteVik::IChartDisplaySupplier::ZoomDirection");      
      return ZoomByRect125_Argument;
    }

    /// <summary>
    /// Perform ScaleByPinchPan operation.
    /// </summary>
    /// <param name="Movement">Mode of movement</param>
    /// <param name="symbol">The symbo of the object to move</param>
    /// <param name="xOffset">The relative offset to use for horizontal pinching</param>
    /// <param name="yOffset">The relative offset to use for vertical pinching</param>
    /// <param name="zOffset">The relative offset to use for piching in z direction</param>
    /// <param name="WithZ">If true also useZPan and zPan is used.</param>
    private List<string> ScaleByPinchPan126_Signature()
    {
      List<string> ScaleByPinchPan126_Argument = new List<string>();
 	    // There are three floats for x, y and z. The direction and the WithZ bool follow them. The
 	    // bool is the last entry.
 	    ScaleByPinchPan126_Argument.Add("CalteVik::IChartDisplaySupplier::OperationState");
	    ScaleByPinchPan126_Argument.Add("char*");
	    ScaleByPinchPan126_Argument.Add("float");
	    ScaleByPinchPan126_Argument.Add("float");
	    ScaleByPinchPan126_Argument.Add("float");
	    ScaleByPinchPan126_Argument.Add("CalteVik::IChartDisplaySupplier::ZoomDirection");
	    ScaleByPinchPan126_Argument.Add("bool");      
      return ScaleByPinchPan126_Argument;
    }

    /// <summary>
    /// Perform ScaleByDragging operation.
    /// </summary>
    /// <param name="Movement">Mode of movement</param>
    /// <param name="symbol">The symbol of the object to move</param>
    /// <param name="xOffset">The relative offset to use for horizontal moving</param>
    /// <param name="yOffset">The relative offset to use for vertical moving</param>
    /// <param name="WithZ">If true also useZPan and zPan is used.</param>
    private List<string> ScaleByDragging127_Signature()
    {
      List<string> ScaleByDragging127_Argument = new List<string>();
 	    // Here the direction is followed by a ScalingRegion entry and then the bool.
 	    // ScaleByPinchPan has no region entry but carries a third float instead. The two
 	    // signatures differ in both length and order, even though both end in a bool.
 	    ScaleByDragging127_Argument.Add("CalteVik::IChartDisplaySupplier::OperationState");
	    ScaleByDragging127_Argument.Add("char*");
	    ScaleByDragging127_Argument.Add("float");
	    ScaleByDragging127_Argument.Add("float");
	    ScaleByDragging127_Argument.Add("CalteVik::IChartDisplaySupplier::ZoomDirection");
	    ScaleByDragging127_Argument.Add("CalteVik::IChartDisplaySupplier::ScalingRegion");
	    ScaleByDragging127_Argument.Add("bool");      
      return ScaleByDragging127_Argument;
    }

    /// <summary>
    /// Modify a value by an increment or decrement.
    /// </summary>
    /// <remarks>The function is designed especialy for keyboad navigation action functionality.</remarks>
    /// @param xOffset The value to increment whith,if Dimension::AXIS_X is held.
    /// @param yOffset The value to increment whith,if Dimension::AXIS_Y is held.
    private List<string> ModifyByIncrement128_Signature()
    {
      List<string> ModifyByIncrement128_Argument = new List<string>();
 	    // Only two floats are listed: the x increment first, then y. The notes above say which one
 	    // applies depends on the held dimension.
 	    ModifyByIncrement128_Argument.Add("float");
	    ModifyByIncrement128_Argument.Add("float");      
      return ModifyByIncrement128_Argument;
    }

    public virtual unsafe global::DordeNia.CSmartPtr_CBaseObject_IBaseObject BaseObject()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
      return (global::DordeNia.CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    public virtual unsafe void SetChartDisplay(ref global::DordeNia.CChartDisplay pCD)
    {
      object[] __Args = new object[] { pCD };
      CallNative(Reference, "SetChartDisplay", SetChartDisplay1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      pCD = (global::DordeNia.CChartDisplay)__Args[0];
    }

    public virtual unsafe void SetIChartDisplaySupplierCallback(ref global::DordeNia.IChartDisplaySupplierCallback pICDSupplierCallback)
    {
      object[] __Args = new object[] { pICDSupplierCallback };
      CallNative(Reference, "SetIChartDisplaySupplierCallback", SetIChartDisplaySupplierCallback2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      pICDSupplierCallback = (global::DordeNia.IChartDisplaySupplierCallback)__Args[0];
    }

    public virtual unsafe global::DordeNia.IInputDeviceEventHandling GetInputDeviceEventHandling()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetInputDeviceEventHandling", GetInputDeviceEventHandling3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIInputDeviceEventHandling), "CalteVik::IInputDeviceEventHandling*", __Args);
      return (global::DordeNia.IInputDeviceEventHandling)__RetVal;
    }

    public virtual unsafe global::DordeNia.IDragDropHandling GetDragDropHandling()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetDragDropHandling", GetDragDropHandling4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIDragDropHandling), "CalteVik::IDragDropHandling*", __Args);
      return (global::DordeNia.IDragDropHandling)__RetVal;
    }

    public virtual unsafe bool doPinchGesture(ref global::DordeNia.CPoint_float centerPoint, ref float fScaleFactor, ref global::DordeNia.GestureState eGestureState, ref global::DordeNia.ModifierKey eModifierKey)
    {
      object[] __Args = new object[] { centerPoint, fScaleFactor, eGestureState, eModifierKey };
      object __RetVal = CallNative(Reference, "doPinchGesture", doPinchGesture5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      centerPoint = (global::DordeNia.CPoint_float)__Args[0]; fScaleFactor = (float)__Args[1]; eGestureState = (global::DordeNia.GestureState)__Args[2]; eModifierKey = (global::DordeNia.ModifierKey)__Args[3];
      return (bool)__RetVal;
    }

    public virtual unsafe void SetSupplierState(global::DordeNia.SupplierState eSupplierState)
    {
      object[] __Args = new object[] { eSupplierState };
      CallNative(Reference, "SetSupplierState", SetSupplierState6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe global::DordeNia.SupplierState GetSupplierState()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetSupplierState", GetSupplierState7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.SupplierState), "CalteVik::IChartDisplaySupplier::SupplierState", __Args);
      return (global::DordeNia.SupplierState)__RetVal;
    }

    public virtual unsafe global::DordeNia.CSmartPtr_CBaseObject_IBaseObject FindBestObject(global::DordeNia.CPoint_float fPos, ref bool bCanHandleMouseMove, ref int iItemIdx)
    {
      object[] __Args = new object[] { fPos, bCanHandleMouseMove, iItemIdx };
      object __RetVal = CallNative(Reference, "FindBestObject", FindBestObject8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
      bCanHandleMouseMove = (bool)__Args[1]; iItemIdx = (int)__Args[2];
      return (global::DordeNia.CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    public virtual unsafe global::DordeNia.CSmartPtr_CBaseObject_IBaseObject FindAndStoreBestObject(global::DordeNia.CPoint_float fPos, ref bool bCanHandleMouseMove, ref int iItemIdx)
    {
      object[] __Args = new object[] { fPos, bCanHandleMouseMove, iItemIdx };
      object __RetVal = CallNative(Reference, "FindAndStoreBestObject", FindAndStoreBestObject9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
      bCanHandleMouseMove = (bool)__Args[1]; iItemIdx = (int)__Args[2];
      return (global::DordeNia.CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    public virtual unsafe global::DordeNia.CSmartPtr_CBaseObject_IBaseObject GetActiveObject(ref int iItemIdx)
    {
      object[] __Args = new object[] { iItemIdx };
      object __RetVal = CallNative(Reference, "GetActiveObject", GetActiveObject10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
      iItemIdx = (int)__Args[0];
      return (global::DordeNia.CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    public virtual unsafe bool FindCoordSystem(ref global::DordeNia.CSmartPtr_CCoordinateSystem_ICoordinateSystem spCoordSys, global::DordeNia.CPoint_float fPos)
    {
      object[] __Args = new object[] { spCoordSys, fPos };
      object __RetVal = CallNative(Reference, "FindCoordSystem", FindCoordSystem11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      spCoordSys = (global::DordeNia.CSmartPtr_CCoordinateSystem_ICoordinateSystem)__Args[0];
      return (bool)__RetVal;
    }

    public virtual unsafe void SetDefaultMouseMoveAction(global::DordeNia.MouseMoveAction eMouseMoveAction)
    {
      object[] __Args = new object[] { eMouseMoveAction };
      CallNative(Reference, "SetDefaultMouseMoveAction", SetDefaultMouseMoveAction12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe global::DordeNia.MouseMoveAction GetDefaultMouseMoveAction()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetDefaultMouseMoveAction", GetDefaultMouseMoveAction13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.MouseMoveAction), "CalteVik::IChartDisplaySupplier::MouseMoveAction", __Args);
      return (global::DordeNia.MouseMoveAction)__RetVal;
    }

    public virtual unsafe void SetMouseMoveAction(global::DordeNia.MouseMoveAction eMouseMoveAction)
    {
      object[] __Args = new object[] { eMouseMoveAction };
      CallNative(Reference, "SetMouseMoveAction", SetMouseMoveAction14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe global::DordeNia.MouseMoveAction GetMouseMoveAction()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetMouseMoveAction", GetMouseMoveAction15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.MouseMoveAction), "CalteVik::IChartDisplaySupplier::MouseMoveAction", __Args);
      return (global::DordeNia.MouseMoveAction)__RetVal;
    }

    public virtual unsafe void SetMouseWheelAction(global::DordeNia.MouseWheelAction eMouseWheelAction)
    {
      object[] __Args = new object[] { eMouseWheelAction };
      CallNative(Reference, "SetMouseWheelAction", SetMouseWheelAction16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe global::DordeNia.MouseWheelAction GetMouseWheelAction()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetMouseWheelAction", GetMouseWheelAction17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.MouseWheelAction), "CalteVik::IChartDisplaySupplier::MouseWheelAction", __Args);
      return (global::DordeNia.MouseWheelAction)__RetVal;
    }

    public virtual unsafe void SetPinchGestureAction(global::DordeNia.PinchGestureAction ePinchGestureAction)
    {
      object[] __Args = new object[] { ePinchGestureAction };
      CallNative(Reference, "SetPinchGestureAction", SetPinchGestureAction18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe global::DordeNia.PinchGestureAction GetPinchGestureAction()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetPinchGestureAction", GetPinchGestureAction19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.PinchGestureAction), "CalteVik::IChartDisplaySupplier::PinchGestureAction", __Args);
      return (global::DordeNia.PinchGestureAction)__RetVal;
    }

    public virtual unsafe void SetEnableDoubleClickUndoZoom(bool bEnableDoubleClickUndoZoom)
    {
      object[] __Args = new object[] { bEnableDoubleClickUndoZoom };
      CallNative(Reference, "SetEnableDoubleClickUndoZoom", SetEnableDoubleClickUndoZoom20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetEnableDoubleClickUndoZoom()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetEnableDoubleClickUndoZoom", GetEnableDoubleClickUndoZoom21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetSelectionAlgorithm(global::DordeNia.SelectionAlgorithm eSelectionAlgorithm)
    {
      object[] __Args = new object[] { eSelectionAlgorithm };
      CallNative(Reference, "SetSelectionAlgorithm", SetSelectionAlgorithm22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe global::DordeNia.SelectionAlgorithm GetSelectionAlgorithm()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetSelectionAlgorithm", GetSelectionAlgorithm23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.SelectionAlgorithm), "CalteVik::IChartDisplaySupplier::SelectionAlgorithm", __Args);
      return (global::DordeNia.SelectionAlgorithm)__RetVal;
    }

    public virtual unsafe void SetSelectPositionTolerance(int iSelectPositionTolerance)
    {
      object[] __Args = new object[] { iSelectPositionTolerance };
      CallNative(Reference, "SetSelectPositionTolerance", SetSelectPositionTolerance24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe int GetSelectPositionTolerance()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetSelectPositionTolerance", GetSelectPositionTolerance25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
      return (int)__RetVal;
    }

    public virtual unsafe void SetCaptureDistance(int iCaptureDistance)
    {
      object[] __Args = new object[] { iCaptureDistance };
      CallNative(Reference, "SetCaptureDistance", SetCaptureDistance26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe int GetCaptureDistance()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetCaptureDistance", GetCaptureDistance27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
      return (int)__RetVal;
    }

    public virtual unsafe void SetTraceAssignDecisionTime(int iTraceAssignDecisionTime)
    {
      object[] __Args = new object[] { iTraceAssignDecisionTime };
      CallNative(Reference, "SetTraceAssignDecisionTime", SetTraceAssignDecisionTime28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe int GetTraceAssignDecisionTime()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetTraceAssignDecisionTime", GetTraceAssignDecisionTime29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
      return (int)__RetVal;
    }

    public virtual unsafe void SetMinPixelDistanceForMove(uint uMinPixelDistanceForMoveX, uint uMinPixelDistanceForMoveY)
    {
      object[] __Args = new object[] { uMinPixelDistanceForMoveX, uMinPixelDistanceForMoveY };
      CallNative(Reference, "SetMinPixelDistanceForMove", SetMinPixelDistanceForMove30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void GetMinPixelDistanceForMove(ref uint uMinPixelDistanceForMoveX, ref uint uMinPixelDistanceForMoveY)
    {
      object[] __Args = new object[] { uMinPixelDistanceForMoveX, uMinPixelDistanceForMoveY };
      CallNative(Reference, "GetMinPixelDistanceForMove", GetMinPixelDistanceForMove31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      uMinPixelDistanceForMoveX = (uint)__Args[0]; uMinPixelDistanceForMoveY = (uint)__Args[1];
    }

    public virtual unsafe void SetPixelDistanceForDetachMarker(uint uMaxPixelDistanceForDetachX, uint uMinPixelDistanceForDetachY)
    {
      object[] __Args = new object[] { uMaxPixelDistanceForDetachX, uMinPixelDistanceForDetachY };
      CallNative(Reference, "SetPixelDistanceForDetachMarker", SetPixelDistanceForDetachMarker32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void GetPixelDistanceForDetachMarker(ref uint uMaxPixelDistanceForDetachX, ref uint uMinPixelDistanceForDetachY)
    {
      object[] __Args = new object[] { uMaxPixelDistanceForDetachX, uMinPixelDistanceForDetachY };
      CallNative(Reference, "GetPixelDistanceForDetachMarker", GetPixelDistanceForDetachMarker33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      uMaxPixelDistanceForDetachX = (uint)__Args[0]; uMinPixelDistanceForDetachY = (uint)__Args[1];
    }

    public virtual unsafe void SetMinMagnifyForZoom(double dMinMagnifyForZoom)
    {
      object[] __Args = new object[] { dMinMagnifyForZoom };
      CallNative(Reference, "SetMinMagnifyForZoom", SetMinMagnifyForZoom34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetMinMagnifyForZoom()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetMinMagnifyForZoom", GetMinMagnifyForZoom35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
      return (double)__RetVal;
    }

    public virtual unsafe void SetMaxMagnifyLimit(double dMaxMagnifyLimit)
    {
      object[] __Args = new object[] { dMaxMagnifyLimit };
      CallNative(Reference, "SetMaxMagnifyLimit", SetMaxMagnifyLimit36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetMaxMagnifyLimit()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetMaxMagnifyLimit", GetMaxMagnifyLimit37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
      return (double)__RetVal;
    }

    public virtual unsafe void SetWheelMagnifyFactor(double dWheelMagnifyFactor)
    {
      object[] __Args = new object[] { dWheelMagnifyFactor };
      CallNative(Reference, "SetWheelMagnifyFactor", SetWheelMagnifyFactor38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetWheelMagnifyFactor()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetWheelMagnifyFactor", GetWheelMagnifyFactor39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
      return (double)__RetVal;
    }

    public virtual unsafe void SetZoomStartPolicy(global::DordeNia.ZoomStartPolicy eZoomStartPolicy)
    {
      object[] __Args = new object[] { eZoomStartPolicy };
      CallNative(Reference, "SetZoomStartPolicy", SetZoomStartPolicy40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe global::DordeNia.ZoomStartPolicy GetZoomStartPolicy()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetZoomStartPolicy", GetZoomStartPolicy41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.ZoomStartPolicy), "CalteVik::IChartDisplaySupplier::ZoomStartPolicy", __Args);
      return (global::DordeNia.ZoomStartPolicy)__RetVal;
    }

    public virtual unsafe void SetMaxEventsPerSecond(uint uMaxEventsPerSecond)
    {
      object[] __Args = new object[] { uMaxEventsPerSecond };
      CallNative(Reference, "SetMaxEventsPerSecond", SetMaxEventsPerSecond42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe uint GetMaxEventsPerSecond()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetMaxEventsPerSecond", GetMaxEventsPerSecond43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
      return (uint)__RetVal;
    }

    public virtual unsafe void SetButtonUpDoesAccept(bool bButtonUpDoesAccept)
    {
      object[] __Args = new object[] { bButtonUpDoesAccept };
      CallNative(Reference, "SetButtonUpDoesAccept", SetButtonUpDoesAccept44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetButtonUpDoesAccept()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetButtonUpDoesAccept", GetButtonUpDoesAccept45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetLimitViewportToScale(bool bLimitViewportToScale)
    {
      object[] __Args = new object[] { bLimitViewportToScale };
      CallNative(Reference, "SetLimitViewportToScale", SetLimitViewportToScale46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetLimitViewportToScale()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetLimitViewportToScale", GetLimitViewportToScale47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetScalesAlwaysZoom(bool bScalesAlwaysZoom)
    {
      object[] __Args = new object[] { bScalesAlwaysZoom };
      CallNative(Reference, "SetScalesAlwaysZoom", SetScalesAlwaysZoom48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetScalesAlwaysZoom()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetScalesAlwaysZoom", GetScalesAlwaysZoom49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetScalingDisablesAutoscale(bool bScalingDisablesAutoscale)
    {
      object[] __Args = new object[] { bScalingDisablesAutoscale };
      CallNative(Reference, "SetScalingDisablesAutoscale", SetScalingDisablesAutoscale50_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetScalingDisablesAutoscale()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetScalingDisablesAutoscale", GetScalingDisablesAutoscale51_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetScalingMoveAxisRegion(bool bScalingMoveAxisRegionX, bool bScalingMoveAxisRegionY)
    {
      object[] __Args = new object[] { bScalingMoveAxisRegionX, bScalingMoveAxisRegionY };
      CallNative(Reference, "SetScalingMoveAxisRegion", SetScalingMoveAxisRegion52_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void GetScalingMoveAxisRegion(ref bool bScalingMoveAxisRegionX, ref bool bScalingMoveAxisRegionY)
    {
      object[] __Args = new object[] { bScalingMoveAxisRegionX, bScalingMoveAxisRegionY };
      CallNative(Reference, "GetScalingMoveAxisRegion", GetScalingMoveAxisRegion53_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      bScalingMoveAxisRegionX = (bool)__Args[0]; bScalingMoveAxisRegionY = (bool)__Args[1];
    }

    public virtual unsafe void SetZoomRect(string cZoomRectId)
    {
      object[] __Args = new object[] { cZoomRectId };
      CallNative(Reference, "SetZoomRect", SetZoomRect54_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe string GetZoomRect()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetZoomRect", GetZoomRect55_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe void SetZoomDirection(global::DordeNia.ZoomDirection eZoomDirection)
    {
      object[] __Args = new object[] { eZoomDirection };
      CallNative(Reference, "SetZoomDirection", SetZoomDirection56_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe global::DordeNia.ZoomDirection GetZoomDirection()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetZoomDirection", GetZoomDirection57_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.ZoomDirection), "CalteVik::IChartDisplaySupplier::ZoomDirection", __Args);
      return (global::DordeNia.ZoomDirection)__RetVal;
    }

    public virtual unsafe void SetZoomMultipleDiagrams(global::DordeNia.ZoomMultipleDiagrams eZoomMultipleDiagrams)
    {
      object[] __Args = new object[] { eZoomMultipleDiagrams };
      CallNative(Reference, "SetZoomMultipleDiagrams", SetZoomMultipleDiagrams58_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe global::DordeNia.ZoomMultipleDiagrams GetZoomMultipleDiagrams()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetZoomMultipleDiagrams", GetZoomMultipleDiagrams59_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.ZoomMultipleDiagrams), "CalteVik::IChartDisplaySupplier::ZoomMultipleDiagrams", __Args);
      return (global::DordeNia.ZoomMultipleDiagrams)__RetVal;
    }

    public virtual unsafe void SetZoomOverviewObjects(ref global::System.Collections.Generic.List<string> vZoomOverviewObjects)
    {
      object[] __Args = new object[] { vZoomOverviewObjects };
      CallNative(Reference, "SetZoomOverviewObjects", SetZoomOverviewObjects60_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vZoomOverviewObjects = (global::System.Collections.Generic.List<string>)__Args[0];
    }

    public virtual unsafe void GetZoomOverviewObjects(ref global::System.Collections.Generic.List<string> vZoomOverviewObjects)
    {
      object[] __Args = new object[] { vZoomOverviewObjects };
      CallNative(Reference, "GetZoomOverviewObjects", GetZoomOverviewObjects61_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vZoomOverviewObjects = (global::System.Collections.Generic.List<string>)__Args[0];
    }

    public virtual unsafe void SetClickZoomOverviewMovesViewport(bool bClickZoomOverviewMovesViewport)
    {
      object[] __Args = new object[] { bClickZoomOverviewMovesViewport };
      CallNative(Reference, "SetClickZoomOverviewMovesViewport", SetClickZoomOverviewMovesViewport62_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetClickZoomOverviewMovesViewport()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetClickZoomOverviewMovesViewport", GetClickZoomOverviewMovesViewport63_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetAlignScalingSymbolsWithAxis(bool bAlignWithAxis)
    {
      object[] __Args = new object[] { bAlignWithAxis };
      CallNative(Reference, "SetAlignScalingSymbolsWithAxis", SetAlignScalingSymbolsWithAxis64_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetAlignScalingSymbolsWithAxis()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetAlignScalingSymbolsWithAxis", GetAlignScalingSymbolsWithAxis65_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetScalingSymbolsX(ref global::System.Collections.Generic.List<string> vScalingSymbolsX)
    {
      object[] __Args = new object[] { vScalingSymbolsX };
      CallNative(Reference, "SetScalingSymbolsX", SetScalingSymbolsX66_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vScalingSymbolsX = (global::System.Collections.Generic.List<string>)__Args[0];
    }

    public virtual unsafe void GetScalingSymbolsX(ref global::System.Collections.Generic.List<string> vScalingSymbolsX)
    {
      object[] __Args = new object[] { vScalingSymbolsX };
      CallNative(Reference, "GetScalingSymbolsX", GetScalingSymbolsX67_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vScalingSymbolsX = (global::System.Collections.Generic.List<string>)__Args[0];
    }

    public virtual unsafe void SetViewportSymbolsX(ref global::System.Collections.Generic.List<string> vViewportSymbolsX)
    {
      object[] __Args = new object[] { vViewportSymbolsX };
      CallNative(Reference, "SetViewportSymbolsX", SetViewportSymbolsX68_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vViewportSymbolsX = (global::System.Collections.Generic.List<string>)__Args[0];
    }

    public virtual unsafe void GetViewportSymbolsX(ref global::System.Collections.Generic.List<string> vViewportSymbolsX)
    {
      object[] __Args = new object[] { vViewportSymbolsX };
      CallNative(Reference, "GetViewportSymbolsX", GetViewportSymbolsX69_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vViewportSymbolsX = (global::System.Collections.Generic.List<string>)__Args[0];
    }

    public virtual unsafe void SetScalingSymbolsY(ref global::System.Collections.Generic.List<string> vScalingSymbolsY)
    {
      object[] __Args = new object[] { vScalingSymbolsY };
      CallNative(Reference, "SetScalingSymbolsY", SetScalingSymbolsY70_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vScalingSymbolsY = (global::System.Collections.Generic.List<string>)__Args[0];
    }

    public virtual unsafe void GetScalingSymbolsY(ref global::System.Collections.Generic.List<string> vScalingSymbolsY)
    {
      object[] __Args = new object[] { vScalingSymbolsY };
      CallNative(Reference, "GetScalingSymbolsY", GetScalingSymbolsY71_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vScalingSymbolsY = (global::System.Collections.Generic.List<string>)__Args[0];
    }

    public virtual unsafe void SetViewportSymbolsY(ref global::System.Collections.Generic.List<string> vViewportSymbolsY)
    {
      object[] __Args = new object[] { vViewportSymbolsY };
      CallNative(Reference, "SetViewportSymbolsY", SetViewportSymbolsY72_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vViewportSymbolsY = (global::System.Collections.Generic.List<string>)__Args[0];
    }

    public virtual unsafe void GetViewportSymbolsY(ref global::System.Collections.Generic.List<string> vViewportSymbolsY)
    {
      object[] __Args = new object[] { vViewportSymbolsY };
      CallNative(Reference, "GetViewportSymbolsY", GetViewportSymbolsY73_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vViewportSymbolsY = (global::System.Collections.Generic.List<string>)__Args[0];
    }

    public virtual unsafe void SetScalingSymbolsRadius(ref global::System.Collections.Generic.List<string> vScalingSymbolsRadius)
    {
      object[] __Args = new object[] { vScalingSymbolsRadius };
      CallNative(Reference, "SetScalingSymbolsRadius", SetScalingSymbolsRadius74_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vScalingSymbolsRadius = (global::System.Collections.Generic.List<string>)__Args[0];
    }

    public virtual unsafe void GetScalingSymbolsRadius(ref global::System.Collections.Generic.List<string> vScalingSymbolsRadius)
    {
      object[] __Args = new object[] { vScalingSymbolsRadius };
      CallNative(Reference, "GetScalingSymbolsRadius", GetScalingSymbolsRadius75_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vScalingSymbolsRadius = (global::System.Collections.Generic.List<string>)__Args[0];
    }

    public virtual unsafe void SetPanSymbol(string cPanSymbol)
    {
      object[] __Args = new object[] { cPanSymbol };
      CallNative(Reference, "SetPanSymbol", SetPanSymbol76_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe string GetPanSymbol()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetPanSymbol", GetPanSymbol77_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe void SetPanSymbolHorizontal(string cPanSymbol)
    {
      object[] __Args = new object[] { cPanSymbol };
      CallNative(Reference, "SetPanSymbolHorizontal", SetPanSymbolHorizontal78_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe string GetPanSymbolHorizontal()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetPanSymbolHorizontal", GetPanSymbolHorizontal79_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe void SetPanSymbolVertical(string cPanSymbol)
    {
      object[] __Args = new object[] { cPanSymbol };
      CallNative(Reference, "SetPanSymbolVertical", SetPanSymbolVertical80_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe string GetPanSymbolVertical()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetPanSymbolVertical", GetPanSymbolVertical81_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe void SetAdditionalHSObject(string cHSObjectId)
    {
      object[] __Args = new object[] { cHSObjectId };
      CallNative(Reference, "SetAdditionalHSObject", SetAdditionalHSObject82_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe string GetAdditionalHSObject()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetAdditionalHSObject", GetAdditionalHSObject83_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe void SetAdditionalTracePointMarker(string cHSObjectId)
    {
      object[] __Args = new object[] { cHSObjectId };
      CallNative(Reference, "SetAdditionalTracePointMarker", SetAdditionalTracePointMarker84_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe string GetAdditionalTracePointMarker()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetAdditionalTracePointMarker", GetAdditionalTracePointMarker85_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe void SetAdditionalMarkerMoveHandle(string cHSObjectId)
    {
      object[] __Args = new object[] { cHSObjectId };
      CallNative(Reference, "SetAdditionalMarkerMoveHandle", SetAdditionalMarkerMoveHandle86_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe string GetAdditionalMarkerMoveHandle()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetAdditionalMarkerMoveHandle", GetAdditionalMarkerMoveHandle87_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe void SetEnableMarkerMoveHandleOnHover(bool bEnableMarkerMoveHandleOnHover)
    {
      object[] __Args = new object[] { bEnableMarkerMoveHandleOnHover };
      CallNative(Reference, "SetEnableMarkerMoveHandleOnHover", SetEnableMarkerMoveHandleOnHover88_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetEnableMarkerMoveHandleOnHover()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetEnableMarkerMoveHandleOnHover", GetEnableMarkerMoveHandleOnHover89_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetMarkerMoveHandleShowTime(int iMarkerMoveHandleShowTime)
    {
      object[] __Args = new object[] { iMarkerMoveHandleShowTime };
      CallNative(Reference, "SetMarkerMoveHandleShowTime", SetMarkerMoveHandleShowTime90_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe int GetMarkerMoveHandleShowTime()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetMarkerMoveHandleShowTime", GetMarkerMoveHandleShowTime91_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
      return (int)__RetVal;
    }

    public virtual unsafe void SetExternalMarkerMoveHandle(string cHSObjectId, bool bVisible, bool bStartFading)
    {
      object[] __Args = new object[] { cHSObjectId, bVisible, bStartFading };
      CallNative(Reference, "SetExternalMarkerMoveHandle", SetExternalMarkerMoveHandle92_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe string GetActiveMarkerMoveHandle()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetActiveMarkerMoveHandle", GetActiveMarkerMoveHandle93_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe bool HasActiveTimer()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "HasActiveTimer", HasActiveTimer94_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool HasActiveMoveAction()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "HasActiveMoveAction", HasActiveMoveAction95_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetLegendCurveUseOwnSymbol(bool bLegendCurveUseOwnSymbol)
    {
      object[] __Args = new object[] { bLegendCurveUseOwnSymbol };
      CallNative(Reference, "SetLegendCurveUseOwnSymbol", SetLegendCurveUseOwnSymbol96_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetLegendCurveUseOwnSymbol()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetLegendCurveUseOwnSymbol", GetLegendCurveUseOwnSymbol97_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetLegendDrawCurveOtherSymbol(string cSymbolResource)
    {
      object[] __Args = new object[] { cSymbolResource };
      CallNative(Reference, "SetLegendDrawCurveOtherSymbol", SetLegendDrawCurveOtherSymbol98_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe string GetLegendDrawCurveOtherSymbol()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetLegendDrawCurveOtherSymbol", GetLegendDrawCurveOtherSymbol99_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe void SetLegendDrawCurveMode(global::DordeNia.CurveExportMode eCurveExportMode)
    {
      object[] __Args = new object[] { eCurveExportMode };
      CallNative(Reference, "SetLegendDrawCurveMode", SetLegendDrawCurveMode100_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe global::DordeNia.CurveExportMode GetLegendDrawCurveMode()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetLegendDrawCurveMode", GetLegendDrawCurveMode101_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CurveExportMode), "CalteVik::CExportSettings::CurveExportMode", __Args);
      return (global::DordeNia.CurveExportMode)__RetVal;
    }

    public virtual unsafe void SetDragIconSize(ref global::DordeNia.CQuantity qDragIconSize)
    {
      object[] __Args = new object[] { qDragIconSize };
      CallNative(Reference, "SetDragIconSize", SetDragIconSize102_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      qDragIconSize = (global::DordeNia.CQuantity)__Args[0];
    }

    public virtual unsafe global::DordeNia.CQuantity GetDragIconSize()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetDragIconSize", GetDragIconSize103_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CQuantity), "CalteVik::CQuantity", __Args);
      return (global::DordeNia.CQuantity)__RetVal;
    }

    public virtual unsafe void SetLegendBackgroundColor(ref global::DordeNia.CColor backgroundColor)
    {
      object[] __Args = new object[] { backgroundColor };
      CallNative(Reference, "SetLegendBackgroundColor", SetLegendBackgroundColor104_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      backgroundColor = (global::DordeNia.CColor)__Args[0];
    }

    public virtual unsafe global::DordeNia.CColor GetLegendBackgroundColor()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetLegendBackgroundColor", GetLegendBackgroundColor105_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CColor), "CalteVik::CColor", __Args);
      return (global::DordeNia.CColor)__RetVal;
    }

    public virtual unsafe void SetUseScalingHelperRegions(bool bUseScalingHelperRegions)
    {
      object[] __Args = new object[] { bUseScalingHelperRegions };
      CallNative(Reference, "SetUseScalingHelperRegions", SetUseScalingHelperRegions106_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetUseScalingHelperRegions()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetUseScalingHelperRegions", GetUseScalingHelperRegions107_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetScalingHelperRegions(ref global::DordeNia.CQuantity qLeft, ref global::DordeNia.CQuantity qTop, ref global::DordeNia.CQuantity qRight, ref global::DordeNia.CQuantity qBottom, bool bMidRegionDoesPan)
    {
      object[] __Args = new object[] { qLeft, qTop, qRight, qBottom, bMidRegionDoesPan };
      CallNative(Reference, "SetScalingHelperRegions", SetScalingHelperRegions108_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      qLeft = (global::DordeNia.CQuantity)__Args[0]; qTop = (global::DordeNia.CQuantity)__Args[1]; qRight = (global::DordeNia.CQuantity)__Args[2]; qBottom = (global::DordeNia.CQuantity)__Args[3];
    }

    public virtual unsafe void GetScalingHelperRegions(ref global::DordeNia.CQuantity qLeft, ref global::DordeNia.CQuantity qTop, ref global::DordeNia.CQuantity qRight, ref global::DordeNia.CQuantity qBottom, ref bool bMidRegionDoesPan)
    {
      object[] __Args = new object[] { qLeft, qTop, qRight, qBottom, bMidRegionDoesPan };
      CallNative(Reference, "GetScalingHelperRegions", GetScalingHelperRegions109_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      qLeft = (global::DordeNia.CQuantity)__Args[0]; qTop = (global::DordeNia.CQuantity)__Args[1]; qRight = (global::DordeNia.CQuantity)__Args[2]; qBottom = (global::DordeNia.CQuantity)__Args[3]; bMidRegionDoesPan = (bool)__Args[4];
    }

    public virtual unsafe bool SetScalingHelperSections(double dSectionXMin, double dSectionXMax, double dSectionYMin, double dSectionYMax)
    {
      object[] __Args = new object[] { dSectionXMin, dSectionXMax, dSectionYMin, dSectionYMax };
      object __RetVal = CallNative(Reference, "SetScalingHelperSections", SetScalingHelperSections110_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool GetScalingHelperSections(ref double dSectionXMin, ref double dSectionXMax, ref double dSectionYMin, ref double dSectionYMax)
    {
      object[] __Args = new object[] { dSectionXMin, dSectionXMax, dSectionYMin, dSectionYMax };
      object __RetVal = CallNative(Reference, "GetScalingHelperSections", GetScalingHelperSections111_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      dSectionXMin = (double)__Args[0]; dSectionXMax = (double)__Args[1]; dSectionYMin = (double)__Args[2]; dSectionYMax = (double)__Args[3];
      return (bool)__RetVal;
    }

    public virtual unsafe void GetPossibleContextActions(ref global::DordeNia.CPoint_float MousePos, bool bIsInDropEvent, ref global::System.Collections.Generic.List<bool> vCA, ref global::System.Collections.Generic.List<string> vPossibleTraces, ref global::DordeNia.CSmartPtr_CBaseObject_IBaseObject pAlternateActiveObject)
    {
      object[] __Args = new object[] { MousePos, bIsInDropEvent, vCA, vPossibleTraces, pAlternateActiveObject };
      CallNative(Reference, "GetPossibleContextActions", GetPossibleContextActions112_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      MousePos = (global::DordeNia.CPoint_float)__Args[0]; vCA = (global::System.Collections.Generic.List<bool>)__Args[2]; vPossibleTraces = (global::System.Collections.Generic.List<string>)__Args[3]; pAlternateActiveObject = (global::DordeNia.CSmartPtr_CBaseObject_IBaseObject)__Args[4];
    }

    public virtual unsafe bool TriggerContextAction(global::DordeNia.ContextMenuActions eContextMenuAction, ref global::System.Collections.Generic.List<string> vPossibleTraces, int iTraceNumber)
    {
      object[] __Args = new object[] { eContextMenuAction, vPossibleTraces, iTraceNumber };
      object __RetVal = CallNative(Reference, "TriggerContextAction", TriggerContextAction113_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      vPossibleTraces = (global::System.Collections.Generic.List<string>)__Args[1];
      return (bool)__RetVal;
    }

    public virtual unsafe void SetDragObjectsUseTextData(bool bDragObjectsUseTextData)
    {
      object[] __Args = new object[] { bDragObjectsUseTextData };
      CallNative(Reference, "SetDragObjectsUseTextData", SetDragObjectsUseTextData114_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetDragObjectsUseTextData()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetDragObjectsUseTextData", GetDragObjectsUseTextData115_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetUseKeyboardFocus(bool bUseKeyboardFocus)
    {
      object[] __Args = new object[] { bUseKeyboardFocus };
      CallNative(Reference, "SetUseKeyboardFocus", SetUseKeyboardFocus116_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetUseKeyboardFocus()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetUseKeyboardFocus", GetUseKeyboardFocus117_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool SetKeyboardFocusObject(string pId, int iItemIdx)
    {
      object[] __Args = new object[] { pId, iItemIdx };
      object __RetVal = CallNative(Reference, "SetKeyboardFocusObject", SetKeyboardFocusObject118_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void GetKeyboardFocusObject(ref global::DordeNia.CSmartPtr_CBaseObject_IBaseObject spBaseObject, ref int iItemIdx)
    {
      object[] __Args = new object[] { spBaseObject, iItemIdx };
      CallNative(Reference, "GetKeyboardFocusObject", GetKeyboardFocusObject119_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      spBaseObject = (global::DordeNia.CSmartPtr_CBaseObject_IBaseObject)__Args[0]; iItemIdx = (int)__Args[1];
    }

    public virtual unsafe bool SetObjectForPrepareMove(string pId, int iItemIdx, ref global::DordeNia.CPoint_float fPos)
    {
      object[] __Args = new object[] { pId, iItemIdx, fPos };
      object __RetVal = CallNative(Reference, "SetObjectForPrepareMove", SetObjectForPrepareMove120_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      fPos = (global::DordeNia.CPoint_float)__Args[2];
      return (bool)__RetVal;
    }

    public virtual unsafe bool SetObjectForMove(string pId, int iItemIdx)
    {
      object[] __Args = new object[] { pId, iItemIdx };
      object __RetVal = CallNative(Reference, "SetObjectForMove", SetObjectForMove121_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void GetObjectForMove(ref global::DordeNia.CSmartPtr_CBaseObject_IBaseObject spBaseObject, ref int iItemIdx)
    {
      object[] __Args = new object[] { spBaseObject, iItemIdx };
      CallNative(Reference, "GetObjectForMove", GetObjectForMove122_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      spBaseObject = (global::DordeNia.CSmartPtr_CBaseObject_IBaseObject)__Args[0]; iItemIdx = (int)__Args[1];
    }

    public virtual unsafe bool MoveObject(global::DordeNia.OperationState eOperationState, string cObjectId, int iItemIdx, float fPosX, float fPosY)
    {
      object[] __Args = new object[] { eOperationState, cObjectId, iItemIdx, fPosX, fPosY };
      object __RetVal = CallNative(Reference, "MoveObject", MoveObject123_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool SelectObject(string cObjectId, int iItemIdx, int iSelectState)
    {
      object[] __Args = new object[] { cObjectId, iItemIdx, iSelectState };
      object __RetVal = CallNative(Reference, "SelectObject", SelectObject124_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool ZoomByRect(global::DordeNia.OperationState eOperationState, string cCoordSysId, float fPosX, float fPosY, global::DordeNia.ZoomDirection eZoomDirection)
    {
      object[] __Args = new object[] { eOperationState, cCoordSysId, fPosX, fPosY, eZoomDirection };
      object __RetVal = CallNative(Reference, "ZoomByRect", ZoomByRect125_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool ScaleByPinchPan(global::DordeNia.OperationState eOperationState, string cCoordSysId, float fCenterX, float fCenterY, float fScaleFactor, global::DordeNia.ZoomDirection eZoomDirection, bool bPreferModifyScales)
    {
      object[] __Args = new object[] { eOperationState, cCoordSysId, fCenterX, fCenterY, fScaleFactor, eZoomDirection, bPreferModifyScales };
      object __RetVal = CallNative(Reference, "ScaleByPinchPan", ScaleByPinchPan126_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool ScaleByDragging(global::DordeNia.OperationState eOperationState, string cCoordSysId, float fPosX, float fPosY, global::DordeNia.ZoomDirection eZoomDirection, global::DordeNia.ScalingRegion eScalingRegion, bool bPreferModifyScales)
    {
      object[] __Args = new object[] { eOperationState, cCoordSysId, fPosX, fPosY, eZoomDirection, eScalingRegion, bPreferModifyScales };
      object __RetVal = CallNative(Reference, "ScaleByDragging", ScaleByDragging127_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool ModifyByIncrement(float fIncrementX, float fIncrementY)
    {
      object[] __Args = new object[] { fIncrementX, fIncrementY };
      object __RetVal = CallNative(Reference, "ModifyByIncrement", ModifyByIncrement128_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }
  }
  #endregion
}
