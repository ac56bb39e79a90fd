/*
 * Wraps one display object of a chart display as typed getters, setters and .NET events. The
 * constructor builds a WFacGuiData for the display and id. It connects a WFacGuiDataCallback
 * holding this instance and keeps the data object only when IsValid succeeds. Every accessor and
 * the change dispatcher test that stored reference, so an invalid or disposed object reads as
 * defaults, ignores writes and raises nothing. Change notifications enter through
 * GuiDataChangedImpl, which maps the changed sub item to one event and re-reads the current value
 * through the matching getter.
 */
using System.Windows.Forms;

namespace DordeNia
{
    public class WFacGuiDataDisplayObject : WFacGuiDataImpl
    {
        /// <summary>
        /// PosChanged and PosEditRequest share one handler type: each argument carries a
        /// DOChangedPos tag, so a single handler receives X, Y and Z changes and must switch on
        /// that tag to tell them apart.
        /// </summary>
        public event DOIndexChangedHandler CurrentIndexChanged;
        public event DOPosChangedHandler PosChanged;
        public event DOPosChangedHandler PosEditRequest;
        public event DOEnableChangedHandler EnableChanged;
        public event DOIndexChangedHandler SelectionChanged;
        public event DOReferencedTraceChangedHandler ReferencedTraceChanged;
        public event DOOutsideViewChangedHandler OutsideViewChanged;

        /// <summary>
        /// Null when the data object was invalid at construction or after disposal; every member
        /// tests it before use and falls back to a default.
        /// </summary>
        private WIFacGuiData m_pGuiDataObject;
        /// <summary>
        /// Created even when the data object is invalid, so disposal always has a callback object
        /// to release.
        /// </summary>
        private WFacGuiDataCallback m_pFacGuiDataCallbackObject;

        /// <summary>
        /// Watches the display object sId (a marker, cursor or curve) of the chart display pWCD:
        /// the events report changes of its position, index, enable state and referenced trace.
        /// </summary>
        public WFacGuiDataDisplayObject(WChartDisplay pWCD, string sId)
        {
            // Built before the validity test; an invalid instance is neither connected nor kept,
            // leaving the wrapper permanently unbound.
            WFacGuiData pGuiData = new WFacGuiData(pWCD, sId);
            m_pFacGuiDataCallbackObject = new WFacGuiDataCallback(this);
            if (pGuiData.IsValid())
            {
                // Connecting happens before the reference is stored on the next line, so
                // GuiDataChangedImpl ignores any change reported until that assignment completes.
                pGuiData.Connect(m_pFacGuiDataCallbackObject, 0);
                m_pGuiDataObject = pGuiData;
            }
            else
            {
                m_pGuiDataObject = null;
            }
        }

        private void GuiDataDisplayObjectDelete()
        {
            // Cleared before the callback is disposed, so getters already return defaults and
            // GuiDataChangedImpl raises nothing while and after the callback goes away.
            m_pGuiDataObject = null;

            if (m_pFacGuiDataCallbackObject != null)
            {
                m_pFacGuiDataCallbackObject.Dispose();
            }
            m_pFacGuiDataCallbackObject = null;
        }

        // WIFacGuiData content
        public int	GetCurrentIndex(){
	        // The current index lives in the SCALE_LIMITS sub item; the -1 returned when unbound
	        // cannot be told apart from a stored -1.
	        if( m_pGuiDataObject != null){
                return m_pGuiDataObject.GetIntValue(GuiDataSubItem.SCALE_LIMITS);
	        }
            return -1;
        }

        /// <summary>
        /// Writes the SCALE_LIMITS sub item; when unbound the value is silently dropped.
        /// </summary>
        public void	SetCurrentIndex(int iCurrentIndex)
        {
	        if( m_pGuiDataObject != null)
            {
                m_pGuiDataObject.SetData(GuiDataSubItem.SCALE_LIMITS, iCurrentIndex);
	        }
        }

