using System;
using System.Diagnostics.CodeAnalysis;
using System.Windows;
using System.Windows.Media;
using System.Collections;
using System.Collections.Generic;
using System.Runtime.CompilerServices;


namespace DordeNia
{
    /// <summary>
    /// Class WFac3DSurface.
    /// </summary>
    public class WFac3DSurface : WFacChartItem, WIFacGuiDataCallback
    {
        /// <summary>
        /// The visible property
        /// </summary>
        public static readonly DependencyProperty VisibleProperty;
        /// <summary>
        /// The legend title property
        /// </summary>
        public static readonly DependencyProperty LegendTitleProperty;
        /// <summary>
        /// The legend group property
        /// </summary>
        public static readonly DependencyProperty LegendGroupProperty;
        /// <summary>
        /// The legend order value property
        /// </summary>
        public static readonly DependencyProperty LegendOrderValueProperty;

        /// <summary>
        /// The style index property for table styles
        /// </summary>
        public static readonly DependencyProperty StyleIndexProperty;
        /// <summary>
        /// The physical value range property of the function
        /// </summary>
        public static readonly DependencyProperty PhysicalValueRangeProperty;

        /// <summary>
        /// The draw mode property
        /// </summary>
        public static readonly DependencyProperty SurfaceDrawModeProperty;
        /// <summary>
        /// The show mode property
        /// </summary>
        public static readonly DependencyProperty SurfaceShowModeProperty;
        /// <summary>
        /// The coordinate type property
        /// </summary>
        public static readonly DependencyProperty CoordinateTypeProperty;
        /// <summary>
        /// The scale type0 property
        /// </summary>
        public static readonly DependencyProperty ScaleType0Property;
        /// <summary>
        /// The scale type1 property
        /// </summary>
        public static readonly DependencyProperty ScaleType1Property;
        /// <summary>
        /// The scale type2 property
        /// </summary>
        public static readonly DependencyProperty ScaleType2Property;
        /// <summary>
        /// The mesh mode0 property
        /// </summary>
        public static readonly DependencyProperty MeshMode0Property;
        /// <summary>
        /// The mesh mode1 property
        /// </summary>
        public static readonly DependencyProperty MeshMode1Property;
        /// <summary>
        /// The surface fill color property
        /// </summary>
        public static readonly DependencyProperty SurfaceFillColorProperty;
        /// <summary>
        /// The symbol size property
        /// </summary>
        public static readonly DependencyProperty SymbolSizeProperty;
        /// <summary>
        /// The symbol fill color property
        /// </summary>
        public static readonly DependencyProperty SymbolFillColorProperty;
        /// <summary>
        /// The mesh line color property
        /// </summary>
        public static readonly DependencyProperty MeshLineColorProperty;
        /// <summary>
        /// The mesh thickness property
        /// </summary>
        public static readonly DependencyProperty MeshThicknessProperty;
        /// <summary>
        /// The user triangle line color property
        /// </summary>
        public static readonly DependencyProperty UserTriangleLineColorProperty;
        /// <summary>
        /// The user triangle line thickness property
        /// </summary>
        public static readonly DependencyProperty UserTriangleLineThicknessProperty;

        /// <summary>
        /// The data x property
        /// </summary>
        public static readonly DependencyProperty DataXProperty;
        /// <summary>
        /// The data x start step property
        /// </summary>
        public static readonly DependencyProperty DataXStartStepProperty;
        /// <summary>
        /// The data y property
        /// </summary>
        public static readonly DependencyProperty DataYProperty;
        /// <summary>
        /// The data y start step property
        /// </summary>
        public static readonly DependencyProperty DataYStartStepProperty;
        /// <summary>
        /// The data z property
        /// </summary>
        public static readonly DependencyProperty DataZProperty;
        /// <summary>
        /// The data color property
        /// </summary>
        public static readonly DependencyProperty DataColorProperty;
        /// <summary>
        /// The data tri indices property
        /// </summary>
        public static readonly DependencyProperty DataTriIndicesProperty;
        /// <summary>
        /// The current index property
        /// </summary>
        public static readonly DependencyProperty CurrentIndexProperty;
        /// <summary>
        /// The select state property
        /// </summary>
        public static readonly DependencyProperty SelectStateProperty;
        /// <summary>
        /// The current x property
        /// </summary>
        public static readonly DependencyProperty CurrentXProperty;
        /// <summary>
        /// The current y property
        /// </summary>
        public static readonly DependencyProperty CurrentYProperty;
        /// <summary>
        /// The current z property
        /// </summary>
        public static readonly DependencyProperty CurrentZProperty;
        /// <summary>
        /// The edit request x property
        /// </summary>
        public static readonly DependencyProperty EditRequestXProperty;
        /// <summary>
        /// The edit request y property
        /// </summary>
        public static readonly DependencyProperty EditRequestYProperty;
        /// <summary>
        /// The edit request z property
        /// </summary>
        public static readonly DependencyProperty EditRequestZProperty;
        /// <summary>
        /// The visible
        /// </summary>
        public bool Visible
        {
            get { return (bool)GetValue(VisibleProperty); }
            set { SetValue(VisibleProperty, value); }
        }
        /// <summary>
        /// The legend title
        /// </summary>
        public String LegendTitle
        {
            get { return (String)GetValue(LegendTitleProperty); }
            set { SetValue(LegendTitleProperty, value); }
        }
        /// <summary>
        /// The legend group
        /// </summary>
        public int LegendGroup
        {
            get { return (int)GetValue(LegendGroupProperty); }
            set { SetValue(LegendGroupProperty, value); }
        }
        /// <summary>
        /// The legend order value
        /// </summary>
        public int LegendOrderValue
        {
            get { return (int)GetValue(LegendOrderValueProperty); }
            set { SetValue(LegendOrderValueProperty, value); }
        }
        /// <summary>
        /// The style index
        /// </summary>
        public int StyleIndex
        {
            get { return (int)GetValue(StyleIndexProperty); }
            set { SetValue(StyleIndexProperty, value); }
        }
        /// <summary>
        /// The physical value range
        /// </summary>
        public Vector PhysicalValueRange
        {
            get { return (Vector)GetValue(PhysicalValueRangeProperty); }
            set { SetValue(PhysicalValueRangeProperty, value); }
        }

