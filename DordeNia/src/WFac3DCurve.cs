/*
 * Wraps a 3-D chart curve for WPF: its look, scales, legend and data sources are dependency
 * properties, and the native curve object behind it is built in DoCreateItem and torn down with
 * its two lazily made data holders in DoDestroyItem. Changes reported by a GUI data object come in
 * through GuiDataChanged, which copies them into Visible, CurrentIndex, SelectState, CurrentX/Y
 * and EditRequestX/Y, guarded so nested calls are dropped, and raises Curve3DSelectionChanged when
 * the select state changes. UpdateSymbol must run only after the native curve exists, which
 * DoCreateItem ensures by calling it last. Two partial marker wrappers add Dispose overrides that
 * release their native marker or marker data before the base class disposes.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Reflection.Emit;
using System.Runtime.CompilerServices;
using System.Runtime.ExceptionServices;
using System.Runtime.InteropServices;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Interop;
using System.Windows.Media;
using System.Windows.Threading;
using DordeNia;
using CalteVik;



namespace DordeNia
{
	/// <summary>
	/// WFac3DCurve holds chart 3D curve objects.
	/// </summary>
	public class WFac3DCurve : WFacChartItem, WIFacGuiDataCallback
	{

		#region Public eventhandler

		/// <summary>
		/// Backing delegate for Curve3DSelectionChanged; it stays null until a handler is added and
		/// becomes null again when the last one is removed.
		/// </summary>
		private DOIndexChangedHandler m_Curve3DSelectionChanged;
		public event DOIndexChangedHandler Curve3DSelectionChanged
		{
			// Synchronized on an instance accessor locks this object, so concurrent add and remove
			// calls cannot overwrite each other's combined delegate.
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				// Delegate.Combine returns a new delegate and accepts a null first argument, so
				// the first subscription works without a special case.
				m_Curve3DSelectionChanged = (DOIndexChangedHandler)System.Delegate.Combine(m_Curve3DSelectionChanged, value);
			}
			// Same instance lock as add, so add and remove are serialized against each other.
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				// Delegate.Remove yields null once the last handler is gone, which is why
				// raise_Curve3DSelectionChanged checks for null.
				m_Curve3DSelectionChanged = (DOIndexChangedHandler)System.Delegate.Remove(m_Curve3DSelectionChanged, value);
			}
		}

		/// <summary>
		/// Raises the Curve3DSelectionChanged event.
		/// </summary>
		protected void raise_Curve3DSelectionChanged(object sender, DOIndexChangedArgs args)
		{
			// Copying to a local means a handler removed on another thread between the check and
			// the call cannot turn the call into a null dereference.
			DOIndexChangedHandler handler = m_Curve3DSelectionChanged;
			if (handler != null)
			{
				// GuiDataChanged passes this object as sender and the new select value in the
				// args.
				handler(sender, args);
			}
		}

		#endregion

		#region Public dependency property IDs

		/// <summary> 
		/// Visible dependency property.
		/// </summary> 
		public static readonly DependencyProperty VisibleProperty = DependencyProperty.Register("Visible", typeof(bool), typeof(WFac3DCurve), new PropertyMetadata(true));

		/// <summary> 
		/// LegendTitle dependency property.
		/// </summary> 
		public static readonly DependencyProperty LegendTitleProperty = DependencyProperty.Register("LegendTitle", typeof(string), typeof(WFac3DCurve), new PropertyMetadata(" "));

		/// <summary> 
		/// LegendGroup dependency property.
		/// </summary> 
		public static readonly DependencyProperty LegendGroupProperty = DependencyProperty.Register("LegendGroup", typeof(int), typeof(WFac3DCurve), new PropertyMetadata(0));

		/// <summary> 
		/// LegendOrderValue dependency property.
		/// </summary> 
		public static readonly DependencyProperty LegendOrderValueProperty = DependencyProperty.Register("LegendOrderValue", typeof(int), typeof(WFac3DCurve), new PropertyMetadata(0));

		/// <summary> 
		/// StyleIndex dependency property.
		/// </summary> 
		public static readonly DependencyProperty StyleIndexProperty = DependencyProperty.Register("StyleIndex", typeof(int), typeof(WFac3DCurve), new PropertyMetadata(-1));

		/// <summary> 
		/// PhysicalValueRange dependency property.
		/// </summary> 
		public static readonly DependencyProperty PhysicalValueRangeProperty = DependencyProperty.Register("PhysicalValueRange", typeof(Vector), typeof(WFac3DCurve), new PropertyMetadata(new Vector(-10, 10)));

		/// <summary> 
		/// CoordinateType dependency property.
		/// </summary> 
		public static readonly DependencyProperty CoordinateTypeProperty = DependencyProperty.Register("CoordinateType", typeof(FacCoordinateType), typeof(WFac3DCurve), new PropertyMetadata(FacCoordinateType.FCT_CARTESIAN));

		/// <summary> 
		/// ScaleType0 dependency property.
		/// </summary> 
		public static readonly DependencyProperty ScaleType0Property = DependencyProperty.Register("ScaleType0", typeof(FacScaleType), typeof(WFac3DCurve), new PropertyMetadata(FacScaleType.FST_LIN));

		/// <summary> 
		/// ScaleType1 dependency property.
		/// </summary> 
		public static readonly DependencyProperty ScaleType1Property = DependencyProperty.Register("ScaleType1", typeof(FacScaleType), typeof(WFac3DCurve), new PropertyMetadata(FacScaleType.FST_LIN));

		/// <summary> 
		/// ScaleType2 dependency property.
		/// </summary> 
		public static readonly DependencyProperty ScaleType2Property = DependencyProperty.Register("ScaleType2", typeof(FacScaleType), typeof(WFac3DCurve), new PropertyMetadata(FacScaleType.FST_LIN));

		/// <summary> 
		/// LineColorMode dependency property.
		/// </summary> 
		public static readonly DependencyProperty LineColorModeProperty = DependencyProperty.Register("LineColorMode", typeof(Fac3DCurveColorMode), typeof(WFac3DCurve), new PropertyMetadata(Fac3DCurveColorMode.FCCM_FIX));

		/// <summary> 
		/// SymbolBorderColorMode dependency property.
		/// </summary> 
		public static readonly DependencyProperty SymbolBorderColorModeProperty = DependencyProperty.Register("SymbolBorderColorMode", typeof(Fac3DCurveColorMode), typeof(WFac3DCurve), new PropertyMetadata(Fac3DCurveColorMode.FCCM_FIX));

		/// <summary> 
		/// SymbolFillColorMode dependency property.
		/// </summary> 
		public static readonly DependencyProperty SymbolFillColorModeProperty = DependencyProperty.Register("SymbolFillColorMode", typeof(Fac3DCurveColorMode), typeof(WFac3DCurve), new PropertyMetadata(Fac3DCurveColorMode.FCCM_FIX));

		/// <summary> 
		/// CurveColorSource dependency property.
		/// </summary> 
		public static readonly DependencyProperty CurveColorSourceProperty = DependencyProperty.Register("CurveColorSource", typeof(Fac3DCurveColorSource), typeof(WFac3DCurve), new PropertyMetadata(Fac3DCurveColorSource.FCCS_NONE));

		/// <summary> 
		/// SymbolBorderAlpha dependency property.
		/// </summary> 
		public static readonly DependencyProperty SymbolBorderAlphaProperty = DependencyProperty.Register("SymbolBorderAlpha", typeof(double), typeof(WFac3DCurve), new PropertyMetadata(1.0));

		/// <summary> 
		/// SymbolFillAlpha dependency property.
		/// </summary> 
		public static readonly DependencyProperty SymbolFillAlphaProperty = DependencyProperty.Register("SymbolFillAlpha", typeof(double), typeof(WFac3DCurve), new PropertyMetadata(1.0));

		/// <summary> 
		/// SymbolType dependency property.
		/// </summary> 
		public static readonly DependencyProperty SymbolTypeProperty = DependencyProperty.Register("SymbolType", typeof(FacSymbolType), typeof(WFac3DCurve), new PropertyMetadata(FacSymbolType.FSYT_SQUARE));

		/// <summary> 
		/// SymbolSize dependency property.
		/// </summary> 
		public static readonly DependencyProperty SymbolSizeProperty = DependencyProperty.Register("SymbolSize", typeof(double), typeof(WFac3DCurve), new PropertyMetadata(0.0));

		/// <summary> 
		/// SymbolFillColor dependency property.
		/// </summary> 
		public static readonly DependencyProperty SymbolFillColorProperty = DependencyProperty.Register("SymbolFillColor", typeof(SolidColorBrush), typeof(WFac3DCurve), new PropertyMetadata(null));

		/// <summary> 
		/// SymbolBorderColor dependency property.
		/// </summary> 
		public static readonly DependencyProperty SymbolBorderColorProperty = DependencyProperty.Register("SymbolBorderColor", typeof(SolidColorBrush), typeof(WFac3DCurve), new PropertyMetadata(null));

		/// <summary> 
		/// SymbolBorderThickness dependency property.
		/// </summary> 
		public static readonly DependencyProperty SymbolBorderThicknessProperty = DependencyProperty.Register("SymbolBorderThickness", typeof(double), typeof(WFac3DCurve), new PropertyMetadata(1.0));

		/// <summary> 
		/// LineStyleDefault dependency property.
		/// </summary> 
		public static readonly DependencyProperty LineStyleDefaultProperty = DependencyProperty.Register("LineStyleDefault", typeof(WCDPen), typeof(WFac3DCurve), new PropertyMetadata(null));

		/// <summary> 
		/// UseColorAutoScale dependency property.
		/// </summary> 
		public static readonly DependencyProperty UseColorAutoScaleProperty = DependencyProperty.Register("UseColorAutoScale", typeof(bool), typeof(WFac3DCurve), new PropertyMetadata(true));

		/// <summary> 
		/// DataX dependency property.
		/// </summary> 
		public static readonly DependencyProperty DataXProperty = DependencyProperty.Register("DataX", typeof(IEnumerable), typeof(WFac3DCurve), new PropertyMetadata(null));

		/// <summary> 
		/// DataXStartStep dependency property.
		/// </summary> 
		public static readonly DependencyProperty DataXStartStepProperty = DependencyProperty.Register("DataXStartStep", typeof(Vector), typeof(WFac3DCurve), new PropertyMetadata(new Vector(0, 0)));

		/// <summary> 
		/// DataY dependency property.
		/// </summary> 
		public static readonly DependencyProperty DataYProperty = DependencyProperty.Register("DataY", typeof(IEnumerable), typeof(WFac3DCurve), new PropertyMetadata(null));

		/// <summary> 
		/// DataYStartStep dependency property.
		/// </summary> 
		public static readonly DependencyProperty DataYStartStepProperty = DependencyProperty.Register("DataYStartStep", typeof(Vector), typeof(WFac3DCurve), new PropertyMetadata(new Vector(0, 0)));

		/// <summary> 
		/// DataZ dependency property.
		/// </summary> 
		public static readonly DependencyProperty DataZProperty = DependencyProperty.Register("DataZ", typeof(Array), typeof(WFac3DCurve), new PropertyMetadata(null));

		/// <summary> 
		/// DataXYZ dependency property.
		/// </summary> 
		public static readonly DependencyProperty DataXYZProperty = DependencyProperty.Register("DataXYZ", typeof(IEnumerable), typeof(WFac3DCurve), new PropertyMetadata(null));

		/// <summary> 
		/// DataColor dependency property.
		/// </summary> 
		public static readonly DependencyProperty DataColorProperty = DependencyProperty.Register("DataColor", typeof(Array), typeof(WFac3DCurve), new PropertyMetadata(null));

		/// <summary> 
		/// CurrentIndex defines current index. 
		/// </summary>
		public static readonly DependencyProperty CurrentIndexProperty = DependencyProperty.Register("CurrentIndex", typeof(int), typeof(WFac3DCurve), new PropertyMetadata(0));

		/// <summary> 
		/// SelectState defines select state 
		/// </summary>
		public static readonly DependencyProperty SelectStateProperty = DependencyProperty.Register("SelectState", typeof(int), typeof(WFac3DCurve), new PropertyMetadata(0));

		/// <summary> 
		/// CurrentX defines current x value. 
		/// </summary>
		public static readonly DependencyProperty CurrentXProperty = DependencyProperty.Register("CurrentX", typeof(double), typeof(WFac3DCurve), new PropertyMetadata(0.0));

		/// <summary> 
		/// CurrentY defines current y value. 
		/// </summary>
		public static readonly DependencyProperty CurrentYProperty = DependencyProperty.Register("CurrentY", typeof(double), typeof(WFac3DCurve), new PropertyMetadata(0.0));

		/// <summary> 
		/// CurrentZ defines current z value. 
		/// </summary>
		public static readonly DependencyProperty CurrentZProperty = DependencyProperty.Register("CurrentZ", typeof(double), typeof(WFac3DCurve), new PropertyMetadata(0.0));

		/// <summary> 
		/// EditRequestX defines the x value for editing. 
		/// </summary>
		public static readonly DependencyProperty EditRequestXProperty = DependencyProperty.Register("EditRequestX", typeof(double), typeof(WFac3DCurve), new PropertyMetadata(0.0));

		/// <summary> 
		/// EditRequestY defines the y value for editing. 
		/// </summary>
		public static readonly DependencyProperty EditRequestYProperty = DependencyProperty.Register("EditRequestY", typeof(double), typeof(WFac3DCurve), new PropertyMetadata(0.0));

		/// <summary> 
		/// EditRequestZ defines the z value for editing. 
		/// </summary>
		public static readonly DependencyProperty EditRequestZProperty = DependencyProperty.Register("EditRequestZ", typeof(double), typeof(WFac3DCurve), new PropertyMetadata(0.0));

		#endregion

		#region Properties

		/// <summary>
		/// Visible property. 
		/// </summary>
		public Boolean Visible
		{
			get
			{
				// The cast holds because the property system rejects SetValue calls whose value is
				// not a bool; the registered default is true.
				return (bool)GetValue(VisibleProperty);
			}
			set
			{
				SetValue(VisibleProperty, value);
			}
		}

		/// <summary>
		/// LegendTitle property. 
		/// </summary>
		public string LegendTitle
		{
			get
			{
				// Registered default is a single space, not an empty string.
				return (string)GetValue(LegendTitleProperty);
			}
			set
			{
				SetValue(LegendTitleProperty, value);
			}
		}

		/// <summary>
		/// LegendGroup property. 
		/// </summary>
		public int LegendGroup
		{
			get
			{
				return (int)GetValue(LegendGroupProperty);
			}
			set
			{
				SetValue(LegendGroupProperty, value);
			}
		}

		/// <summary>
		/// LegendOrderValue property. 
		/// </summary>
		public int LegendOrderValue
		{
			get
			{
				return (int)GetValue(LegendOrderValueProperty);
			}
			set
			{
				SetValue(LegendOrderValueProperty, value);
			}
		}

		/// <summary>
		/// StyleIndex property. 
		/// </summary>
		public int StyleIndex
		{
			get
			{
				// Registered default is -1.
				return (int)GetValue(StyleIndexProperty);
			}
			set
			{
				SetValue(StyleIndexProperty, value);
			}
		}

		/// <summary>
		/// PhysicalValueRange property. 
		/// </summary>
		public Vector PhysicalValueRange
		{
			get
			{
				// Until a value is set this returns the registered default Vector(-10, 10).
				return (Vector)GetValue(PhysicalValueRangeProperty);
			}
			set
			{
				SetValue(PhysicalValueRangeProperty, value);
			}
		}

		/// <summary>
		/// CoordinateType property. 
		/// </summary>
		public FacCoordinateType CoordinateType
		{
			get
			{
				// Default is FCT_CARTESIAN from the registration.
				return (FacCoordinateType)GetValue(CoordinateTypeProperty);
			}
			set
			{
				SetValue(CoordinateTypeProperty, value);
			}
		}

		/// <summary>
		/// ScaleType0 property. 
		/// </summary>
		public FacScaleType ScaleType0
		{
			get
			{
				return (FacScaleType)GetValue(ScaleType0Property);
			}
			set
			{
				SetValue(ScaleType0Property, value);
			}
		}

		/// <summary>
		/// ScaleType1 property. 
		/// </summary>
		public FacScaleType ScaleType1
		{
			get
			{
				return (FacScaleType)GetValue(ScaleType1Property);
			}
			set
			{
				SetValue(ScaleType1Property, value);
			}
		}

		/// <summary>
		/// ScaleType2 property. 
		/// </summary>
		public FacScaleType ScaleType2
		{
			get
			{
				return (FacScaleType)GetValue(ScaleType2Property);
			}
			set
			{
				SetValue(ScaleType2Property, value);
			}
		}

		/// <summary>
		/// LineColorMode property. 
		/// </summary>
		public Fac3DCurveColorMode LineColorMode
		{
			get
			{
				// All three color-mode properties default to FCCM_FIX.
				return (Fac3DCurveColorMode)GetValue(LineColorModeProperty);
			}
			set
			{
				SetValue(LineColorModeProperty, value);
			}
		}

		/// <summary>
		/// SymbolBorderColorMode property. 
		/// </summary>
		public Fac3DCurveColorMode SymbolBorderColorMode
		{
			get
			{
				return (Fac3DCurveColorMode)GetValue(SymbolBorderColorModeProperty);
			}
			set
			{
				SetValue(SymbolBorderColorModeProperty, value);
			}
		}

		/// <summary>
		/// SymbolFillColorMode property. 
		/// </summary>
		public Fac3DCurveColorMode SymbolFillColorMode
		{
			get
			{
				return (Fac3DCurveColorMode)GetValue(SymbolFillColorModeProperty);
			}
			set
			{
				SetValue(SymbolFillColorModeProperty, value);
			}
		}

		/// <summary>
		/// CurveColorSource property. 
		/// </summary>
		public Fac3DCurveColorSource CurveColorSource
		{
			get
			{
				// Defaults to FCCS_NONE.
				return (Fac3DCurveColorSource)GetValue(CurveColorSourceProperty);
			}
			set
			{
				SetValue(CurveColorSourceProperty, value);
			}
		}

		/// <summary>
		/// SymbolBorderAlpha property. 
		/// </summary>
		public Double SymbolBorderAlpha
		{
			get
			{
				// Both alpha properties default to 1.0.
				return (Double)GetValue(SymbolBorderAlphaProperty);
			}
			set
			{
				SetValue(SymbolBorderAlphaProperty, value);
			}
		}

		/// <summary>
		/// SymbolFillAlpha property. 
		/// </summary>
		public Double SymbolFillAlpha
		{
			get
			{
				return (Double)GetValue(SymbolFillAlphaProperty);
			}
			set
			{
				SetValue(SymbolFillAlphaProperty, value);
			}
		}

		/// <summary>
		/// SymbolType property. 
		/// </summary>
		public FacSymbolType SymbolType
		{
			get
			{
				return (FacSymbolType)GetValue(SymbolTypeProperty);
			}
			set
			{
				SetValue(SymbolTypeProperty, value);
			}
		}

		/// <summary>
		/// SymbolSize property. 
		/// </summary>
		public Double SymbolSize
		{
			get
			{
				// Defaults to 0.0; UpdateSymbol builds a per-curve symbol only when this is above
				// 0, so the default keeps the curve on the shared "Symbol_3DCurve" resource.
				return (Double)GetValue(SymbolSizeProperty);
			}
			set
			{
				SetValue(SymbolSizeProperty, value);
			}
		}

		/// <summary>
		/// SymbolFillColor property. 
		/// </summary>
		public SolidColorBrush SymbolFillColor
		{
			get
			{
				// Null by default, like SymbolBorderColor.
				return (SolidColorBrush)GetValue(SymbolFillColorProperty);
			}
			set
			{
				SetValue(SymbolFillColorProperty, value);
			}
		}

		/// <summary>
		/// SymbolBorderColor property. 
		/// </summary>
		public SolidColorBrush SymbolBorderColor
		{
			get
			{
				return (SolidColorBrush)GetValue(SymbolBorderColorProperty);
			}
			set
			{
				SetValue(SymbolBorderColorProperty, value);
			}
		}

		/// <summary>
		/// SymbolBorderThickness property. 
		/// </summary>
		public Double SymbolBorderThickness
		{
			get
			{
				return (Double)GetValue(SymbolBorderThicknessProperty);
			}
			set
			{
				SetValue(SymbolBorderThicknessProperty, value);
			}
		}

		/// <summary>
		/// LineStyleDefault property. 
		/// </summary>
		public WCDPen LineStyleDefault
		{
			get
			{
				// Null by default.
				return (WCDPen)GetValue(LineStyleDefaultProperty);
			}
			set
			{
				SetValue(LineStyleDefaultProperty, value);
			}
		}

		/// <summary>
		/// UseColorAutoScale property. 
		/// </summary>
		public Boolean UseColorAutoScale
		{
			get
			{
				return (bool)GetValue(UseColorAutoScaleProperty);
			}
			set
			{
				SetValue(UseColorAutoScaleProperty, value);
			}
		}

		/// <summary>
		/// DataX property. 
		/// </summary>
		public IEnumerable DataX
		{
			get
			{
				// X and Y data are typed as IEnumerable, while DataZ and DataColor are typed as
				// Array.
				return (IEnumerable)GetValue(DataXProperty);
			}
			set
			{
				SetValue(DataXProperty, value);
			}
		}

		/// <summary>
		/// DataXStartStep property. 
		/// </summary>
		public Vector DataXStartStep
		{
			get
			{
				// Defaults to Vector(0, 0), as does DataYStartStep.
				return (Vector)GetValue(DataXStartStepProperty);
			}
			set
			{
				SetValue(DataXStartStepProperty, value);
			}
		}

		/// <summary>
		/// DataY property. 
		/// </summary>
		public IEnumerable DataY
		{
			get
			{
				return (IEnumerable)GetValue(DataYProperty);
			}
			set
			{
				SetValue(DataYProperty, value);
			}
		}

		/// <summary>
		/// DataYStartStep property. 
		/// </summary>
		public Vector DataYStartStep
		{
			get
			{
				return (Vector)GetValue(DataYStartStepProperty);
			}
			set
			{
				SetValue(DataYStartStepProperty, value);
			}
		}

		/// <summary>
		/// DataZ property. 
		/// </summary>
		public Array DataZ
		{
			get
			{
				return (Array)GetValue(DataZProperty);
			}
			set
			{
				SetValue(DataZProperty, value);
			}
		}

		/// <summary>
		/// DataXYZ property. 
		/// </summary>
		public IEnumerable DataXYZ
		{
			get
			{
				// Null by default.
				return (IEnumerable)GetValue(DataXYZProperty);
			}
			set
			{
				SetValue(DataXYZProperty, value);
			}
		}

		/// <summary>
		/// DataColor property. 
		/// </summary>
		public Array DataColor
		{
			get
			{
				return (Array)GetValue(DataColorProperty);
			}
			set
			{
				SetValue(DataColorProperty, value);
			}
		}

		/// <summary>
		/// CurrentIndex property. 
		/// </summary>
		public int CurrentIndex
		{
			get
			{
				// GuiDataChanged writes this from the integer value of the SCALE_LIMITS sub-item.
				return (int)GetValue(CurrentIndexProperty);
			}
			set
			{
				SetValue(CurrentIndexProperty, value);
			}
		}

		/// <summary>
		/// SelectState property. 
		/// </summary>
		public int SelectState
		{
			get
			{
				// GuiDataChanged writes this from DISPLAYOBJECT_SELECT and then raises
				// Curve3DSelectionChanged.
				return (int)GetValue(SelectStateProperty);
			}
			set
			{
				SetValue(SelectStateProperty, value);
			}
		}

		/// <summary>
		/// CurrentX property. 
		/// </summary>
		public double CurrentX
		{
			get
			{
				// GuiDataChanged fills this from COORDSYS_VIEWPORT_Y, and CurrentY from
				// COORDSYS_VIEWPORT_Z.
				return (double)GetValue(CurrentXProperty);
			}
			set
			{
				SetValue(CurrentXProperty, value);
			}
		}

		/// <summary>
		/// CurrentY property. 
		/// </summary>
		public double CurrentY
		{
			get
			{
				return (double)GetValue(CurrentYProperty);
			}
			set
			{
				SetValue(CurrentYProperty, value);
			}
		}

		/// <summary>
		/// CurrentZ property. 
		/// </summary>
		public double CurrentZ
		{
			get
			{
				return (double)GetValue(CurrentZProperty);
			}
			set
			{
				SetValue(CurrentZProperty, value);
			}
		}

		/// <summary>
		/// EditRequestX property. 
		/// </summary>
		public double EditRequestX
		{
			get
			{
				// GuiDataChanged writes EditRequestX and EditRequestY from their matching
				// edit-request sub-items.
				return (double)GetValue(EditRequestXProperty);
			}
			set
			{
				SetValue(EditRequestXProperty, value);
			}
		}

		/// <summary>
		/// EditRequestY property. 
		/// </summary>
		public double EditRequestY
		{
			get
			{
				return (double)GetValue(EditRequestYProperty);
			}
			set
			{
				SetValue(EditRequestYProperty, value);
			}
		}

		/// <summary>
		/// EditRequestZ property. 
		/// </summary>
		public double EditRequestZ
		{
			get
			{
				return (double)GetValue(EditRequestZProperty);
			}
			set
			{
				SetValue(EditRequestZProperty, value);
			}
		}

		#endregion

		public virtual void TriggerColorAutoScale()
		{
			// Reading the field once into a local makes the call a no-op before DoCreateItem and
			// after DoDestroyItem, when the field is null.
			WP_Fac3DCurve wP_Fac3DCurve = m_WPFac3DCurve;
			if (wP_Fac3DCurve != null)
			{
				wP_Fac3DCurve.TriggerColorAutoScale();
			}

		}

		#region Constructor

		/// <summary>
		/// Constructor.
		/// </summary>
		public WFac3DCurve()
			: base()
		{
			// Everything native starts null; DoCreateItem creates the curve and the Provide
			// methods create the data holders later.
			m_WPFac3DCurve = null;
			m_3DCurveData = null;
			m_3DCurveTripleData = null;
			m_myChartGuiData = null;
			// Must start false, or GuiDataChanged would ignore every notification.
			m_bPropUpdateInProgress = false;

			// The symbol is created on first need in UpdateSymbol and then reused.
			m_WCDSymbol = null;
			m_WCDSymbolStyle = null;

			// Has to exist before layout asks for children, since VisualChildrenCount and
			// GetVisualChild read its Count without a null check.
			m_VisualChildren = new List<Visual>();
		}
		#endregion

		#region WIFacGuiDataCallback Members

		/// <summary>
		/// Function is called on changes of the guiDataChart 
		/// </summary>
		public virtual void GuiDataChanged(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, Int32 iCallerCookie)
		{
			// Reentrancy guard: a notification that arrives while this method is still setting a
			// property is dropped, so a value pushed back through the GUI data cannot loop.
			if (!m_bPropUpdateInProgress)
			{
				m_bPropUpdateInProgress = true;

				// The enable value and the enable request both drive Visible, each read from the
				// sub-item that was reported.
				if (eSubItem == GuiDataSubItem.DISPLAYOBJECT_ENABLE || eSubItem == GuiDataSubItem.DISPLAYOBJECT_ENABLE_REQUEST)
				{
					// Comparing first avoids a SetValue, and the property change it would trigger,
					// when the value is already the same.
					if (pIGuiData.GetBoolValue(eSubItem) != Visible)
					{
						this.SetValue(WFac3DCurve.VisibleProperty, pIGuiData.GetBoolValue(eSubItem));
					}
				}
				else if (eSubItem == GuiDataSubItem.SCALE_LIMITS)
				{
					// Note the pairing: the SCALE_LIMITS integer lands in CurrentIndex.
					if (pIGuiData.GetIntValue(GuiDataSubItem.SCALE_LIMITS) != CurrentIndex)
					{
						this.SetValue(CurrentIndexProperty, pIGuiData.GetIntValue(GuiDataSubItem.SCALE_LIMITS));
					}
				}
				else if (eSubItem == GuiDataSubItem.DISPLAYOBJECT_SELECT)
				{
					// Only a real change is handled; reporting the same select value twice sets
					// nothing and raises no event.
					if (pIGuiData.GetIntValue(GuiDataSubItem.DISPLAYOBJECT_SELECT) != SelectState)
					{
						Int32 iNewValue = pIGuiData.GetIntValue(GuiDataSubItem.DISPLAYOBJECT_SELECT);
						this.SetValue(WFac3DCurve.SelectStateProperty, iNewValue);

						// Raised after the property is set, so handlers reading SelectState see
						// the new value; for example a change from 0 to 1 sets SelectState to 1
						// and sends args carrying 1.
						raise_Curve3DSelectionChanged(this, new DOIndexChangedArgs(iNewValue));
					}
				}
				else if (eSubItem == GuiDataSubItem.COORDSYS_VIEWPORT_Y)
				{
					// Doubles are compared with exact inequality, so any tiny difference causes a
					// set.
					if (pIGuiData.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Y) != CurrentX)
					{
						this.SetValue(WFac3DCurve.CurrentXProperty, pIGuiData.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Y));
					}
				}
				else if (eSubItem == GuiDataSubItem.COORDSYS_VIEWPORT_Z)
				{
					// The viewport Z value is stored in CurrentY, one axis letter off, as with Y
					// into CurrentX above.
					if (pIGuiData.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Z) != CurrentY)
					{
						this.SetValue(WFac3DCurve.CurrentYProperty, pIGuiData.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Z));
					}
				}
				else if (eSubItem == GuiDataSubItem.DISPLAYOBJECT_DATA_X_EDIT_REQUEST)
				{
					// X and Y edit requests are mirrored; no branch here writes EditRequestZ.
					if (pIGuiData.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_X_EDIT_REQUEST) != EditRequestX)
					{
						this.SetValue(WFac3DCurve.EditRequestXProperty, pIGuiData.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_X_EDIT_REQUEST));
					}
				}
				else if (eSubItem == GuiDataSubItem.DISPLAYOBJECT_DATA_Y_EDIT_REQUEST)
				{
					if (pIGuiData.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_Y_EDIT_REQUEST) != EditRequestY)
					{
						this.SetValue(WFac3DCurve.EditRequestYProperty, pIGuiData.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_Y_EDIT_REQUEST));
					}
				}
				// Cleared at the end so the next notification is handled again.
				m_bPropUpdateInProgress = false;
			}
		}

		/// <summary>
		/// Function is called if the guiDataChart is terminated 
		/// </summary>
		public virtual void GuiDataTerminated(WIFacGuiData pIGuiData, Int32 iCallerCookie)
		{
			// Nothing is held here that depends on the GUI data object, so termination needs no
			// cleanup.
			return;
		}

		/// <summary>
		/// Function is called to get the minimum and maximum 
		/// </summary>
		public virtual Boolean GetMinMax_Int(WIFacGuiData pIGuiData,
					GuiDataSubItem eSubItem, Int32 iCallerCookie, ref Int32 piMinimum, ref Int32 piMaximum)
		{
			// Returns false and leaves both ref values unchanged.
			return false;
		}

		/// <summary>
		/// Function is called to get the minimum, maximum and resolution 
		/// </summary>
		public virtual Boolean GetMinMaxRes_Double(WIFacGuiData pIGuiData,
					 GuiDataSubItem eSubItem, Int32 iCallerCookie, ref Double pdMinimum, ref Double pdMaximum, ref Double pdResolution)
		{
			// Returns false and leaves minimum, maximum and resolution unchanged.
			return false;
		}

		#endregion
		#region ChartItem members

		/// <summary>
		/// Visual children count.
		/// </summary>
		protected override int VisualChildrenCount
		{ get { return m_VisualChildren.Count + m_ChartItems.Count; } }

		/// <summary>
		/// Get visual child.
		/// </summary>
		/// <param name="index">index</param>
		/// <returns>Visual object</returns>
		protected override Visual GetVisualChild(int index)
		{
			// Own visuals come first, then chart items; with 2 visuals and 3 items the count is 5
			// and index 3 maps to m_ChartItems[1]. A negative index passes this check and makes
			// the List indexer throw ArgumentOutOfRangeException instead.
			if (index >= (m_VisualChildren.Count + m_ChartItems.Count))
			{
				throw new ArgumentOutOfRangeException();
			}

			if (index >= m_VisualChildren.Count)
			{
				// Subtracting the visual count rebases the index into the chart item list.
				return m_ChartItems[index - m_VisualChildren.Count];
			}

			return m_VisualChildren[index];
		}

		/// <summary>
		/// Creates the native 3-D curve (id Name, in the chart m_sChartId) and hands it the present symbol.
		/// </summary>
		protected override void DoCreateItem()
		{
			// The native curve is built from the class constant, this item's Name and the chart
			// display m_pWCD.
			m_WPFac3DCurve = new WP_Fac3DCurve(WChartDisplay.CLASS_WFac3DCurve, Name, m_pWCD);
			m_WPFac3DCurve.SetChartId(m_sChartId);
			// Has to come after the field is assigned, because UpdateSymbol dereferences
			// m_WPFac3DCurve.
			UpdateSymbol();
		}

		/// <summary>
		/// Destroy item and delete references.
		/// </summary>
		protected override void DoDestroyItem()
		{
			// Each native resource is released only if present and the field is then nulled, so a
			// second call does nothing and TriggerColorAutoScale becomes a no-op.
			WP_Fac3DCurve wP_Fac3DCurve = m_WPFac3DCurve;
			if (wP_Fac3DCurve != null)
			{
				// The curve is destroyed through the chart display by its Id, not disposed
				// directly.
				m_pWCD.DestroyObject(wP_Fac3DCurve.Id());
				m_WPFac3DCurve = null;
			}
			WP_FacData3DCurve wP_FacData3DCurve = m_3DCurveData;
			if (wP_FacData3DCurve != null)
			{
				// Data holders are disposed directly; a later Provide call can recreate them only
				// if the native curve exists again.
				wP_FacData3DCurve.Dispose();
				m_3DCurveData = null;
			}
			WP_FacTripleData3DCurve wP_FacTripleData3DCurve = m_3DCurveTripleData;
			if (wP_FacTripleData3DCurve != null)
			{
				wP_FacTripleData3DCurve.Dispose();
				m_3DCurveTripleData = null;
			}

			// The base cleanup runs last, after this item's native objects are gone.
			base.DoDestroyItem();
		}

		#endregion

		#region Private methods

		/// <summary>
		/// Update the symbolstyle
		/// </summary>
		protected void UpdateSymbol()
		{
			// Any size above 0 gets a symbol resource of its own; 0, negative sizes and NaN (for
			// which the comparison is false) fall back to the shared resource.
			if (SymbolSize > 0)
			{
				// For a curve named Curve1 this gives "Symbol_3DCurve_Curve1", so two curves with
				// different names never share a symbol.
				String strSymbolResourcename = "Symbol_3DCurve_" + this.Name;
				if (m_WCDSymbol == null)
				{
					// Created once and reused; later calls only update its type and size.
					m_WCDSymbol = new WCDSymbol();
				}
				m_WCDSymbol.SymbolType = this.SymbolType;
				m_WCDSymbol.SymbolSize = this.SymbolSize;

				// The symbol is handed to CheckAddReferencedResource under the per-curve name
				// before the curve is pointed at that name.
				CheckAddReferencedResource(m_WCDSymbol, strSymbolResourcename);

				// Throws NullReferenceException if called before DoCreateItem has built the native
				// curve.
				m_WPFac3DCurve.GetSP3DCurve().op_MemberSelection().SetSymbolResource(strSymbolResourcename);
			}
			else
			{
				// Without a positive size, every curve points at this same resource name and
				// m_WCDSymbol is left as it is.
				String strSymbolResourcename = "Symbol_3DCurve";
				m_WPFac3DCurve.GetSP3DCurve().op_MemberSelection().SetSymbolResource(strSymbolResourcename);
			}
		}

		/// <summary>
		/// Provide 3DCurve data
		/// </summary>
		private void Provide3DCurveData()
		{
			// Builds the data holder at most once, and only when the native curve exists; if the
			// chart display is null the field stays null and a later call tries again.
			if (m_3DCurveData == null && m_WPFac3DCurve != null)
			{
				WChartDisplay wChartDisplay = m_pWCD;
				if (wChartDisplay != null)
				{
					m_3DCurveData = new WP_FacData3DCurve(this.Name, wChartDisplay);
				}
			}
		}

		/// <summary>
		/// Provide 3DCurve triple data
		/// </summary>
		private void Provide3DCurveTripleData()
		{
			// Same lazy rule as Provide3DCurveData, for the triple-data holder.
			if (m_3DCurveTripleData == null && m_WPFac3DCurve != null)
			{
				WChartDisplay wChartDisplay = m_pWCD;
				if (wChartDisplay != null)
				{
					m_3DCurveTripleData = new WP_FacTripleData3DCurve(this.Name, wChartDisplay);
				}
			}
		}
		#endregion

		#region Private fields
		
		/// <summary>
		/// Non-null from DoCreateItem until DoDestroyItem; UpdateSymbol relies on it.
		/// </summary>
		WP_Fac3DCurve m_WPFac3DCurve;

		/// <summary>
		/// Both data holders are owned here and disposed in DoDestroyItem.
		/// </summary>
		WP_FacData3DCurve m_3DCurveData;
		WP_FacTripleData3DCurve m_3DCurveTripleData;

		WIFacGuiData m_myChartGuiData;
		/// <summary>
		/// Set only for the duration of GuiDataChanged.
		/// </summary>
		bool m_bPropUpdateInProgress;

		/// <summary>
		/// Reused across UpdateSymbol calls so the named resource keeps one object.
		/// </summary>
		WCDSymbol m_WCDSymbol;
		WCDPen m_WCDSymbolStyle;

		/// <summary>
		/// Own visuals, listed before m_ChartItems in the visual child order.
		/// </summary>
		List<Visual> m_VisualChildren;
		#endregion
	}

	/// <summary>
	/// WP_Fac3DMarker.
	/// </summary>
	public unsafe partial class WP_Fac3DMarker : CIFac3DMarker
	{
		/// <summary>
		/// Public raw pointer field; the class's unsafe modifier is what allows it.
		/// </summary>
		public CalteVik.si* pSPReference;
		public CIFac3DMarker m_Object;

		#region CIFac3DMarker overrides
		/// <summary>
		/// This attribute lets the method observe corrupted-state exceptions on .NET Framework, so
		/// the finally below still runs base disposal in that case.
		/// </summary>
		[HandleProcessCorruptedStateExceptions]
		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
		{
			// True means an explicit Dispose: the native marker is released first, and the finally
			// makes base.Dispose(true) run even if ReleaseMarker throws.
			if (A_0)
			{
				try
				{
					ReleaseMarker();
				}
				finally
				{
					base.Dispose(true);
				}
			}
			else
			{
				// On the non-disposing path ReleaseMarker is skipped and only the base class
				// cleans up.
				base.Dispose(false);
			}
		}
		#endregion
	}

	/// <summary>
	/// WP_FacData3DMarker.
	/// </summary>
	public unsafe partial class WP_FacData3DMarker : CWIFacData
	{
		/// <summary>
		/// Public raw pointer field, allowed by the class's unsafe modifier.
		/// </summary>
		public CalteVik.si* pSPReference;
		public CWIFacData m_Object;

		#region CWIFacData overrides
		[HandleProcessCorruptedStateExceptions]
		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
		{
			// Same pattern as WP_Fac3DMarker: on an explicit Dispose the marker data is released,
			// and base.Dispose(true) follows even if that throws.
			if (A_0)
			{
				try
				{
					ReleaseMarkerData();
				}
				finally
				{
					base.Dispose(true);
				}
			}
			else
			{
				// The non-disposing path skips ReleaseMarkerData and goes straight to the base
				// class.
				base.Dispose(false);
			}
		}
		#endregion
	}
}
