using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;

using DordeNia;
using CalteVik;

#pragma warning disable 1591

namespace DordeNia {

	/// <summary>
	/// Second part of the WinForms chart control: initialisation, the paint, mouse, key, drag and
	/// size handlers InitializeComponent hooks, the update and engine timers, export to a bitmap
	/// and the release of the native parts.
	/// </summary>
	public partial class WChartDisplay
	{
		/// <summary>
		/// The CChartDisplay wrapper of the core (null after Dispose).
		/// </summary>
		internal CChartDisplay m_pChartDisplayWrapper
		{
			get { return m_pWCDCore == null ? null : m_pWCDCore.m_pChartDisplayWrapper; }
		}

		/// <summary>
		/// Runs InitializeComponent and creates the core (native chart display and its wrapper),
		/// the supplier that connects the control to it, the error handler and the render bitmap.
		/// Called by both constructors.
		/// </summary>
		private unsafe void DoInitializeWChartDisplay()
		{
			InitializeComponent();
			// The label is the designer's placeholder for the chart output.
			label1.Visible = false;

			SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true);

			m_MyStopwatch = Stopwatch.StartNew();
			m_iFirstTime = m_MyStopwatch.ElapsedMilliseconds;
			m_CloneOriginIds = new Dictionary<string, CloneUsers>();
			m_AllowedContextMenuActions = new Dictionary<ContextMenuActions, ContextMenuActionDescription>();
			PopulateDefaultContextMenuActions();

			m_pWCDCore = new WChartDisplayCore();
			m_pWCDCore.m_pWCD = this;
			m_pWCDCore.SetSize(Size);

			CalteVik.CChartDisplay* pCD = m_pWCDCore.m_pChartDisplayWrapper.Reference;
			m_pWCDSupplier = CWChartDisplaySupplier.New(pCD);
			m_pErrorHandler = CWErrorHandler.New(OnEngineError);
			m_pRenderBitmap = CWRenderBitmap.New(pCD);
			UpdateWCDSupplier();

			if (m_bWithGuiHandlers)
			{
				ContextMenuStrip = new ContextMenuStrip();
				ContextMenuStrip.Opening += new System.ComponentModel.CancelEventHandler(WChartDisplay_ContextMenuOpening);
				m_ContextMenuChangedHandler = new ToolStripDropDownClosedEventHandler(WChartDisplay_ContextMenuClosed);
				try
				{
					m_UserPrefChanged = new Microsoft.Win32.UserPreferenceChangedEventHandler(WChartDisplay_SystemEvents_UserPreferenceChanged);
					Microsoft.Win32.SystemEvents.UserPreferenceChanged += m_UserPrefChanged;
				}
				catch (Exception)
				{
					// Platforms without system preference events keep the culture as set.
					m_UserPrefChanged = null;
				}
			}
		}

		/// <summary>
		/// Errors the engine reports: written to the trace.
		/// </summary>
		private void OnEngineError(int iCode, string sMessage)
		{
			Trace.WriteLine(String.Format("ChartDisplay error {0}: {1}", iCode, sMessage));
		}

		/// <summary>
		/// Connects the supplier to the chart display's supplier object (WFAC_CDSUPPLIER), creating
		/// it when the chart display has none (after loading from XML it may be a new one), and
		/// tells it the surface size.
		/// </summary>
		private unsafe void UpdateWCDSupplier()
		{
			if (m_pWCDCore == null || m_pWCDCore.m_pChartDisplayWrapper == null)
				return;
			CalteVik.CChartDisplay* pCD = m_pWCDCore.m_pChartDisplayWrapper.Reference;
			CalteVik.IBaseObject* pSupplier = NativeMethods.FindObject(WFAC_CDSUPPLIER, pCD);
			if (pSupplier == null)
				pSupplier = NativeMethods.CreateObject(CLASS_CChartDisplaySupplier, WFAC_CDSUPPLIER, pCD);
			m_pIChartDisplaySupplier = (CalteVik.IChartDisplaySupplier*)pSupplier;
			CWChartDisplaySupplier.SetSize(m_pWCDSupplier, Width, Height);
			m_bChanges = true;
		}

