using System;
using System.Windows;
using System.Runtime.InteropServices;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Font shared by chart displays, the font counterpart of WCDPen (WAxis label fonts,
	/// WFacHistogram bar text fonts). It tracks the displays that use it; in each of them it is
	/// the font resource object (class CFontResource) named by its resource id.
	/// </summary>
	public class WCDFont : FrameworkElement, IResourceHelper
	{

		private List<WChartDisplay> m_pWCDList;
		private string m_sResourceId;
		private WResourceHelper m_ResourceHelper;

		public WCDFont()
			: base()
		{
			m_pWCDList = new List<WChartDisplay>();
			m_sResourceId = null;
			m_ResourceHelper = new WResourceHelper();
		}

		/// <summary>
		/// U1 marshals the bool as a single byte for native callers.
		/// </summary>
		[return: MarshalAs(UnmanagedType.U1)]
		public virtual bool IsResource(FrameworkElement Parent)
		{
			return m_ResourceHelper.DoCheckIsResource(Parent, this);
		}

		/// <summary>
		/// Stored in the helper as an int flag, 1 for true and 0 for false.
		/// </summary>
		public virtual void SetIsResource([MarshalAs(UnmanagedType.U1)] bool bIsResource)
		{
			var iIsResource = bIsResource ? 1 : 0;
			m_ResourceHelper.m_iIsResourceDecided = iIsResource;
		}

		/// <summary>
		/// Links the font to a display under ResourceId. The first non-empty id names the font in
		/// every display; an empty id keeps the one already given. The display gets the font
		/// resource object of that id if it has none yet.
		/// </summary>
		public virtual void SetWChartDisplayReference(WChartDisplay pWCD, string ResourceId)
		{
			if (String.IsNullOrEmpty(m_sResourceId) && !String.IsNullOrEmpty(ResourceId))
			{
				m_sResourceId = ResourceId;
			}
			if (pWCD == null)
			{
				return;
			}
			if (!m_pWCDList.Contains(pWCD))
			{
				m_pWCDList.Add(pWCD);
			}
			if (!String.IsNullOrEmpty(m_sResourceId))
			{
				pWCD.GetOrCreateObject(WChartDisplay.CLASS_CFontResource, m_sResourceId);
			}
		}

		public virtual void RemoveWChartDisplayReference(WChartDisplay pWCD)
		{
			// Only a display that holds this font loses its resource object. The id must be
			// non-empty and still found in that display.
			if (m_pWCDList.Contains(pWCD))
			{
				if (!String.IsNullOrEmpty(m_sResourceId) && pWCD.FindObject(m_sResourceId) != null)
				{
					pWCD.DestroyObject(m_sResourceId);
				}

				m_pWCDList.Remove(pWCD);
			}

			if (m_pWCDList.Count == 0)
			{
				m_ResourceHelper.m_pResourceParent = null;
			}
		}

		internal string GetResourceObjectId()
		{
			return m_sResourceId;
		}
	}
}