        /// <summary>
        /// The surface draw mode
        /// </summary>
        public Fac3DSurfaceDrawMode SurfaceDrawMode
        {
            get { return (Fac3DSurfaceDrawMode)GetValue(SurfaceDrawModeProperty); }
            set { SetValue(SurfaceDrawModeProperty, value); }
        }
        /// <summary>
        /// The surface show mode
        /// </summary>
        public Fac3DSurfaceShowMode SurfaceShowMode
        {
            get { return (Fac3DSurfaceShowMode)GetValue(SurfaceShowModeProperty); }
            set { SetValue(SurfaceShowModeProperty, value); }
        }
        /// <summary>
        /// The coordinate type
        /// </summary>
        public FacCoordinateType CoordinateType
        {
            get { return (FacCoordinateType)GetValue(CoordinateTypeProperty); }
            set { SetValue(CoordinateTypeProperty, value); }
        }
        /// <summary>
        /// The scale type0
        /// </summary>
        public FacScaleType ScaleType0
        {
            get { return (FacScaleType)GetValue(ScaleType0Property); }
            set { SetValue(ScaleType0Property, value); }
        }
        /// <summary>
        /// The scale type1
        /// </summary>
        public FacScaleType ScaleType1
        {
            get { return (FacScaleType)GetValue(ScaleType1Property); }
            set { SetValue(ScaleType1Property, value); }
        }
        /// <summary>
        /// The scale type2
        /// </summary>
        public FacScaleType ScaleType2
        {
            get { return (FacScaleType)GetValue(ScaleType2Property); }
            set { SetValue(ScaleType2Property, value); }
        }
        /// <summary>
        /// The mesh mode0
        /// </summary>
        public Fac3DSurfaceMeshMode MeshMode0
        {
            get { return (Fac3DSurfaceMeshMode)GetValue(MeshMode0Property); }
            set { SetValue(MeshMode0Property, value); }
        }
        /// <summary>
        /// The mesh mode1
        /// </summary>
        public Fac3DSurfaceMeshMode MeshMode1
        {
            get { return (Fac3DSurfaceMeshMode)GetValue(MeshMode1Property); }
            set { SetValue(MeshMode1Property, value); }
        }
        /// <summary>
        /// The surface fill color
        /// </summary>
        public SolidColorBrush SurfaceFillColor
        {
            get { return (SolidColorBrush)GetValue(SurfaceFillColorProperty); }
            set { SetValue(SurfaceFillColorProperty, value); }
        }
        /// <summary>
        /// The symbol size
        /// </summary>
        public double SymbolSize
        {
            get { return (double)GetValue(SymbolSizeProperty); }
            set { SetValue(SymbolSizeProperty, value); }
        }
        /// <summary>
        /// The symbol fill color
        /// </summary>
        public SolidColorBrush SymbolFillColor
        {
            get { return (SolidColorBrush)GetValue(SymbolFillColorProperty); }
            set { SetValue(SymbolFillColorProperty, value); }
        }
        /// <summary>
        /// The mesh line color
        /// </summary>
        public SolidColorBrush MeshLineColor
        {
            get { return (SolidColorBrush)GetValue(MeshLineColorProperty); }
            set { SetValue(MeshLineColorProperty, value); }
        }
        /// <summary>
        /// The mesh thickness
        /// </summary>
        public double MeshThickness
        {
            get { return (double)GetValue(MeshThicknessProperty); }
            set { SetValue(MeshThicknessProperty, value); }
        }
        /// <summary>
        /// The user triangle line color
        /// </summary>
        public SolidColorBrush UserTriangleLineColor
        {
            get { return (SolidColorBrush)GetValue(UserTriangleLineColorProperty); }
            set { SetValue(UserTriangleLineColorProperty, value); }
        }
        /// <summary>
        /// The user triangle line thickness
        /// </summary>
        public double UserTriangleLineThickness
        {
            get { return (double)GetValue(UserTriangleLineThicknessProperty); }
            set { SetValue(UserTriangleLineThicknessProperty, value); }
        }
        /// <summary>
        /// The data x
        /// </summary>
        public IEnumerable DataX
        {
            get { return (IEnumerable)GetValue(DataXProperty); }
            set { SetValue(DataXProperty, value); }
        }
        /// <summary>
        /// The data x start step
        /// </summary>
        public Vector DataXStartStep
        {
            get { return (Vector)GetValue(DataXStartStepProperty); }
            set { SetValue(DataXStartStepProperty, value); }
        }
        /// <summary>
        /// The data y
        /// </summary>
        public IEnumerable DataY
        {
            get { return (IEnumerable)GetValue(DataYProperty); }
            set { SetValue(DataYProperty, value); }
        }
        /// <summary>
        /// The data y start step
        /// </summary>
        public Vector DataYStartStep
        {
            get { return (Vector)GetValue(DataYStartStepProperty); }
            set { SetValue(DataYStartStepProperty, value); }
        }
        /// <summary>
        /// The data z
        /// </summary>
        public Array DataZ
        {
            get { return (Array)GetValue(DataZProperty); }
            set { SetValue(DataZProperty, value); }
        }
        /// <summary>
        /// The data color
        /// </summary>
        public Array DataColor
        {
            get { return (Array)GetValue(DataColorProperty); }
            set { SetValue(DataColorProperty, value); }
        }
        /// <summary>
        /// The data tri indices
        /// </summary>
        public Array DataTriIndices
        {
            get { return (Array)GetValue(DataTriIndicesProperty); }
            set { SetValue(DataTriIndicesProperty, value); }
        }
        /// <summary>
        /// The current index
        /// </summary>
        public int CurrentIndex
        {
            get { return (int)GetValue(CurrentIndexProperty); }
            set { SetValue(CurrentIndexProperty, value); }
        }
        /// <summary>
        /// The select state
        /// </summary>
        public int SelectState
        {
            get { return (int)GetValue(SelectStateProperty); }
            set { SetValue(SelectStateProperty, value); }
        }
        /// <summary>
        /// The current x
        /// </summary>
        public double CurrentX
        {
            get { return (double)GetValue(CurrentXProperty); }
            set { SetValue(CurrentXProperty, value); }
        }
        /// <summary>
        /// The current y
        /// </summary>
        public double CurrentY
        {
            get { return (double)GetValue(CurrentYProperty); }
            set { SetValue(CurrentYProperty, value); }
        }
        /// <summary>
        /// The current z
        /// </summary>
        public double CurrentZ
        {
            get { return (double)GetValue(CurrentZProperty); }
            set { SetValue(CurrentZProperty, value); }
        }
        /// <summary>
        /// The edit request x
        /// </summary>
        public double EditRequestX
        {
            get { return (double)GetValue(EditRequestXProperty); }
            set { SetValue(EditRequestXProperty, value); }
        }
        /// <summary>
        /// The edit request y
        /// </summary>
        public double EditRequestY
        {
            get { return (double)GetValue(EditRequestYProperty); }
            set { SetValue(EditRequestYProperty, value); }
        }
        /// <summary>
        /// The edit request z
        /// </summary>
        public double EditRequestZ
        {
            get { return (double)GetValue(EditRequestZProperty); }
            set { SetValue(EditRequestZProperty, value); }
        }

