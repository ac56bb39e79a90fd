/*
 * Exposes a native 3D chart display supplier, a context-menu event argument and a GUI data object
 * with listener callbacks to managed code. CI3DChartDisplaySupplier holds a raw pointer and turns
 * each public method into one CallNative request. Each request carries the native method name, the
 * parameter type list from a matching private _Signature method, the reflected calling method, the
 * managed return type and the native return type name. Arguments travel in an object array, and
 * for ref parameters the entries are copied back after the call, so whatever CallNative stores in
 * that array reaches the caller. CDContextMenuOnOpeningArgs carries a fixed mouse position.
 * WFacGuiData keeps an ordered list of callbacks with cookies, sends change and termination
 * notices to all of them, asks only the first for value ranges, and empties that list when
 * disposed.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using CalteVik;
namespace DordeNia
{
/// <summary>
/// Every public method is virtual and builds its own argument array and signature list, so a
/// derived class can replace one native call without affecting the others.
/// </summary>
public class CI3DChartDisplaySupplier : CWrapperHelper, I3DChartDisplaySupplier
{
/// <summary>
/// Raw pointer passed as the first argument of every CallNative call. The constructors and
/// SetIFReference only overwrite it, and none of the members here frees the object it points to.
/// </summary>
public unsafe CalteVik.I3DChartDisplaySupplier* Reference;
/// <summary>
/// The flag becomes true only after the assignment succeeds. If anything before that throws, the
/// finally block disposes the half-built wrapper before the exception leaves the constructor.
/// </summary>
public unsafe CI3DChartDisplaySupplier()
{
	bool flag = false;
	try
	{
		// This wrapper starts with no native object until SetIFReference is called.
		Reference = (CalteVik.I3DChartDisplaySupplier*)null;
		flag = true;
	}
	finally
	{
		if (!flag)
		{
			Dispose(true);
		}
	}
}
/// <summary>
/// Converts the IntPtr to a typed pointer, guarded by the same flag and finally pattern as the
/// parameterless constructor.
/// </summary>
public unsafe CI3DChartDisplaySupplier(IntPtr Arg)
{
	bool flag = false;
	try
	{
		// IntPtr.Zero gives a null Reference here, the same state as the parameterless
		// constructor.
		Reference = (CalteVik.I3DChartDisplaySupplier*)Arg.ToPointer();
		flag = true;
	}
	finally
	{
		if (!flag)
		{
			Dispose(true);
		}
	}
}
/// <summary>
/// Stores the typed pointer without any check, so a null Arg gives the same empty state as the
/// parameterless constructor.
/// </summary>
public unsafe CI3DChartDisplaySupplier(CalteVik.I3DChartDisplaySupplier * Arg)
{
	bool flag = false;
	try
	{
		Reference = Arg;
		flag = true;
	}
	finally
	{
		if (!flag)
		{
			Dispose(true);
		}
	}
}
/// <summary>
/// Only the pointer is replaced. The wrapper does nothing with the one it held before.
/// </summary>
public unsafe void SetIFReference(CalteVik.I3DChartDisplaySupplier * Arg)
{
	Reference = Arg;
}
/// <summary>
/// BaseObject and ChartDisplaySupplier take no native arguments, so their signature lists stay
/// empty and their __Args arrays are empty to match.
/// </summary>
private List<string> BaseObject0_Signature()
{
	return new List<string>();
}
private List<string> ChartDisplaySupplier1_Signature()
{
	return new List<string>();
}
/// <summary>
/// Each signature list names the native parameter types in order. Setters of a 3D action take one
/// Move3DAction, and their getters list none.
/// </summary>
private List<string> SetMouseLeftBtn3DAction2_Signature()
{
	// A new list is built on every call, so a caller that changes the returned list has no effect
	// on later calls.
	List<string> signature = new List<string>();
	signature.Add("CalteVik::I3DChartDisplaySupplier::Move3DAction");
	return signature;
}
private List<string> GetMouseLeftBtn3DAction3_Signature()
{
	return new List<string>();
}
private List<string> SetMouseRightBtn3DAction4_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("CalteVik::I3DChartDisplaySupplier::Move3DAction");
	return signature;
}
private List<string> GetMouseRightBtn3DAction5_Signature()
{
	return new List<string>();
}
private List<string> SetMouseWheel3DAction6_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("CalteVik::I3DChartDisplaySupplier::Move3DAction");
	return signature;
}
private List<string> GetMouseWheel3DAction7_Signature()
{
	return new List<string>();
}
private List<string> SetTouchPinch3DAction8_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("CalteVik::I3DChartDisplaySupplier::Move3DAction");
	return signature;
}
private List<string> GetTouchPinch3DAction9_Signature()
{
	return new List<string>();
}
private List<string> SetKeyboardCursor3DAction10_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("CalteVik::I3DChartDisplaySupplier::Move3DAction");
	return signature;
}
private List<string> GetKeyboardCursor3DAction11_Signature()
{
	return new List<string>();
}
private List<string> SetKeyboardCursorScrollLock3DAction12_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("CalteVik::I3DChartDisplaySupplier::Move3DAction");
	return signature;
}
private List<string> GetKeyboardCursorScrollLock3DAction13_Signature()
{
	return new List<string>();
}
private List<string> SetKeyboardPgUpDown3DAction14_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("CalteVik::I3DChartDisplaySupplier::Move3DAction");
	return signature;
}
private List<string> GetKeyboardPgUpDown3DAction15_Signature()
{
	return new List<string>();
}
/// <summary>
/// Both this setter and its getter list three ModifierKey entries, unlike the single-value action
/// members.
/// </summary>
private List<string> SetKeyboardModifier3DSelectedAxis16_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
	signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
	signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
	return signature;
}
/// <summary>
/// The getter lists three entries even though it returns void, because the three values travel as
/// ref parameters through __Args rather than as a return value.
/// </summary>
private List<string> GetKeyboardModifier3DSelectedAxis17_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
	signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
	signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
	return signature;
}
/// <summary>
/// The three AxesFor3DAction entries match the rotation, pan and zoom arguments of SetSelectedAxis,
/// in that order.
/// </summary>
private List<string> SetSelectedAxis18_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("CalteVik::I3DChartDisplaySupplier::AxesFor3DAction");
	signature.Add("CalteVik::I3DChartDisplaySupplier::AxesFor3DAction");
	signature.Add("CalteVik::I3DChartDisplaySupplier::AxesFor3DAction");
	return signature;
}
private List<string> GetSelectedAxis19_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("CalteVik::I3DChartDisplaySupplier::AxesFor3DAction");
	signature.Add("CalteVik::I3DChartDisplaySupplier::AxesFor3DAction");
	signature.Add("CalteVik::I3DChartDisplaySupplier::AxesFor3DAction");
	return signature;
}
private List<string> SetZoomCenterObject20_Signature()
{
	List<string> signature = new List<string>();
	// The managed string id is described to the native side as char*.
	signature.Add("char*");
	return signature;
}
private List<string> GetZoomCenterObject21_Signature()
{
	return new List<string>();
}
private List<string> SetFlyIntoZoom22_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("bool");
	return signature;
}
private List<string> GetFlyIntoZoom23_Signature()
{
	return new List<string>();
}
/// <summary>
/// Symbol lists travel as one vector of C strings in both directions.
/// </summary>
private List<string> SetRotation3DSymbols24_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("std::vector<char const *,std::allocator<char const *> >");
	return signature;
}
/// <summary>
/// The getter uses the same vector type as the setter because GetRotation3DSymbols receives its
/// list by ref through __Args, not as a return value.
/// </summary>
private List<string> GetRotation3DSymbols25_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("std::vector<char const *,std::allocator<char const *> >");
	return signature;
}
private List<string> SetPan3DSymbols26_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("std::vector<char const *,std::allocator<char const *> >");
	return signature;
}
private List<string> GetPan3DSymbols27_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("std::vector<char const *,std::allocator<char const *> >");
	return signature;
}
private List<string> SetZoom3DSymbols28_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("std::vector<char const *,std::allocator<char const *> >");
	return signature;
}
private List<string> GetZoom3DSymbols29_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("std::vector<char const *,std::allocator<char const *> >");
	return signature;
}

/// <summary>
/// The result cast assumes CallNative returns an object of the requested managed type. Any other
/// object would throw InvalidCastException at the cast below.
/// </summary>
public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
{
   object[] __Args = new object[] { };
   // GetCurrentMethod runs inside this method, so it yields this method's own MethodInfo on
   // CI3DChartDisplaySupplier, even when a derived override calls base.
   object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
   return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
}

public virtual unsafe CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier ChartDisplaySupplier()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "ChartDisplaySupplier", ChartDisplaySupplier1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier), "CalteVik::CSmartPtr<CalteVik::CChartDisplaySupplier,CalteVik::IChartDisplaySupplier>", __Args);
   return (CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier)__RetVal;
}

public virtual unsafe void SetMouseLeftBtn3DAction(Move3DAction eMove3DAction)
{
   // The enum is boxed into the array. The setter returns nothing, so any result from CallNative
   // is discarded.
   object[] __Args = new object[] { eMove3DAction };
   CallNative(Reference, "SetMouseLeftBtn3DAction", SetMouseLeftBtn3DAction2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe Move3DAction GetMouseLeftBtn3DAction()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetMouseLeftBtn3DAction", GetMouseLeftBtn3DAction3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Move3DAction), "CalteVik::I3DChartDisplaySupplier::Move3DAction", __Args);
   // The unboxing succeeds only if CallNative returns a boxed Move3DAction or a boxed value of its
   // underlying integer type. A null return throws NullReferenceException.
   return (Move3DAction)__RetVal;
}

public virtual unsafe void SetMouseRightBtn3DAction(Move3DAction eMove3DAction)
{
   object[] __Args = new object[] { eMove3DAction };
   CallNative(Reference, "SetMouseRightBtn3DAction", SetMouseRightBtn3DAction4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe Move3DAction GetMouseRightBtn3DAction()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetMouseRightBtn3DAction", GetMouseRightBtn3DAction5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Move3DAction), "CalteVik::I3DChartDisplaySupplier::Move3DAction", __Args);
   return (Move3DAction)__RetVal;
}

public virtual unsafe void SetMouseWheel3DAction(Move3DAction eMove3DAction)
{
   object[] __Args = new object[] { eMove3DAction };
   CallNative(Reference, "SetMouseWheel3DAction", SetMouseWheel3DAction6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe Move3DAction GetMouseWheel3DAction()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetMouseWheel3DAction", GetMouseWheel3DAction7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Move3DAction), "CalteVik::I3DChartDisplaySupplier::Move3DAction", __Args);
   return (Move3DAction)__RetVal;
}

public virtual unsafe void SetTouchPinch3DAction(Move3DAction eMove3DAction)
{
   object[] __Args = new object[] { eMove3DAction };
   CallNative(Reference, "SetTouchPinch3DAction", SetTouchPinch3DAction8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe Move3DAction GetTouchPinch3DAction()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetTouchPinch3DAction", GetTouchPinch3DAction9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Move3DAction), "CalteVik::I3DChartDisplaySupplier::Move3DAction", __Args);
   return (Move3DAction)__RetVal;
}

public virtual unsafe void SetKeyboardCursor3DAction(Move3DAction eMove3DAction)
{
   object[] __Args = new object[] { eMove3DAction };
   CallNative(Reference, "SetKeyboardCursor3DAction", SetKeyboardCursor3DAction10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe Move3DAction GetKeyboardCursor3DAction()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetKeyboardCursor3DAction", GetKeyboardCursor3DAction11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Move3DAction), "CalteVik::I3DChartDisplaySupplier::Move3DAction", __Args);
   return (Move3DAction)__RetVal;
}

public virtual unsafe void SetKeyboardCursorScrollLock3DAction(Move3DAction eMove3DAction)
{
   object[] __Args = new object[] { eMove3DAction };
   CallNative(Reference, "SetKeyboardCursorScrollLock3DAction", SetKeyboardCursorScrollLock3DAction12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe Move3DAction GetKeyboardCursorScrollLock3DAction()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetKeyboardCursorScrollLock3DAction", GetKeyboardCursorScrollLock3DAction13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Move3DAction), "CalteVik::I3DChartDisplaySupplier::Move3DAction", __Args);
   return (Move3DAction)__RetVal;
}

public virtual unsafe void SetKeyboardPgUpDown3DAction(Move3DAction eMove3DAction)
{
   object[] __Args = new object[] { eMove3DAction };
   CallNative(Reference, "SetKeyboardPgUpDown3DAction", SetKeyboardPgUpDown3DAction14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe Move3DAction GetKeyboardPgUpDown3DAction()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetKeyboardPgUpDown3DAction", GetKeyboardPgUpDown3DAction15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Move3DAction), "CalteVik::I3DChartDisplaySupplier::Move3DAction", __Args);
   return (Move3DAction)__RetVal;
}

public virtual unsafe void SetKeyboardModifier3DSelectedAxis(ModifierKey eModifierXAxis, ModifierKey eModifierYAxis, ModifierKey eModifierZAxis)
{
   // The array order X, Y, Z matches the order of the three ModifierKey entries in the signature
   // list.
   object[] __Args = new object[] { eModifierXAxis, eModifierYAxis, eModifierZAxis };
   CallNative(Reference, "SetKeyboardModifier3DSelectedAxis", SetKeyboardModifier3DSelectedAxis16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe void GetKeyboardModifier3DSelectedAxis(ref ModifierKey eModifierXAxis, ref ModifierKey eModifierYAxis, ref ModifierKey eModifierZAxis)
{
   // The current values of the ref arguments are boxed into __Args first, so CallNative receives
   // the caller's inputs as well as the slots it may overwrite.
   object[] __Args = new object[] { eModifierXAxis, eModifierYAxis, eModifierZAxis };
   CallNative(Reference, "GetKeyboardModifier3DSelectedAxis", GetKeyboardModifier3DSelectedAxis17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // Copying back from the array is what makes the ref parameters carry results. Without these
   // assignments the caller keeps its own values, and if CallNative leaves a slot untouched the
   // caller gets its input back.
   eModifierXAxis = (ModifierKey)__Args[0]; eModifierYAxis = (ModifierKey)__Args[1]; eModifierZAxis = (ModifierKey)__Args[2];
}

/// <summary>
/// Unlike the other setters, this one returns a bool, so the native return type is given as bool
/// rather than void.
/// </summary>
public virtual unsafe bool SetSelectedAxis(AxesFor3DAction eRotationsAxis, AxesFor3DAction ePanAxes, AxesFor3DAction eZoomAxes)
{
   object[] __Args = new object[] { eRotationsAxis, ePanAxes, eZoomAxes };
   object __RetVal = CallNative(Reference, "SetSelectedAxis", SetSelectedAxis18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void GetSelectedAxis(ref AxesFor3DAction eRotationsAxis, ref AxesFor3DAction ePanAxes, ref AxesFor3DAction eZoomAxes)
{
   // The same in-and-out pattern as GetKeyboardModifier3DSelectedAxis: the inputs go in boxed and
   // are read back by index 0, 1 and 2.
   object[] __Args = new object[] { eRotationsAxis, ePanAxes, eZoomAxes };
   CallNative(Reference, "GetSelectedAxis", GetSelectedAxis19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   eRotationsAxis = (AxesFor3DAction)__Args[0]; ePanAxes = (AxesFor3DAction)__Args[1]; eZoomAxes = (AxesFor3DAction)__Args[2];
}

public virtual unsafe void SetZoomCenterObject(string pId)
{
   // A null pId is placed in the array as null, and the call is made anyway.
   object[] __Args = new object[] { pId };
   CallNative(Reference, "SetZoomCenterObject", SetZoomCenterObject20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe string GetZoomCenterObject()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetZoomCenterObject", GetZoomCenterObject21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   // A null returned by CallNative casts to a null string without error.
   return (string)__RetVal;
}

public virtual unsafe void SetFlyIntoZoom(bool bFlyIntoZoom)
{
   object[] __Args = new object[] { bFlyIntoZoom };
   CallNative(Reference, "SetFlyIntoZoom", SetFlyIntoZoom22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetFlyIntoZoom()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetFlyIntoZoom", GetFlyIntoZoom23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // Unboxing to bool throws NullReferenceException if CallNative returns null.
   return (bool)__RetVal;
}

public virtual unsafe void SetRotation3DSymbols(ref List<string> vRotationSymbols)
{
   // Even the setter writes the list back. Afterwards vRotationSymbols holds whatever object
   // CallNative left in slot 0, which may or may not be the instance the caller passed.
   object[] __Args = new object[] { vRotationSymbols };
   CallNative(Reference, "SetRotation3DSymbols", SetRotation3DSymbols24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vRotationSymbols = (List<string>)__Args[0];
}

public virtual unsafe void GetRotation3DSymbols(ref List<string> vRotationSymbols)
{
   // The caller's list goes in as the starting value, and the result is whatever list sits in
   // __Args[0] after the call.
   object[] __Args = new object[] { vRotationSymbols };
   CallNative(Reference, "GetRotation3DSymbols", GetRotation3DSymbols25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vRotationSymbols = (List<string>)__Args[0];
}

public virtual unsafe void SetPan3DSymbols(ref List<string> vPanSymbols)
{
   object[] __Args = new object[] { vPanSymbols };
   // The pan and zoom symbol members follow the same in-and-out pattern as the rotation pair.
   CallNative(Reference, "SetPan3DSymbols", SetPan3DSymbols26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vPanSymbols = (List<string>)__Args[0];
}

public virtual unsafe void GetPan3DSymbols(ref List<string> vPanSymbols)
{
   object[] __Args = new object[] { vPanSymbols };
   CallNative(Reference, "GetPan3DSymbols", GetPan3DSymbols27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vPanSymbols = (List<string>)__Args[0];
}

public virtual unsafe void SetZoom3DSymbols(ref List<string> vZoomSymbols)
{
   object[] __Args = new object[] { vZoomSymbols };
   CallNative(Reference, "SetZoom3DSymbols", SetZoom3DSymbols28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vZoomSymbols = (List<string>)__Args[0];
}

public virtual unsafe void GetZoom3DSymbols(ref List<string> vZoomSymbols)
{
   object[] __Args = new object[] { vZoomSymbols };
   CallNative(Reference, "GetZoom3DSymbols", GetZoom3DSymbols29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vZoomSymbols = (List<string>)__Args[0];
}
}
/// <summary>
/// The coordinates are set once in a constructor and exposed only through read-only properties, so
/// handlers cannot change the position they receive.
/// </summary>
public class CDContextMenuOnOpeningArgs : EventArgs, IDisposable
{
private int m_iMouseX;
private int m_iMouseY;
public CDContextMenuOnOpeningArgs()
{
	m_iMouseX = 0;
	m_iMouseY = 0;
}
/// <summary>
/// The parameterless constructor leaves both coordinates at 0.
/// </summary>
public CDContextMenuOnOpeningArgs(int iMouseX, int iMouseY)
{
	m_iMouseX = iMouseX;
	m_iMouseY = iMouseY;
}
/// <summary>
/// There is nothing to release, so disposing these arguments has no effect beyond suppressing
/// finalization.
/// </summary>
private void ReleaseResources()
{
}
public int iMouseX
{
	get
	{
		return m_iMouseX;
	}
}
public int iMouseY
{
	get
	{
		return m_iMouseY;
	}
}
/// <summary>
/// The MarshalAs(U1) attribute on the bool parameter has an effect only when this method is reached
/// through interop marshaling. A managed call ignores it.
/// </summary>
protected virtual void Dispose ([MarshalAs (UnmanagedType.U1)] bool disposing)
{
	if (disposing)
	{
		ReleaseResources();
	}
}
/// <summary>
/// Calling this more than once does nothing extra, because ReleaseResources is empty.
/// </summary>
public void Dispose()
{
	Dispose(true );
	GC.SuppressFinalize(this);
}
}
public partial class WFacGuiData : WIFacGuiData, IDisposable
{
/// <summary>
/// Pairs a callback with the cookie stored for it. The cookie is passed back unchanged in every
/// notification and range query made to that callback.
/// </summary>
private class CallbackInfo
{
public WIFacGuiDataCallback pICallback;
public int iCookie;
public CallbackInfo()
{
}
}
private unsafe CalteVik.IFacGuiData* m_pIFacGuiData;
private unsafe CWChartDisplaySupplier* m_pCDSupplier;
private WChartDisplay m_pWCD;
/// <summary>
/// Returned unchanged by GetObjectId.
/// </summary>
private string m_sObjectId;
/// <summary>
/// The list order sets the notification order, and only index 0 answers range queries.
/// </summary>
private List<WFacGuiData.CallbackInfo> m_pGuiDataCallbackList;
/// <summary>
/// Set by NotifyCallbacks: true before its loop, false after.
/// </summary>
private bool m_bInNotify;
/// <summary>
/// Drops the native pointers and the chart reference without calling into them. It also empties the
/// callback list, so no notification or range query reaches a listener afterwards.
/// </summary>
private unsafe void ReleaseResources()
{
	ReleaseNativeCallback();
	m_pIFacGuiData = null;
	m_pCDSupplier = null;
	m_pWCD = null;
	// Clear empties the list in place. If this runs inside a callback during NotifyCallbacks, the
	// loop stops at its next Count test.
	m_pGuiDataCallbackList.Clear();
}
/// <summary>
/// Sets a string value of a GUI object to the underlying instrument.
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetData(GuiDataSubItem eSubItem, string sValue)
{
	// Every short overload forwards with 0u as the extra argument, so callers that omit it all
	// share that value.
	return SetData(eSubItem, sValue, 0u);
}
/// <summary>
/// Gets the string representation of a GUI object in the underlying instrument.
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetData(GuiDataSubItem eSubItem, ref string sValue)
{
	return GetData(eSubItem, ref sValue, 0u);
}
/// <summary>
/// Gets the underlying instrument data for double type setting.
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetData(GuiDataSubItem eSubItem, ref double dValue)
{
	return GetData(eSubItem, ref dValue, 0u);
}
/// <summary>
/// Gets the underlying instrument int-data.
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetData(GuiDataSubItem eSubItem, ref int iValue)
{
	return GetData(eSubItem, ref iValue, 0u);
}
/// <summary>
/// Gets the underlying instrument data for Boolean type setting.
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetData(GuiDataSubItem eSubItem, ref bool bValue)
{
	return GetData(eSubItem, ref bValue, 0u);
}
/// <summary>
/// Gets the underlying instrument value of settings with Boolean type.
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetBoolValue(GuiDataSubItem eSubItem)
{
	return GetBoolValue(eSubItem, 0u);
}
/// <summary>
/// Gets the underlying instrument value of settings with int type.
/// </summary>
public virtual int GetIntValue(GuiDataSubItem eSubItem)
{
	return GetIntValue(eSubItem, 0u);
}
/// <summary>
/// Gets the underlying instrument value of settings with double type.
/// </summary>
public virtual double GetDoubleValue(GuiDataSubItem eSubItem)
{
	return GetDoubleValue(eSubItem, 0u);
}
/// <summary>
/// Gets the Id of the underlying instrument object.
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetObjectId(ref string sId)
{
	// Always reports success. sId receives the stored id as it is, even when none was set.
	sId = m_sObjectId;
	return true;
}
/// <summary>
/// Runs every registered callback. A negative index means the object is ending, so
/// GuiDataTerminated is sent instead of GuiDataChanged. m_bInNotify is true only while the loop
/// runs.
/// </summary>
internal virtual void NotifyCallbacks(int iSubItemIdx)
{
	m_bInNotify = true;
	int i = 0;
	// This guard keeps the do-while safe on an empty list. Without it, the first pass would index
	// element 0 and throw ArgumentOutOfRangeException.
	if (0 < m_pGuiDataCallbackList.Count)
	{
		do
		{
			// Entries without a callback are skipped, but their slot still counts toward the loop.
			if (m_pGuiDataCallbackList[i].pICallback != null)
			{
				// Example: iSubItemIdx 3 reaches listeners as (GuiDataSubItem)3 through
				// GuiDataChanged, while -1 takes the GuiDataTerminated branch.
				if (iSubItemIdx >= 0)
				{
					m_pGuiDataCallbackList[i].pICallback.GuiDataChanged(this, (GuiDataSubItem)iSubItemIdx, m_pGuiDataCallbackList[i].iCookie);
				}
				else
				{
					m_pGuiDataCallbackList[i].pICallback.GuiDataTerminated(this, m_pGuiDataCallbackList[i].iCookie);
				}
			}
			// Count is read again at every test, so an entry added by a callback during the loop
			// is also notified in the same pass.
			i = i + 1;
		}
		while (i < m_pGuiDataCallbackList.Count);
	}
	m_bInNotify = false;
}
/// <summary>
/// Only the first registered callback supplies the range. Later entries are never asked, and with
/// no entries the result is false and the arguments are left unchanged.
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
internal virtual bool GetMinMax_Int(int iSubItemIdx, ref int iMinimum, ref int iMaximum)
{
	if (m_pGuiDataCallbackList.Count > 0)
	{
		// The ref bounds are forwarded straight through, so the callback writes directly into the
		// caller's variables, and its bool becomes the result here.
		return m_pGuiDataCallbackList[0].pICallback.GetMinMax_Int(this, (GuiDataSubItem)iSubItemIdx, m_pGuiDataCallbackList[0].iCookie, ref iMinimum, ref iMaximum);
	}
	return false;
}
/// <summary>
/// The same first-callback rule applies here, with a resolution returned beside the minimum and
/// maximum.
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
internal virtual bool GetMinMaxRes_Double(int iSubItemIdx, ref double dMinimum, ref double dMaximum, ref double dResolution)
{
	if (m_pGuiDataCallbackList.Count > 0)
	{
		// Same forwarding as GetMinMax_Int: all three ref values reach the first callback, and it
		// alone decides the result.
		return m_pGuiDataCallbackList[0].pICallback.GetMinMaxRes_Double(this, (GuiDataSubItem)iSubItemIdx, m_pGuiDataCallbackList[0].iCookie, ref dMinimum, ref dMaximum, ref dResolution);
	}
	return false;
}
/// <summary>
/// Cleanup runs only when disposing is true. No finalizer is declared in this class, so the false
/// path does nothing.
/// </summary>
protected virtual void Dispose ([MarshalAs (UnmanagedType.U1)] bool disposing)
{
	if (disposing)
	{
		ReleaseResources();
	}
}
public void Dispose()
{
	// Dispose(true) runs ReleaseResources. After that, NotifyCallbacks finds an empty list, and
	// the range queries return false.
	Dispose(true );
	GC.SuppressFinalize(this);
}
}
}
