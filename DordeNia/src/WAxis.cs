/*
 * Holds an axis's division, label and style settings as WPF dependency properties and pushes every
 * change to each chart registered as using the axis, where a registration is a chart plus an axis
 * index within that chart. Pen and font changes also rebuild the element's visual children. Those
 * children are the pen and font style objects themselves. Which of them are hosted under the axis
 * is decided against the first registered chart, using a per-instance WResourceHelper that judges
 * whether an object is a resource of that chart. Charts register through AddChartReference, and
 * only the first registration triggers the initial rebuild, so the axis stays childless until some
 * chart uses it.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Media;

namespace DordeNia
{
    public class WAxis : System.Windows.FrameworkElement, IResourceHelper
    {
        /// <summary>
        /// Each registration's PropertyMetadata default is the value read back before anything is
        /// set, for example DivisionCount reads 5 and every pen, font and brush reads null. The
        /// rest of the class tests these properties by their registered name strings, so renaming
        /// one here also means changing the name lists in OnPropertyChanged.
        /// </summary>
        public static readonly DependencyProperty GridDivisionModeProperty = DependencyProperty.Register("GridDivisionMode", typeof(FacGridDivisionMode), typeof(WAxis), new PropertyMetadata(FacGridDivisionMode.FGDM_FIX));
        public static readonly DependencyProperty DivisionCountProperty = DependencyProperty.Register("DivisionCount", typeof(int), typeof(WAxis), new PropertyMetadata(5));
        public static readonly DependencyProperty MinorDivisionCountProperty = DependencyProperty.Register("MinorDivisionCount", typeof(int), typeof(WAxis), new PropertyMetadata(1));
        public static readonly DependencyProperty PerDivisionSpanProperty = DependencyProperty.Register("PerDivisionSpan", typeof(double), typeof(WAxis), new PropertyMetadata(1.0));
        public static readonly DependencyProperty RefValueProperty = DependencyProperty.Register("RefValue", typeof(double), typeof(WAxis), new PropertyMetadata(0.0));
        public static readonly DependencyProperty MinPerDivisionSpanProperty = DependencyProperty.Register("MinPerDivisionSpan", typeof(double), typeof(WAxis), new PropertyMetadata(0.0));
        public static readonly DependencyProperty LabelUnitStringProperty = DependencyProperty.Register("LabelUnitString", typeof(string), typeof(WAxis), new PropertyMetadata(""));
        public static readonly DependencyProperty LabelPrefixNotationProperty = DependencyProperty.Register("LabelPrefixNotation", typeof(FacPrefixNotation), typeof(WAxis), new PropertyMetadata(FacPrefixNotation.FPN_NONE));
        public static readonly DependencyProperty GridLineMajorVisibleProperty = DependencyProperty.Register("GridLineMajorVisible", typeof(bool), typeof(WAxis), new PropertyMetadata(true));
        public static readonly DependencyProperty GridLineMinorVisibleProperty = DependencyProperty.Register("GridLineMinorVisible", typeof(bool), typeof(WAxis), new PropertyMetadata(true));
        public static readonly DependencyProperty GridLineMajorProperty = DependencyProperty.Register("GridLineMajor", typeof(WCDPen), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty GridLineMinorProperty = DependencyProperty.Register("GridLineMinor", typeof(WCDPen), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty AxisTickLineMajorProperty = DependencyProperty.Register("AxisTickLineMajor", typeof(WCDPen), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty AxisTickLineMinorProperty = DependencyProperty.Register("AxisTickLineMinor", typeof(WCDPen), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty AxisLabelsMajorFontProperty = DependencyProperty.Register("AxisLabelsMajorFont", typeof(WCDFont), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty AxisLabelsMajorColorProperty = DependencyProperty.Register("AxisLabelsMajorColor", typeof(System.Windows.Media.SolidColorBrush), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty AxisLabelsMajorBackgroundProperty = DependencyProperty.Register("AxisLabelsMajorBackground", typeof(System.Windows.Media.SolidColorBrush), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty AxisLabelsMinorFontProperty = DependencyProperty.Register("AxisLabelsMinorFont", typeof(WCDFont), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty AxisLabelsMinorColorProperty = DependencyProperty.Register("AxisLabelsMinorColor", typeof(System.Windows.Media.SolidColorBrush), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty AxisLabelsMinorBackgroundProperty = DependencyProperty.Register("AxisLabelsMinorBackground", typeof(System.Windows.Media.SolidColorBrush), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty BoundaryLabelsFontProperty = DependencyProperty.Register("BoundaryLabelsFont", typeof(WCDFont), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty BoundaryLabelsColorProperty = DependencyProperty.Register("BoundaryLabelsColor", typeof(System.Windows.Media.SolidColorBrush), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty BoundaryLabelsBackgroundProperty = DependencyProperty.Register("BoundaryLabelsBackground", typeof(System.Windows.Media.SolidColorBrush), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty GapLabelsFontProperty = DependencyProperty.Register("GapLabelsFont", typeof(WCDFont), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty GapLabelsColorProperty = DependencyProperty.Register("GapLabelsColor", typeof(System.Windows.Media.SolidColorBrush), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty GapLabelsBackgroundProperty = DependencyProperty.Register("GapLabelsBackground", typeof(System.Windows.Media.SolidColorBrush), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty GapTickLineProperty = DependencyProperty.Register("GapTickLine", typeof(WCDPen), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty GapTickLineSizeProperty = DependencyProperty.Register("GapTickLineSize", typeof(double), typeof(WAxis), new PropertyMetadata(15.0));
        public static readonly DependencyProperty UnitLabelFontProperty = DependencyProperty.Register("UnitLabelFont", typeof(WCDFont), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty UnitLabelColorProperty = DependencyProperty.Register("UnitLabelColor", typeof(System.Windows.Media.SolidColorBrush), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty UnitLabelBackgroundProperty = DependencyProperty.Register("UnitLabelBackground", typeof(System.Windows.Media.SolidColorBrush), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty ZoomLabelsFontProperty = DependencyProperty.Register("ZoomLabelsFont", typeof(WCDFont), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty ZoomLabelsColorProperty = DependencyProperty.Register("ZoomLabelsColor", typeof(System.Windows.Media.SolidColorBrush), typeof(WAxis), new PropertyMetadata(null));
        public static readonly DependencyProperty ZoomLabelsBackgroundProperty = DependencyProperty.Register("ZoomLabelsBackground", typeof(System.Windows.Media.SolidColorBrush), typeof(WAxis), new PropertyMetadata(null));

        /// <summary>
        /// These statics repeat the PropertyMetadata defaults registered above, for example 5
        /// divisions and FGDM_FIX. Nothing ties the two together, so changing a default in one
        /// place leaves the other at the old value.
        /// </summary>
        internal static FacGridDivisionMode s_eFacGridDivisionModeDefault = FacGridDivisionMode.FGDM_FIX;
        internal static int s_iDivisionCountDefault = 5;
        internal static int s_iMinorDivisionCountDefault = 1;
        internal static double s_dPerDivisionSpanDefault = 1.0;
        internal static double s_dRefValueDefault = 0.0;
        internal static double s_dMinDivisionSpanDefault = 0.0;
        internal static string s_sLabelUnitStringDefault = "";
        internal static FacPrefixNotation s_eLabelPrefixNotationDefault = FacPrefixNotation.FPN_NONE;

        /// <summary>
        /// The wrappers only call GetValue and SetValue. XAML and bindings set the dependency
        /// properties directly and skip these wrappers, which is why the change handling lives in
        /// OnPropertyChanged rather than in the setters.
        /// </summary>
        public FacGridDivisionMode GridDivisionMode { get => (FacGridDivisionMode)GetValue(GridDivisionModeProperty); set => SetValue(GridDivisionModeProperty, value); }
        public int DivisionCount { get => (int)GetValue(DivisionCountProperty); set => SetValue(DivisionCountProperty, value); }
        public int MinorDivisionCount { get => (int)GetValue(MinorDivisionCountProperty); set => SetValue(MinorDivisionCountProperty, value); }
        public double PerDivisionSpan { get => (double)GetValue(PerDivisionSpanProperty); set => SetValue(PerDivisionSpanProperty, value); }
        public double RefValue { get => (double)GetValue(RefValueProperty); set => SetValue(RefValueProperty, value); }
        public double MinPerDivisionSpan { get => (double)GetValue(MinPerDivisionSpanProperty); set => SetValue(MinPerDivisionSpanProperty, value); }
        public string LabelUnitString { get => (string)GetValue(LabelUnitStringProperty); set => SetValue(LabelUnitStringProperty, value); }
        public FacPrefixNotation LabelPrefixNotation { get => (FacPrefixNotation)GetValue(LabelPrefixNotationProperty); set => SetValue(LabelPrefixNotationProperty, value); }
        public bool GridLineMajorVisible { get => (bool)GetValue(GridLineMajorVisibleProperty); set => SetValue(GridLineMajorVisibleProperty, value); }
        public bool GridLineMinorVisible { get => (bool)GetValue(GridLineMinorVisibleProperty); set => SetValue(GridLineMinorVisibleProperty, value); }
        public WCDPen GridLineMajor { get => (WCDPen)GetValue(GridLineMajorProperty); set => SetValue(GridLineMajorProperty, value); }
        public WCDPen GridLineMinor { get => (WCDPen)GetValue(GridLineMinorProperty); set => SetValue(GridLineMinorProperty, value); }
        public WCDPen AxisTickLineMajor { get => (WCDPen)GetValue(AxisTickLineMajorProperty); set => SetValue(AxisTickLineMajorProperty, value); }
        public WCDPen AxisTickLineMinor { get => (WCDPen)GetValue(AxisTickLineMinorProperty); set => SetValue(AxisTickLineMinorProperty, value); }
        public WCDFont AxisLabelsMajorFont { get => (WCDFont)GetValue(AxisLabelsMajorFontProperty); set => SetValue(AxisLabelsMajorFontProperty, value); }
        public System.Windows.Media.SolidColorBrush AxisLabelsMajorColor { get => (System.Windows.Media.SolidColorBrush)GetValue(AxisLabelsMajorColorProperty); set => SetValue(AxisLabelsMajorColorProperty, value); }
        public System.Windows.Media.SolidColorBrush AxisLabelsMajorBackground { get => (System.Windows.Media.SolidColorBrush)GetValue(AxisLabelsMajorBackgroundProperty); set => SetValue(AxisLabelsMajorBackgroundProperty, value); }
        public WCDFont AxisLabelsMinorFont { get => (WCDFont)GetValue(AxisLabelsMinorFontProperty); set => SetValue(AxisLabelsMinorFontProperty, value); }
        public System.Windows.Media.SolidColorBrush AxisLabelsMinorColor { get => (System.Windows.Media.SolidColorBrush)GetValue(AxisLabelsMinorColorProperty); set => SetValue(AxisLabelsMinorColorProperty, value); }
        public System.Windows.Media.SolidColorBrush AxisLabelsMinorBackground { get => (System.Windows.Media.SolidColorBrush)GetValue(AxisLabelsMinorBackgroundProperty); set => SetValue(AxisLabelsMinorBackgroundProperty, value); }
        public WCDFont BoundaryLabelsFont { get => (WCDFont)GetValue(BoundaryLabelsFontProperty); set => SetValue(BoundaryLabelsFontProperty, value); }
        public System.Windows.Media.SolidColorBrush BoundaryLabelsColor { get => (System.Windows.Media.SolidColorBrush)GetValue(BoundaryLabelsColorProperty); set => SetValue(BoundaryLabelsColorProperty, value); }
        public System.Windows.Media.SolidColorBrush BoundaryLabelsBackground { get => (System.Windows.Media.SolidColorBrush)GetValue(BoundaryLabelsBackgroundProperty); set => SetValue(BoundaryLabelsBackgroundProperty, value); }
        public WCDFont GapLabelsFont { get => (WCDFont)GetValue(GapLabelsFontProperty); set => SetValue(GapLabelsFontProperty, value); }
        public System.Windows.Media.SolidColorBrush GapLabelsColor { get => (System.Windows.Media.SolidColorBrush)GetValue(GapLabelsColorProperty); set => SetValue(GapLabelsColorProperty, value); }
        public System.Windows.Media.SolidColorBrush GapLabelsBackground { get => (System.Windows.Media.SolidColorBrush)GetValue(GapLabelsBackgroundProperty); set => SetValue(GapLabelsBackgroundProperty, value); }
        public WCDPen GapTickLine { get => (WCDPen)GetValue(GapTickLineProperty); set => SetValue(GapTickLineProperty, value); }
        public double GapTickLineSize { get => (double)GetValue(GapTickLineSizeProperty); set => SetValue(GapTickLineSizeProperty, value); }
        public WCDFont UnitLabelFont { get => (WCDFont)GetValue(UnitLabelFontProperty); set => SetValue(UnitLabelFontProperty, value); }
        public System.Windows.Media.SolidColorBrush UnitLabelColor { get => (System.Windows.Media.SolidColorBrush)GetValue(UnitLabelColorProperty); set => SetValue(UnitLabelColorProperty, value); }
        public System.Windows.Media.SolidColorBrush UnitLabelBackground { get => (System.Windows.Media.SolidColorBrush)GetValue(UnitLabelBackgroundProperty); set => SetValue(UnitLabelBackgroundProperty, value); }
        public WCDFont ZoomLabelsFont { get => (WCDFont)GetValue(ZoomLabelsFontProperty); set => SetValue(ZoomLabelsFontProperty, value); }
        public System.Windows.Media.SolidColorBrush ZoomLabelsColor { get => (System.Windows.Media.SolidColorBrush)GetValue(ZoomLabelsColorProperty); set => SetValue(ZoomLabelsColorProperty, value); }
        public System.Windows.Media.SolidColorBrush ZoomLabelsBackground { get => (System.Windows.Media.SolidColorBrush)GetValue(ZoomLabelsBackgroundProperty); set => SetValue(ZoomLabelsBackgroundProperty, value); }

        /// <summary>
        /// One axis object can serve several charts, or several axes of one chart, so a
        /// registration is the pair of chart and axis index. AddChartReference and
        /// RemoveChartReference match on both fields together.
        /// </summary>
        public struct ChartReference
        {
            public WFacChart m_RefChart;
            public int m_iAxisIndex;
            public ChartReference(WFacChart RefChart, int iAxisIndex)
            {
                m_RefChart = RefChart;
                m_iAxisIndex = iAxisIndex;
            }
        }

        /// <summary>
        /// Order matters. Entry 0 is the chart against which UpdateVisualChildren and both Setup
        /// overloads decide resource status, while every entry is notified of property changes.
        /// </summary>
        private List<ChartReference> m_RefCharts = new List<ChartReference>();
        /// <summary>
        /// Backs VisualChildrenCount and GetVisualChild, so WPF sees exactly the objects in this
        /// list as the axis's visual children.
        /// </summary>
        private List<Visual> m_VisualChildren = new List<Visual>();
        /// <summary>
        /// Replaced in the constructor by an instance owned by this axis alone. It keeps the
        /// resource decision and the resource parent that IsResource, SetIsResource and
        /// RemoveWChartDisplayReference read and write.
        /// </summary>
        private WResourceHelper m_ResourceHelper = null;

        public WAxis()
        {
            m_ResourceHelper = new WResourceHelper();
        }

        /// <summary>
        /// The base call runs first so that WPF's own change handling completes before any chart is
        /// told about the change.
        /// </summary>
        protected override void OnPropertyChanged(DependencyPropertyChangedEventArgs e)
        {
            base.OnPropertyChanged(e);

            // The names listed are all 34 properties registered in this class, so inherited
            // FrameworkElement properties such as DataContext or Width never reach the charts. A
            // newly registered property must be added here, or charts will not see its changes.
            // With no registered charts, the loop does nothing.
            if (e.Property.Name == "GridDivisionMode" || e.Property.Name == "DivisionCount" || e.Property.Name == "MinorDivisionCount" || e.Property.Name == "PerDivisionSpan" || e.Property.Name == "RefValue" || e.Property.Name == "MinPerDivisionSpan" || e.Property.Name == "LabelUnitString" || e.Property.Name == "LabelPrefixNotation" || e.Property.Name == "GridLineMajorVisible" || e.Property.Name == "GridLineMinorVisible" || e.Property.Name == "GridLineMajor" || e.Property.Name == "GridLineMinor" || e.Property.Name == "AxisTickLineMajor" || e.Property.Name == "AxisTickLineMinor" || e.Property.Name == "AxisLabelsMajorFont" || e.Property.Name == "AxisLabelsMajorColor" || e.Property.Name == "AxisLabelsMajorBackground" || e.Property.Name == "AxisLabelsMinorFont" || e.Property.Name == "AxisLabelsMinorColor" || e.Property.Name == "AxisLabelsMinorBackground" || e.Property.Name == "BoundaryLabelsFont" || e.Property.Name == "BoundaryLabelsColor" || e.Property.Name == "BoundaryLabelsBackground" || e.Property.Name == "GapLabelsFont" || e.Property.Name == "GapLabelsColor" || e.Property.Name == "GapLabelsBackground" || e.Property.Name == "GapTickLine" || e.Property.Name == "GapTickLineSize" || e.Property.Name == "UnitLabelFont" || e.Property.Name == "UnitLabelColor" || e.Property.Name == "UnitLabelBackground" || e.Property.Name == "ZoomLabelsFont" || e.Property.Name == "ZoomLabelsColor" || e.Property.Name == "ZoomLabelsBackground")
            {
                // Each chart receives its own axis index with the property name, so a chart using
                // this axis in two slots is called twice for one change.
                foreach(ChartReference m_RefChart in m_RefCharts)
                {
                    m_RefChart.m_RefChart.UpdateAxisProperties(m_RefChart.m_iAxisIndex, e.Property.Name);
                }
            }
            // Only pen and font properties can change which style objects are hosted, so brush,
            // number and flag changes skip the rebuild. The rebuild also runs only after the
            // charts have been notified and only while at least one chart is registered, because
            // UpdateVisualChildren decides against entry 0.
            if ((m_RefCharts.Count > 0) && (e.Property.Name == "GridLineMajor" || e.Property.Name == "GridLineMinor" || e.Property.Name == "AxisTickLineMajor" || e.Property.Name == "AxisTickLineMinor" || e.Property.Name == "AxisLabelsMajorFont" || e.Property.Name == "AxisLabelsMinorFont" || e.Property.Name == "BoundaryLabelsFont" || e.Property.Name == "GapLabelsFont" || e.Property.Name == "GapTickLine" || e.Property.Name == "UnitLabelFont" || e.Property.Name == "ZoomLabelsFont"))
            {
                UpdateVisualChildren();
            }
        }

        /// <summary>
        /// Asks the helper whether this axis is a resource of the given parent; the helper takes
        /// the parent and this element and makes the decision.
        /// </summary>
        public virtual bool IsResource(System.Windows.FrameworkElement Parent)
        {
            return m_ResourceHelper.DoCheckIsResource(Parent, this);
        }

        /// <summary>
        /// Stores the decision in the helper as 1 for true and 0 for false instead of a bool.
        /// </summary>
        public virtual void SetIsResource(bool bIsResource)
        {
            int iResource = bIsResource ? 1 : 0;
            m_ResourceHelper.m_iIsResourceDecided = iResource;
        }

        public virtual void SetWChartDisplayReference(WChartDisplay pWCD, string ResourceId)
        {
        }

        /// <summary>
        /// Clears the helper's resource parent whichever WChartDisplay is passed, because the
        /// argument is not read.
        /// </summary>
        public virtual void RemoveWChartDisplayReference(WChartDisplay pWCD)
        {
            m_ResourceHelper.m_pResourceParent = null;
        }

        /// <summary>
        /// A null chart is ignored. An exact repeat of the chart and index pair returns early, so
        /// each pair is stored and notified at most once, while the same chart with a different
        /// axis index is added as a separate entry.
        /// </summary>
        internal void AddChartReference(WFacChart pRefChart, int iAxisIndex)
        {
            if (pRefChart != null)
            {
                foreach(ChartReference pTemp in m_RefCharts)
                {
                    if ((pTemp.m_RefChart == pRefChart) && (pTemp.m_iAxisIndex == iAxisIndex))
                        return;
                }
                ChartReference NewRef = new ChartReference(pRefChart, iAxisIndex);
                m_RefCharts.Add(NewRef);
                // Only the move from zero entries to one rebuilds the children. Appending later
                // entries cannot change entry 0, which is the only chart the rebuild consults.
                if (m_RefCharts.Count == 1)
                    UpdateVisualChildren();
            }
        }

        /// <summary>
        /// Removes the entry whose chart and axis index both match. After RemoveAt the loop still
        /// increments, which steps past the element that slid into slot i, but because
        /// AddChartReference refuses duplicate pairs at most one entry can match.
        /// </summary>
        internal void RemoveChartReference(WFacChart pRefChart, int iAxisIndex)
        {
            if (pRefChart != null)
            {
                for (int i = 0; i < m_RefCharts.Count; ++i)
                {
                    ChartReference pTemp = m_RefCharts[i];
                    if (pTemp.m_RefChart == pRefChart)
                    {
                        pTemp = m_RefCharts[i];
                        // Visual children are not rebuilt here, even when entry 0 is removed or
                        // the list becomes empty. They stay as the last rebuild left them until a
                        // pen or font property changes or a first registration arrives.
                        if (pTemp.m_iAxisIndex == iAxisIndex)
                            m_RefCharts.RemoveAt(i);
                    }
                }
            }
        }

        /// <summary>
        /// WPF walks the visual tree through this count and GetVisualChild, so both read the same
        /// list that UpdateVisualChildren fills.
        /// </summary>
        protected override int VisualChildrenCount
        {
            get { return m_VisualChildren.Count; }
        }

        /// <summary>
        /// An index at or past the end throws here. A negative index reaches the List indexer,
        /// which also throws ArgumentOutOfRangeException.
        /// </summary>
        protected override Visual GetVisualChild(int index)
        {
            if (index >= m_VisualChildren.Count)
                throw new System.ArgumentOutOfRangeException();
            else
                return m_VisualChildren[index];
        }

        /// <summary>
        /// Detaches every current child before clearing the list, so no object stays attached to
        /// this axis after the list is cleared. New children are then collected into the list and
        /// attached only once it is complete.
        /// </summary>
        private void UpdateVisualChildren()
        {
            foreach(Visual pVisual in m_VisualChildren)
            {
                RemoveVisualChild(pVisual);
            }
            m_VisualChildren.Clear();
            // With no registered chart there is nothing to judge resource status against, so the
            // axis is left with no children.
            if (m_RefCharts.Count != 0)
            {
                ChartReference RefChart2 = m_RefCharts[0];
                m_ResourceHelper.DoCheckIsResource(RefChart2.m_RefChart, this);

                ChartReference RefChart = m_RefCharts[0];
                // This decision applies to the whole axis: when the axis itself is a resource of
                // the first chart, none of its style objects become children.
                bool bAxisIsResource = IsResource(RefChart.m_RefChart);

                // The order of these calls sets the child indices, with null style objects
                // skipped. For example, with only GridLineMinor and UnitLabelFont set and not
                // resources, they become children 0 and 1. BoundaryLabelsFont, GapLabelsFont and
                // GapTickLine are not set up here.
                Setup(GridLineMajor, bAxisIsResource);
                Setup(GridLineMinor, bAxisIsResource);
                Setup(AxisTickLineMajor, bAxisIsResource);
                Setup(AxisTickLineMinor, bAxisIsResource);
                Setup(AxisLabelsMajorFont, bAxisIsResource);
                Setup(AxisLabelsMinorFont, bAxisIsResource);
                Setup(UnitLabelFont, bAxisIsResource);
                Setup(ZoomLabelsFont, bAxisIsResource);

                // Attaching happens only after the list is complete, so VisualChildrenCount
                // already matches the number of attached visuals.
                foreach(Visual pVisual in m_VisualChildren)
                {
                    AddVisualChild(pVisual);
                }
            }
        }

        /// <summary>
        /// Null style objects are skipped. When the axis is a resource, the pen is marked as a
        /// resource too and takes the axis's DataContext only if that is non-null, leaving its own
        /// otherwise, and it is not hosted. When the axis is not a resource, the pen is hosted
        /// unless it is itself a resource of the first chart. Callers must ensure m_RefCharts is
        /// not empty, which UpdateVisualChildren checks before calling.
        /// </summary>
        private void Setup(WCDPen StyleObject, bool bAxisIsResource) 
        {
            if (StyleObject != null)
            {
                if (bAxisIsResource)
                {
                    StyleObject.SetIsResource(true);
                    if (this.DataContext != null)
                    {
                        StyleObject.DataContext = this.DataContext;
                    }
                }
                else
                {
                    // For example, a pen declared inline on this axis is not a resource of the
                    // chart and is added as a child, while a pen shared as a chart resource is
                    // left out.
                    ChartReference RefChart = m_RefCharts[0];
                    if (!StyleObject.IsResource(RefChart.m_RefChart))
                    {
                        m_VisualChildren.Add(StyleObject);
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same steps as the WCDPen overload: null is skipped, a resource axis marks
        /// the font as a resource and passes on a non-null DataContext, and otherwise the font is
        /// hosted only if it is not a resource of the first chart. m_RefCharts must be non-empty
        /// here as well.
        /// </summary>
        private void Setup(WCDFont StyleObject, bool bAxisIsResource)
        {
            if (StyleObject != null)
            {
                if (bAxisIsResource)
                {
                    StyleObject.SetIsResource(true);
                    if (this.DataContext != null)
                    {
                        StyleObject.DataContext = this.DataContext;
                    }
                }
                else
                {
                    ChartReference RefChart = m_RefCharts[0];
                    if (!StyleObject.IsResource(RefChart.m_RefChart))
                    {
                        m_VisualChildren.Add(StyleObject);
                    }
                }
            }
        }

        /// <summary>
        /// Returns the live list itself, not a copy. A derived class that adds to it skips the
        /// duplicate check in AddChartReference and the first-registration rebuild, and changes
        /// which chart sits at entry 0.
        /// </summary>
        protected List<ChartReference> GetRefCharts()
        {
            return m_RefCharts;
        }
    }
}