		/// <summary>
		/// Renders the chart into a new bitmap of the control's size times iScale.
		/// </summary>
		private unsafe bool ExportToBitmap(ref Bitmap pBitmap, int iScale)
		{
			pBitmap = null;
			if (m_pRenderBitmap == null || Width <= 0 || Height <= 0)
				return false;
			int iFactor = iScale < 1 ? 1 : iScale;
			pBitmap = CWRenderBitmap.Render(m_pRenderBitmap, Width * iFactor, Height * iFactor);
			return pBitmap != null;
		}

		/// <summary>
		/// One pass of the update: when there are changes and updates are enabled, the surface is
		/// redrawn. With an update delay set, calls from code (sender null) that come sooner than the
		/// delay after the last update leave the work to the update timer.
		/// </summary>
		private void UpdateTimerEventProcessor(Object sender, EventArgs e)
		{
			if (IsDisposed || m_pWCDCore == null)
				return;
			if (InvokeRequired)
			{
				if (IsHandleCreated)
					BeginInvoke(new EventHandler(UpdateTimerEventProcessor), new object[] { sender, e });
				return;
			}
			if (!m_bUpdatesEnabled)
				return;
			if (m_bInUpdate)
			{
				m_bNeedFollowupUpdate = true;
				return;
			}

			long iNow = m_MyStopwatch.ElapsedMilliseconds;
			if (!m_bChanges && !m_bNeedFollowupUpdate)
				return;
			if (m_iUpdateDelayTimeMS > 0 && sender == null && m_iLastUpdate != 0 && iNow - m_iLastUpdate < m_iUpdateDelayTimeMS)
			{
				// the update timer picks this up
				m_bNeedFollowupUpdate = true;
				return;
			}

			m_bInUpdate = true;
			try
			{
				m_bChanges = false;
				m_bNeedFollowupUpdate = false;
				// values changed by the update are told to the GUI-data listeners
				NativeMethods.GuiDataNotify();
				// The redraw is left to the message loop; with a refresh delay the surface is redrawn
				// at once when the delay since the last redraw has passed.
				Invalidate();
				if (m_iRefreshDelayTimeMS > 0 && iNow - m_iLastRefresh >= m_iRefreshDelayTimeMS)
				{
					if (IsHandleCreated && Visible)
						Update();
					m_iLastRefresh = iNow;
				}
				m_iLastUpdate = iNow;
			}
			finally
			{
				m_bInUpdate = false;
			}

			if (m_bOneUpdate)
			{
				m_bOneUpdate = false;
				m_bUpdatesEnabled = false;
			}
		}

		/// <summary>
		/// The engine timer (AddTimer): a one-shot timer ends itself; the supplier is told of the tick.
		/// </summary>
		private unsafe void TimerEventProcessor(Object sender, EventArgs e)
		{
			int iTimerId = m_iTimerId;
			if (!m_bTimerIsPeriodic)
			{
				RemoveTimer(iTimerId);
			}
			SupplierTimerEvent(iTimerId);
			SetChanged();
		}

		/// <summary>
		/// Runs a member of the chart display's supplier object (pMethod is the calling member, whose
		/// parameters describe Args). A wrapper made for the one call, and disposed after it, carries
		/// the argument memory, so frequent events (mouse moves) leave nothing behind.
		/// </summary>
		private unsafe void CallSupplier(string sMember, List<string> Signature, MethodBase pMethod, object[] Args)
		{
			if (m_pIChartDisplaySupplier == null)
				return;
			using (CIChartDisplaySupplier pSupplier = new CIChartDisplaySupplier(m_pIChartDisplaySupplier))
			{
				pSupplier.CallNative(m_pIChartDisplaySupplier, sMember, Signature, pMethod, typeof(void), "void", Args);
			}
		}

		/// <summary>Tells the supplier object of the chart display that its timer ticked.</summary>
		private unsafe void SupplierTimerEvent(int iTimerId)
		{
			CallSupplier("TimerEvent", new List<string> { "int" }, MethodBase.GetCurrentMethod(), new object[] { iTimerId });
		}

