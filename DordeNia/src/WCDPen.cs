/*
 * Describes a chart line style (brush, background brush, thickness, line pattern and an optional
 * WPF Pen) as a WPF element and copies it into a named style resource of each linked
 * WChartDisplay. SetWChartDisplayReference adds a display, fixes the resource id and attaches
 * change handlers to the unfrozen brush and pen objects. WCDPen_Changed then writes the current
 * values into every linked display, once right away and again on each later change of those
 * objects. RemoveWChartDisplayReference deletes that display's resource and, once no display is
 * left, detaches the handlers.
 */
using System;
using System.Windows;
using System.Windows.Media;
using System.Runtime.InteropServices;
using System.Collections.Generic;

namespace DordeNia
{
	public class WCDPen : FrameworkElement, IResourceHelper
	{

		private List<WChartDisplay> m_pWCDList;
		/// <summary>
		/// Id of the style resource in every display. It stays null until a non-empty id arrives
		/// and is never changed after that.
		/// </summary>
		private string m_sResourceId;
		private EventHandler m_PenChanged;
		private EventHandler m_BrushChanged;
		private EventHandler m_BackgroundBrushChanged;
		private WResourceHelper m_ResourceHelper;

		public WCDPen()
			: base()
		{
			m_pWCDList = new List<WChartDisplay>();
			m_sResourceId = null;
			m_PenChanged = null;
			m_BrushChanged = null;
			m_BackgroundBrushChanged = null;
			m_ResourceHelper = new WResourceHelper();
		}

		/// <summary>
		/// MarshalAs U1 marshals the bool as one byte. The helper makes the decision, given the
		/// parent and this pen.
		/// </summary>
		[return: MarshalAs(UnmanagedType.U1)]
		public virtual bool IsResource(FrameworkElement Parent)
		{
			return m_ResourceHelper.DoCheckIsResource(Parent, this);
		}

		public virtual void SetIsResource([MarshalAs(UnmanagedType.U1)] bool bIsResource)
		{
			var iIsResource = bIsResource ? 1 : 0;
			m_ResourceHelper.m_iIsResourceDecided = iIsResource;
		}

		/// <summary>
		/// Links the pen to a display under ResourceId (the first non-empty id names it in every
		/// display). The display gets the style resource of that id, set from the pen now and again
		/// whenever the pen or one of its brushes changes.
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
			// Called on every call, even for a display that is already listed, with the id fixed
			// above, which may still be null.
			pWCD.CheckAddReferencedResource(this, m_sResourceId);
			// Each handler is attached only once, while its field is null, and only to the object
			// held at this moment. Frozen objects cannot change, so they get no handler. The
			// default Brush and BackgroundBrush come from the frozen Brushes set, so with the
			// defaults no handler is attached to them.
			if (m_BrushChanged == null && Brush != null && !Brush.IsFrozen)
			{
				m_BrushChanged = new EventHandler(WCDPen_Changed);
				Brush.Changed += m_BrushChanged;
			}
			if (m_BackgroundBrushChanged == null && BackgroundBrush != null && !BackgroundBrush.IsFrozen)
			{
				m_BackgroundBrushChanged = new EventHandler(WCDPen_Changed);
				BackgroundBrush.Changed += m_BackgroundBrushChanged;
			}
			if (m_PenChanged == null && WindowsPen != null && !WindowsPen.IsFrozen)
			{
				m_PenChanged = new EventHandler(WCDPen_Changed);
				WindowsPen.Changed += m_PenChanged;
			}
			// Pushes the current values right away, so the new display matches the pen before any
			// change event.
			WCDPen_Changed(this, EventArgs.Empty);
		}

		/// <summary>
		/// Sets the style resource of every display from the pen: foreground from Brush (or the
		/// WindowsPen's brush), background, line pattern and thickness in pixels.
		/// </summary>
		internal void WCDPen_Changed(object sender, EventArgs e)
		{
			// Nothing is written until a display is linked and an id is known.
			if (m_pWCDList.Count == 0 || String.IsNullOrEmpty(m_sResourceId))
			{
				return;
			}
			SolidColorBrush Foreground = Brush;
			double dThickness = Thickness;
			// A set WindowsPen takes precedence. Its brush replaces Brush only when it is a
			// SolidColorBrush, while its thickness always replaces Thickness. For example, a pen
			// with a gradient brush and thickness 2 keeps Brush as the colour and writes a width
			// of 2 pixels.
			if (WindowsPen != null)
			{
				if (WindowsPen.Brush is SolidColorBrush)
				{
					Foreground = (SolidColorBrush)WindowsPen.Brush;
				}
				dThickness = WindowsPen.Thickness;
			}
			foreach (WChartDisplay pWCD in m_pWCDList)
			{
				if (pWCD == null || pWCD.m_pWCDCore == null)
				{
					continue;
				}
				// The style resource wrapper for this id is disposed at the end of the using
				// block, after its fields are set.
				using (WP_StyleResource pStyleResource = new WP_StyleResource(WChartDisplay.CLASS_CStyleResource, m_sResourceId, (CChartDisplay)pWCD))
				{
					if (Foreground != null)
					{
						CColor colRef = new CColor(Foreground.Color.R, Foreground.Color.G, Foreground.Color.B, Foreground.Color.A);
						pStyleResource.SetForeground(ref colRef);
					}
					if (BackgroundBrush != null)
					{
						CColor colRef = new CColor(BackgroundBrush.Color.R, BackgroundBrush.Color.G, BackgroundBrush.Color.B, BackgroundBrush.Color.A);
						pStyleResource.SetBackground(ref colRef);
					}
					pStyleResource.SetLineStyle(LinePattern);
					CQuantity Width = new CQuantity(dThickness, QuantityUnit.QU_PIXEL);
					pStyleResource.SetLineWidth(ref Width);
				}
				pWCD.SetChanged();
			}
		}

