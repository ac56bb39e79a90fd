/*
 * Wraps one native chart curve as a WPF element. Dependency properties hold its data, style tables
 * and interaction state, and changes reported by the native GUI data flow back into them.
 * DoCreateItem builds the WP_FacCurve, starts watching the three style tables and pushes the data
 * and state-data properties through UpdateCurveData and UpdateCurveStateData. Those two choose,
 * per property and per source type, between a one-shot array call and an observable-collection
 * wrapper kept in one of five wrapper fields. GuiDataChanged mirrors native changes into
 * properties and raises CurveSelectionChanged or CurvePointMoved, while DoDestroyItem tears all of
 * this down.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Media;
using System.Windows.Controls;
using System.Runtime.InteropServices;
using System.Collections;
using System.Collections.Specialized;
using System.Collections.ObjectModel;

namespace DordeNia
{
    public partial class WFacCurve : WFacChartItem, WIFacGuiDataCallback, WIDataSetArray, IDisposable
    {
        /// <summary>
        /// Default true. GuiDataChanged overwrites it from either enable item, and DoDestroyItem
        /// sets it back to true.
        /// </summary>
        public static readonly DependencyProperty VisibleProperty = DependencyProperty.Register("Visible", typeof(bool), typeof(WFacCurve), new PropertyMetadata(true));
        public static readonly DependencyProperty CurveDragModeProperty = DependencyProperty.Register("CurveDragMode", typeof(FacDragMode), typeof(WFacCurve), new PropertyMetadata(FacDragMode.FDM_HIDEOUTSIDE));
        public static readonly DependencyProperty CloneOriginIdProperty = DependencyProperty.Register("CloneOriginId", typeof(string), typeof(WFacCurve), new PropertyMetadata(null));
        /// <summary>
        /// The default title is a single space, not an empty string.
        /// </summary>
        public static readonly DependencyProperty LegendTitleProperty = DependencyProperty.Register("LegendTitle", typeof(string), typeof(WFacCurve), new PropertyMetadata(" "));
        public static readonly DependencyProperty LegendGroupProperty = DependencyProperty.Register("LegendGroup", typeof(int), typeof(WFacCurve), new PropertyMetadata(0));
        public static readonly DependencyProperty LegendOrderValueProperty = DependencyProperty.Register("LegendOrderValue", typeof(int), typeof(WFacCurve), new PropertyMetadata(0));
        public static readonly DependencyProperty ExcludeFromAutoscaleProperty = DependencyProperty.Register("ExcludeFromAutoscale", typeof(bool), typeof(WFacCurve), new PropertyMetadata(false));
        public static readonly DependencyProperty StyleIndexProperty = DependencyProperty.Register("StyleIndex", typeof(int), typeof(WFacCurve), new PropertyMetadata(-1));
        public static readonly DependencyProperty CurveDrawModeProperty = DependencyProperty.Register("CurveDrawMode", typeof(FacCurveDrawMode), typeof(WFacCurve), new PropertyMetadata(FacCurveDrawMode.FCDM_XY));
        public static readonly DependencyProperty IllustrationProperty = DependencyProperty.Register("Illustration", typeof(FacIllustration), typeof(WFacCurve), new PropertyMetadata(FacIllustration.FIL_LINE));
        public static readonly DependencyProperty CoordinateTypeProperty = DependencyProperty.Register("CoordinateType", typeof(FacCoordinateType), typeof(WFacCurve), new PropertyMetadata(FacCoordinateType.FCT_CARTESIAN));
        public static readonly DependencyProperty ScaleTypeXProperty = DependencyProperty.Register("ScaleTypeX", typeof(FacScaleType), typeof(WFacCurve), new PropertyMetadata(FacScaleType.FST_LIN));
        public static readonly DependencyProperty ScaleTypeYProperty = DependencyProperty.Register("ScaleTypeY", typeof(FacScaleType), typeof(WFacCurve), new PropertyMetadata(FacScaleType.FST_LIN));
        public static readonly DependencyProperty CurveInterpolationModeProperty = DependencyProperty.Register("CurveInterpolationMode", typeof(InterpolationMode), typeof(WFacCurve), new PropertyMetadata(InterpolationMode.IM_LINEAR));
        public static readonly DependencyProperty DataReductionModeProperty = DependencyProperty.Register("DataReductionMode", typeof(DataReductionModeCurve), typeof(WFacCurve), new PropertyMetadata(DataReductionModeCurve.DRC_NONE));
        public static readonly DependencyProperty LineStyleDefaultProperty = DependencyProperty.Register("LineStyleDefault", typeof(WCDPen), typeof(WFacCurve), new PropertyMetadata(null));
        /// <summary>
        /// The registered default is null. The constructor then gives each instance its own empty
        /// collection, so no table is shared between curves through a metadata default.
        /// </summary>
        public static readonly DependencyProperty LineStyleTableProperty = DependencyProperty.Register("LineStyleTable", typeof(ObservableCollection<WCDPen>), typeof(WFacCurve), new PropertyMetadata(null));
        public static readonly DependencyProperty SymbolTypeProperty = DependencyProperty.Register("SymbolType", typeof(FacSymbolType), typeof(WFacCurve), new PropertyMetadata(FacSymbolType.FSYT_SQUARE));
        public static readonly DependencyProperty SymbolSizeProperty = DependencyProperty.Register("SymbolSize", typeof(double), typeof(WFacCurve), new PropertyMetadata(0.0));
        public static readonly DependencyProperty SymbolDrawCenteredProperty = DependencyProperty.Register("SymbolDrawCentered", typeof(bool), typeof(WFacCurve), new PropertyMetadata(false));
        public static readonly DependencyProperty SymbolFillColorProperty = DependencyProperty.Register("SymbolFillColor", typeof(SolidColorBrush), typeof(WFacCurve), new PropertyMetadata(null));
        public static readonly DependencyProperty SymbolBorderColorProperty = DependencyProperty.Register("SymbolBorderColor", typeof(SolidColorBrush), typeof(WFacCurve), new PropertyMetadata(null));
        public static readonly DependencyProperty SymbolBorderThicknessProperty = DependencyProperty.Register("SymbolBorderThickness", typeof(double), typeof(WFacCurve), new PropertyMetadata(1.0));
        public static readonly DependencyProperty SymbolFillColorTableProperty = DependencyProperty.Register("SymbolFillColorTable", typeof(ObservableCollection<SolidColorBrush>), typeof(WFacCurve), new PropertyMetadata(null));
        public static readonly DependencyProperty SymbolBorderColorTableProperty = DependencyProperty.Register("SymbolBorderColorTable", typeof(ObservableCollection<SolidColorBrush>), typeof(WFacCurve), new PropertyMetadata(null));
        /// <summary>
        /// None of the data properties has a change callback in its metadata. DoCreateItem hands
        /// DataX, DataY, DataY2, DataXY and DataYY2 to UpdateProperties together with
        /// UpdateCurveData.
        /// </summary>
        public static readonly DependencyProperty DataXProperty = DependencyProperty.Register("DataX", typeof(IEnumerable), typeof(WFacCurve), new PropertyMetadata(null));
        /// <summary>
        /// Static field initializers run before this body, so every other property of the class is
        /// already registered when DataXStartStep is added. Its default is the zero vector.
        /// </summary>
        static WFacCurve()
        {
            Vector Vec00 = new Vector(0.0, 0.0);
            DataXStartStepProperty = DependencyProperty.Register("DataXStartStep", typeof(Vector), typeof(WFacCurve), new PropertyMetadata(Vec00));
        }  // WFacCurve (...)
        /// <summary>
        /// Assigned only by the static constructor above, not by an initializer.
        /// </summary>
        public static readonly DependencyProperty DataXStartStepProperty;
        public static readonly DependencyProperty DataYProperty = DependencyProperty.Register("DataY", typeof(IEnumerable), typeof(WFacCurve), new PropertyMetadata(null));
        public static readonly DependencyProperty DataY2Property = DependencyProperty.Register("DataY2", typeof(IEnumerable), typeof(WFacCurve), new PropertyMetadata(null));
        /// <summary>
        /// Paired source: while it is non-null, UpdateCurveData skips DataX and DataY.
        /// </summary>
        public static readonly DependencyProperty DataXYProperty = DependencyProperty.Register("DataXY", typeof(IEnumerable), typeof(WFacCurve), new PropertyMetadata(null));
        /// <summary>
        /// Paired source: while it is non-null, UpdateCurveData skips DataY and DataY2.
        /// </summary>
        public static readonly DependencyProperty DataYY2Property = DependencyProperty.Register("DataYY2", typeof(IEnumerable), typeof(WFacCurve), new PropertyMetadata(null));
        /// <summary>
        /// UpdateCurveStateData sends this to the line target FSDT_LINE and DataStateSymbol to
        /// FSDT_FILL.
        /// </summary>
        public static readonly DependencyProperty DataStateLineProperty = DependencyProperty.Register("DataStateLine", typeof(IEnumerable), typeof(WFacCurve), new PropertyMetadata(null));
        public static readonly DependencyProperty DataStateSymbolProperty = DependencyProperty.Register("DataStateSymbol", typeof(IEnumerable), typeof(WFacCurve), new PropertyMetadata(null));
        /// <summary>
        /// GuiDataChanged writes the state properties from here on: CurrentIndex from SCALE_LIMITS,
        /// SelectState from DISPLAYOBJECT_SELECT, CurrentX and CurrentY from COORDSYS_VIEWPORT_Y
        /// and COORDSYS_VIEWPORT_Z, and EditRequestX and EditRequestY from the two edit-request
        /// items.
        /// </summary>
        public static readonly DependencyProperty CurrentIndexProperty = DependencyProperty.Register("CurrentIndex", typeof(int), typeof(WFacCurve), new PropertyMetadata(0));
        public static readonly DependencyProperty SelectStateProperty = DependencyProperty.Register("SelectState", typeof(int), typeof(WFacCurve), new PropertyMetadata(0));
        public static readonly DependencyProperty CurrentXProperty = DependencyProperty.Register("CurrentX", typeof(double), typeof(WFacCurve), new PropertyMetadata(0.0));
        public static readonly DependencyProperty CurrentYProperty = DependencyProperty.Register("CurrentY", typeof(double), typeof(WFacCurve), new PropertyMetadata(0.0));
        public static readonly DependencyProperty EditRequestXProperty = DependencyProperty.Register("EditRequestX", typeof(double), typeof(WFacCurve), new PropertyMetadata(0.0));
        public static readonly DependencyProperty EditRequestYProperty = DependencyProperty.Register("EditRequestY", typeof(double), typeof(WFacCurve), new PropertyMetadata(0.0));

        /// <summary>
        /// Native curve, created in DoCreateItem and nulled in DoDestroyItem. While it is null,
        /// style-table changes and state data are ignored.
        /// </summary>
        private WP_FacCurve m_WPFacCurve;
        /// <summary>
        /// Curve data object, created lazily by ProvideCurveData on the first non-null state data
        /// and disposed in DoDestroyItem.
        /// </summary>
        private WP_FacDataCurve m_MyCurveData;
        /// <summary>
        /// GUI data link. DoDestroyItem disconnects it, disposes it when it implements IDisposable,
        /// and clears it.
        /// </summary>
        private WIFacGuiData m_myChartGuiData;
        /// <summary>
        /// Re-entrancy flag for GuiDataChanged, true only while one call is running.
        /// </summary>
        private bool m_bPropUpdateInProgress;
        private WCDSymbol m_WCDSymbol;
        private WCDPen m_WCDSymbolStyle;
        /// <summary>
        /// Pens built from the symbol brush tables by WFacCurve_NotifyCollectionChanged, one list
        /// for fill and one for border. Both lists are cleared in DoDestroyItem.
        /// </summary>
        private List<WCDPen> m_WCDSymbolFillStyles;
        private List<WCDPen> m_WCDSymbolBorderStyles;
        /// <summary>
        /// Own visuals, which come before the chart items in the visual child index range.
        /// </summary>
        private List<Visual> m_VisualChildren;
        /// <summary>
        /// A single handler instance, attached to all three style tables and detached from them in
        /// DoDestroyItem.
        /// </summary>
        private NotifyCollectionChangedEventHandler m_CollectionChanged;
        /// <summary>
        /// Wrappers for observable data sources, one per slot. DataX and DataXY share the X slot,
        /// and DataY2 and DataYY2 share the Y2 slot, so updating one of a pair resets the wrapper
        /// the other may have left there.
        /// </summary>
        private WObsCollectionToArray m_CollArrayForX;
        private WObsCollectionToArray m_CollArrayForY;
        private WObsCollectionToArray m_CollArrayForY2;
        /// <summary>
        /// Wrappers for observable state data: the line style slot for DataStateLine and the symbol
        /// style slot for DataStateSymbol.
        /// </summary>
        private WObsCollectionToArray m_CollArrayForLineStyle;
        private WObsCollectionToArray m_CollArrayForSymbolStyle;
	
        /// <summary>
        /// Starts with no native curve, no curve data and no wrappers; these appear only through
        /// DoCreateItem and the data updates.
        /// </summary>
        public WFacCurve()
            : base()
        {
            m_WPFacCurve = null;
            m_MyCurveData = null;
            m_myChartGuiData = null;
            m_bPropUpdateInProgress = false;
            m_WCDSymbol = null;
            m_WCDSymbolStyle = null;
            m_WCDSymbolFillStyles = new List<WCDPen>();
            m_WCDSymbolBorderStyles = new List<WCDPen>();
            m_VisualChildren = new List<Visual>();
            
            m_CollArrayForX = null;
            m_CollArrayForY = null;
            m_CollArrayForY2 = null;
            m_CollArrayForLineStyle = null;
            m_CollArrayForSymbolStyle = null;
            
            // Created once and kept, so the same delegate is attached to the tables and later
            // detached in DoDestroyItem.
            m_CollectionChanged = new System.Collections.Specialized.NotifyCollectionChangedEventHandler(WFacCurve_NotifyCollectionChanged);
            // Each instance gets its own empty tables here instead of the null registered default.
            // The null checks in DoDestroyItem therefore only matter after a caller sets a table
            // to null.
            LineStyleTable = new ObservableCollection<WCDPen>();
            SymbolFillColorTable = new ObservableCollection<SolidColorBrush>();
            SymbolBorderColorTable = new ObservableCollection<SolidColorBrush>();
        }
        public bool Visible
        {
            get
            {
                return (bool)GetValue(VisibleProperty);
            }
            set
            {
                SetValue(VisibleProperty, value);
            }
        }

		public FacDragMode CurveDragMode
        {
            get
            {
                return (FacDragMode)GetValue(CurveDragModeProperty);
            }
            set
            {
                SetValue(CurveDragModeProperty, value);
            }
        }
        public string CloneOriginId
        {
            get
            {
                return (string)GetValue(CloneOriginIdProperty);
            }
            set
            {
                SetValue(CloneOriginIdProperty, value);
            }
        }
        public string LegendTitle
        {
            get 
            { 
                return (string)GetValue(LegendTitleProperty); 
            }
            set
            {
                SetValue(LegendTitleProperty, value);
            }
        }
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
        public bool ExcludeFromAutoscale
        {
            get
            {
                return (bool)GetValue(ExcludeFromAutoscaleProperty);
            }
            set
            {
                SetValue(ExcludeFromAutoscaleProperty, value);
            }
        }
        public int StyleIndex
        {
            get
            {
                return (int)GetValue(StyleIndexProperty);
            }
            set
            {
                SetValue(StyleIndexProperty, value);
            }
        }
        public FacCurveDrawMode CurveDrawMode
        {
            get
            {
                return (FacCurveDrawMode)GetValue(CurveDrawModeProperty);
            }
            set
            {
                SetValue(CurveDrawModeProperty, value);
            }
        }
        public FacIllustration Illustration
        {
            get
            {
                return (FacIllustration)GetValue(IllustrationProperty);
            }
            set
            {
                SetValue(IllustrationProperty, value);
            }
        }
        public FacCoordinateType CoordinateType
        {
            get
            {
                return (FacCoordinateType)GetValue(CoordinateTypeProperty);
            }
            set
            {
                SetValue(CoordinateTypeProperty, value);
            }
        }
        public FacScaleType ScaleTypeX
        {
            get
            {
                return (FacScaleType)GetValue(ScaleTypeXProperty);
            }
            set
            {
                SetValue(ScaleTypeXProperty, value);
            }
        }
        public FacScaleType ScaleTypeY
        {
            get
            {
                return (FacScaleType)GetValue(ScaleTypeYProperty);
            }
            set
            {
                SetValue(ScaleTypeYProperty, value);
            }
        }
        public InterpolationMode CurveInterpolationMode
        {
            get
            {
                return (InterpolationMode)GetValue(CurveInterpolationModeProperty);
            }
            set
            {
                SetValue(CurveInterpolationModeProperty, value);
            }
        }
        public DataReductionModeCurve DataReductionMode
        {
            get
            {
                return (DataReductionModeCurve)GetValue(DataReductionModeProperty);
            }
            set
            {
                SetValue(DataReductionModeProperty, value);
            }
        }
        public WCDPen LineStyleDefault
        {
            get
            {
                return (WCDPen)GetValue(LineStyleDefaultProperty);
            }
            set
            {
                SetValue(LineStyleDefaultProperty, value);
            }
        }
        public ObservableCollection<WCDPen> LineStyleTable
        {
            get
            {
                return (ObservableCollection<WCDPen>)GetValue(LineStyleTableProperty);
            }
            set
            {
                SetValue(LineStyleTableProperty, value);
            }
        }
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
        public double SymbolSize
        {
            get
            {
                return (double)GetValue(SymbolSizeProperty);
            }
            set
            {
                SetValue(SymbolSizeProperty, value);
            }
        }
        public bool SymbolDrawCentered
        {
            get
            {
                return (bool)GetValue(SymbolDrawCenteredProperty);
            }
            set
            {
                SetValue(SymbolDrawCenteredProperty, value);
            }
        }
        public SolidColorBrush SymbolFillColor
        {
            get
            {
                return (SolidColorBrush)GetValue(SymbolFillColorProperty);
            }
            set
            {
                SetValue(SymbolFillColorProperty, value);
            }
        }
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
        public double SymbolBorderThickness
        {
            get
            {
                return (double)GetValue(SymbolBorderThicknessProperty);
            }
            set
            {
                SetValue(SymbolBorderThicknessProperty, value);
            }
        }
        public ObservableCollection<SolidColorBrush> SymbolFillColorTable
        {
            get
            {
                return (ObservableCollection<SolidColorBrush>)GetValue(SymbolFillColorTableProperty);
            }
            set
            {
                SetValue(SymbolFillColorTableProperty, value);
            }
        }
        public ObservableCollection<SolidColorBrush> SymbolBorderColorTable
        {
            get
            {
                return (ObservableCollection<SolidColorBrush>)GetValue(SymbolBorderColorTableProperty);
            }
            set
            {
                SetValue(SymbolBorderColorTableProperty, value);
            }
        }
        /// <summary>
        /// Typed as IEnumerable so that arrays, plain lists, observable collections and other
        /// sequences of double, float or short can all be bound. UpdateCurveData works out which
        /// kind it got.
        /// </summary>
        public IEnumerable DataX
        {
            get
            {
                return (IEnumerable)GetValue(DataXProperty);
            }
            set
            {
                SetValue(DataXProperty, value);
            }
        }
        public Vector DataXStartStep
        {
            get
            {
                return (Vector)GetValue(DataXStartStepProperty);
            }
            set
            {
                SetValue(DataXStartStepProperty, value);
            }
        }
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
        public IEnumerable DataY2
        {
            get
            {
                return (IEnumerable)GetValue(DataY2Property);
            }
            set
            {
                SetValue(DataY2Property, value);
            }
        }
        /// <summary>
        /// Paired data. UpdateCurveData sends it with the tuple flag set and the FTDA_XY axis code.
        /// </summary>
        public IEnumerable DataXY
        {
            get
            {
                return (IEnumerable)GetValue(DataXYProperty);
            }
            set
            {
                SetValue(DataXYProperty, value);
            }
        }
        public IEnumerable DataYY2
        {
            get
            {
                return (IEnumerable)GetValue(DataYY2Property);
            }
            set
            {
                SetValue(DataYY2Property, value);
            }
        }
        public IEnumerable DataStateLine
        {
            get
            {
                return (IEnumerable)GetValue(DataStateLineProperty);
            }
            set
            {
                SetValue(DataStateLineProperty, value);
            }
        }
        public IEnumerable DataStateSymbol
        {
            get
            {
                return (IEnumerable)GetValue(DataStateSymbolProperty);
            }
            set
            {
                SetValue(DataStateSymbolProperty, value);
            }
        }
        public int CurrentIndex
        {
            get
            {
                return (int)GetValue(CurrentIndexProperty);
            }
            set
            {
                SetValue(CurrentIndexProperty, value);
            }
        }
        /// <summary>
        /// SelectState changes that arrive through GuiDataChanged also raise CurveSelectionChanged
        /// with the new value.
        /// </summary>
        public int SelectState
        {
            get
            {
                return (int)GetValue(SelectStateProperty);
            }
            set
            {
                SetValue(SelectStateProperty, value);
            }
        }
        public double CurrentX
        {
            get
            {
                return (double)GetValue(CurrentXProperty);
            }
            set
            {
                SetValue(CurrentXProperty, value);
            }
        }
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
        public double EditRequestX
        {
            get
            {
                return (double)GetValue(EditRequestXProperty);
            }
            set
            {
                SetValue(EditRequestXProperty, value);
            }
        }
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
        /// Raised from GuiDataChanged when the native selection state changes, carrying the new
        /// state.
        /// </summary>
        public event DOIndexChangedHandler CurveSelectionChanged;
        protected void raise_CurveSelectionChanged(object value0, DOIndexChangedArgs value1)
        {
            // The handler is copied to a local first, so an unsubscribe on another thread between
            // the null check and the call cannot make it null.
            DOIndexChangedHandler handler0 = this.CurveSelectionChanged;
            if ((null != handler0))
            {
                handler0(value0, value1);
            }
        } // raise_CurveSelectionChanged (...)
        /// <summary>
        /// Raised from GuiDataChanged for position changes (PosX, PosY) and for edit requests
        /// (EditRequestPosX, EditRequestPosY), each with the new value.
        /// </summary>
        public event DOPosChangedHandler CurvePointMoved;
        protected void raise_CurvePointMoved(object value0, DOPosChangedArgs value1)
        {
            DOPosChangedHandler handler0 = this.CurvePointMoved;
            if ((null != handler0))
            {
                handler0(value0, value1);
            }
        } // raise_CurvePointMoved (...)
        /// <summary>
        /// Mirrors one changed item of the native GUI data into its dependency property. Only the
        /// listed items are handled, and each only when the new value differs from the property, so
        /// a repeated report raises no event. Example: SelectState is 0 and DISPLAYOBJECT_SELECT
        /// reports 2, so SelectState becomes 2 and CurveSelectionChanged fires with 2. A second
        /// report of 2 does nothing.
        /// </summary>
        public virtual void GuiDataChanged(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie)
        {
            Double LocalDouble1, LocalDouble2, LocalDouble3, LocalDouble4;
            
            // Any call that arrives while the flag is set is dropped without effect, including a
            // nested one caused by the SetValue calls or event handlers below.
            if (!m_bPropUpdateInProgress)
            {
                m_bPropUpdateInProgress = true;
                if ((eSubItem == GuiDataSubItem.DISPLAYOBJECT_ENABLE) ||
                    (eSubItem == GuiDataSubItem.DISPLAYOBJECT_ENABLE_REQUEST))
                {
                    // Both enable items set Visible, each read under its own sub-item.
                    if (pIGuiData.GetBoolValue(eSubItem) != Visible)
                    {
                        SetValue(VisibleProperty, pIGuiData.GetBoolValue(eSubItem));
                    }
                }
                else if (eSubItem == GuiDataSubItem.SCALE_LIMITS)
                {
                    // CurrentIndex tracks the integer value of SCALE_LIMITS.
                    if (pIGuiData.GetIntValue(GuiDataSubItem.SCALE_LIMITS) != CurrentIndex)
                    {
                        SetValue(CurrentIndexProperty, pIGuiData.GetIntValue(GuiDataSubItem.SCALE_LIMITS));
                    }
                }
                else if (eSubItem == GuiDataSubItem.DISPLAYOBJECT_SELECT)
                {
                    if (pIGuiData.GetIntValue(GuiDataSubItem.DISPLAYOBJECT_SELECT) != SelectState)
                    {
                        int LocSelect = pIGuiData.GetIntValue(GuiDataSubItem.DISPLAYOBJECT_SELECT);
                        SetValue(SelectStateProperty, LocSelect);
                        // The property is set before the event fires, so handlers that read
                        // SelectState see the new value.
                        raise_CurveSelectionChanged((object)this, new DOIndexChangedArgs(LocSelect));
                    }
                }
                else if(eSubItem == GuiDataSubItem.COORDSYS_VIEWPORT_Y)
                {
                    // COORDSYS_VIEWPORT_Y feeds CurrentX and is reported as PosX.
                    if (pIGuiData.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Y) != CurrentX)
                    {
                        LocalDouble3 = pIGuiData.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Y);
                        SetValue(CurrentXProperty, LocalDouble3);
                        raise_CurvePointMoved((object)this, new DOPosChangedArgs(DOChangedPos.PosX, LocalDouble3));
                    }
                }
                else if (eSubItem == GuiDataSubItem.COORDSYS_VIEWPORT_Z)
                {
                    // COORDSYS_VIEWPORT_Z feeds CurrentY and is reported as PosY.
                    if (pIGuiData.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Z) != CurrentY)
                    {
                        LocalDouble2 = pIGuiData.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Z);
                        SetValue(CurrentYProperty, LocalDouble2);
                        raise_CurvePointMoved((object)this, new DOPosChangedArgs(DOChangedPos.PosY, LocalDouble2));
                    }
                }
                else if (eSubItem == GuiDataSubItem.DISPLAYOBJECT_DATA_X_EDIT_REQUEST)
                {
                    // Edit requests go into their own properties and are reported with the
                    // EditRequest positions, apart from CurrentX and CurrentY.
                    if (pIGuiData.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_X_EDIT_REQUEST) != EditRequestX)
                    {
                        LocalDouble4 = pIGuiData.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_X_EDIT_REQUEST);
                        SetValue(EditRequestXProperty, LocalDouble4);
                        raise_CurvePointMoved((object)this, new DOPosChangedArgs(DOChangedPos.EditRequestPosX, LocalDouble4));
                    }
                }
                else if (eSubItem == GuiDataSubItem.DISPLAYOBJECT_DATA_Y_EDIT_REQUEST)
                {
                    if (pIGuiData.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_Y_EDIT_REQUEST) != EditRequestY)
                    {
                        LocalDouble1 = pIGuiData.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_Y_EDIT_REQUEST);
                        SetValue(EditRequestYProperty, LocalDouble1);
                        raise_CurvePointMoved((object)this, new DOPosChangedArgs(DOChangedPos.EditRequestPosY, LocalDouble1));
                    }
                }
                // Cleared again so that the next notification is processed.
                m_bPropUpdateInProgress = false;
            }
            
            return;
        }  // GuiDataChanged (...)

        /// <summary>
        /// Needs no action when the GUI data ends, because DoDestroyItem disconnects the link
        /// itself.
        /// </summary>
        public virtual void GuiDataTerminated(WIFacGuiData	pIGuiData,	int iCallerCookie)
        {
            return;
        } // GuiDataTerminated (...)

        /// <summary>
        /// Returning false reports no limits for any item. The double variant below does the same.
        /// </summary>
        public virtual bool GetMinMax_Int(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie, ref int piMinimum, ref int piMaximum)
        {
            return (false); //not used
        }  // GetMinMax_Int (...)

        public virtual bool GetMinMaxRes_Double(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie, ref double pdMinimum, ref double pdMaximum, ref double pdResolution)
        {
            return (false); //not used  
        }  // GetMinMaxRes_Double (...)
        
        /// <summary>
        /// Sends an array to the native curve according to its runtime type: double[] through
        /// SetDataArrayX, float[] through SetDataArrayF and short[] through SetDataArrayI. Data
        /// must not be null, since GetType is called on it.
        /// </summary>
        public virtual void SetGenericArray(IEnumerable Data, bool bTupleData, int iDataAxis,int iCount)
        {
            // IsAssignableFrom here matches only arrays of exactly that element type. For example,
            // an int[] matches none of the three and sends no data.
            if(typeof(double[]).IsAssignableFrom(Data.GetType()))   SetDataArrayX(Data, bTupleData, iDataAxis, iCount);
            else if(typeof(float[]).IsAssignableFrom(Data.GetType())) SetDataArrayF(Data, bTupleData, iDataAxis, iCount);
            else if(typeof(short[]).IsAssignableFrom(Data.GetType())) SetDataArrayI(Data, bTupleData, iDataAxis, iCount);
            
            // The chart is marked changed whichever branch ran, even when no data was sent,
            // provided a chart display is set.
            if (null != m_pWCD)
            {
                m_pWCD.SetChanged();
            }
        }  // SetGenericArray (...)
        
        /// <summary>
        /// Only the collection wrappers are treated as managed resources here.
        /// </summary>
        private void DisposeManagedResources()
        {
            RemoveObservableCollections();
        }
        
        #region VisualChildren stuff & Item Handling
        /// <summary>
        /// Own visuals come first, then chart items. Example: 2 own visuals and 3 chart items give
        /// 5 children.
        /// </summary>
        protected override int VisualChildrenCount
        {
            get
            {
                return (m_VisualChildren.Count + m_ChartItems.Count);
            }
        }  //~VisualChildrenCount
        /// <summary>
        /// Indexes below the own-visual count select an own visual, and the rest select a chart
        /// item. Example with 2 own visuals and 3 chart items: index 3 returns m_ChartItems[1], and
        /// index 5 throws.
        /// </summary>
        protected override Visual GetVisualChild(int index)
        {
            if (index >= (m_VisualChildren.Count + m_ChartItems.Count))
            {
                throw new ArgumentOutOfRangeException();
            }
            // A negative index falls through to the list indexer, which throws
            // ArgumentOutOfRangeException as well.
            if (index >= m_VisualChildren.Count)
            {
                return m_ChartItems[index - m_VisualChildren.Count];
            }
            else return m_VisualChildren[index];
        }  //~GetVisualChild
        #endregion

        /// <summary>
        /// Creates the native curve (id Name, in the chart m_sChartId) and hands it the present style
        /// tables, data and state data through the update methods.
        /// </summary>
        protected override void DoCreateItem()
        {
            // The native curve is built from the class code, this element's Name and the chart
            // display, then bound to the chart id.
            m_WPFacCurve = new WP_FacCurve(WChartDisplay.CLASS_WFacCurve, Name, m_pWCD);
            m_WPFacCurve.SetChartId(m_sChartId);
            // The style tables are hooked up before any data goes out.
            WatchTables(m_CollectionChanged, LineStyleTable, SymbolFillColorTable, SymbolBorderColorTable);
            // The single properties are passed before DataXY and DataYY2. UpdateCurveData skips a
            // single property while its pair is set, so only the pair reaches the native curve
            // when both are present.
            UpdateProperties(UpdateCurveData, DataXProperty, DataYProperty, DataY2Property, DataXYProperty, DataYY2Property);
            // State data comes last, because UpdateCurveStateData does nothing until m_WPFacCurve
            // exists.
            UpdateProperties(UpdateCurveStateData, DataStateLineProperty, DataStateSymbolProperty);
        }

        /// <summary>
        /// Releases what DoCreateItem and the updates set up: the GUI link, native curve, curve
        /// data, wrappers and table handlers. Base cleanup follows, then the symbol pen lists are
        /// cleared and Visible is reset.
        /// </summary>
        protected override void DoDestroyItem()
        {
            if (null != m_myChartGuiData)
            {
                // The link is disconnected from this curve first and disposed only afterwards. A
                // link that is not IDisposable is just dropped.
                m_myChartGuiData.Disconnect(this, 0);
                IDisposable tmpdisposable = m_myChartGuiData as IDisposable;
                if (null != tmpdisposable)
                    tmpdisposable.Dispose();
                m_myChartGuiData = null;
            }
            if (null != m_WPFacCurve)
            {
                // A clone origin only drops its reference and leaves the native object in place.
                // Otherwise the chart display is asked to destroy the object by its id.
                if (!m_bIsCloneOrigin) m_pWCD.DestroyObject(m_WPFacCurve.Id());
                m_WPFacCurve = null;
            }
            // Disposed through its IDisposable interface and cleared, so a later ProvideCurveData
            // call would build a new one.
            if (null != m_MyCurveData)
            {
                ((IDisposable)m_MyCurveData).Dispose();
                m_MyCurveData = null;
            }

            // Every wrapper field is reset and set to null.
            RemoveObservableCollections();

            // Each table that is still set is unhooked from the shared handler. A table set to
            // null in the meantime is skipped.
            if (null != LineStyleTable) LineStyleTable.CollectionChanged -= m_CollectionChanged;
            if (null != SymbolFillColorTable) SymbolFillColorTable.CollectionChanged -= m_CollectionChanged;
            if (null != SymbolBorderColorTable) SymbolBorderColorTable.CollectionChanged -= m_CollectionChanged;

            // Base cleanup runs before the symbol pen lists are emptied.
            base.DoDestroyItem();
            m_WCDSymbolFillStyles.Clear();
            m_WCDSymbolBorderStyles.Clear();

            // Visible goes back to true, its registered default, whatever the native side last
            // reported.
            SetValue(VisibleProperty, true);
        }

        /// <summary>
        /// Rebuilds the native style table that belongs to the changed collection. Each entry is
        /// registered as a resource named after this curve and its one-based position. The full
        /// name list, with the default name first, then goes to the native table. A table emptied
        /// to zero entries leaves the native table as it was.
        /// </summary>
        protected virtual void WFacCurve_NotifyCollectionChanged(Object sender, NotifyCollectionChangedEventArgs e)
        {

            // Without the chart display or the native curve, that is before DoCreateItem or after
            // DoDestroyItem, changes are ignored.
            if(null == sender) return;
            if(null == m_pWCD || null == m_WPFacCurve) return; // avoid NullRefExceptions
            // sender must be a LineStyleTable or a ColorTable;
            // first LineStyleTable or PenTable
            if (sender == LineStyleTable && LineStyleTable.Count > 0)
            {
                // Position 0 holds the default style, and the table entries follow from position
                // 1.
                List<String> StyleNames = new List<string>();
                
                // An existing default name in slot 0 of the native table is kept. A name built
                // from this curve's Name is used only when that name is null or empty.
                string LocDefaultName = m_WPFacCurve.GetSPLineStyleTable().Mem.GetStyleResource(0);
                if(String.IsNullOrEmpty(LocDefaultName))
                    StyleNames.Add("StyleLine_Curve_" + Name + "_Default");
                else
                    StyleNames.Add(LocDefaultName);
                
                ObservableCollection<WCDPen> LocalLineStyleTable = LineStyleTable;
                string LocalItemName = this.Name + "::LineStyleTable_State";
                // One-based loop. Example: Name C1 with two pens and no existing default gives
                // StyleLine_Curve_C1_Default, C1::LineStyleTable_State1 and
                // C1::LineStyleTable_State2.
                for (int LocalCount1 = 1; LocalCount1 <= LocalLineStyleTable.Count; LocalCount1++)
                {
                    string sResource = LocalItemName + LocalCount1.ToString();
                    // Each pen is registered under its resource name before that name is added to
                    // the list.
                    CheckAddReferencedResource(LocalLineStyleTable[LocalCount1 - 1], sResource);
                    StyleNames.Add(sResource);
                }

                // The whole list replaces the native table's resources in one call.
                m_WPFacCurve.GetSPLineStyleTable().Mem.SetStyleResources(ref StyleNames);


            }
            // next WCSFillcolorTable or WCSLineColorTable
            else if ((sender == SymbolBorderColorTable && SymbolBorderColorTable.Count > 0) ||
                (sender == SymbolFillColorTable && SymbolFillColorTable.Count > 0))
            {
                // The border and fill tables share this branch. Each sender test picks that side's
                // native table, default name, resource prefix, brush table and pen list.
                List<String> StyleNames = new List<string>();
                string LocDefaultName;
                if (sender == SymbolBorderColorTable)                
                    LocDefaultName = m_WPFacCurve.GetSPSymbolLineStyleTable().Mem.GetStyleResource(0);
                
                else                  
                    LocDefaultName = m_WPFacCurve.GetSPSymbolFillStyleTable().Mem.GetStyleResource(0);
                
                // Without an existing default, the name is built as StyleSymbolBorder_Curve_ or
                // StyleSymbolFill_Curve_ plus Name plus _Default.
                if(String.IsNullOrEmpty(LocDefaultName))
                {
                    if (sender == SymbolBorderColorTable)                      
                        StyleNames.Add("StyleSymbolBorder_Curve_" + Name + "_Default");                   
                    else                        
                        StyleNames.Add("StyleSymbolFill_Curve_" + Name + "_Default");  
                }   
                else StyleNames.Add(LocDefaultName);
                    
                String LocalItemName;
                
                if(sender == SymbolBorderColorTable)
                    LocalItemName = this.Name + "::SymbolBorderStyleTable_State";
                else
                    LocalItemName = this.Name + "::SymbolFillStyleTable_State";
                    
                ObservableCollection<SolidColorBrush> LocalSmbColorTable;
                if(sender == SymbolBorderColorTable)
                    LocalSmbColorTable = SymbolBorderColorTable;
                else
                    LocalSmbColorTable = SymbolFillColorTable;
                    
                List<WCDPen> LocWCDArray;
                if(sender == SymbolBorderColorTable)                
                    LocWCDArray = m_WCDSymbolBorderStyles;                 
                else                    
                    LocWCDArray = m_WCDSymbolFillStyles;              
                                
                // Create the list of names of the resources
                for(int LocalCount1 = 1; LocalCount1 <= LocalSmbColorTable.Count; LocalCount1++)
                {
                    // Example: Name C1 with two border brushes gives
                    // C1::SymbolBorderStyleTable_State1 and C1::SymbolBorderStyleTable_State2
                    // after the default name.
                    String sResource = LocalItemName + LocalCount1.ToString();
                    // Each brush becomes a pen that uses it as both Brush and BackgroundBrush,
                    // with thickness 1.0, so the native table receives pens rather than brushes.
                    WCDPen cPen1 = new WCDPen();
                    cPen1.BackgroundBrush = LocalSmbColorTable[LocalCount1 - 1];
                    cPen1.Brush  = LocalSmbColorTable[LocalCount1 - 1];
                    cPen1.Thickness = 1.0;
                    CheckAddReferencedResource(cPen1, sResource);
                    // The new pen is kept in this curve's list for the side that changed.
                    // DoDestroyItem clears these lists.
                    LocWCDArray.Add(cPen1);
                    StyleNames.Add(sResource);
                }
            
                // Border names go to the symbol line style table and fill names to the symbol fill
                // style table.
                if(sender == SymbolBorderColorTable)
                    m_WPFacCurve.GetSPSymbolLineStyleTable().Mem.SetStyleResources(ref StyleNames);                 
                else               
                    m_WPFacCurve.GetSPSymbolFillStyleTable().Mem.SetStyleResources(ref StyleNames);
            }
        }  // need something after collection has changed        

        /// <summary>
        /// Sends one curve data property to the native curve. The axis code and wrapper field are
        /// picked from PropName: a FacDataAxis value for single-axis data (DataX FDA_X, DataY
        /// FDA_Y, DataY2 FDA_Z), a FacTupleDataAxes value for DataXY and DataYY2.
        /// </summary>
        private void UpdateCurveData(String PropName)
        {
            IEnumerable LocalEnumerable = null;
            Int32 CmdIndex = 0;
            bool IsPar = false;
            // A ref local that aliases the wrapper field of the chosen slot, so writing to it
            // below stores straight into that field. It starts on the X slot, which DataX uses.
            ref WObsCollectionToArray LocalWObsCollectionToArray = ref m_CollArrayForX;
            
            // Combined properties take precedence: DataX is skipped while DataXY is set, DataY
            // while DataXY or DataYY2 is set, and DataY2 while DataYY2 is set. A skipped property
            // leaves every wrapper as it is.
            if (PropName == "DataX" && DataXY == null)
            {
                LocalEnumerable = DataX;
                CmdIndex = (int)FacDataAxis.FDA_X;
            }
            else if (PropName == "DataY" && DataXY == null && DataYY2 == null)
            {
                LocalEnumerable = DataY;
                // IsPar marks the paired sources DataXY and DataYY2.
                CmdIndex = (int)FacDataAxis.FDA_Y;
                // Rebinding with ref makes the alias point at another field. It does not copy the
                // wrapper.
                LocalWObsCollectionToArray = ref m_CollArrayForY;
            }
            else if (PropName == "DataY2" && DataYY2 == null)
            {
                LocalEnumerable = DataY2;
                CmdIndex = (int)FacDataAxis.FDA_Z;
                LocalWObsCollectionToArray = ref m_CollArrayForY2;
            }
            else if (PropName == "DataXY")
            {
                // DataXY shares the X slot with DataX, and DataYY2 below shares the Y2 slot with
                // DataY2.
                LocalEnumerable = DataXY;
                IsPar = true;
                CmdIndex = (int)FacTupleDataAxes.FTDA_XY;
                LocalWObsCollectionToArray = ref m_CollArrayForX;
            }
            else if (PropName == "DataYY2")
            {
                LocalEnumerable = DataYY2;
                IsPar = true;
                CmdIndex = (int)FacTupleDataAxes.FTDA_YY2;
                LocalWObsCollectionToArray = ref m_CollArrayForY2;
            }
            else
                return;
            // The slot's current wrapper is reset before the new source is handled, also when the
            // new value is null.
            WObsCollectionToArray LocalWOCA1 = LocalWObsCollectionToArray;
            if (LocalWOCA1 != null) LocalWOCA1.Reset();
            
            
            // A null source sends no data.
            if (LocalEnumerable != null)
            {
                // Plain arrays go out in one call. Arrays of any other element type send nothing.
                if (typeof(System.Array).IsAssignableFrom(LocalEnumerable.GetType()))
                {
                    if(typeof(double[]).IsAssignableFrom(LocalEnumerable.GetType()))
                        SetDataArrayX(LocalEnumerable, IsPar, CmdIndex, -1);
                    else if(typeof(float[]).IsAssignableFrom(LocalEnumerable.GetType()))
                        SetDataArrayF(LocalEnumerable, IsPar, CmdIndex, -1);
                    else if(typeof(short[]).IsAssignableFrom(LocalEnumerable.GetType()))
                        SetDataArrayI(LocalEnumerable, IsPar, CmdIndex, -1);
                }
                else if (LocalEnumerable is INotifyCollectionChanged)
                {
                    // Observable lists get a wrapper, stored into the slot field through the ref
                    // alias. The wrapper receives this curve with the same tuple flag and axis
                    // code that SetGenericArray takes. This check comes before the plain IList
                    // checks, so an ObservableCollection of double is wrapped rather than sent
                    // once. Observable sources of other element types are neither wrapped nor
                    // sent.
                    if (LocalEnumerable is IList<double>)    
                        LocalWObsCollectionToArray = new WObsCollectionToTypedArray<double>(	
                            LocalEnumerable as IList<double>, this, 
                            IsPar, CmdIndex, false);
                    
                    else if (LocalEnumerable is IList<float>) 
                        LocalWObsCollectionToArray = new WObsCollectionToTypedArray<float> (	
                            LocalEnumerable as IList<float>, this, 
                            IsPar, CmdIndex, false);
                    
                    else if (LocalEnumerable is IList<short>) 
                        LocalWObsCollectionToArray = new WObsCollectionToTypedArray<short>  (	
                            LocalEnumerable as IList<short>, this, 
                            IsPar, CmdIndex, false);
                }
                else if (LocalEnumerable is IList<double>)
                    SetDataArrayX(LocalEnumerable, IsPar, CmdIndex);
                
                else if (LocalEnumerable is IList<float>)
                    SetDataArrayF(LocalEnumerable, IsPar, CmdIndex);
                
                else if (LocalEnumerable is IList<short>)
                    SetDataArrayI(LocalEnumerable, IsPar, CmdIndex);
                
                else
                {
                    // Other sequences are classified by the type of their first element. An empty
                    // sequence sends nothing.
                    IEnumerator LocalIEnumerator = LocalEnumerable.GetEnumerator();
                    if (LocalIEnumerator.MoveNext())
                    {
                        // Example: a List of object whose first item is a boxed double goes to
                        // SetDataListX.
                        if (typeof(double).IsAssignableFrom(LocalIEnumerator.Current.GetType()))
                            SetDataListX(LocalEnumerable, IsPar, CmdIndex);
                        else if (typeof(float).IsAssignableFrom(LocalIEnumerator.Current.GetType()))
                            SetDataListF(LocalEnumerable, IsPar, CmdIndex);
                        else if (typeof(short).IsAssignableFrom(LocalIEnumerator.Current.GetType()))
                            SetDataListI(LocalEnumerable, IsPar, CmdIndex);
                    }
                }
            }
        }  //~UpdateCurveData
        
        /// <summary>
        /// Sends DataStateLine or DataStateSymbol to the curve data object, creating that object on
        /// first use. An observable list of short is wrapped, and any other non-null source is
        /// handed over in one SetStateData call. Nothing happens before DoCreateItem, since the
        /// native curve is required.
        /// </summary>
        private void UpdateCurveStateData(String PropName)
        {
            if (m_WPFacCurve != null)
            {
                IEnumerable LocalEnumerable = null;
                // States-Data can be related to two differnt targets:
                // FSDT_LINE (for the line) if called from DataStateLine (DoubleArray)
                // FSDT_FILL (for the symbol) if called from DataStateSymbol ( ShortArray of Integer)
                FacStateDataTarget Target = FacStateDataTarget.FSDT_LINE;
                // The ref alias starts on the line style wrapper and moves to the symbol style
                // wrapper for DataStateSymbol.
                ref WObsCollectionToArray LocalWObsCollectionToArray = ref m_CollArrayForLineStyle;
                
                if (PropName == "DataStateLine")
                {
                    LocalEnumerable = DataStateLine;
                }
                else if (PropName == "DataStateSymbol")
                {
                    LocalEnumerable = DataStateSymbol;
                    Target = FacStateDataTarget.FSDT_FILL;
                    
                    LocalWObsCollectionToArray = ref m_CollArrayForSymbolStyle;
                }
                
                WObsCollectionToArray LocalWOCA1 = LocalWObsCollectionToArray;
                if (LocalWOCA1 != null) LocalWOCA1.Reset();
                // Writing null through the alias clears the field itself, so the slot stays empty
                // unless a new wrapper is created below.
                LocalWObsCollectionToArray = null;
                if (null != LocalEnumerable)
                {
                    WP_FacDataCurve tmpMyCurveData;
                    // The curve data object comes into being only when the first non-null state
                    // data arrives.
                    ProvideCurveData();
                    tmpMyCurveData = m_MyCurveData;
                    // If there is no curve data or it reports itself invalid, the state data are
                    // dropped and the slot stays empty.
                    if (tmpMyCurveData != null && tmpMyCurveData.IsValid())
                    {
                        // only observable short lists are wrapped, everything else is passed on directly
                        if ((LocalEnumerable is INotifyCollectionChanged) &&
                            (LocalEnumerable is IList<short>))
                            LocalWObsCollectionToArray = new WObsCollectionToTypedArray<short>(	LocalEnumerable as IList<short>, 
                                this, 
                                false, 
                                (int)Target, 
                                true);   
                        else
                            m_MyCurveData.SetStateData(Target, LocalEnumerable);
                    }
                }
            }
            
        }  // ~UpdateCurveStateData    
        
        /// <summary>
        /// Creates the curve data object once, named like this element, and only when both the
        /// native curve and the chart display exist. Later calls leave it unchanged. The chart
        /// display is cast to WChartDisplayCore, so it has to be one.
        /// </summary>
        private void ProvideCurveData()
        {
            
            if (m_MyCurveData == null && m_WPFacCurve != null)
            {
                WChartDisplay tmpChartDisplay = m_pWCD;
                if (null != tmpChartDisplay)
                {
                    m_MyCurveData = new WP_FacDataCurve(Name, (WChartDisplayCore)tmpChartDisplay);
                }
            }
        }  // ~ProvideCurveData

        /// <summary>
        /// Resets every wrapper field and sets it to null. Both Dispose and DoDestroyItem call
        /// this.
        /// </summary>
        private void RemoveObservableCollections()
        {
            // Array Wrapper for normal X and Y
            WObsCollectionToArray.Reset(m_CollArrayForX); m_CollArrayForX = null;
            WObsCollectionToArray.Reset(m_CollArrayForY); m_CollArrayForY = null;
            WObsCollectionToArray.Reset(m_CollArrayForY2); m_CollArrayForY2 = null;

            // Array Wrapper for StateData
            WObsCollectionToArray.Reset(m_CollArrayForLineStyle); m_CollArrayForLineStyle = null;
            WObsCollectionToArray.Reset(m_CollArrayForSymbolStyle); m_CollArrayForSymbolStyle= null;
        }

        /// <summary>
        /// Only the managed path does any work; with bDisposing false nothing is released.
        /// </summary>
        protected virtual void Dispose([MarshalAs(UnmanagedType.U1)] bool bDisposing)
        {
            if (bDisposing)
            {
                DisposeManagedResources();
            }
        }  //~Dispose
        /// <summary>
        /// Resets the wrappers only. The native curve, GUI link and curve data are released by
        /// DoDestroyItem.
        /// </summary>
        public void Dispose()
        {
            this.Dispose(true);
            // Finalization is suppressed once Dispose has run.
            GC.SuppressFinalize((object)this);
        }  //~Dispose

    } // class WFacCurve
}
