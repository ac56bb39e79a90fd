using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using CalteVik;
using ZallaRen;
using ZallaRenObj;
namespace DordeNia
{
public class CI3DChartDisplaySupplier : CWrapperHelper, I3DChartDisplaySupplier
{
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
private List<string> GetKeyboardModifier3DSelectedAxis17_Signature()
{
	List<string> signature = new List<string>();
	signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
	signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
	signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
	return signature;
}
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
}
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
protected virtual void Dispose ([MarshalAs (UnmanagedType.U1)] bool disposing)
{
	if (disposing)
	{
		ReleaseResources();
	}
}
public void Dispose()
{
	Dispose(true );
	GC.SuppressFinalize(this);
}
}
public partial class WFacGuiData : WIFacGuiData, IDisposable
{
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
private string m_sObjectId;
private List<WFacGuiData.CallbackInfo> m_pGuiDataCallbackList;
private bool m_bInNotify;
/// <summary>
/// Drops the native pointers and the chart reference without calling into them. It also empties the
/// callback list, so no notification or range query reaches a listener afterwards.
/// </summary>
private unsafe void ReleaseResources()
{
	m_pIFacGuiData = null;
	m_pCDSupplier = null;
	m_pWCD = null;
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
	if (0 < m_pGuiDataCallbackList.Count)
	{
		do
		{
			// Entries without a callback are skipped, but their slot still counts toward the loop.
			if (m_pGuiDataCallbackList[i].pICallback != null)
			{
				if (iSubItemIdx >= 0)
				{
					m_pGuiDataCallbackList[i].pICallback.GuiDataChanged(this, (GuiDataSubItem)iSubItemIdx, m_pGuiDataCallbackList[i].iCookie);
				}
				else
				{
					m_pGuiDataCallbackList[i].pICallback.GuiDataTerminated(this, m_pGuiDataCallbackList[i].iCookie);
				}
			}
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
	Dispose(true );
	GC.SuppressFinalize(this);
}
}
}
