/*
 * Reaches the GUI data of one chart object through the chart display's supplier, which is looked
 * up once in the constructor. Each getter and setter first checks IsValid(), then opens a
 * short-lived CIFacGuiData wrapper, forwards the call with the sub item cast to int, and disposes
 * the wrapper. Managed callbacks are kept in m_pGuiDataCallbackList and share one native callback:
 * it is created by the first Connect and released when the last Disconnect empties the list or
 * when the native view terminates. After termination the native view reference is cleared, so
 * every later call returns false or a default value.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using CalteVik;

namespace DordeNia
{
/// <summary>
/// Second part of WFacGuiData: the GUI-data view of one chart object (display object or coordinate
/// system) reached through the chart display's supplier, its indexed and array accessors, and the
/// connection of managed callbacks to the native callbacks of the view.
/// </summary>
public partial class WFacGuiData
{
/// <summary>
/// The native view as a wrapper, a new one per call and disposed after it: a wrapper keeps the
/// strings and value blocks of its calls' arguments until it is disposed, so a short-lived one keeps
/// that memory from growing with every call on a long-lived view.
/// </summary>
private unsafe CIFacGuiData m_pCIFacGuiData
{
	// Callers must check IsValid() first and dispose each wrapper, because a null native view
	// yields null here.
	get { return m_pIFacGuiData == null ? null : new CIFacGuiData(m_pIFacGuiData); }
}
/// <summary>
/// Null means no native callback exists; Connect uses this as its "first callback" test, and
/// ReleaseNativeCallback sets it back to null.
/// </summary>
private unsafe CalteVik.IFacGuiDataCallback* m_pNativeCallback;
/// <summary>
/// This same wrapper object is passed by ref to the view's Connect and later to its Disconnect.
/// </summary>
private CIFacGuiDataCallback m_pCINativeCallback;
/// <summary>
/// The delegates are held in fields so they stay referenced for as long as the native callback that
/// calls them exists.
/// </summary>
private Action<IntPtr, int, int> m_NativeChanged;
private Action<IntPtr, int> m_NativeTerminated;

/// <summary>
/// The GUI data of the object sObjectId of the chart display pWCD. IsValid() is false when the
/// chart display has no such object.
/// </summary>
public unsafe WFacGuiData(WChartDisplay pWCD, string sObjectId)
{
	m_pGuiDataCallbackList = new List<WFacGuiData.CallbackInfo>();
	m_bInNotify = false;
	m_pWCD = pWCD;
	m_sObjectId = sObjectId;
	m_pCDSupplier = pWCD == null ? null : pWCD.m_pWCDSupplier;
	// A null chart display, a display without a supplier, or a null object id leaves the view
	// null, so IsValid() is false from the start.
	m_pIFacGuiData = (m_pCDSupplier == null || sObjectId == null) ? null : CWChartDisplaySupplier.GetGuiData(m_pCDSupplier, sObjectId);
}

/// <summary>
/// The bool results in this class are marshalled as one byte (U1).
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
public virtual unsafe bool IsValid()
{
	return m_pIFacGuiData != null;
}

// ------------------------------------------------------------------------------------- setters
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetData(GuiDataSubItem eSubItem, string sValue, uint uDataIndex)
{
	if (!IsValid()) return false;
	// The wrapper takes the string by ref, so any change it makes lands in the local copy.
	string sTmp = sValue;
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.SetData((int)eSubItem, ref sTmp, uDataIndex);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetData(GuiDataSubItem eSubItem, double dValue)
{
	// The overloads without an index always write data index 0.
	return SetData(eSubItem, dValue, 0u);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetData(GuiDataSubItem eSubItem, double dValue, uint uDataIndex)
{
	if (!IsValid()) return false;
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.SetData((int)eSubItem, dValue, uDataIndex);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetData(GuiDataSubItem eSubItem, int iValue)
{
	return SetData(eSubItem, iValue, 0u);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetData(GuiDataSubItem eSubItem, int iValue, uint uDataIndex)
{
	if (!IsValid()) return false;
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.SetData((int)eSubItem, iValue, uDataIndex);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetData(GuiDataSubItem eSubItem, [MarshalAs (UnmanagedType.U1)] bool bValue)
{
	return SetData(eSubItem, bValue, 0u);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetData(GuiDataSubItem eSubItem, [MarshalAs (UnmanagedType.U1)] bool bValue, uint uDataIndex)
{
	if (!IsValid()) return false;
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.SetData((int)eSubItem, bValue, uDataIndex);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetDataArray(GuiDataSubItem eSubItem, string[] vsValues)
{
	if (!IsValid() || vsValues == null) return false;
	// A null array returns false without touching the view; otherwise it is copied into a List
	// because the wrapper takes a List by ref.
	List<string> Values = new List<string>(vsValues);
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.SetDataArray((int)eSubItem, ref Values);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetDataArray(GuiDataSubItem eSubItem, double[] vdValues)
{
	if (!IsValid() || vdValues == null) return false;
	List<double> Values = new List<double>(vdValues);
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.SetDataArray((int)eSubItem, ref Values);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetDataArray(GuiDataSubItem eSubItem, int[] viValues)
{
	if (!IsValid() || viValues == null) return false;
	List<int> Values = new List<int>(viValues);
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.SetDataArray((int)eSubItem, ref Values);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetDataArray(GuiDataSubItem eSubItem, bool[] vbValues)
{
	if (!IsValid() || vbValues == null) return false;
	List<bool> Values = new List<bool>(vbValues);
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.SetDataArray((int)eSubItem, ref Values);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetDataLimits(GuiDataSubItem eSubItem, double dValueMin, double dValueMax, double dResolution, [MarshalAs (UnmanagedType.U1)] bool bLimitsChangeable)
{
	if (!IsValid()) return false;
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.SetDataLimits((int)eSubItem, dValueMin, dValueMax, dResolution, bLimitsChangeable);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool SetDataLimits(GuiDataSubItem eSubItem, int iValueMin, int iValueMax, [MarshalAs (UnmanagedType.U1)] bool bLimitsChangeable)
{
	if (!IsValid()) return false;
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.SetDataLimits((int)eSubItem, iValueMin, iValueMax, bLimitsChangeable);
}

// ------------------------------------------------------------------------------------- getters
/// <summary>
/// Without native limits the first connected callback may supply them (GetMinMaxRes_Double).
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetDataLimits(GuiDataSubItem eSubItem, ref double dValueMin, ref double dValueMax, ref double dResolution, ref bool bLimitsChangeable)
{
	if (!IsValid()) return false;
	bool bFound;
	// The native limits are tried first, and the managed fallback is only asked when the view
	// reports none.
	using (CIFacGuiData pView = m_pCIFacGuiData) bFound = pView.GetDataLimits((int)eSubItem, ref dValueMin, ref dValueMax, ref dResolution, ref bLimitsChangeable);
	if (bFound)
		return true;
	// The fallback receives the same ref variables but has no changeable flag to fill.
	return GetMinMaxRes_Double((int)eSubItem, ref dValueMin, ref dValueMax, ref dResolution);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetDataLimits(GuiDataSubItem eSubItem, ref int iValueMin, ref int iValueMax, ref bool bLimitsChangeable)
{
	if (!IsValid()) return false;
	bool bFound;
	using (CIFacGuiData pView = m_pCIFacGuiData) bFound = pView.GetDataLimits((int)eSubItem, ref iValueMin, ref iValueMax, ref bLimitsChangeable);
	if (bFound)
		return true;
	return GetMinMax_Int((int)eSubItem, ref iValueMin, ref iValueMax);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetData(GuiDataSubItem eSubItem, ref string sValue, uint uDataIndex)
{
	if (!IsValid()) return false;
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.GetData((int)eSubItem, ref sValue, uDataIndex);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetData(GuiDataSubItem eSubItem, ref double dValue, uint uDataIndex)
{
	if (!IsValid()) return false;
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.GetData((int)eSubItem, ref dValue, uDataIndex);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetData(GuiDataSubItem eSubItem, ref int iValue, uint uDataIndex)
{
	if (!IsValid()) return false;
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.GetData((int)eSubItem, ref iValue, uDataIndex);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetData(GuiDataSubItem eSubItem, ref bool bValue, uint uDataIndex)
{
	if (!IsValid()) return false;
	using (CIFacGuiData pView = m_pCIFacGuiData) return pView.GetData((int)eSubItem, ref bValue, uDataIndex);
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetBoolValue(GuiDataSubItem eSubItem, uint uDataIndex)
{
	// Failure returns the default false, so the caller cannot tell a failed read from a stored
	// false; GetIntValue likewise returns 0.
	bool bValue = false;
	GetData(eSubItem, ref bValue, uDataIndex);
	return bValue;
}
public virtual int GetIntValue(GuiDataSubItem eSubItem, uint uDataIndex)
{
	int iValue = 0;
	GetData(eSubItem, ref iValue, uDataIndex);
	return iValue;
}
/// <summary>
/// The value at uDataIndex of the sub item; for a sub item holding several values (a viewport
/// [min, max]) the element at that index.
/// </summary>
public virtual double GetDoubleValue(GuiDataSubItem eSubItem, uint uDataIndex)
{
	double[] vdValues = null;
	// Example: a viewport stored as [2.5, 7.0] gives 7.0 for index 1 and 0.0 for index 2. A
	// single-element array, or an array read that fails, falls through to the indexed GetData.
	if (GetDataArray(eSubItem, ref vdValues) && vdValues != null && vdValues.Length > 1)
		return uDataIndex < vdValues.Length ? vdValues[uDataIndex] : 0.0;
	double dValue = 0.0;
	GetData(eSubItem, ref dValue, uDataIndex);
	return dValue;
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetDataArray(GuiDataSubItem eSubItem, ref string[] vsValues)
{
	if (!IsValid()) return false;
	// On failure or a null list the caller's array is left unchanged, and the method returns
	// false.
	List<string> Values = new List<string>();
	bool bOk;
	using (CIFacGuiData pView = m_pCIFacGuiData) bOk = pView.GetDataArray((int)eSubItem, ref Values);
	if (!bOk || Values == null) return false;
	vsValues = Values.ToArray();
	return true;
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetDataArray(GuiDataSubItem eSubItem, ref double[] vdValues)
{
	if (!IsValid()) return false;
	List<double> Values = new List<double>();
	bool bOk;
	using (CIFacGuiData pView = m_pCIFacGuiData) bOk = pView.GetDataArray((int)eSubItem, ref Values);
	if (!bOk || Values == null) return false;
	vdValues = Values.ToArray();
	return true;
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetDataArray(GuiDataSubItem eSubItem, ref int[] viValues)
{
	if (!IsValid()) return false;
	List<int> Values = new List<int>();
	bool bOk;
	using (CIFacGuiData pView = m_pCIFacGuiData) bOk = pView.GetDataArray((int)eSubItem, ref Values);
	if (!bOk || Values == null) return false;
	viValues = Values.ToArray();
	return true;
}
[return: MarshalAs (UnmanagedType.U1)]
public virtual bool GetDataArray(GuiDataSubItem eSubItem, ref bool[] vbValues)
{
	if (!IsValid()) return false;
	List<bool> Values = new List<bool>();
	bool bOk;
	using (CIFacGuiData pView = m_pCIFacGuiData) bOk = pView.GetDataArray((int)eSubItem, ref Values);
	if (!bOk || Values == null) return false;
	vbValues = Values.ToArray();
	return true;
}

// ------------------------------------------------------------------------------------- callbacks
/// <summary>
/// Adds a managed callback. The first one connects this view to the native view through a native
/// callback, whose changes and termination reach every managed callback (NotifyCallbacks).
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
public virtual unsafe bool Connect(WIFacGuiDataCallback pICallback, int iCallerCookie)
{
	if (!IsValid() || pICallback == null) return false;
	// Only the first managed callback creates and connects a native one, with native cookie 0; the
	// caller cookies stay in the managed list.
	if (m_pNativeCallback == null)
	{
		m_NativeChanged = new Action<IntPtr, int, int>(OnNativeChanged);
		m_NativeTerminated = new Action<IntPtr, int>(OnNativeTerminated);
		m_pNativeCallback = NativeMethods.GuiDataCallbackNew(m_NativeChanged, m_NativeTerminated);
		m_pCINativeCallback = new CIFacGuiDataCallback(m_pNativeCallback);
		IFacGuiDataCallback pNative = m_pCINativeCallback;
		bool bConnected;
		using (CIFacGuiData pView = m_pCIFacGuiData) bConnected = pView.Connect(ref pNative, 0);
		// On failure the native callback is deleted and the managed callback is not added, so a
		// later Connect starts from scratch.
		if (!bConnected)
		{
			ReleaseNativeCallback();
			return false;
		}
	}
	// Duplicates are allowed: the same callback and cookie added twice gives two entries, and each
	// needs its own Disconnect.
	WFacGuiData.CallbackInfo pInfo = new WFacGuiData.CallbackInfo();
	pInfo.pICallback = pICallback;
	pInfo.iCookie = iCallerCookie;
	m_pGuiDataCallbackList.Add(pInfo);
	return true;
}

/// <summary>
/// Removes a managed callback; the last one disconnects the native callback.
/// </summary>
[return: MarshalAs (UnmanagedType.U1)]
public virtual unsafe bool Disconnect(WIFacGuiDataCallback pICallback, int iCallerCookie)
{
	// An entry matches only when both the callback reference and the cookie match; only the first
	// match is removed.
	int iIndex = m_pGuiDataCallbackList.FindIndex(c => c.pICallback == pICallback && c.iCookie == iCallerCookie);
	if (iIndex < 0) return false;
	m_pGuiDataCallbackList.RemoveAt(iIndex);
	// The native callback is released only when the list becomes empty.
	if (m_pGuiDataCallbackList.Count == 0)
		ReleaseNativeCallback();
	return true;
}

/// <summary>
/// A change reported by the engine. Reported on another thread than the chart display's, the
/// callbacks run on the chart display's thread (posted to its message loop).
/// </summary>
private void OnNativeChanged(IntPtr pGuiData, int iSubItemIdx, int iCookie)
{
	WChartDisplay pWCD = m_pWCD;
	// The call is re-posted only when the display's handle exists and it is not disposed; the
	// re-posted call then runs on the display's thread, where InvokeRequired is false. Otherwise
	// it runs on the reporting thread.
	if (pWCD != null && pWCD.IsHandleCreated && !pWCD.IsDisposed && pWCD.InvokeRequired)
	{
		pWCD.BeginInvoke(new Action<IntPtr, int, int>(OnNativeChanged), new object[] { pGuiData, iSubItemIdx, iCookie });
		return;
	}
	// A change that arrives while m_bInNotify is set is dropped, not queued.
	if (!m_bInNotify)
		NotifyCallbacks(iSubItemIdx);
}

private void OnNativeTerminated(IntPtr pGuiData, int iCookie)
{
	// The managed callbacks receive -1 as the sub item index to signal termination. Their entries
	// stay in the list.
	NotifyCallbacks(-1);
	// The release happens while the view is still set, so ReleaseNativeCallback can still
	// disconnect from it; clearing the view afterwards makes IsValid() false.
	ReleaseNativeCallback();
	unsafe { m_pIFacGuiData = null; }
}

private unsafe void ReleaseNativeCallback()
{
	// Returns at once when nothing is connected, so repeated calls, for example after a
	// termination, do nothing.
	if (m_pNativeCallback == null) return;
	// When the native view is already gone there is nothing to disconnect from, so only the delete
	// is done.
	if (m_pIFacGuiData != null)
	{
		IFacGuiDataCallback pNative = m_pCINativeCallback;
		using (CIFacGuiData pView = m_pCIFacGuiData) pView.Disconnect(ref pNative, 0);
	}
	// The native callback is deleted after it is disconnected, and the fields are cleared so the
	// next Connect creates a new one.
	NativeMethods.GuiDataCallbackDelete(m_pNativeCallback);
	m_pNativeCallback = null;
	m_pCINativeCallback = null;
}
}
}