		public virtual void RemoveWChartDisplayReference(WChartDisplay pWCD)
		{
			if (m_pWCDList.Contains(pWCD))
			{
				// The resource object is destroyed only if an id is set and the display holds an
				// object with that id.
				if (!String.IsNullOrEmpty(m_sResourceId) && pWCD.FindObject(m_sResourceId) != null)
				{
					pWCD.DestroyObject(m_sResourceId);
				}

				m_pWCDList.Remove(pWCD);
			}

			// Runs even when pWCD was not linked. With no display left, the resource parent is
			// cleared and each handler is detached and its field reset, so a later
			// SetWChartDisplayReference attaches handlers afresh.
			if (m_pWCDList.Count == 0)
			{
				m_ResourceHelper.m_pResourceParent = null;

				if (Brush != null && !Brush.IsFrozen && m_BrushChanged != null)
				{
					Brush.Changed -= m_BrushChanged;
					m_BrushChanged = null;
				}

				if (BackgroundBrush != null && !BackgroundBrush.IsFrozen && m_BackgroundBrushChanged != null)
				{
					BackgroundBrush.Changed -= m_BackgroundBrushChanged;
					m_BackgroundBrushChanged = null;
				}

				if (WindowsPen != null && !WindowsPen.IsFrozen && m_PenChanged != null)
				{
					WindowsPen.Changed -= m_PenChanged;
					m_PenChanged = null;
				}
			}
		}

		internal string GetResourceObjectId()
		{
			return m_sResourceId;
		}

		/// <summary>
		/// Defaults are a white brush, thickness 1.0, a solid pattern, a transparent background and
		/// no WindowsPen. Setting these properties does not itself call WCDPen_Changed in this
		/// class. Only SetWChartDisplayReference and the Changed events of the watched objects do.
		/// </summary>
		public static readonly DependencyProperty BrushProperty = DependencyProperty.Register("Brush", typeof(SolidColorBrush), typeof(WCDPen), new PropertyMetadata(Brushes.White));
		public static readonly DependencyProperty ThicknessProperty = DependencyProperty.Register("Thickness", typeof(double), typeof(WCDPen), new PropertyMetadata(1.0));
		public static readonly DependencyProperty LinePatternProperty = DependencyProperty.Register("LinePattern", typeof(LineStyle), typeof(WCDPen), new PropertyMetadata(LineStyle.LS_SOLID_LINE));
		public static readonly DependencyProperty BackgroundBrushProperty = DependencyProperty.Register("BackgroundBrush", typeof(SolidColorBrush), typeof(WCDPen), new PropertyMetadata(Brushes.Transparent));
		public static readonly DependencyProperty WindowsPenProperty = DependencyProperty.Register("WindowsPen", typeof(Pen), typeof(WCDPen), new PropertyMetadata(null));

		public SolidColorBrush Brush
		{
			get { return (SolidColorBrush)GetValue(BrushProperty); }
			set { SetValue(BrushProperty, value); }
		}

		public double Thickness
		{
			get { return (double)GetValue(ThicknessProperty); }
			set { SetValue(ThicknessProperty, value); }
		}

		public LineStyle LinePattern
		{
			get { return (LineStyle)GetValue(LinePatternProperty); }
			set { SetValue(LinePatternProperty, value); }
		}

		public SolidColorBrush BackgroundBrush
		{
			get { return (SolidColorBrush)GetValue(BackgroundBrushProperty); }
			set { SetValue(BackgroundBrushProperty, value); }
		}

		public Pen WindowsPen
		{
			get { return (Pen)GetValue(WindowsPenProperty); }
			set { SetValue(WindowsPenProperty, value); }
		}
	}
}
