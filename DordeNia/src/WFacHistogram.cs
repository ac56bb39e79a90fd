/*
 * Exposes a histogram chart item as WPF dependency properties and forwards their values to a
 * platform histogram object (WP_FacHistogram) created on the chart display. DoCreateItem builds
 * that object, then pushes the bar data, state data, style tables, fonts and text styles to it.
 * DoDestroyItem tears it down; Dispose only drops the collection observers. Bar and state data may
 * arrive as arrays, lists or observable lists. Observable ones are wrapped in
 * WObsCollectionToArray observers, kept in per-slot fields so that a later assignment can reset
 * the old observer. Changes reported by the platform come back through GuiDataChanged, which
 * copies them into Visible, CurrentIndex, SelectState and OutsideView behind a re-entrancy flag.
 */
using System;
using System.Collections;
using System.Collections.Specialized;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.Media;

namespace DordeNia
{
	public partial class WFacHistogram : WFacChartItem, WIFacGuiDataCallback, WIDataSetArray, IDisposable
	{
		/// <summary>
		/// Defaults to true. GuiDataChanged copies the platform's enable state into it, and
		/// DoDestroyItem sets it back to true.
		/// </summary>
		public static readonly DependencyProperty VisibleProperty = DependencyProperty.Register("Visible", typeof(bool), typeof(WFacHistogram), new PropertyMetadata(true));
		public bool Visible
		{
			get { return (bool)GetValue(VisibleProperty); }
			set { SetValue(VisibleProperty, value); }
		}
		public static readonly DependencyProperty HistogramDragModeProperty = DependencyProperty.Register("HistogramDragMode", typeof(FacDragMode), typeof(WFacHistogram), new PropertyMetadata((object)FacDragMode.FDM_NONE));
		public FacDragMode HistogramDragMode
		{
			get { return (FacDragMode)GetValue(HistogramDragModeProperty); }
			set { SetValue(HistogramDragModeProperty, value); }
		}
		public static readonly DependencyProperty CloneOriginIdProperty = DependencyProperty.Register("CloneOriginId", typeof(string), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public string CloneOriginId
		{
			get { return (string)GetValue(CloneOriginIdProperty); }
			set { SetValue(CloneOriginIdProperty, value); }
		}
		/// <summary>
		/// The default is a single space, not null or an empty string.
		/// </summary>
		public static readonly DependencyProperty LegendTitleProperty = DependencyProperty.Register("LegendTitle", typeof(string), typeof(WFacHistogram), new PropertyMetadata((object)" "));
		public string LegendTitle
		{
			get { return (string)GetValue(LegendTitleProperty); }
			set { SetValue(LegendTitleProperty, value); }
		}
		public static readonly DependencyProperty LegendGroupProperty = DependencyProperty.Register("LegendGroup", typeof(int), typeof(WFacHistogram), new PropertyMetadata((object)0));
		public int LegendGroup
		{
			get { return (int)GetValue(LegendGroupProperty); }
			set { SetValue(LegendGroupProperty, value); }
		}
		public static readonly DependencyProperty LegendOrderValueProperty = DependencyProperty.Register("LegendOrderValue", typeof(int), typeof(WFacHistogram), new PropertyMetadata((object)0));
		public int LegendOrderValue
		{
			get { return (int)GetValue(LegendOrderValueProperty); }
			set { SetValue(LegendOrderValueProperty, value); }
		}
		public static readonly DependencyProperty ExcludeFromAutoscaleProperty = DependencyProperty.Register("ExcludeFromAutoscale", typeof(bool), typeof(WFacHistogram), new PropertyMetadata(false));
		public bool ExcludeFromAutoscale
		{
			get { return (bool)GetValue(ExcludeFromAutoscaleProperty); }
			set { SetValue(ExcludeFromAutoscaleProperty, value); }
		}
		public static readonly DependencyProperty StyleIndexProperty = DependencyProperty.Register("StyleIndex", typeof(int), typeof(WFacHistogram), new PropertyMetadata((object)-1));
		public int StyleIndex
		{
			get { return (int)GetValue(StyleIndexProperty); }
			set { SetValue(StyleIndexProperty, value); }
		}
		public static readonly DependencyProperty BarOrientationProperty = DependencyProperty.Register("BarOrientation", typeof(FacBarOrientation), typeof(WFacHistogram), new PropertyMetadata((object)FacBarOrientation.FBO_VERTICAL));
		public FacBarOrientation BarOrientation
		{
			get { return (FacBarOrientation)GetValue(BarOrientationProperty); }
			set { SetValue(BarOrientationProperty, value); }
		}
		public static readonly DependencyProperty RepresentationModeProperty = DependencyProperty.Register("RepresentationMode", typeof(FacRepresentationMode), typeof(WFacHistogram), new PropertyMetadata((object)FacRepresentationMode.FRM_EQUIDISTANT_AUTOWIDTH));
		public FacRepresentationMode RepresentationMode
		{
			get { return (FacRepresentationMode)GetValue(RepresentationModeProperty); }
			set { SetValue(RepresentationModeProperty, value); }
		}
		/// <summary>
		/// The bar data properties from DataX through DataYTopYGround accept double, float or short
		/// arrays, lists or observable lists. UpdateBarData maps each one to its platform axis.
		/// </summary>
		public static readonly DependencyProperty DataXProperty = DependencyProperty.Register("DataX", typeof(IEnumerable), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public IEnumerable DataX
		{
			get { return (IEnumerable)GetValue(DataXProperty); }
			set { SetValue(DataXProperty, value); }
		}
		public static readonly DependencyProperty DataX2Property = DependencyProperty.Register("DataX2", typeof(IEnumerable), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public IEnumerable DataX2
		{
			get { return (IEnumerable)GetValue(DataX2Property); }
			set { SetValue(DataX2Property, value); }
		}
		public static readonly DependencyProperty DataXStartStepProperty = DependencyProperty.Register("DataXStartStep", typeof(Vector), typeof(WFacHistogram), new PropertyMetadata(new Vector(0d, 0d)));
		public Vector DataXStartStep
		{
			get { return (Vector)GetValue(DataXStartStepProperty); }
			set
			{ SetValue(DataXStartStepProperty, value);
			}
		}
		public static readonly DependencyProperty DataX2StartStepProperty = DependencyProperty.Register("DataX2StartStep", typeof(Vector), typeof(WFacHistogram), new PropertyMetadata(new Vector(0d, 0d)));
		public Vector DataX2StartStep
		{
			get { return (Vector)GetValue(DataX2StartStepProperty); }
			set { SetValue(DataX2StartStepProperty, value); }
		}
		public static readonly DependencyProperty DataXWidthProperty = DependencyProperty.Register("DataXWidth", typeof(IEnumerable), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public IEnumerable DataXWidth
		{
			get { return (IEnumerable)GetValue(DataXWidthProperty); }
			set { SetValue(DataXWidthProperty, value); }
		}
		public static readonly DependencyProperty DataYProperty = DependencyProperty.Register("DataY", typeof(IEnumerable), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public IEnumerable DataY
		{
			get { return (IEnumerable)GetValue(DataYProperty); }
			set { SetValue(DataYProperty, value); }
		}
		public static readonly DependencyProperty DataYGroundProperty = DependencyProperty.Register("DataYGround", typeof(IEnumerable), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public IEnumerable DataYGround
		{
			get { return (IEnumerable)GetValue(DataYGroundProperty); }
			set { SetValue(DataYGroundProperty, value); }
		}
		public static readonly DependencyProperty DataXX2Property = DependencyProperty.Register("DataXX2", typeof(IEnumerable), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public IEnumerable DataXX2
		{
			get { return (IEnumerable)GetValue(DataXX2Property); }
			set { SetValue(DataXX2Property, value); }
		}
		public static readonly DependencyProperty DataYTopYGroundProperty = DependencyProperty.Register("DataYTopYGround", typeof(IEnumerable), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public IEnumerable DataYTopYGround
		{
			get { return (IEnumerable)GetValue(DataYTopYGroundProperty); }
			set { SetValue(DataYTopYGroundProperty, value); }
		}
		/// <summary>
		/// DataStateLine and DataStateFill hold per-bar state values. UpdateBarStateData observes
		/// them only when they are observable short lists; any other value goes to the histogram
		/// data object as it is.
		/// </summary>
		public static readonly DependencyProperty DataStateLineProperty = DependencyProperty.Register("DataStateLine", typeof(IEnumerable), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public IEnumerable DataStateLine
		{
			get { return (IEnumerable)GetValue(DataStateLineProperty); }
			set { SetValue(DataStateLineProperty, value); }
		}
		public static readonly DependencyProperty DataStateFillProperty = DependencyProperty.Register("DataStateFill", typeof(IEnumerable), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public IEnumerable DataStateFill
		{
			get { return (IEnumerable)GetValue(DataStateFillProperty); }
			set { SetValue(DataStateFillProperty, value); }
		}
		public static readonly DependencyProperty BarTextPosition1Property = DependencyProperty.Register("BarTextPosition1", typeof(FacBarTextPosition), typeof(WFacHistogram), new PropertyMetadata((object)FacBarTextPosition.FBTP_CENTER_INSIDE));
		public FacBarTextPosition BarTextPosition1
		{
			get { return (FacBarTextPosition)GetValue(BarTextPosition1Property); }
			set { SetValue(BarTextPosition1Property, value); }
		}
		public static readonly DependencyProperty BarTextPosition2Property = DependencyProperty.Register("BarTextPosition2", typeof(FacBarTextPosition), typeof(WFacHistogram), new PropertyMetadata((object)FacBarTextPosition.FBTP_CENTER_INSIDE));
		public FacBarTextPosition BarTextPosition2
		{
			get { return (FacBarTextPosition)GetValue(BarTextPosition2Property); }
			set { SetValue(BarTextPosition2Property, value); }
		}
		public static readonly DependencyProperty BarTextOrientation1Property = DependencyProperty.Register("BarTextOrientation1", typeof(FacBarTextOrientation), typeof(WFacHistogram), new PropertyMetadata((object)FacBarTextOrientation.FBTO_LEFT_TO_RIGHT));
		public FacBarTextOrientation BarTextOrientation1
		{
			get { return (FacBarTextOrientation)GetValue(BarTextOrientation1Property); }
			set { SetValue(BarTextOrientation1Property, value); }
		}
		public static readonly DependencyProperty BarTextOrientation2Property = DependencyProperty.Register("BarTextOrientation2", typeof(FacBarTextOrientation), typeof(WFacHistogram), new PropertyMetadata((object)FacBarTextOrientation.FBTO_LEFT_TO_RIGHT));
		public FacBarTextOrientation BarTextOrientation2
		{
			get { return (FacBarTextOrientation)GetValue(BarTextOrientation2Property); }
			set { SetValue(BarTextOrientation2Property, value); }
		}
		public static readonly DependencyProperty BarTexts1Property = DependencyProperty.Register("BarTexts1", typeof(IEnumerable), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public IEnumerable BarTexts1
		{
			get { return (IEnumerable)GetValue(BarTexts1Property); }
			set { SetValue(BarTexts1Property, value); }
		}
		public static readonly DependencyProperty BarTexts2Property = DependencyProperty.Register("BarTexts2", typeof(IEnumerable), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public IEnumerable BarTexts2
		{
			get { return (IEnumerable)GetValue(BarTexts2Property); }
			set { SetValue(BarTexts2Property, value); }
		}
		/// <summary>
		/// Defaults to -1. GuiDataChanged overwrites it from the SCALE_LIMITS sub item whenever
		/// that value differs.
		/// </summary>
		public static readonly DependencyProperty CurrentIndexProperty = DependencyProperty.Register("CurrentIndex", typeof(int), typeof(WFacHistogram), new PropertyMetadata((object)-1));
		public int CurrentIndex
		{
			get { return (int)GetValue(CurrentIndexProperty); }
			set { SetValue(CurrentIndexProperty, value); }
		}
		/// <summary>
		/// GuiDataChanged sets this from DISPLAYOBJECT_SELECT and raises HistogramSelectionChanged
		/// with the same value.
		/// </summary>
		public static readonly DependencyProperty SelectStateProperty = DependencyProperty.Register("SelectState", typeof(int), typeof(WFacHistogram), new PropertyMetadata((object)0));
		public int SelectState
		{
			get { return (int)GetValue(SelectStateProperty); }
			set { SetValue(SelectStateProperty, value); }
		}
		/// <summary>
		/// GuiDataChanged sets this to true when the platform reports 0 for
		/// DISPLAYOBJECT_OUTSIDE_VIEW, and to false for any other value.
		/// </summary>
		public static readonly DependencyProperty OutsideViewProperty = DependencyProperty.Register("OutsideView", typeof(bool), typeof(WFacHistogram), new PropertyMetadata(false));
		public bool OutsideView
		{
			get { return (bool)GetValue(OutsideViewProperty); }
			set { SetValue(OutsideViewProperty, value); }
		}
		public event DOIndexChangedHandler HistogramSelectionChanged;
		protected void RaiseHistogramSelectionChanged(object sender, DOIndexChangedArgs e)
		{
			// The handler is copied to a local first, so a subscriber removed between the null
			// check and the call cannot leave a null delegate to invoke.
			DOIndexChangedHandler pHandler = HistogramSelectionChanged;
			if (null != pHandler)
				pHandler(sender, e);
		}
		public static readonly DependencyProperty EdgeLineProperty = DependencyProperty.Register("EdgeLine", typeof(WCDPen), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public WCDPen EdgeLine
		{
			get { return (WCDPen)GetValue(EdgeLineProperty); }
			set { SetValue(EdgeLineProperty, value); }
		}
		/// <summary>
		/// Pens in this table become line style resources 1 to n after the platform's default entry
		/// 0; WFacHistogram_NotifyCollectionChanged builds that list.
		/// </summary>
		public static readonly DependencyProperty EdgeLineStyleTableProperty = DependencyProperty.Register("EdgeLineStyleTable", typeof(ObservableCollection<WCDPen>), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public ObservableCollection<WCDPen> EdgeLineStyleTable
		{
			get { return (ObservableCollection<WCDPen>)GetValue(EdgeLineStyleTableProperty); }
			set { SetValue(EdgeLineStyleTableProperty, value); }
		}
		public static readonly DependencyProperty BarFillColorProperty = DependencyProperty.Register("BarFillColor", typeof(SolidColorBrush), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public SolidColorBrush BarFillColor
		{
			get { return (SolidColorBrush)GetValue(BarFillColorProperty); }
			set { SetValue(BarFillColorProperty, value); }
		}
		public static readonly DependencyProperty BarFillPatternProperty = DependencyProperty.Register("BarFillPattern", typeof(FillStyle), typeof(WFacHistogram), new PropertyMetadata((object)FillStyle.FS_SOLID_BRUSH));
		public FillStyle BarFillPattern
		{
			get { return (FillStyle)GetValue(BarFillPatternProperty); }
			set { SetValue(BarFillPatternProperty, value); }
		}
		public static readonly DependencyProperty BarFillPatternColorProperty = DependencyProperty.Register("BarFillPatternColor", typeof(SolidColorBrush), typeof(WFacHistogram), new PropertyMetadata((object)Brushes.Transparent));
		public SolidColorBrush BarFillPatternColor
		{
			get { return (SolidColorBrush)GetValue(BarFillPatternColorProperty); }
			set { SetValue(BarFillPatternColorProperty, value); }
		}
		/// <summary>
		/// Brushes in this table become fill style resources 1 to n after the platform's default
		/// entry 0, in the same way as EdgeLineStyleTable.
		/// </summary>
		public static readonly DependencyProperty BarFillStyleTableProperty = DependencyProperty.Register("BarFillStyleTable", typeof(ObservableCollection<WCDBrush>), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public ObservableCollection<WCDBrush> BarFillStyleTable
		{
			get { return (ObservableCollection<WCDBrush>)GetValue(BarFillStyleTableProperty); }
			set { SetValue(BarFillStyleTableProperty, value); }
		}
		public static readonly DependencyProperty SwimLaneProperty = DependencyProperty.Register("SwimLane", typeof(WCDPen), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public WCDPen SwimLane
		{
			get { return (WCDPen)GetValue(SwimLaneProperty); }
			set { SetValue(SwimLaneProperty, value); }
		}
		public static readonly DependencyProperty LimitLineProperty = DependencyProperty.Register("LimitLine", typeof(WCDPen), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public WCDPen LimitLine
		{
			get { return (WCDPen)GetValue(LimitLineProperty); }
			set { SetValue(LimitLineProperty, value); }
		}
		public static readonly DependencyProperty LimitViolationColorProperty = DependencyProperty.Register("LimitViolationColor", typeof(SolidColorBrush), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public SolidColorBrush LimitViolationColor
		{
			get { return (SolidColorBrush)GetValue(LimitViolationColorProperty); }
			set { SetValue(LimitViolationColorProperty, value); }
		}
		public static readonly DependencyProperty LimitViolationPatternProperty = DependencyProperty.Register("LimitViolationPattern", typeof(FillStyle), typeof(WFacHistogram), new PropertyMetadata((object)FillStyle.FS_SOLID_BRUSH));
		public FillStyle LimitViolationPattern
		{
			get { return (FillStyle)GetValue(LimitViolationPatternProperty); }
			set { SetValue(LimitViolationPatternProperty, value); }
		}
		public static readonly DependencyProperty LimitViolationPatternColorProperty = DependencyProperty.Register("LimitViolationPatternColor", typeof(SolidColorBrush), typeof(WFacHistogram), new PropertyMetadata((object)Brushes.Transparent));
		public SolidColorBrush LimitViolationPatternColor
		{
			get { return (SolidColorBrush)GetValue(LimitViolationPatternColorProperty); }
			set { SetValue(LimitViolationPatternColorProperty, value); }
		}
		public static readonly DependencyProperty BarText1FontProperty = DependencyProperty.Register("BarText1Font", typeof(WCDFont), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public WCDFont BarText1Font
		{
			get { return (WCDFont)GetValue(BarText1FontProperty); }
			set { SetValue(BarText1FontProperty, value); }
		}
		public static readonly DependencyProperty BarText1ColorProperty = DependencyProperty.Register("BarText1Color", typeof(SolidColorBrush), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public SolidColorBrush BarText1Color
		{
			get { return (SolidColorBrush)GetValue(BarText1ColorProperty); }
			set { SetValue(BarText1ColorProperty, value); }
		}
		public static readonly DependencyProperty BarText1BackgroundProperty = DependencyProperty.Register("BarText1Background", typeof(SolidColorBrush), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public SolidColorBrush BarText1Background
		{
			get { return (SolidColorBrush)GetValue(BarText1BackgroundProperty); }
			set { SetValue(BarText1BackgroundProperty, value); }
		}
		public static readonly DependencyProperty BarText2FontProperty = DependencyProperty.Register("BarText2Font", typeof(WCDFont), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public WCDFont BarText2Font
		{
			get { return (WCDFont)GetValue(BarText2FontProperty); }
			set { SetValue(BarText2FontProperty, value); }
		}
		public static readonly DependencyProperty BarText2ColorProperty = DependencyProperty.Register("BarText2Color", typeof(SolidColorBrush), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public SolidColorBrush BarText2Color
		{
			get { return (SolidColorBrush)GetValue(BarText2ColorProperty); }
			set { SetValue(BarText2ColorProperty, value); }
		}
		public static readonly DependencyProperty BarText2BackgroundProperty = DependencyProperty.Register("BarText2Background", typeof(SolidColorBrush), typeof(WFacHistogram), new PropertyMetadata((object)null));
		public SolidColorBrush BarText2Background
		{
			get { return (SolidColorBrush)GetValue(BarText2BackgroundProperty); }
			set { SetValue(BarText2BackgroundProperty, value); }
		}

		/// <summary>
		/// Null until DoCreateItem runs and again after DoDestroyItem. The collection handler,
		/// UpdateBarStateData and ProvideHistogramData check it first. UpdateFont and
		/// UpdateTextStyle use it directly, so they must run after creation.
		/// </summary>
		private WP_FacHistogram m_WPFacHistogram;
		/// <summary>
		/// Created lazily by ProvideHistogramData, used only for state data, and disposed in
		/// DoDestroyItem.
		/// </summary>
		private WP_FacDataHistogram m_HistogramData;
		/// <summary>
		/// If set, DoDestroyItem disconnects this item from it and disposes it.
		/// </summary>
		private WIFacGuiData m_myChartGuiData;
		/// <summary>
		/// While true, any call to GuiDataChanged that starts during a running update returns
		/// without touching a property.
		/// </summary>
		private bool m_bPropUpdateInProgress;
		/// <summary>
		/// Two slots indexed by BrushIndex; BrushIndex.Count equals the array length of 2.
		/// </summary>
		private WCDBrush[] m_FillStyles;
		/// <summary>
		/// Text style brushes for bar text 0 and 1. UpdateTextStyle creates each one on first use
		/// and reuses it afterwards, so its resource name stays fixed.
		/// </summary>
		private WCDBrush[] m_TextStyles;
		/// <summary>
		/// Pens and fonts added as visual children of this element. VisualChildrenCount and
		/// GetVisualChild count them before m_ChartItems.
		/// </summary>
		private List<Visual> m_VisualChildren;
		/// <summary>
		/// One delegate instance is stored, so DoDestroyItem removes exactly the handler instance
		/// that was attached to the style tables.
		/// </summary>
		private NotifyCollectionChangedEventHandler m_CollectionChanged;
		/// <summary>
		/// Observers for observable bar data. The slots are shared: DataX and DataXX2 use
		/// m_CollArrayForX; DataX2 and DataXWidth use m_CollArrayForX2; DataY and DataYTopYGround
		/// use m_CollArrayForBarTop; DataYGround uses m_CollArrayForBarGround.
		/// </summary>
		private WObsCollectionToArray m_CollArrayForBarTop;
		private WObsCollectionToArray m_CollArrayForBarGround;
		private WObsCollectionToArray m_CollArrayForX;
		private WObsCollectionToArray m_CollArrayForX2;
		/// <summary>
		/// Observers for observable line and fill state data, set and cleared by
		/// UpdateBarStateData.
		/// </summary>
		private WObsCollectionToArray m_CollArrayForLineStyle;
		private WObsCollectionToArray m_CollArrayForFillStyle;
		/// <summary>
		/// Slot numbers for m_FillStyles; Count gives the number of slots.
		/// </summary>
		protected enum BrushIndex
		{
			BarFill = 0,
			LimitViolation,
			Count
		};
		/// <summary>
		/// Roles for the EdgeLine, SwimLane and LimitLine pens; Count is 3.
		/// </summary>
		protected enum LineIndex
		{
			EdgeLine = 0,
			SwimLane,
			LimitLine,
			Count
		};

		public WFacHistogram()
			: base()
		{
			m_WPFacHistogram = null;
			m_HistogramData = null;
			m_myChartGuiData = null;
			m_bPropUpdateInProgress = false;
			// Both arrays have two slots: BrushIndex.BarFill and LimitViolation for fills, and
			// text index 0 and 1 for bar texts.
			m_FillStyles = new WCDBrush[2];
			m_TextStyles = new WCDBrush[2];
			m_VisualChildren = new List<Visual>();
			m_CollArrayForBarTop = null;
			m_CollArrayForBarGround = null;
			m_CollArrayForX = null;
			m_CollArrayForX2 = null;
			m_CollArrayForLineStyle = null;
			m_CollArrayForFillStyle = null;
			m_FillStyles[(int)BrushIndex.BarFill] = null;
			m_FillStyles[(int)BrushIndex.LimitViolation] = null;
			m_TextStyles[0] = null;
			m_TextStyles[1] = null;
			// The method group is turned into a delegate once here and reused for both subscribing
			// and unsubscribing.
			m_CollectionChanged = WFacHistogram_NotifyCollectionChanged;
			// The tables are created per instance here, not as property defaults. A reference-type
			// default in PropertyMetadata would be a single object shared by every histogram.
			EdgeLineStyleTable = new ObservableCollection<WCDPen>();
			BarFillStyleTable = new ObservableCollection<WCDBrush>();
		}

		// Inherited from GUIData
		virtual public void GuiDataChanged(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie)
		{
			// If this method is entered again while an update is running, the flag makes that
			// inner call return at once.
			if (!m_bPropUpdateInProgress)
			{
				m_bPropUpdateInProgress = true;
				// An enable state and an enable request both set Visible from the same boolean sub
				// item.
				if ((GuiDataSubItem.DISPLAYOBJECT_ENABLE == eSubItem) || (GuiDataSubItem.DISPLAYOBJECT_ENABLE_REQUEST == eSubItem))
				{
					if (pIGuiData.GetBoolValue(eSubItem) != Visible)
					{
						SetValue(WFacHistogram.VisibleProperty, (pIGuiData.GetBoolValue(eSubItem)));
					}	// on of false==Visible
				}
				else if (GuiDataSubItem.SCALE_LIMITS == eSubItem)
				{
					// Only a differing value is written, so repeating the same index causes no
					// property change.
					if (pIGuiData.GetIntValue(GuiDataSubItem.SCALE_LIMITS) != CurrentIndex)
					{
						SetValue(WFacHistogram.CurrentIndexProperty, pIGuiData.GetIntValue(GuiDataSubItem.SCALE_LIMITS));
					}	// on of CurrentIndex property updated
				}
				else if (GuiDataSubItem.DISPLAYOBJECT_SELECT == eSubItem)
				{
					// The event fires only on a real change, and the new state is passed as the
					// index in DOIndexChangedArgs.
					if (pIGuiData.GetIntValue(GuiDataSubItem.DISPLAYOBJECT_SELECT) != SelectState)
					{
						int iNewState = pIGuiData.GetIntValue(GuiDataSubItem.DISPLAYOBJECT_SELECT);
						SetValue(WFacHistogram.SelectStateProperty, (iNewState));
						// raise the event
						RaiseHistogramSelectionChanged(this, new DOIndexChangedArgs(iNewState));
					}	// on of SelectedItem updated
				}
				else if (GuiDataSubItem.DISPLAYOBJECT_OUTSIDE_VIEW == eSubItem)
				{
					// The comparison uses the derived boolean, not the integer. For example, 0
					// maps to true and 3 maps to false, so a change from 3 to 7 writes nothing.
					if ((0 == pIGuiData.GetIntValue(GuiDataSubItem.DISPLAYOBJECT_OUTSIDE_VIEW)) != OutsideView)
					{
						bool bBoolProp = (0 == pIGuiData.GetIntValue(GuiDataSubItem.DISPLAYOBJECT_OUTSIDE_VIEW));
						SetValue(WFacHistogram.OutsideViewProperty, bBoolProp);
					}	// on of OutsideView updated
				}
				// Cleared after handling, so the next notification is processed.
				m_bPropUpdateInProgress = false;
			}
		}

		// Inherited from GUIData
		virtual public void GuiDataTerminated(WIFacGuiData pIGuiData, int iCallerCookie)
		{
		}

		// Inherited from GUIData
		virtual public bool GetMinMax_Int(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie,
											   ref int piMinimum, ref int piMaximum)
		{
			// No sub item supplies an integer range, so this always returns false and leaves the
			// ref values as they were.
			bool bRv = false;
			switch (eSubItem)
			{
				default:
					break;
			}

			return bRv;
		}

		// Inherited from GUIData
		virtual public bool GetMinMaxRes_Double(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie,
													 ref double pdMinimum, ref double pdMaximum, ref double pdResolution)
		{
			// No sub item supplies a double range or resolution, so this always returns false and
			// leaves the ref values as they were.
			bool bRv = false;
			switch (eSubItem)
			{
				default:
					break;
			}

			return bRv;
		}

		/// <summary>
		/// Chooses the double, float or short overload of UpdateBarData from the runtime array type
		/// and forwards the caller's count. Any other type sends nothing. Data must not be null,
		/// because GetType is called on it.
		/// </summary>
		virtual public void SetGenericArray(System.Collections.IEnumerable Data, bool bTupleData, int iDataAxis, int iCount)
		{
			if (typeof(double[]).IsAssignableFrom(Data.GetType()))
			{
				UpdateBarData(bTupleData, iDataAxis, (double[])Data, iCount);
			}
			else if (typeof(float[]).IsAssignableFrom(Data.GetType()))
			{
				UpdateBarData(bTupleData, iDataAxis, (float[])Data, iCount);
			}
			else if (typeof(short[]).IsAssignableFrom(Data.GetType()))
			{
				UpdateBarData(bTupleData, iDataAxis, (short[])Data, iCount);
			}
			// The chart display is marked changed after every call with a display set, whether or
			// not data was sent.
			if (null != m_pWCD)
				m_pWCD.SetChanged();
		}

		/// <summary>
		/// Rebuilds the platform's style resource list whenever EdgeLineStyleTable or
		/// BarFillStyleTable raises CollectionChanged.
		/// </summary>
		protected virtual void WFacHistogram_NotifyCollectionChanged(Object sender, NotifyCollectionChangedEventArgs e)
		{

			// Changes that arrive before the chart display and the platform histogram exist are
			// ignored here.
			if (((null != sender) && (null != m_pWCD)) && (null != m_WPFacHistogram))
			{
				// An emptied table sends nothing, so the platform keeps whatever list it last
				// received.
				if ((sender == EdgeLineStyleTable) && (0 < EdgeLineStyleTable.Count))
				{
					List<string> stringList = new List<string>();
					// Entry 0 keeps the platform's current default resource. A generated name
					// takes its place only when none is set.
					string sDefaultResource = m_WPFacHistogram.GetSPLineStyleTable().op_MemberSelection().GetStyleResource((uint)0);
					if (string.IsNullOrEmpty(sDefaultResource))
					{
						stringList.Add("StyleLine_Histogram_" + this.Name + "_Edge_Default");
					}
					else
					{
						stringList.Add(sDefaultResource);
					}
					ObservableCollection<WCDPen> pColl = EdgeLineStyleTable;
					string sStateLabel = (Name + "::LineStyleTable_State");
					// Names are 1-based to follow the default at entry 0. With Name "H1" and two
					// pens, the list is the default, "H1::LineStyleTable_State1" and
					// "H1::LineStyleTable_State2".
					for (int iItem = 1; iItem <= pColl.Count; iItem++)
					{
						string sResLabel = iItem.ToString();
						string sResource = (sStateLabel + sResLabel);
						// Each pen is passed with its generated name to CheckAddReferencedResource
						// before that name enters the list.
						this.CheckAddReferencedResource(pColl[iItem - 1], sResource);
						stringList.Add(sResource);
					}	// on of for all Items
					List<string> styleResources = stringList;
					// The complete list, default first, replaces the platform's line style
					// resources in one call.
					m_WPFacHistogram.GetSPLineStyleTable().op_MemberSelection().SetStyleResources(ref styleResources);
				}	// if EdgeLineStyleTable changed && non-empty
				else if ((sender == BarFillStyleTable) && (0 < BarFillStyleTable.Count))
				{
					List<string> stringList = new List<string>();
					string sDefaultResource = m_WPFacHistogram.GetSPFillStyleTable().op_MemberSelection().GetStyleResource((uint)0);
					if (string.IsNullOrEmpty(sDefaultResource))
					{
						stringList.Add("StyleLine_Histogram_" + this.Name + "_Edge_Default");
					}
					else
					{
						stringList.Add(sDefaultResource);
					}
					ObservableCollection<WCDBrush> pColl = BarFillStyleTable;
					// With Name "H1" and one brush, this produces the default followed by
					// "H1::FillStyleTable_State1".
					string sStateLabel = (Name + "::FillStyleTable_State");
					for (int iItem = 1; iItem <= pColl.Count; iItem++)
					{
						string sResLabel = iItem.ToString();
						string sResource = (sStateLabel + sResLabel);
						this.CheckAddReferencedResource(pColl[iItem - 1], sResource);
						stringList.Add(sResource);
					}	// on for all Items
					List<string> styleResources = stringList;
					// The complete list replaces the platform's fill style resources in one call.
					m_WPFacHistogram.GetSPFillStyleTable().op_MemberSelection().SetStyleResources(ref styleResources);
				}	// if BarFillStyleTable changed && non-empty
			}
		}// on of _NotifyCollectionChanged

		/// <summary>
		/// Re-reads one bar data property and hands it to the platform. Single-axis data goes to the
		/// FacDataAxis its property names: DataX FDA_X, DataY FDA_Y, DataXWidth FDA_SIZE, DataX2
		/// FDA_Z and DataYGround FDA_EXTRA. DataXX2 is tuple data on FacTupleDataAxes 0, and
		/// DataYTopYGround is tuple data on FacTupleDataAxes 3.
		/// </summary>
		private void UpdateBarData(string PropName)
		{
			// pPropData, iDataAxis, pCollArray and bTuples are all chosen by the property name
			// below.
			System.Collections.IEnumerable pPropData = null;
			int iDataAxis = 0;
			WObsCollectionToArray pCollArray = null;
			bool bTuples = false;
			if (PropName == "DataX")
			{
				pPropData = DataX;
				iDataAxis = (int)FacDataAxis.FDA_X;
				pCollArray = m_CollArrayForX;
			}
			else if (PropName == "DataX2")
			{
				pPropData = DataX2;
				iDataAxis = (int)FacDataAxis.FDA_Z;
				pCollArray = m_CollArrayForX2;
			}
			else if (PropName == "DataXWidth")
			{
				pPropData = DataXWidth;
				iDataAxis = (int)FacDataAxis.FDA_SIZE;
				pCollArray = m_CollArrayForX2;
			}
			else if (PropName == "DataY")
			{
				pPropData = DataY;
				iDataAxis = (int)FacDataAxis.FDA_Y;
				pCollArray = m_CollArrayForBarTop;
			}
			else if (PropName == "DataYGround")
			{
				pPropData = DataYGround;
				iDataAxis = (int)FacDataAxis.FDA_EXTRA;
				pCollArray = m_CollArrayForBarGround;
			}
			else if (PropName == "DataXX2")
			{
				pPropData = DataXX2;
				bTuples = true;
				iDataAxis = (int)FacTupleDataAxes.FTDA_XX2;
				pCollArray = m_CollArrayForX;
			}
			else if (PropName == "DataYTopYGround")
			{
				pPropData = DataYTopYGround;
				bTuples = true;
				iDataAxis = (int)FacTupleDataAxes.FTDA_BARVALUES;
				pCollArray = m_CollArrayForBarTop;
			}
			else
			{
				// An unknown property name does nothing.
				return;
			}

			// The old observer in this slot is reset before the new value is read. Because slots
			// are shared, updating DataXX2 also resets an observer that was created for DataX.
			if (null != pCollArray)
			{
				pCollArray.Reset();
				pCollArray = null;
			}
			if (null != pPropData)
			{
				// An array is sent once with a count of -1, whereas SetGenericArray forwards its
				// caller's count. Arrays of other element types send nothing.
				if (typeof(System.Array).IsAssignableFrom(pPropData.GetType()))
				{
					if (typeof(double[]).IsAssignableFrom(pPropData.GetType()))
					{
						UpdateBarData(bTuples, iDataAxis, (double[])pPropData, -1);
					}
					else if (typeof(float[]).IsAssignableFrom(pPropData.GetType()))
					{
						UpdateBarData(bTuples, iDataAxis, (float[])pPropData, -1);
					}
					else if (typeof(short[]).IsAssignableFrom(pPropData.GetType()))
					{
						UpdateBarData(bTuples, iDataAxis, (short[])pPropData, -1);
					}
				}
				else if (pPropData is System.Collections.Specialized.INotifyCollectionChanged)
				{
					if (pPropData is System.Collections.Generic.IList<double>)
						pCollArray = new WObsCollectionToTypedArray<double>(pPropData as System.Collections.Generic.IList<double>, this,
							bTuples, iDataAxis, false);
					else if (pPropData is System.Collections.Generic.IList<float>)
						pCollArray = new WObsCollectionToTypedArray<float>(pPropData as System.Collections.Generic.IList<float>, this,
							bTuples, iDataAxis, false);
					else if (pPropData is System.Collections.Generic.IList<short>)
						pCollArray = new WObsCollectionToTypedArray<short>(pPropData as System.Collections.Generic.IList<short>, this,
							bTuples, iDataAxis, false);

					if (null != pCollArray)
					{
						// The new observer is stored in the slot shared by this property's pair.
						if ((PropName == "DataX") || (PropName == "DataXX2"))
							m_CollArrayForX = pCollArray;
						else if ((PropName == "DataX2") || (PropName == "DataXWidth"))
							m_CollArrayForX2 = pCollArray;
						else if ((PropName == "DataY") || (PropName == "DataYTopYGround"))
							m_CollArrayForBarTop = pCollArray;
						else
							m_CollArrayForBarGround = pCollArray;
					}	// on of observed collection created
				}
				else if (pPropData is System.Collections.Generic.IList<double>)
				{
					UpdateBarData(bTuples, iDataAxis, pPropData as System.Collections.Generic.IList<double>);
				}
				else if (pPropData is System.Collections.Generic.IList<float>)
				{
					UpdateBarData(bTuples, iDataAxis, pPropData as System.Collections.Generic.IList<float>);
				}
				else if (pPropData is System.Collections.Generic.IList<short>)
				{
					UpdateBarData(bTuples, iDataAxis, pPropData as System.Collections.Generic.IList<short>);
				}
				else
				{
					// For any other enumerable, the type of the first element picks the overload.
					// An empty sequence sends nothing, and a null first element throws on GetType.
					System.Collections.IEnumerator pEnum = pPropData.GetEnumerator();
					if (pEnum.MoveNext())
					{
						if (typeof(double).IsAssignableFrom(pEnum.Current.GetType()))
						{
							UpdateBarData(bTuples, iDataAxis, pPropData as System.Collections.Generic.IEnumerable<double>);
						}
						else if (typeof(float).IsAssignableFrom(pEnum.Current.GetType()))
						{
							UpdateBarData(bTuples, iDataAxis, pPropData as System.Collections.Generic.IEnumerable<float>);
						}
						else if (typeof(short).IsAssignableFrom(pEnum.Current.GetType()))
						{
							UpdateBarData(bTuples, iDataAxis, pPropData as System.Collections.Generic.IEnumerable<short>);
						}
					}
				}	// on of bar data is another type of IEnumerable
			}	// bar data new assigned
		}	// on of UpdateBarData

		/// <summary>
		/// Re-reads DataStateLine or DataStateFill and hands it on under FSDT_LINE or FSDT_FILL.
		/// Nothing happens until the platform histogram exists.
		/// </summary>
		private void UpdateBarStateData(string PropName)
		{
			if (null != m_WPFacHistogram)
			{
				System.Collections.IEnumerable pPropData = null;
				// For any other name, the line target and line observer stay selected, pPropData
				// stays null, and the method ends after clearing m_CollArrayForLineStyle.
				FacStateDataTarget iStateModify = FacStateDataTarget.FSDT_LINE;
				WObsCollectionToArray pCollArray = m_CollArrayForLineStyle;
				if (PropName == "DataStateLine")
				{
					pPropData = DataStateLine;
					iStateModify = FacStateDataTarget.FSDT_LINE;
					pCollArray = m_CollArrayForLineStyle;
				}
				else if (PropName == "DataStateFill")
				{
					pPropData = DataStateFill;
					iStateModify = FacStateDataTarget.FSDT_FILL;
					pCollArray = m_CollArrayForFillStyle;
				}

				if (null != pCollArray)
				{
					pCollArray.Reset();
					pCollArray = null;
				}
				// The slot is cleared even when it was empty, so a null property leaves no
				// observer behind.
				if (PropName == "DataStateFill")
					m_CollArrayForFillStyle = null;
				else
					m_CollArrayForLineStyle = null;

				if (null != pPropData)
				{
					// The histogram data object is created on first use. If the chart display is
					// missing, it stays null and the state data is dropped.
					ProvideHistogramData();
					WP_FacDataHistogram p_HistData;
					if ((null != (p_HistData = m_HistogramData)) && p_HistData.IsValid())
					{
						// Only observable short lists are observed, and their observer gets true
						// as its last argument, unlike bar data. Everything else, including double
						// arrays, goes to SetStateData as it is.
						if ((pPropData is System.Collections.Specialized.INotifyCollectionChanged) && (pPropData is System.Collections.Generic.IList<short>))
						{
							pCollArray = new WObsCollectionToTypedArray<short>(pPropData as System.Collections.Generic.IList<short>, this,
								false, (int)iStateModify, true);
							if (PropName == "DataStateFill")
								m_CollArrayForFillStyle = pCollArray;
							else
								m_CollArrayForLineStyle = pCollArray;
						}
						else
						{
							{
								m_HistogramData.SetStateData(iStateModify, pPropData);
							}
						}
					}	// on of HistogramData valid, probably after pasting
				}	// StateData new assigned
			}	// on of valid WPHistogram available
		}	// on of UpdateBarStateData

		/// <summary>
		/// Creates the histogram data object once, named after this item, and only when both the
		/// platform histogram and m_pWCD exist. Later calls keep the existing object.
		/// </summary>
		private void ProvideHistogramData()
		{
			if ((null == m_HistogramData) && (null != m_WPFacHistogram))
			{
				WChartDisplay pWCD = m_pWCD;
				if (null != pWCD)
				{
					m_HistogramData = new WP_FacDataHistogram(this.Name, (WChartDisplayCore)pWCD);
				}
			}
		}	// on of ProvideHistogramData

		/// <summary>
		/// Resets and then clears all six observer slots. Both Dispose and DoDestroyItem use this.
		/// </summary>
		private void RemoveObservableCollections()
		{
			WObsCollectionToArray.Reset(m_CollArrayForBarTop);
			m_CollArrayForBarTop = null;
			WObsCollectionToArray.Reset(m_CollArrayForBarGround);
			m_CollArrayForBarGround = null;
			WObsCollectionToArray.Reset(m_CollArrayForX);
			m_CollArrayForX = null;
			WObsCollectionToArray.Reset(m_CollArrayForX2);
			m_CollArrayForX2 = null;
			WObsCollectionToArray.Reset(m_CollArrayForLineStyle);
			m_CollArrayForLineStyle = null;
			WObsCollectionToArray.Reset(m_CollArrayForFillStyle);
			m_CollArrayForFillStyle = null;
		}	// on of RemoveObservableCollections

		private void ReleaseResources()
		{
			RemoveObservableCollections();
		}

		/// <summary>
		/// Only the bDisposing path releases anything; with false, nothing is done.
		/// </summary>
		protected virtual void Dispose(bool bDisposing)
		{
			if (bDisposing)
			{
				this.ReleaseResources();
			}
		}

		#region Visual child count/access overrides
		protected override int VisualChildrenCount
		{
			get
			{
				// The item's own pens and fonts come first, followed by the chart items.
				return m_VisualChildren.Count + m_ChartItems.Count;
			}
		}
		protected override Visual GetVisualChild(int index)
		{
			// With 2 own visuals and 3 chart items, index 3 returns m_ChartItems[1] and index 5
			// throws. A negative index throws from the List indexer.
			if (index >= (m_VisualChildren.Count + m_ChartItems.Count))
			{
				throw new ArgumentOutOfRangeException();
			}

			if (index < m_VisualChildren.Count)
			{
				return m_VisualChildren[index];
			}
			else
			{
				return m_ChartItems[index - m_VisualChildren.Count];
			}
		}
		#endregion Visual child count/access overrides
		/// <summary>
		/// Creates the native histogram (id Name, in the chart m_sChartId) and hands it the present
		/// style tables, bar data, state data and bar text fonts and styles through the update methods.
		/// </summary>
		protected override void DoCreateItem()
		{
			// Name must be set before creation, because it is the platform object id and the
			// prefix of every generated resource name.
			m_WPFacHistogram = new WP_FacHistogram(WChartDisplay.CLASS_WFacHistogram, Name, m_pWCD);
			m_WPFacHistogram.SetChartId(m_sChartId);
			// The same delegate is removed from both tables again in DoDestroyItem.
			WatchTables(m_CollectionChanged, EdgeLineStyleTable, BarFillStyleTable);
			UpdateProperties(UpdateBarData, DataXProperty, DataX2Property, DataXWidthProperty, DataYProperty, DataYGroundProperty, DataXX2Property, DataYTopYGroundProperty);
			UpdateProperties(UpdateBarStateData, DataStateLineProperty, DataStateFillProperty);
			// Text index 0 stands for BarText1 and 1 for BarText2. The font is set before the text
			// style for each one.
			for (int iTextIndex = 0; iTextIndex < 2; iTextIndex++)
			{
				UpdateFont(iTextIndex);
				UpdateTextStyle(iTextIndex);
			}
		}

		protected override void DoDestroyItem()
		{
			// The gui data is disconnected before the platform object is destroyed.
			if (null != m_myChartGuiData)
			{
				m_myChartGuiData.Disconnect(this, 0);
				IDisposable p_Disposable = m_myChartGuiData as IDisposable;
				if (null != p_Disposable)
					p_Disposable.Dispose();
				m_myChartGuiData = null;
			}	// on of own GuiData avail

			// clean-up platform object
			WP_FacHistogram p_WPFacHistogram;
			if (null != (p_WPFacHistogram = m_WPFacHistogram))
			{
				// A clone origin does not destroy the platform object; only the reference is
				// dropped.
				if (false == m_bIsCloneOrigin)
					m_pWCD.DestroyObject(p_WPFacHistogram.Id());
				m_WPFacHistogram = null;
			} // on of platform object availb

			WP_FacDataHistogram p_HistogramData;
			if (null != (p_HistogramData = m_HistogramData))
			{
				(p_HistogramData as IDisposable).Dispose();
				m_HistogramData = null;
			}	// on of histogram data object available

			// The observers are reset before the tables are unsubscribed and the base item is
			// destroyed.
			RemoveObservableCollections();

			if (null != EdgeLineStyleTable)
			{
				// Removing m_CollectionChanged works because it is the same delegate instance that
				// was added.
				EdgeLineStyleTable.CollectionChanged -= m_CollectionChanged;
			}
			if (null != BarFillStyleTable)
			{
				BarFillStyleTable.CollectionChanged -= m_CollectionChanged;
			}

			base.DoDestroyItem();
			// Visible goes back to its default true after teardown, undoing any hidden state
			// copied from the platform.
			SetValue(WFacHistogram.VisibleProperty, true);
		}	// on of DoDestryItem

		/// <summary>
		/// Sends bar text font index 0 or 1 to the platform; any other index returns at once. With
		/// Name "H1" and index 0, the generated resource is "FontLabel_Histogram_H1_Text1".
		/// </summary>
		protected void UpdateFont(int iTextIndex)
		{
			string sFallbackResource = "FontLabel_Histogram_BarText";
			string sResource;
			WCDFont pFontProp;
			if (0 == iTextIndex)
			{
				sResource = "FontLabel_Histogram_" + this.Name + "_Text1";
				pFontProp = BarText1Font;
			}
			else if (1 == iTextIndex)
			{
				sResource = "FontLabel_Histogram_" + this.Name + "_Text2";
				pFontProp = BarText2Font;
			}
			else
				return;

			if (null != pFontProp)
			{
				// A font that is already a resource of this item is referenced under its own
				// resource id instead of the generated name.
				if (true == pFontProp.IsResource(this))
				{
					CheckAddReferencedResource(pFontProp, "");
					sResource = pFontProp.GetResourceObjectId();
				}
				else
				{
					CheckAddReferencedResource(pFontProp, sResource);
					// A non-resource font is added as a visual child only once, matched by object
					// identity.
					if (-1 == m_VisualChildren.IndexOf(pFontProp))
					{
						this.AddVisualChild(pFontProp);
						m_VisualChildren.Add(pFontProp);
					}	// on of back-link not available
				}	// on of non-resource object
			}	// on of Font defined
			else
			{
				// With no font set, the shared fallback resource is used. Visual children are
				// rebuilt so that fonts no longer assigned are dropped.
				sResource = sFallbackResource;
				UpdateVisualChildren();

				// A clone returns here and sends nothing to the platform.
				if (m_bIsClone)
					return;
			}	// on of not Font defined

			// This requires the platform histogram, so this method must run after DoCreateItem.
			m_WPFacHistogram.GetSPHistogram().op_MemberSelection().SetBarTextFont((uint)iTextIndex, sResource);
		}	// on of _UpdateFont

		/// <summary>
		/// Sends the text style for bar text 0 or 1; any other index returns at once. With Name
		/// "H1" and index 1, the generated resource is "StyleLabel_Histogram_H1_BarText2".
		/// </summary>
		protected void UpdateTextStyle(int iTextIndex)
		{
			string sResource;
			SolidColorBrush pFgndBrush;
			SolidColorBrush pBgndBrush;
			string sFallbackResource = "StyleLabel_Histogram_BarText";

			if (0 == iTextIndex)
			{
				sResource = ("StyleLabel_Histogram_" + Name + "_BarText1");
				pFgndBrush = BarText1Color;
				pBgndBrush = BarText1Background;
			}
			else if (1 == iTextIndex)
			{
				sResource = ("StyleLabel_Histogram_" + Name + "_BarText2");
				pFgndBrush = BarText2Color;
				pBgndBrush = BarText2Background;
			}
			else
				return;

			// Only the foreground brush decides whether a custom style exists. The background may
			// be null and is copied as it is.
			if (null != pFgndBrush)
			{
				// The brush is created once with the generated name and updated in place on later
				// calls.
				if (null == m_TextStyles[iTextIndex])
				{
					m_TextStyles[iTextIndex] = new WCDBrush();
					m_TextStyles[iTextIndex].Name = sResource;
				}
				m_TextStyles[iTextIndex].Background = pBgndBrush;
				m_TextStyles[iTextIndex].PatternForeground = pFgndBrush;
				CheckAddReferencedResource(m_TextStyles[iTextIndex], sResource);
			}	// on of style available
			else
			{
				// Without a foreground, the cached style is dropped and the shared fallback is
				// used.
				m_TextStyles[iTextIndex] = null;
				sResource = sFallbackResource;

				// A clone returns here and sends nothing to the platform.
				if (m_bIsClone)
					return;
			}	// on of no style available

			m_WPFacHistogram.GetSPHistogram().op_MemberSelection().SetBarTextStyleDefault((uint)iTextIndex, sResource);
		}	// on of _UpdateTextStyle

		/// <summary>
		/// Rebuilds m_VisualChildren from the current EdgeLine, SwimLane, LimitLine and both bar
		/// text fonts, removing every earlier child first.
		/// </summary>
		protected void UpdateVisualChildren()
		{
			// --- remove all visuals which reside Pen or Brush objects
			for (int iItem = 0; iItem < m_VisualChildren.Count; iItem++)
			{
				this.RemoveVisualChild(m_VisualChildren[iItem]);
			}	// on of collection items
			// The list is cleared after the loop, so removal can index it safely while it still
			// holds every entry.
			m_VisualChildren.Clear();

			// --- update line style
			CheckAddVisualChildren(m_VisualChildren, EdgeLine as Visual);
			// --- update line style
			CheckAddVisualChildren(m_VisualChildren, SwimLane as Visual);
			// --- update line style
			CheckAddVisualChildren(m_VisualChildren, LimitLine as Visual);
			// --- update font
			CheckAddVisualChildren(m_VisualChildren, BarText1Font as Visual);
			// --- update font
			CheckAddVisualChildren(m_VisualChildren, BarText2Font as Visual);

		}

		public void Dispose()
		{
			// Releases the observers at once. Finalization is suppressed because nothing is left
			// for a finalizer to do.
			Dispose(true);
			GC.SuppressFinalize(this);
		}
	}	// on of class WFacHistogram
}	// on of namespace DordeNia