        /// <summary>
        /// X is read from COORDSYS_VIEWPORT_Y, Y from COORDSYS_VIEWPORT_Z and Z from
        /// COORDSYS_ZOOMSTATE. The Pos*Limits methods and GuiDataChangedImpl use the same mapping,
        /// so change all of them together. Returns -1.0 when unbound.
        /// </summary>
        public double GetPosX()
        {
            if (m_pGuiDataObject != null)
            {
                return m_pGuiDataObject.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Y);
            }
            return -1.0;
        }

        public double GetPosY()
        {
            if (m_pGuiDataObject != null)
            {
                return m_pGuiDataObject.GetDoubleValue(GuiDataSubItem.COORDSYS_VIEWPORT_Z);
            }
            return -1.0;
        }

        public double GetPosZ()
        {
            if (m_pGuiDataObject != null)
            {
                return m_pGuiDataObject.GetDoubleValue(GuiDataSubItem.COORDSYS_ZOOMSTATE);
            }
            return -1.0;
        }

        /// <summary>
        /// Edit request positions come from their own DISPLAYOBJECT_*_EDIT_REQUEST sub items,
        /// separate from the actual position, and are announced through PosEditRequest rather than
        /// PosChanged.
        /// </summary>
        public double GetEditRequestPosX()
        {
            if (m_pGuiDataObject != null)
            {
                return m_pGuiDataObject.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_X_EDIT_REQUEST);
            }
            return -1.0;
        }

        public double GetEditRequestPosY()
        {
            if (m_pGuiDataObject != null)
            {
                return m_pGuiDataObject.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_Y_EDIT_REQUEST);
            }
            return -1.0;
        }

        public double GetEditRequestPosZ()
        {
            if (m_pGuiDataObject != null)
            {
                return m_pGuiDataObject.GetDoubleValue(GuiDataSubItem.DISPLAYOBJECT_DATA_Z_EDIT_REQUEST);
            }
            return -1.0;
        }

        /// <summary>
        /// Unbound reads as disabled.
        /// </summary>
        public bool	GetEnable()
        {
	        if( m_pGuiDataObject != null){
                return m_pGuiDataObject.GetBoolValue(GuiDataSubItem.DISPLAYOBJECT_ENABLE);
	        }
            return false;
        }

        public void	SetEnable(bool bEnable)
        {
            if (m_pGuiDataObject != null)
            {
                m_pGuiDataObject.SetData(GuiDataSubItem.DISPLAYOBJECT_ENABLE, bEnable);
	        }
        }

        /// <summary>
        /// Reads DISPLAYOBJECT_SELECT; -1 when unbound, matching GetCurrentIndex.
        /// </summary>
        public int	GetSelectIndex()
        {
	        if( m_pGuiDataObject != null){
                return m_pGuiDataObject.GetIntValue(GuiDataSubItem.DISPLAYOBJECT_SELECT);
	        }
            return -1;
        }

        /// <summary>
        /// When unbound this returns an empty string. When bound it returns whatever GetData leaves
        /// in the local, which starts as null.
        /// </summary>
        public string	GetReferendedTrace()
        {
	        if( m_pGuiDataObject != null){
	            string strReferendedTrace = null;
	            m_pGuiDataObject.GetData(GuiDataSubItem.DISPLAYOBJECT_REFTRACE, ref strReferendedTrace);

                return strReferendedTrace;
            }
	        return "";
        }

        public void	SetReferendedTrace(string sRefTrace)
        {
	        if( m_pGuiDataObject != null){
                m_pGuiDataObject.SetData(GuiDataSubItem.DISPLAYOBJECT_REFTRACE, sRefTrace);
	        }
        }

        /// <summary>
        /// Unbound reads as false, the same as an object inside the view.
        /// </summary>
        public bool GetOutsideView()
        {
	        if( m_pGuiDataObject != null){
                return m_pGuiDataObject.GetBoolValue(GuiDataSubItem.DISPLAYOBJECT_OUTSIDE_VIEW);
            }

            return false;
        }

        /// <summary>
        /// Passes a fixed resolution of 1e-21 and false as the last argument. The sub item follows
        /// the same X-to-COORDSYS_VIEWPORT_Y mapping as GetPosX.
        /// </summary>
        public void SetPosXLimits(double dPosXLowerLimit, double dPosXUpperLimit)
        {
            if (m_pGuiDataObject != null)
            {
                m_pGuiDataObject.SetDataLimits(GuiDataSubItem.COORDSYS_VIEWPORT_Y, dPosXLowerLimit, dPosXUpperLimit, 1e-21, false);
            }
        }

        /// <summary>
        /// Returns the result of GetDataLimits, or false when unbound; in the unbound case the ref
        /// arguments keep the caller's values.
        /// </summary>
        public bool GetPosXLimits(ref double dPosXLowerLimit, ref double dPosXUpperLimit)
        {
            if (m_pGuiDataObject != null)
            {
                // The resolution and the flag serve only as call arguments and are discarded
                // afterwards; only the two limits reach the caller.
                double dResolution = 1e-21;
                bool bSupported = false;
                return m_pGuiDataObject.GetDataLimits(GuiDataSubItem.COORDSYS_VIEWPORT_Y, ref dPosXLowerLimit, ref dPosXUpperLimit, ref dResolution, ref bSupported);
            }
            return false;
        }

        public void SetPosYLimits(double dPosYLowerLimit, double dPosYUpperLimit)
        {
            if (m_pGuiDataObject != null)
            {
                m_pGuiDataObject.SetDataLimits(GuiDataSubItem.COORDSYS_VIEWPORT_Z, dPosYLowerLimit, dPosYUpperLimit, 1e-21, false);
            }
        }

        public bool GetPosYLimits(ref double dPosYLowerLimit, ref double dPosYUpperLimit)
        {
            if (m_pGuiDataObject != null)
            {
                double dResolution = 1e-21;
                bool bSupported = false;
		        return m_pGuiDataObject.GetDataLimits(GuiDataSubItem.COORDSYS_VIEWPORT_Z, ref dPosYLowerLimit, ref dPosYUpperLimit, ref dResolution, ref bSupported);
            }
            return false;
        }

        public void SetPosZLimits(double dPosZLowerLimit, double dPosZUpperLimit)
        {
            if (m_pGuiDataObject != null)
            {
                m_pGuiDataObject.SetDataLimits(GuiDataSubItem.COORDSYS_ZOOMSTATE, dPosZLowerLimit, dPosZUpperLimit, 1e-21, false);
            }
        }

        public bool GetPosZLimits(ref double dPosZLowerLimit, ref double dPosZUpperLimit)
        {
            if (m_pGuiDataObject != null)
            {
                double dResolution = 1e-21;
                bool bSupported = false;
                return m_pGuiDataObject.GetDataLimits(GuiDataSubItem.COORDSYS_ZOOMSTATE, ref dPosZLowerLimit, ref dPosZUpperLimit, ref dResolution, ref bSupported);
            }
            return false;
        }

        /// <summary>
        /// The raise_ helpers pass the caller's sender through unchanged, whereas
        /// GuiDataChangedImpl always sends this. They invoke the event field directly after the
        /// null test, unlike the local copy taken in GuiDataChangedImpl.
        /// </summary>
        protected void raise_CurrentIndexChanged(object value0, DOIndexChangedArgs value1)
        {
            if (CurrentIndexChanged != null)
            {
                CurrentIndexChanged(value0, value1);
            }
        }
        protected void raise_PosChanged(object value0, DOPosChangedArgs value1)
        {
            if (PosChanged != null)
            {
                PosChanged(value0, value1);
            }
        }
        protected void raise_PosEditRequest(object value0, DOPosChangedArgs value1)
        {
            if (PosEditRequest != null)
            {
                PosEditRequest(value0, value1);
            }
        }
        protected void raise_EnableChanged(object value0, DOEnableChangedArgs value1)
        {
            if (EnableChanged != null)
            {
                EnableChanged(value0, value1);
            }
        }
        protected void raise_SelectionChanged(object value0, DOIndexChangedArgs value1)
        {
            if (SelectionChanged != null)
            {
                SelectionChanged(value0, value1);
            }
        }
        protected void raise_ReferencedTraceChanged(object value0, DOReferencedTraceChangedArgs value1)
        {
            if (ReferencedTraceChanged != null)
            {
                ReferencedTraceChanged(value0, value1);
            }
        }
        protected void raise_OutsideViewChanged(object value0, DOOutsideViewChangedArgs value1)
        {
            if (OutsideViewChanged != null)
            {
                OutsideViewChanged(value0, value1);
            }
        }

        /// <summary>
        /// Each handled sub item produces one event whose argument is built from a fresh getter
        /// read rather than from pIGuiData; pIGuiData and iCallerCookie are not used. Example: a
        /// change of COORDSYS_ZOOMSTATE raises PosChanged with DOChangedPos.PosZ and the value
        /// returned by GetPosZ. Sub items absent from the switch raise nothing.
        /// </summary>
        internal override void GuiDataChangedImpl(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie)
        {
	        // Skips every notification once the reference has been cleared by disposal or was
	        // never stored.
	        if (m_pGuiDataObject != null)
	        {
		        switch (eSubItem)
		        {
		        case GuiDataSubItem.SCALE_LIMITS:
			        {
				        DOIndexChangedArgs evIndexChanged = new DOIndexChangedArgs(GetCurrentIndex());
				        // The delegate is copied to a local so that a handler removed between the
				        // null test and the call cannot leave a null delegate to invoke; every
				        // case below follows this pattern.
				        DOIndexChangedHandler ev = CurrentIndexChanged;
                        
                        if( ev != null ){
					        ev(this, evIndexChanged);
                        }
			        }
                    break;
		        // Viewport Y is reported as the X position, consistent with GetPosX.
		        case GuiDataSubItem.COORDSYS_VIEWPORT_Y:
			        {
				        DOPosChangedArgs evPosChangedX = new DOPosChangedArgs(DOChangedPos.PosX, GetPosX());
				        DOPosChangedHandler ev = PosChanged;
                        if( ev != null){
					        ev(this, evPosChangedX);
                        }
			        }
                    break;
		        // Viewport Z is reported as the Y position, consistent with GetPosY.
		        case GuiDataSubItem.COORDSYS_VIEWPORT_Z:
			        {
				        DOPosChangedArgs evPosChangedY = new DOPosChangedArgs(DOChangedPos.PosY, GetPosY());
				        DOPosChangedHandler ev = PosChanged;
                        if( ev != null){
                            ev(this, evPosChangedY);
                        }
			        }
                    break;
		        // Zoom state is reported as the Z position, consistent with GetPosZ.
		        case GuiDataSubItem.COORDSYS_ZOOMSTATE:
			        {
				        DOPosChangedArgs evPosChangedZ = new DOPosChangedArgs(DOChangedPos.PosZ, GetPosZ());
                        DOPosChangedHandler ev = PosChanged;
                        if( ev != null){
					        ev(this, evPosChangedZ);
                        }
			        }
                    break;
		        case GuiDataSubItem.DISPLAYOBJECT_DATA_X_EDIT_REQUEST:
			        {
				        DOPosChangedArgs evPosEditRequestX = new DOPosChangedArgs(DOChangedPos.EditRequestPosX, GetEditRequestPosX());
                        DOPosChangedHandler ev = PosEditRequest;
                        if( ev != null){
					        ev(this, evPosEditRequestX);
                        }
			        }
                    break;
		        case GuiDataSubItem.DISPLAYOBJECT_DATA_Y_EDIT_REQUEST:
			        {
				        DOPosChangedArgs evPosEditRequestY = new DOPosChangedArgs(DOChangedPos.EditRequestPosY, GetEditRequestPosY());
                        DOPosChangedHandler ev = PosEditRequest;
                        if( ev != null){
					        ev(this, evPosEditRequestY);
                        }
			        }
                    break;
		        case GuiDataSubItem.DISPLAYOBJECT_DATA_Z_EDIT_REQUEST:
			        {
				        DOPosChangedArgs evPosEditRequestZ = new DOPosChangedArgs(DOChangedPos.EditRequestPosZ, GetEditRequestPosZ());
                        DOPosChangedHandler ev = PosEditRequest;
                        if( ev != null){
					        ev(this, evPosEditRequestZ);
                        }
			        }
                    break;
		        case GuiDataSubItem.DISPLAYOBJECT_ENABLE:
			        {
				        DOEnableChangedArgs evEnableChanged = new DOEnableChangedArgs(GetEnable());
                        DOEnableChangedHandler ev = EnableChanged;
                        if( ev != null){
					        ev(this, evEnableChanged);
                        }
			        }
                    break;

                // Enable requests are accepted but raise no event; only DISPLAYOBJECT_ENABLE
                // raises EnableChanged.
                case GuiDataSubItem.DISPLAYOBJECT_ENABLE_REQUEST:
                    break;
		        // Uses the same argument type as CurrentIndexChanged but raises the separate
		        // SelectionChanged event with the value from GetSelectIndex.
		        case GuiDataSubItem.DISPLAYOBJECT_SELECT:
			        {
				        DOIndexChangedArgs evSelectionChanged= new DOIndexChangedArgs(GetSelectIndex());
                        DOIndexChangedHandler ev = SelectionChanged;
                        if( ev != null){
					        ev(this, evSelectionChanged);
                        }
			        }
                    break;
		        case GuiDataSubItem.DISPLAYOBJECT_REFTRACE:
			        {
				        DOReferencedTraceChangedArgs evReferencedTrace = new DOReferencedTraceChangedArgs(GetReferendedTrace());
                        DOReferencedTraceChangedHandler ev = ReferencedTraceChanged;
                        if( ev != null){
					        ev(this, evReferencedTrace);
                        }
			        }
                    break;
		        case GuiDataSubItem.DISPLAYOBJECT_OUTSIDE_VIEW:
			        {
				        DOOutsideViewChangedArgs evOutsideView = new DOOutsideViewChangedArgs(GetOutsideView());
				        DOOutsideViewChangedHandler ev = OutsideViewChanged;
                        if( ev != null){
					        ev(this, evOutsideView);
                        }
			        }
                    break;
		        }
	        }
        }
        /// <summary>
        /// A termination notice is ignored here; the data object reference stays set until Dispose
        /// clears it.
        /// </summary>
        internal override void GuiDataTerminatedImpl(WIFacGuiData pIGuiData, int iCallerCookie)
        {
        }
        /// <summary>
        /// Both limit queries return false and leave their ref values untouched, so this object
        /// offers no minimum, maximum or resolution through the callback path; its limits are
        /// written through SetDataLimits instead.
        /// </summary>
        internal override bool GetMinMax_IntImpl(WIFacGuiData pIGuiData,GuiDataSubItem eSubItem,int iCallerCookie, ref int piMinimum, ref int piMaximum)
        {
	        return false;
        }
        internal override bool GetMinMaxRes_DoubleImpl(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie, ref double pdMinimum, ref double pdMaximum, ref double pdResolution)
        {
	        return false;
        }

        /// <summary>
        /// The attribute lets corrupted-state exceptions be handled within this method under .NET
        /// Framework, and the bool parameter is marshalled as a single byte.
        /// </summary>
        [System.Runtime.ExceptionServices.HandleProcessCorruptedStateExceptions]
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
	        bool A_0)
        {
	        // When disposing, the data reference and callback are released first, and the finally
	        // block makes base.Dispose(true) run even if that release throws. On the non-disposing
	        // path only the base class is called, and the callback is left alone.
	        if (A_0)
	        {
		        try
		        {
			        GuiDataDisplayObjectDelete();
		        }
		        finally
		        {
			        base.Dispose(true);
		        }
	        }
	        else
	        {
		        base.Dispose(false);
	        }
        }
    }
}