		/// <summary>
		/// Hands an input event to the supplier object of the chart display (stored there; the stand-in
		/// engine hit-tests nothing).
		/// </summary>
		private unsafe void SendMouseEvent(MouseEventType eType, float fX, float fY, ModifierKey eModifierKey)
		{
			CallSupplier("MouseEvent", new List<string> { "CalteVik::IInputDeviceEventHandling::MouseEventType", "float", "float", "CalteVik::IInputDeviceEventHandling::ModifierKey" }, MethodBase.GetCurrentMethod(), new object[] { eType, fX, fY, eModifierKey });
		}

		private unsafe void SendWheelEvent(float fDelta, float fX, float fY, ModifierKey eModifierKey)
		{
			CallSupplier("WheelEvent", new List<string> { "float", "float", "float", "CalteVik::IInputDeviceEventHandling::ModifierKey" }, MethodBase.GetCurrentMethod(), new object[] { fDelta, fX, fY, eModifierKey });
		}

		private unsafe void SendKeyEvent(KeyboardEvent eEvent, Key eKey, ModifierKey eModifierKey)
		{
			CallSupplier("KeyEvent", new List<string> { "CalteVik::IInputDeviceEventHandling::KeyboardEvent", "CalteVik::IInputDeviceEventHandling::Key", "CalteVik::IInputDeviceEventHandling::ModifierKey" }, MethodBase.GetCurrentMethod(), new object[] { eEvent, eKey, eModifierKey });
		}

		// ------------------------------------------------------------------------ paint and size
		private unsafe void WChartDisplay_Paint(Object sender, PaintEventArgs e)
		{
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null)
				pCustomMapper.NotifyPaint();