        /// <summary>
        /// Occurs when [surface3 d selection changed].
        /// </summary>
        public event DOIndexChangedHandler Surface3DSelectionChanged;

        /// <summary>
        /// Initializes a new instance of the <see cref="T:DordeNia.WFac3DSurface" /> class.
        /// </summary>
        public WFac3DSurface()
        {
            // Nothing is created here. The chart object, data holders and pens appear later, when
            // first needed.
            m_WPFac3DSurface = null;
            m_3DSurfaceData = null;
            m_3DSurface2DimData = null;
            m_myChartGuiData = null;
            m_bPropUpdateInProgress = false;

            m_WCDSurfaceStyle = null;
            m_WCDSymbolStyle = null;
            m_WCDMeshStyle = null;
            m_WCDUserTriangleStyle = null;
        }

        /// <summary>
        /// Called when the gui data has changed.
        /// </summary>
        /// <param name="pIGuiData">The p i gui data.</param>
        /// <param name="eSubItem">The e sub item.</param>
        /// <param name="iCallerCookie">The i caller cookie.</param>
        public virtual void GuiDataChanged(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie)
        {
            // Re-entrancy guard. Any notification that arrives while the flag is set, including
            // one caused by the SetValue calls below, is dropped rather than queued, so a value
            // cannot bounce between chart and property. The flag must be cleared on every path
            // that sets it, or every later notification is ignored.
            if (!m_bPropUpdateInProgress)
            {
                m_bPropUpdateInProgress = true;

                // An enable state and an enable request both write Visible. The value is read with
                // the sub item that actually arrived.
                if (eSubItem == GuiDataSubItem.DISPLAYOBJECT_ENABLE || eSubItem == GuiDataSubItem.DISPLAYOBJECT_ENABLE_REQUEST)
                {
                    // The value is compared before it is set because SetValue on a property with a
                    // one-way binding replaces that binding. Skipping equal values keeps the
                    // binding when nothing changed.
                    if (pIGuiData.GetBoolValue(eSubItem) != Visible)
                        this.SetValue(VisibleProperty, pIGuiData.GetBoolValue(eSubItem));
                }
                else switch (eSubItem)
                    {
                        case GuiDataSubItem.SCALE_LIMITS:
                            if (pIGuiData.GetIntValue(GuiDataSubItem.SCALE_LIMITS) != CurrentIndex)
                                this.SetValue(CurrentIndexProperty, pIGuiData.GetIntValue(GuiDataSubItem.SCALE_LIMITS));
                            break;

                        case GuiDataSubItem.DISPLAYOBJECT_SELECT:
                            // The value is compared first so that an unchanged selection neither
                            // rewrites the property nor raises the event.
                            if (pIGuiData.GetIntValue(GuiDataSubItem.DISPLAYOBJECT_SELECT) != SelectState)
                            {
                                int intvalue = pIGuiData.GetIntValue(GuiDataSubItem.DISPLAYOBJECT_SELECT);
                                this.SetValue(SelectStateProperty, intvalue);
                                // The event is raised only after SelectState already holds the new
                                // value. Handlers reading SelectState see the same number as the
                                // event argument.
                                raise_Surface3DSelectionChanged(this, new DOIndexChangedArgs(intvalue));
                            }
                            break;

                        case GuiDataSubItem.COORDSYS_VIEWPORT_Y:
                            if (pIGuiData.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Y) != CurrentX)
                                this.SetValue(CurrentXProperty, pIGuiData.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Y));
                            break;

                        case GuiDataSubItem.COORDSYS_VIEWPORT_Z:
                            if (pIGuiData.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Z) != CurrentY)
                                this.SetValue(CurrentYProperty, pIGuiData.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Z));
                            break;