			Rectangle Client = ClientRectangle;
			if (m_pRenderBitmap == null || Client.Width <= 0 || Client.Height <= 0)
			{
				e.Graphics.Clear(BackColor);
				return;
			}
			long iStart = m_MyStopwatch.ElapsedTicks;
			using (Bitmap pSurface = CWRenderBitmap.Render(m_pRenderBitmap, Client.Width, Client.Height))
			{
				long iRendered = m_MyStopwatch.ElapsedTicks;
				e.Graphics.DrawImageUnscaled(pSurface, 0, 0);
				long iBlitted = m_MyStopwatch.ElapsedTicks;
				m_dRenderTime = (iRendered - iStart) * 1000.0 / Stopwatch.Frequency;
				m_dBlitterTime = (iBlitted - iRendered) * 1000.0 / Stopwatch.Frequency;
			}
			m_iFrameCount++;
			if (m_ePerformanceDisplay != PerformanceDisplay.PD_OFF)
			{
				double dSeconds = Math.Max(0.001, (m_MyStopwatch.ElapsedMilliseconds - m_iFirstTime) / 1000.0);
				string sText = String.Format("{0:F1} fps  render {1:F2} ms  blit {2:F2} ms", m_iFrameCount / dSeconds, m_dRenderTime, m_dBlitterTime);
				e.Graphics.DrawString(sText, Font, Brushes.Black, 2, 2);
			}
		}

		private unsafe void WChartDisplay_SizeChanged(Object sender, EventArgs e)
		{
			if (m_pWCDCore != null)
			{
				m_pWCDCore.SetSize(Size);
				CWChartDisplaySupplier.SetSize(m_pWCDSupplier, Width, Height);
			}
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null)
				pCustomMapper.NotifySizeChanged(e);
			SetChanged();
		}

		private void WChartDisplay_HandleDestroyed(Object sender, EventArgs e)
		{
			if (m_myTimer != null)
				m_myTimer.Stop();
			m_bTimerRunning = false;
			if (m_myUpdateTimer != null)
				m_myUpdateTimer.Stop();
		}

		// ------------------------------------------------------------------------ mouse
		private void WChartDisplay_MouseDown(Object sender, MouseEventArgs e)
		{
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null && pCustomMapper.CustomMouseDown(e))
				return;
			if (m_bUseKeyboardFocus)
				Focus();
			m_fMouseStartPosX = e.X;
			m_fMouseStartPosY = e.Y;

			MouseEventBeginArgs pArgs = new MouseEventBeginArgs();
			pArgs.MouseBeginArgs = e;
			raise_MouseDownStart(this, pArgs);
			if (pArgs.bHandled)
				return;
			if (e.Button == MouseButtons.Left)
				SendMouseEvent(MouseEventType.ME_LEFTBUTTONDOWN, e.X, e.Y, GetCurrentModifierKey());
			else if (e.Button == MouseButtons.Right)
				SendMouseEvent(MouseEventType.ME_RIGHTBUTTONDOWN, e.X, e.Y, GetCurrentModifierKey());
			SetChanged();
		}

		private void WChartDisplay_MouseMove(Object sender, MouseEventArgs e)
		{
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null && pCustomMapper.CustomMouseMove(e))
				return;
			MouseEventBeginArgs pArgs = new MouseEventBeginArgs();
			pArgs.MouseBeginArgs = e;
			raise_MouseMoveStart(this, pArgs);
			if (pArgs.bHandled)
				return;
			SendMouseEvent(e.Button == MouseButtons.None ? MouseEventType.ME_OVER : MouseEventType.ME_MOVE, e.X, e.Y, GetCurrentModifierKey());
			if (e.Button != MouseButtons.None)
				SetChanged();
		}

		private void WChartDisplay_MouseUp(Object sender, MouseEventArgs e)
		{
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null && pCustomMapper.CustomMouseUp(e))
				return;
			MouseEventBeginArgs pArgs = new MouseEventBeginArgs();
			pArgs.MouseBeginArgs = e;
			raise_MouseUpStart(this, pArgs);
			m_fMouseStartPosX = -1;
			m_fMouseStartPosY = -1;
			if (pArgs.bHandled)
				return;
			if (e.Button == MouseButtons.Left)
				SendMouseEvent(MouseEventType.ME_LEFTBUTTONUP, e.X, e.Y, GetCurrentModifierKey());
			else if (e.Button == MouseButtons.Right)
				SendMouseEvent(MouseEventType.ME_RIGHTBUTTONUP, e.X, e.Y, GetCurrentModifierKey());
			SetChanged();
		}

		private void WChartDisplay_MouseDoubleClick(Object sender, MouseEventArgs e)
		{
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null && pCustomMapper.CustomMouseDoubleClick(e))
				return;
			MouseEventBeginArgs pArgs = new MouseEventBeginArgs();
			pArgs.MouseBeginArgs = e;
			raise_MouseDoubleClickStart(this, pArgs);
			if (pArgs.bHandled)
				return;
			if (e.Button == MouseButtons.Left)
				SendMouseEvent(MouseEventType.ME_LEFTBUTTONDBLCLICK, e.X, e.Y, GetCurrentModifierKey());
			SetChanged();
		}

		private void WChartDisplay_MouseWheel(Object sender, MouseEventArgs e)
		{
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null && pCustomMapper.CustomMouseWheel(e))
				return;
			MouseEventBeginArgs pArgs = new MouseEventBeginArgs();
			pArgs.MouseBeginArgs = e;
			raise_MouseWheelStart(this, pArgs);
			if (pArgs.bHandled)
				return;
			// one notch (120) is one step
			SendWheelEvent(e.Delta / 120.0f, e.X, e.Y, GetCurrentModifierKey());
			SetChanged();
		}

		private void WChartDisplay_MouseLeave(Object sender, EventArgs e)
		{
			SendMouseEvent(MouseEventType.ME_LEAVE, -1, -1, GetCurrentModifierKey());
		}

		// ------------------------------------------------------------------------ keys
		private unsafe void WChartDisplay_KeyDown(Object sender, KeyEventArgs e)
		{
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null && pCustomMapper.CustomKeyDown(e))
				return;
			Key eKey = (Key)0;
			ModifierKey eModifierKey = (ModifierKey)0;
			if (TranslateKey(e, &eKey, &eModifierKey))
			{
				SendKeyEvent(KeyboardEvent.KE_PRESS, eKey, eModifierKey);
				e.Handled = true;
				SetChanged();
			}
		}

		private unsafe void WChartDisplay_KeyUp(Object sender, KeyEventArgs e)
		{
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null && pCustomMapper.CustomKeyUp(e))
				return;
			Key eKey = (Key)0;
			ModifierKey eModifierKey = (ModifierKey)0;
			if (TranslateKey(e, &eKey, &eModifierKey))
			{
				SendKeyEvent(KeyboardEvent.KE_RELEASE, eKey, eModifierKey);
				e.Handled = true;
				SetChanged();
			}
		}

		// ------------------------------------------------------------------------ drag and drop
		private void WChartDisplay_DragEnter(Object sender, DragEventArgs e)
		{
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null && pCustomMapper.CustomDragEnter(e))
				return;
			DragForwardArgs pArgs = new DragForwardArgs();
			pArgs.DragArgs = e;
			raise_DragEnterStart(this, pArgs);
			if (!pArgs.bHandled)
			{
				// Chart objects dragged from a chart display carry the application id.
				bool bChartData = e.Data != null && (e.Data.GetDataPresent(DragApplicationId) || e.Data.GetDataPresent(DragApplicationHotSpotId));
				e.Effect = bChartData ? (e.AllowedEffect & (DragDropEffects.Copy | DragDropEffects.Move)) : DragDropEffects.None;
			}
		}

		private void WChartDisplay_DragOver(Object sender, DragEventArgs e)
		{
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null && pCustomMapper.CustomDragOver(e))
				return;
			if (e.Effect != DragDropEffects.None)
				TranslateDragDataModifierKeys(e, GetCurrentModifierKey());
		}

		private void WChartDisplay_DragLeave(Object sender, EventArgs e)
		{
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null && pCustomMapper.CustomDragLeave(e))
				return;
			SetChanged();
		}

		private void WChartDisplay_DragDrop(Object sender, DragEventArgs e)
		{
			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper != null && pCustomMapper.CustomDragDrop(e))
				return;
			DragForwardArgs pArgs = new DragForwardArgs();
			pArgs.DragArgs = e;
			raise_DragDropStart(this, pArgs);
			raise_DragEnd(this, EventArgs.Empty);
			SetChanged();
		}

		// ------------------------------------------------------------------------ context menu
		/// <summary>
		/// Shows the chart's context menu instead of the control's: the control's own entries (moved
		/// into m_pCurrentContextMenu, and back by WChartDisplay_ContextMenuClosed) followed by the
		/// allowed actions, unless the event mapper fills it. CDContextMenuOnOpening is raised first.
		/// </summary>
		private void WChartDisplay_ContextMenuOpening(Object sender, System.ComponentModel.CancelEventArgs e)
		{
			ContextMenuStrip pMenu = sender as ContextMenuStrip;
			// the control's menu itself is not shown
			e.Cancel = true;
			if (pMenu == null || pMenu != ContextMenuStrip)
				return;
			Point MousePos = PointToClient(Control.MousePosition);

			using (CDContextMenuOnOpeningArgs pArgs = new CDContextMenuOnOpeningArgs(MousePos.X, MousePos.Y))
			{
				raise_CDContextMenuOnOpening(this, pArgs);
			}

			m_pCurrentContextMenu = new ContextMenuStrip();
			// Moved explicitly: Mono's ToolStripItemCollection.Add does not take an item out of the
			// collection of its former owner.
			ToolStripItem[] StaticItems = new ToolStripItem[pMenu.Items.Count];
			pMenu.Items.CopyTo(StaticItems, 0);
			m_iStaticContextMenuEntriesCount = StaticItems.Length;
			pMenu.Items.Clear();
			m_pCurrentContextMenu.Items.AddRange(StaticItems);

			WChartDisplayEventMapper pCustomMapper = m_pWChartDisplayEventMapper;
			if (pCustomMapper == null || !pCustomMapper.DecideContextMenuFilterAndAdd(MousePos.X, MousePos.Y, m_pCurrentContextMenu))
			{
				if (m_bUseContextMenuSeparator && m_pCurrentContextMenu.Items.Count > 0 && m_AllowedContextMenuActions.Count > 0)
					m_pCurrentContextMenu.Items.Add(new ToolStripSeparator());
				foreach (KeyValuePair<ContextMenuActions, ContextMenuActionDescription> Action in m_AllowedContextMenuActions)
				{
					ContextMenuActions eAction = Action.Key;
					ToolStripItem pItem = m_pCurrentContextMenu.Items.Add(Action.Value.m_sActionDescription, Action.Value.m_ActionIcon);
					pItem.Click += delegate(object s, EventArgs a) { DoContextMenuAction(eAction); };
				}
			}
			m_pCurrentContextMenu.Closed += m_ContextMenuChangedHandler;
			if (m_pCurrentContextMenu.Items.Count > 0)
				m_pCurrentContextMenu.Show(this, MousePos);
			else
				WChartDisplay_ContextMenuClosed(m_pCurrentContextMenu, null);
		}

		/// <summary>
		/// A context menu action goes to the supplier object of the chart display.
		/// </summary>
		private unsafe void DoContextMenuAction(ContextMenuActions eAction)
		{
			CallSupplier("DoContextMenuAction", new List<string> { "CalteVik::IChartDisplaySupplier::ContextMenuActions" }, MethodBase.GetCurrentMethod(), new object[] { eAction });
			SetChanged();
		}

		// ------------------------------------------------------------------------ serialization
		public virtual unsafe Boolean CreateFromXml(String xmlStream)
		{
			WChartDisplayCore pWCD = m_pWCDCore;
			Boolean bRet = false;

			if (pWCD.m_pChartDisplayWrapper != null && pWCD.m_pCD != null)
			{
				bRet = pWCD.CreateFromXml(xmlStream);
				UpdateWCDSupplier();
			}
			SetChanged();
			return bRet;
		}

		// ------------------------------------------------------------------------ release
		/// <summary>
		/// Explicit Dispose: stops the timers, detaches the resources and events, and releases the
		/// native parts and the core.
		/// </summary>
		private unsafe void DoDispose()
		{
			m_bUpdatesEnabled = false;
			if (m_myTimer != null)
			{
				m_myTimer.Stop();
				m_myTimer.Dispose();
				m_myTimer = null;
			}
			m_bTimerRunning = false;
			if (m_myUpdateTimer != null)
			{
				m_myUpdateTimer.Stop();
				m_myUpdateTimer.Dispose();
				m_myUpdateTimer = null;
			}
			if (m_UserPrefChanged != null)
			{
				try { Microsoft.Win32.SystemEvents.UserPreferenceChanged -= m_UserPrefChanged; }
				catch (Exception) { }
				m_UserPrefChanged = null;
			}
			if (m_ReferencedResources != null)
			{
				foreach (IResourceHelper pResource in m_ReferencedResources.ToArray())
					pResource.RemoveWChartDisplayReference(this);
				m_ReferencedResources.Clear();
			}
			if (m_pWChartDisplayEventMapper != null)
			{
				m_pWChartDisplayEventMapper = null;
			}
			if (components != null)
			{
				components.Dispose();
				components = null;
			}
			DoFinalize();
			if (m_pWCDCore != null)
			{
				m_pWCDCore.m_pWCD = null;
				m_pWCDCore.Dispose();
				m_pWCDCore = null;
			}
		}

		/// <summary>
		/// Releases the native parts of the control (the core releases its own).
		/// </summary>
		private unsafe void DoFinalize()
		{
			if (m_pRenderBitmap != null)
			{
				CWRenderBitmap.Delete(m_pRenderBitmap);
				m_pRenderBitmap = null;
			}
			if (m_pErrorHandler != null)
			{
				CWErrorHandler.Delete(m_pErrorHandler);
				m_pErrorHandler = null;
			}
			if (m_pWCDSupplier != null)
			{
				CWChartDisplaySupplier.Delete(m_pWCDSupplier);
				m_pWCDSupplier = null;
			}
			m_pIChartDisplaySupplier = null;
		}
	}
}