                        case GuiDataSubItem.DISPLAYOBJECT_DATA_X_EDIT_REQUEST:
                            if (pIGuiData.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_X_EDIT_REQUEST) != EditRequestX)
                                this.SetValue(EditRequestXProperty, pIGuiData.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_X_EDIT_REQUEST));
                            break;

                        case GuiDataSubItem.DISPLAYOBJECT_DATA_Y_EDIT_REQUEST:
                            if (pIGuiData.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_Y_EDIT_REQUEST) != EditRequestY)
                                this.SetValue(EditRequestYProperty, pIGuiData.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_Y_EDIT_REQUEST));
                            break;
                    }
                m_bPropUpdateInProgress = false;
            }
        }

        /// <summary>
        /// Called when the gui data is terminated.
        /// </summary>
        /// <param name="pIGuiData">The p i gui data.</param>
        /// <param name="iCallerCookie">The i caller cookie.</param>
        public virtual void GuiDataTerminated(WIFacGuiData pIGuiData, int iCallerCookie)
        {
        }

        /// <summary>
        /// Gets the minimum maximum int.
        /// </summary>
        /// <param name="pIGuiData">The p i gui data.</param>
        /// <param name="eSubItem">The e sub item.</param>
        /// <param name="iCallerCookie">The i caller cookie.</param>
        /// <param name="piMinimum">The pi minimum.</param>
        /// <param name="piMaximum">The pi maximum.</param>
        /// <returns>System.Boolean.</returns>
        public virtual bool GetMinMax_Int(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie, ref int piMinimum, ref int piMaximum)
        {
            // Returns false for every sub item and leaves both ref values unchanged.
            return false;
        }

        /// <summary>
        /// Gets the minimum, maximum and resolution as double.
        /// </summary>
        /// <param name="pIGuiData">The p i gui data.</param>
        /// <param name="eSubItem">The e sub item.</param>
        /// <param name="iCallerCookie">The i caller cookie.</param>
        /// <param name="pdMinimum">The pd minimum.</param>
        /// <param name="pdMaximum">The pd maximum.</param>
        /// <param name="pdResolution">The pd resolution.</param>
        /// <returns>System.Boolean.</returns>
        public virtual bool GetMinMaxRes_Double(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie, ref double pdMinimum, ref double pdMaximum, ref double pdResolution)
        {
            // Returns false for every sub item and leaves all three ref values unchanged.
            return false;
        }

        /// <summary>
        /// Raises the surface 3D selection changed event.
        /// </summary>
        protected void raise_Surface3DSelectionChanged(object value0, DOIndexChangedArgs value1)
        {
            DOIndexChangedHandler eventHandler0 = Surface3DSelectionChanged;
            // The handler is copied to a local first, so an unsubscribe between the null test and
            // the call cannot turn into a NullReferenceException.
            if (eventHandler0 != null) eventHandler0(value0, value1);
        }

        /// <summary>
        /// Creates the native 3-D surface (id Name, in the chart m_sChartId) and hands it the present
        /// styles and data: x and y on their FacDataAxis, z and colour with the codes 0 and 1 that
        /// TrySetTwoDimArray takes for them, the triangle indices as FSDT_INDEX state data.
        /// </summary>
        protected override void DoCreateItem()
        {
            m_WPFac3DSurface = new WP_Fac3DSurface(WChartDisplay.CLASS_WFac3DSurface, Name, m_pWCD);
            m_WPFac3DSurface.SetChartId(m_sChartId);
            UpdateSurfaceStyle();
            UpdateSymbolStyle();
            UpdateMeshStyle();
            UpdateUserTriangleStyle();
            if (DataX != null) TrySetOneDimArray(DataX, (int)FacDataAxis.FDA_X);
            if (DataY != null) TrySetOneDimArray(DataY, (int)FacDataAxis.FDA_Y);
            TrySetTwoDimArray(DataZ, 0);
            TrySetTwoDimArray(DataColor, 1);
            if (DataTriIndices != null) TrySetOneDimStateArray(DataTriIndices, (int)FacStateDataTarget.FSDT_INDEX);
        }

        /// <summary>
        /// Does the destroy item.
        /// </summary>
        protected override void DoDestroyItem()
        {
            // Each field is copied to a local and then cleared, so a second call finds null and
            // does nothing. The chart object is destroyed by its Id before the data holders are
            // disposed, and the base class runs last.
            WP_Fac3DSurface t_3dSurf = m_WPFac3DSurface;
            if (t_3dSurf != null)
            {
                m_pWCD.DestroyObject(t_3dSurf.Id());
                m_WPFac3DSurface = null;
            }
            { IDisposable t_3dSurfData = m_3DSurfaceData; if (t_3dSurfData != null) { t_3dSurfData.Dispose(); m_3DSurfaceData = null; } }
            { IDisposable t_3dSurf2DimData = m_3DSurface2DimData; if (t_3dSurf2DimData != null) { t_3dSurf2DimData.Dispose(); m_3DSurface2DimData = null; } }
            base.DoDestroyItem();
        }


        /// <summary>
        /// Updates the surface style.
        /// </summary>
        protected void UpdateSurfaceStyle()
        {
            // The resource name includes Name, so two surfaces do not share one style resource.
            // The pen is created once and updated in place on later calls. Without a fill colour
            // no pen is built or registered.
            if (SurfaceFillColor != null)
            {
                String resname = "StyleSurface_3DSurface_" + this.Name;

                if (m_WCDSurfaceStyle == null)
                {
                    m_WCDSurfaceStyle = new WCDPen();
                }
                    // Fill and outline use the same brush, and the thickness is fixed at 1
                    // whatever other properties say.
                    m_WCDSurfaceStyle.BackgroundBrush = this.SurfaceFillColor;
                    m_WCDSurfaceStyle.Brush = this.SurfaceFillColor;
                    m_WCDSurfaceStyle.Thickness = 1;
                CheckAddReferencedResource(m_WCDSurfaceStyle, resname);

                // These update methods use m_WPFac3DSurface without a null check, so they may only
                // run once the surface object exists.
                m_WPFac3DSurface.GetSP3DSurface().op_MemberSelection().SetSurfaceFillStyle(resname);
            }
            else
            {
                m_WPFac3DSurface.GetSP3DSurface().op_MemberSelection().SetSurfaceFillStyle("");
            }
        }

        /// <summary>
        /// Updates the symbol style.
        /// </summary>
        protected void UpdateSymbolStyle()
        {
            if (SymbolFillColor != null)
            {
                String resname = "StyleSymbol_3DSurface_" + this.Name;

                if (m_WCDSymbolStyle == null)
                {
                    m_WCDSymbolStyle = new WCDPen();
                }
                    m_WCDSymbolStyle.BackgroundBrush = this.SymbolFillColor;
                    m_WCDSymbolStyle.Brush = this.SymbolFillColor;
                    m_WCDSymbolStyle.Thickness = 1;
                CheckAddReferencedResource(m_WCDSymbolStyle, resname);

                m_WPFac3DSurface.GetSP3DSurface().op_MemberSelection().SetSymbolStyle(resname);
            }
            else
            {
                m_WPFac3DSurface.GetSP3DSurface().op_MemberSelection().SetSymbolStyle("");
            }
        }

        /// <summary>
        /// Updates the mesh style.
        /// </summary>
        protected void UpdateMeshStyle()
        {
            // A custom mesh pen is built when a colour is set or the thickness exceeds 1. With the
            // default thickness of 1.0 and no colour, both mesh directions keep the shared
            // "StyleLine_3DMesh" style. A thickness below 1 without a colour also keeps it.
            if (MeshLineColor != null || MeshThickness > 1)
            {
                String resname = "StyleMesh_3DSurface_" + this.Name;

                if (m_WCDMeshStyle == null)
                    m_WCDMeshStyle = new WCDPen();

                if (MeshLineColor != null)
                {
                    m_WCDMeshStyle.BackgroundBrush = this.MeshLineColor;
                    m_WCDMeshStyle.Brush = this.MeshLineColor;
                }
                else
                {
                    // When no colour is set, only the thickness differs from the shared mesh
                    // style. The colour is copied from that style so the lines keep their look.
                    WP_StyleResource meshStyle = new WP_StyleResource("StyleLine_3DMesh", (CChartDisplay)m_pWCD);
                    // Fallback when the shared style is not valid. 0xff000000 unpacks to alpha 255
                    // and red, green and blue 0, which is opaque black.
                    uint axisLineColor = 0xff000000u;
                    if (meshStyle.IsValid())
                        axisLineColor = meshStyle.GetForeground().GetColorAsInt();
                    // The uint is packed as ARGB with alpha in the high byte. Each shift moves one
                    // channel into the low byte, and the byte cast keeps only those 8 bits. For
                    // example, 0x80FF8000 gives A 128, R 255, G 128, B 0.
                    Color color = Color.FromArgb((byte)(axisLineColor >> 24),
                                                 (byte)(axisLineColor >> 16),
                                                 (byte)(axisLineColor >> 8),
                                                 (byte)(axisLineColor >> 0));
                    m_WCDMeshStyle.Brush = new SolidColorBrush(color);
                    // Line and background share one brush object.
                    m_WCDMeshStyle.BackgroundBrush = m_WCDMeshStyle.Brush;
                }
 
                // The thickness is applied in both branches, so a custom colour with the default
                // thickness still gets 1.0.
                m_WCDMeshStyle.Thickness = this.MeshThickness;
                CheckAddReferencedResource(m_WCDMeshStyle, resname);

                // Both mesh directions, 0 and 1, always receive the same style name. MeshMode0 and
                // MeshMode1 can differ, but their line style cannot.
                m_WPFac3DSurface.GetSP3DSurface().op_MemberSelection().SetMeshLineStyle(0, resname);
                m_WPFac3DSurface.GetSP3DSurface().op_MemberSelection().SetMeshLineStyle(1, resname);
            }
            else
            {
                m_WPFac3DSurface.GetSP3DSurface().op_MemberSelection().SetMeshLineStyle(0, "StyleLine_3DMesh");
                m_WPFac3DSurface.GetSP3DSurface().op_MemberSelection().SetMeshLineStyle(1, "StyleLine_3DMesh");
            }
        }

        /// <summary>
        /// Updates the user triangle style.
        /// </summary>
        protected void UpdateUserTriangleStyle()
        {
            // Here any thickness other than exactly 1.0 leads to a custom pen, so values below 1
            // are applied as well. The comparison is exact, so 1.0000001 counts as changed.
            if (UserTriangleLineColor != null || UserTriangleLineThickness != 1.0)
            {
                String resname = "StyleLine_3DSurface_UserTriangle_" + this.Name;

                if (m_WCDUserTriangleStyle == null)
                    m_WCDUserTriangleStyle = new WCDPen();

                if (UserTriangleLineColor != null)
                {
                    m_WCDUserTriangleStyle.BackgroundBrush = this.UserTriangleLineColor;
                    m_WCDUserTriangleStyle.Brush = this.UserTriangleLineColor;
                }
                else
                {
                    // The colour is taken from the shared user-triangle style, or is opaque black
                    // if that style is not valid. Unpacking works as in UpdateMeshStyle.
                    WP_StyleResource userTriangleStyle = new WP_StyleResource("StyleLine_3DSurface_UserTriangle", (CChartDisplay)m_pWCD);
                    uint axisLineColor = 0xff000000u;
                    if (userTriangleStyle.IsValid())
                        axisLineColor = userTriangleStyle.GetForeground().GetColorAsInt();
                    Color color = Color.FromArgb((byte)(axisLineColor >> 24),
                                                 (byte)(axisLineColor >> 16),
                                                 (byte)(axisLineColor >> 8),
                                                 (byte)(axisLineColor >> 0));
                    m_WCDUserTriangleStyle.Brush = new SolidColorBrush(color);
                    m_WCDUserTriangleStyle.BackgroundBrush = m_WCDUserTriangleStyle.Brush;
                }

                // The thickness is set after the colour branch, so it applies whether the colour
                // came from the property or from the shared style.
                m_WCDUserTriangleStyle.Thickness = this.UserTriangleLineThickness;
                CheckAddReferencedResource(m_WCDUserTriangleStyle, resname);

                m_WPFac3DSurface.GetSP3DSurface().op_MemberSelection().SetUserTriangleLineStyle(resname);
            }
            else
                m_WPFac3DSurface.GetSP3DSurface().op_MemberSelection().SetUserTriangleLineStyle("StyleLine_3DSurface_UserTriangle");
        }

        /// <summary>
        /// Gets the type of the first collection entry.
        /// </summary>
        /// <param name="Data">The data.</param>
        /// <returns>Type.</returns>
        private Type GetTypeOfFirstCollectionEntry(IEnumerable Data)
        {
            // Returns null for an empty sequence. Callers treat that as an unsupported type.
            IEnumerator et = Data.GetEnumerator();
            if (et.MoveNext())
            {
                return et.Current.GetType();
            }
            return null;
        }
        /// <summary>
        /// Tries the set one dim array.
        /// </summary>
        /// <param name="Data">The data.</param>
        /// <param name="iDataAxis">The i data axis.</param>
        /// <returns><c>true</c> if the data type is supported, <c>false</c> otherwise.</returns>
        private bool TrySetOneDimArray(IEnumerable Data, int iDataAxis)
        {
            // Arrays are matched by exact element type. Only double[], float[] and short[] are
            // accepted. Any other array, such as int[], returns false without its elements being
            // looked at. Array covariance does not apply to value types, so IsAssignableFrom acts
            // as an exact type test here.
            if (typeof(Array).IsAssignableFrom(Data.GetType()))
            {
                if (typeof(Double[]).IsAssignableFrom(Data.GetType()))
                {
                    // Every accepted type takes the same call. The type checks only decide whether
                    // the collection is accepted, not how it is passed on.
                    Provide3DSurfaceData();
                    m_3DSurfaceData.SetCollection(Data, iDataAxis);
                }
                else if (typeof(Single[]).IsAssignableFrom(Data.GetType()))
                {
                    Provide3DSurfaceData();
                    m_3DSurfaceData.SetCollection(Data, iDataAxis);
                }
                else if (typeof(Int16[]).IsAssignableFrom(Data.GetType()))
                {
                    Provide3DSurfaceData();
                    m_3DSurfaceData.SetCollection(Data, iDataAxis);
                }
                else
                    return false;
            }
            else
            {
                // Non-array collections are accepted when they implement IList of double, float or
                // short. Otherwise the type of the first element decides.
                if (Data is IList<Double>)
                {
                    Provide3DSurfaceData();
                    m_3DSurfaceData.SetCollection(Data, iDataAxis);
                }
                else if (Data is IList<Single>)
                {
                    Provide3DSurfaceData();
                    m_3DSurfaceData.SetCollection(Data, iDataAxis);
                }
                else if (Data is IList<Int16>)
                {
                    Provide3DSurfaceData();
                    m_3DSurfaceData.SetCollection(Data, iDataAxis);
                }
                else if (GetTypeOfFirstCollectionEntry(Data) != null)
                {
                    // The boxed first element decides for the whole collection, and later elements
                    // are not checked. Because these are value types, an int element does not
                    // count as a double. An empty collection gives null here and is rejected.
                    Type collType = GetTypeOfFirstCollectionEntry(Data);

                    if (typeof(Double).IsAssignableFrom(collType))
                    {
                        Provide3DSurfaceData();
                        m_3DSurfaceData.SetCollection(Data, iDataAxis);
                    }
                    else if (typeof(Single).IsAssignableFrom(collType))
                    {
                        Provide3DSurfaceData();
                        m_3DSurfaceData.SetCollection(Data, iDataAxis);
                    }
                    else if (typeof(Int16).IsAssignableFrom(collType))
                    {
                        Provide3DSurfaceData();
                        m_3DSurfaceData.SetCollection(Data, iDataAxis);
                    }
                    else
                        return false;
                }
                else
                    return false;
            }
            return true;
        }

        /// <summary>
        /// Tries the set two dim array.
        /// </summary>
        /// <param name="Data">The data.</param>
        /// <param name="iDataAxis">The i data axis.</param>
        /// <returns><c>true</c> if data was given, <c>false</c> otherwise.</returns>
        private bool TrySetTwoDimArray(Array Data, int iDataAxis)
        {
            if (Data == null)
                return false;

            // Double, float and short grids go to the two-dimensional data holder. Byte grids go
            // to the other holder through SetCollection2D. A null grid returns false before any
            // holder is created.
            if (typeof(Double[,]).IsAssignableFrom(Data.GetType()))
            {
                Provide3DSurface2dimData();
                m_3DSurface2DimData.Set2DimCollection(Data, iDataAxis);
            }
            else if (typeof(Single[,]).IsAssignableFrom(Data.GetType()))
            {
                Provide3DSurface2dimData();
                m_3DSurface2DimData.Set2DimCollection(Data, iDataAxis);
            }
            else if (typeof(Int16[,]).IsAssignableFrom(Data.GetType()))
            {
                Provide3DSurface2dimData();
                m_3DSurface2DimData.Set2DimCollection(Data, iDataAxis);
            }
            else if (typeof(Byte[,]).IsAssignableFrom(Data.GetType()))
            {
                Provide3DSurfaceData();
                m_3DSurfaceData.SetCollection2D(Data, iDataAxis);
            }
            else
            {
                if (iDataAxis == 0)
                    TrySetOneDimArray(Data, 7);
                else if (iDataAxis == 1)
                    TrySetOneDimStateArray(DataColor, 2);
            }
            // True means a grid was given, not that its type was accepted. The results of the
            // calls in the final branch are not passed on.
            return true;
        }

        /// <summary>
        /// Tries the set one dim state array.
        /// </summary>
        /// <param name="Data">The data.</param>
        /// <param name="iDataAxis">The i data axis.</param>
        /// <returns><c>true</c> if the data type is supported, <c>false</c> otherwise.</returns>
        private bool TrySetOneDimStateArray(IEnumerable Data, int iDataAxis)
        {
            // State data as arrays must be exactly short[] or uint[]. Other collections qualify by
            // their IList type or, failing that, by the type of their first element, as for
            // coordinate data.
            if (typeof(Array).IsAssignableFrom(Data.GetType()))
            {
                if (typeof(Int16[]).IsAssignableFrom(Data.GetType()))
                {
                    Provide3DSurfaceData();
                    m_3DSurfaceData.SetStateCollection(Data, iDataAxis);
                }
                else if (typeof(UInt32[]).IsAssignableFrom(Data.GetType()))
                {
                    Provide3DSurfaceData();
                    m_3DSurfaceData.SetStateCollection(Data, iDataAxis);
                }
                else
                    return false;
            }
            else
            {
                if (Data is IList<Int16>)
                {
                    Provide3DSurfaceData();
                    m_3DSurfaceData.SetStateCollection(Data, iDataAxis);
                }
                else if (Data is IList<UInt32>)
                {
                    Provide3DSurfaceData();
                    m_3DSurfaceData.SetStateCollection(Data, iDataAxis);
                }
                else if (GetTypeOfFirstCollectionEntry(Data) != null)
                {
                    Type collType = GetTypeOfFirstCollectionEntry(Data);

                    if (typeof(Int16).IsAssignableFrom(collType))
                    {
                        Provide3DSurfaceData();
                        m_3DSurfaceData.SetStateCollection(Data, iDataAxis);
                    }
                    else if (typeof(UInt32).IsAssignableFrom(collType))
                    {
                        Provide3DSurfaceData();
                        m_3DSurfaceData.SetStateCollection(Data, iDataAxis);
                    }
                    else
                        return false;
                }
                else
                    return false;
            }
            return true;
        }

        /// <summary>
        /// Provide3s the d surface data.
        /// </summary>
        private void Provide3DSurfaceData()
        {
            // The holder is created lazily, at most once. It stays null while no surface object
            // exists or the chart display is null, so data can only reach the chart after the
            // surface has been created. Once created it is reused for every axis until
            // DoDestroyItem disposes it.
            if (m_3DSurfaceData == null && m_WPFac3DSurface != null)
            {
                WChartDisplay cd = m_pWCD;
                if (cd != null)
                    m_3DSurfaceData = new WP_FacData3DSurface(this.Name, (WChartDisplayCore)cd);
            }
        }

        /// <summary>
        /// Provide3s the d surface2 dim data.
        /// </summary>
        private void Provide3DSurface2dimData()
        {
            // Same rule for the two-dimensional holder, which is created and disposed
            // independently of the other one.
            if (m_3DSurface2DimData == null && m_WPFac3DSurface != null)
            {
                WChartDisplay cd = m_pWCD;
                if (cd != null)
                    m_3DSurface2DimData = new WP_FacData2Dim3DSurface(this.Name, (WChartDisplayCore)cd);
            }
        }

        /// <summary>
        /// The m_WP fac3 d surface
        /// </summary>
        private WP_Fac3DSurface m_WPFac3DSurface;
        /// <summary>
        /// The m_3 d surface data
        /// </summary>
        private WP_FacData3DSurface m_3DSurfaceData;
        /// <summary>
        /// The m_3 d surface2 dim data
        /// </summary>
        private WP_FacData2Dim3DSurface m_3DSurface2DimData;
        /// <summary>
        /// The m_my chart GUI data
        /// </summary>
        private WIFacGuiData m_myChartGuiData;
        /// <summary>
        /// The m_b prop update in progress
        /// </summary>
        private bool m_bPropUpdateInProgress;

        /// <summary>
        /// The pens are created on first use and then reused, so the resource registered under a
        /// given name always receives the same pen object.
        /// </summary>
        private WCDPen m_WCDSurfaceStyle;
        private WCDPen m_WCDSymbolStyle;
        private WCDPen m_WCDMeshStyle;
        private WCDPen m_WCDUserTriangleStyle;

        /// <summary>
        /// Initializes static members of the <see cref="WFac3DSurface"/> class.
        /// </summary>
        static WFac3DSurface()
        {
            VisibleProperty = DependencyProperty.Register("Visible", typeof(bool), typeof(WFac3DSurface), new PropertyMetadata(true));
            // LegendTitle defaults to a single space, not an empty string.
            LegendTitleProperty = DependencyProperty.Register("LegendTitle", typeof(String), typeof(WFac3DSurface), new PropertyMetadata(" "));
            LegendGroupProperty = DependencyProperty.Register("LegendGroup", typeof(int), typeof(WFac3DSurface), new PropertyMetadata(0));
            LegendOrderValueProperty = DependencyProperty.Register("LegendOrderValue", typeof(int), typeof(WFac3DSurface), new PropertyMetadata(0));
            // StyleIndex defaults to -1.
            StyleIndexProperty = DependencyProperty.Register("StyleIndex", typeof(int), typeof(WFac3DSurface), new PropertyMetadata(-1));
            // The default range holds -10 as X and 10 as Y.
            Vector PhysRangDefault = new Vector(-10, 10);
            PhysicalValueRangeProperty = DependencyProperty.Register("PhysicalValueRange", typeof(Vector), typeof(WFac3DSurface), new PropertyMetadata(PhysRangDefault));

            SurfaceDrawModeProperty = DependencyProperty.Register("SurfaceDrawMode", typeof(Fac3DSurfaceDrawMode), typeof(WFac3DSurface), new PropertyMetadata(Fac3DSurfaceDrawMode.FSDM_SURFACE));
            SurfaceShowModeProperty = DependencyProperty.Register("SurfaceShowMode", typeof(Fac3DSurfaceShowMode), typeof(WFac3DSurface), new PropertyMetadata(Fac3DSurfaceShowMode.FSSM_SURFACE_OR_DOTS));
            CoordinateTypeProperty = DependencyProperty.Register("CoordinateType", typeof(FacCoordinateType), typeof(WFac3DSurface), new PropertyMetadata(FacCoordinateType.FCT_CARTESIAN));
            ScaleType0Property = DependencyProperty.Register("ScaleType0", typeof(FacScaleType), typeof(WFac3DSurface), new PropertyMetadata(FacScaleType.FST_LIN));
            ScaleType1Property = DependencyProperty.Register("ScaleType1", typeof(FacScaleType), typeof(WFac3DSurface), new PropertyMetadata(FacScaleType.FST_LIN));
            ScaleType2Property = DependencyProperty.Register("ScaleType2", typeof(FacScaleType), typeof(WFac3DSurface), new PropertyMetadata(FacScaleType.FST_LIN));
            MeshMode0Property = DependencyProperty.Register("MeshMode0", typeof(Fac3DSurfaceMeshMode), typeof(WFac3DSurface), new PropertyMetadata(Fac3DSurfaceMeshMode.FMM_NONE));
            MeshMode1Property = DependencyProperty.Register("MeshMode1", typeof(Fac3DSurfaceMeshMode), typeof(WFac3DSurface), new PropertyMetadata(Fac3DSurfaceMeshMode.FMM_NONE));
            // Brush properties default to null, so the style update methods take their fallback
            // branches until a colour is set.
            SurfaceFillColorProperty = DependencyProperty.Register("SurfaceFillColor", typeof(SolidColorBrush), typeof(WFac3DSurface), new PropertyMetadata(null));
            SymbolSizeProperty = DependencyProperty.Register("SymbolSize", typeof(double), typeof(WFac3DSurface), new PropertyMetadata(0.0));
            SymbolFillColorProperty = DependencyProperty.Register("SymbolFillColor", typeof(SolidColorBrush), typeof(WFac3DSurface), new PropertyMetadata(null));
            MeshLineColorProperty = DependencyProperty.Register("MeshLineColor", typeof(SolidColorBrush), typeof(WFac3DSurface), new PropertyMetadata(null));
            // A default thickness of 1.0 is exactly what UpdateMeshStyle treats as unchanged, so a
            // new item keeps the shared mesh style.
            MeshThicknessProperty = DependencyProperty.Register("MeshThickness", typeof(double), typeof(WFac3DSurface), new PropertyMetadata(1.0));
            UserTriangleLineColorProperty = DependencyProperty.Register("UserTriangleLineColor", typeof(SolidColorBrush), typeof(WFac3DSurface), new PropertyMetadata(null));
            // A default of 1.0 matches the exact test in UpdateUserTriangleStyle, so a new item
            // keeps the shared user-triangle style.
            UserTriangleLineThicknessProperty = DependencyProperty.Register("UserTriangleLineThickness", typeof(double), typeof(WFac3DSurface), new PropertyMetadata(1.0));
            DataXProperty = DependencyProperty.Register("DataX", typeof(IEnumerable), typeof(WFac3DSurface), new PropertyMetadata(null));
            // One Vector serves as the default for both start-step properties. Vector is a struct,
            // so each property holds its own copy.
            Vector DefaultStart = new Vector(0, 0);
            DataXStartStepProperty = DependencyProperty.Register("DataXStartStep", typeof(Vector), typeof(WFac3DSurface), new PropertyMetadata(DefaultStart));
            DataYProperty = DependencyProperty.Register("DataY", typeof(IEnumerable), typeof(WFac3DSurface), new PropertyMetadata(null));
            DataYStartStepProperty = DependencyProperty.Register("DataYStartStep", typeof(Vector), typeof(WFac3DSurface), new PropertyMetadata(DefaultStart));
            DataZProperty = DependencyProperty.Register("DataZ", typeof(Array), typeof(WFac3DSurface), new PropertyMetadata(null));
            DataColorProperty = DependencyProperty.Register("DataColor", typeof(Array), typeof(WFac3DSurface), new PropertyMetadata(null));
            DataTriIndicesProperty = DependencyProperty.Register("DataTriIndices", typeof(Array), typeof(WFac3DSurface), new PropertyMetadata(null));
            CurrentIndexProperty = DependencyProperty.Register("CurrentIndex", typeof(int), typeof(WFac3DSurface), new PropertyMetadata(0));
            SelectStateProperty = DependencyProperty.Register("SelectState", typeof(int), typeof(WFac3DSurface), new PropertyMetadata(0));
            // The defaults are written as (double)0 because boxing a plain 0 would give an int. A
            // default whose type does not match the registered double type makes Register throw.
            CurrentXProperty = DependencyProperty.Register("CurrentX", typeof(double), typeof(WFac3DSurface), new PropertyMetadata((double)0));
            CurrentYProperty = DependencyProperty.Register("CurrentY", typeof(double), typeof(WFac3DSurface), new PropertyMetadata((double)0));
            CurrentZProperty = DependencyProperty.Register("CurrentZ", typeof(double), typeof(WFac3DSurface), new PropertyMetadata((double)0));
            EditRequestXProperty = DependencyProperty.Register("EditRequestX", typeof(double), typeof(WFac3DSurface), new PropertyMetadata((double)0));
            EditRequestYProperty = DependencyProperty.Register("EditRequestY", typeof(double), typeof(WFac3DSurface), new PropertyMetadata((double)0));
            EditRequestZProperty = DependencyProperty.Register("EditRequestZ", typeof(double), typeof(WFac3DSurface), new PropertyMetadata((double)0));
        }
    }
}
