namespace DordeNia
{
    /// <summary>
    /// Contract for turning user input into zooming, panning, scaling, marker moves and selection
    /// on a chart display. It also holds the settings that tune how that input behaves. The bool
    /// parameters and results that carry the U1 attribute are marshaled as one byte. Without the
    /// attribute they would use the default four-byte Win32 BOOL, which the workaround notes say
    /// fails with 'Cast is not valid'.
    /// </summary>
    public interface IChartDisplaySupplier
    {
        // standard methods
        global::DordeNia.CSmartPtr_CBaseObject_IBaseObject BaseObject();
        void SetChartDisplay(ref global::DordeNia.CChartDisplay pCD);
        /// <summary>
        /// Registers the counterpart that this supplier calls back into; its members are declared
        /// in IChartDisplaySupplierCallback below.
        /// </summary>
        void SetIChartDisplaySupplierCallback(ref global::DordeNia.IChartDisplaySupplierCallback pICDSupplierCallback);
        global::DordeNia.IInputDeviceEventHandling GetInputDeviceEventHandling();
        global::DordeNia.IDragDropHandling GetDragDropHandling();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool doPinchGesture(ref global::DordeNia.CPoint_float centerPoint, ref float fScaleFactor, ref global::DordeNia.GestureState eGestureState, ref global::DordeNia.ModifierKey eModifierKey);
        void SetSupplierState(global::DordeNia.SupplierState eSupplierState);
        global::DordeNia.SupplierState GetSupplierState();
        // object queries
        global::DordeNia.CSmartPtr_CBaseObject_IBaseObject FindBestObject(global::DordeNia.CPoint_float fPos, ref bool bCanHandleMouseMove, ref int iItemIdx);
        /// <summary>
        /// Same parameters and return type as FindBestObject. bCanHandleMouseMove and iItemIdx come
        /// back through ref, so C# requires the caller to assign both before the call.
        /// </summary>
        global::DordeNia.CSmartPtr_CBaseObject_IBaseObject FindAndStoreBestObject(global::DordeNia.CPoint_float fPos, ref bool bCanHandleMouseMove, ref int iItemIdx);
        /// <summary>
        /// The item index of the active object comes back through iItemIdx beside the returned
        /// pointer. Read both together, because an object id alone does not name the item.
        /// </summary>
        global::DordeNia.CSmartPtr_CBaseObject_IBaseObject GetActiveObject(ref int iItemIdx);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool FindCoordSystem(ref global::DordeNia.CSmartPtr_CCoordinateSystem_ICoordinateSystem spCoordSys, global::DordeNia.CPoint_float fPos);
        // parameter setter and getter methods
        void SetDefaultMouseMoveAction(global::DordeNia.MouseMoveAction eMouseMoveAction);
        global::DordeNia.MouseMoveAction GetDefaultMouseMoveAction();
        void SetMouseMoveAction(global::DordeNia.MouseMoveAction eMouseMoveAction);
        global::DordeNia.MouseMoveAction GetMouseMoveAction();
        void SetMouseWheelAction(global::DordeNia.MouseWheelAction eMouseWheelAction);
        global::DordeNia.MouseWheelAction GetMouseWheelAction();
        void SetPinchGestureAction(global::DordeNia.PinchGestureAction ePinchGestureAction);
        global::DordeNia.PinchGestureAction GetPinchGestureAction();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetEnableDoubleClickUndoZoom([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bEnableDoubleClickUndoZoom);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetEnableDoubleClickUndoZoom();
        void SetSelectionAlgorithm(global::DordeNia.SelectionAlgorithm eSelectionAlgorithm);
        global::DordeNia.SelectionAlgorithm GetSelectionAlgorithm();
        void SetSelectPositionTolerance(int iSelectPositionTolerance);
        int GetSelectPositionTolerance();
        void SetCaptureDistance(int iCaptureDistance);
        int GetCaptureDistance();
        void SetTraceAssignDecisionTime(int iTraceAssignDecisionTime);
        int GetTraceAssignDecisionTime();
        /// <summary>
        /// Takes separate X and Y thresholds in pixels. They are unsigned, so a negative distance
        /// cannot be passed; 0 is the smallest value that can be set.
        /// </summary>
        void SetMinPixelDistanceForMove(uint uMinPixelDistanceForMoveX, uint uMinPixelDistanceForMoveY);
        void GetMinPixelDistanceForMove(ref uint uMinPixelDistanceForMoveX, ref uint uMinPixelDistanceForMoveY);
        /// <summary>
        /// The first argument is named as a maximum and the second as a minimum, in this setter and
        /// in its getter. Match arguments by position, not by name.
        /// </summary>
        void SetPixelDistanceForDetachMarker(uint uMaxPixelDistanceForDetachX, uint uMinPixelDistanceForDetachY);
        void GetPixelDistanceForDetachMarker(ref uint uMaxPixelDistanceForDetachX, ref uint uMinPixelDistanceForDetachY);
        void SetMinMagnifyForZoom(double dMinMagnifyForZoom);
        double GetMinMagnifyForZoom();
        void SetMaxMagnifyLimit(double dMaxMagnifyLimit);
        double GetMaxMagnifyLimit();
        void SetWheelMagnifyFactor(double dWheelMagnifyFactor);
        double GetWheelMagnifyFactor();
        void SetZoomStartPolicy(global::DordeNia.ZoomStartPolicy eZoomStartPolicy);
        global::DordeNia.ZoomStartPolicy GetZoomStartPolicy();
        void SetMaxEventsPerSecond(uint uMaxEventsPerSecond);
        uint GetMaxEventsPerSecond();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetButtonUpDoesAccept([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bButtonUpDoesAccept);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetButtonUpDoesAccept();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetLimitViewportToScale([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bLimitViewportToScale);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetLimitViewportToScale();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetScalesAlwaysZoom([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bScalesAlwaysZoom);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetScalesAlwaysZoom();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetScalingDisablesAutoscale([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bScalingDisablesAutoscale);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetScalingDisablesAutoscale();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetScalingMoveAxisRegion([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bScalingMoveAxisRegionX, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bScalingMoveAxisRegionY);
        /// <summary>
        /// Unlike the setter above, these ref bools carry no U1 attribute.
        /// </summary>
        void GetScalingMoveAxisRegion(ref bool bScalingMoveAxisRegionX, ref bool bScalingMoveAxisRegionY);
        void SetZoomRect(string cZoomRectId);
        string GetZoomRect();
        void SetZoomDirection(global::DordeNia.ZoomDirection eZoomDirection);
        global::DordeNia.ZoomDirection GetZoomDirection();
        void SetZoomMultipleDiagrams(global::DordeNia.ZoomMultipleDiagrams eZoomMultipleDiagrams);
        global::DordeNia.ZoomMultipleDiagrams GetZoomMultipleDiagrams();
        /// <summary>
        /// The list goes by ref, so the implementation may assign a new list to the caller's
        /// variable. Read the variable again after the call instead of keeping an earlier
        /// reference.
        /// </summary>
        void SetZoomOverviewObjects(ref global::System.Collections.Generic.List<string> vZoomOverviewObjects);
        /// <summary>
        /// Results arrive through the ref list, which may be filled in place or replaced. Use the
        /// variable after the call, not an alias taken before it.
        /// </summary>
        void GetZoomOverviewObjects(ref global::System.Collections.Generic.List<string> vZoomOverviewObjects);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetClickZoomOverviewMovesViewport([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bClickZoomOverviewMovesViewport);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetClickZoomOverviewMovesViewport();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetAlignScalingSymbolsWithAxis([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bAlignWithAxis);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetAlignScalingSymbolsWithAxis();
        /// <summary>
        /// Each Set/Get symbol-list pair here passes List&lt;string&gt; by ref, like the zoom
        /// overview objects. After a Get, the caller's variable holds the result.
        /// </summary>
        void SetScalingSymbolsX(ref global::System.Collections.Generic.List<string> vScalingSymbolsX);
        void GetScalingSymbolsX(ref global::System.Collections.Generic.List<string> vScalingSymbolsX);
        void SetViewportSymbolsX(ref global::System.Collections.Generic.List<string> vViewportSymbolsX);
        void GetViewportSymbolsX(ref global::System.Collections.Generic.List<string> vViewportSymbolsX);
        void SetScalingSymbolsY(ref global::System.Collections.Generic.List<string> vScalingSymbolsY);
        void GetScalingSymbolsY(ref global::System.Collections.Generic.List<string> vScalingSymbolsY);
        void SetViewportSymbolsY(ref global::System.Collections.Generic.List<string> vViewportSymbolsY);
        void GetViewportSymbolsY(ref global::System.Collections.Generic.List<string> vViewportSymbolsY);
        void SetScalingSymbolsRadius(ref global::System.Collections.Generic.List<string> vScalingSymbolsRadius);
        void GetScalingSymbolsRadius(ref global::System.Collections.Generic.List<string> vScalingSymbolsRadius);
        void SetPanSymbol(string cPanSymbol);
        string GetPanSymbol();
        void SetPanSymbolHorizontal(string cPanSymbol);
        string GetPanSymbolHorizontal();
        void SetPanSymbolVertical(string cPanSymbol);
        string GetPanSymbolVertical();
        void SetAdditionalHSObject(string cHSObjectId);
        string GetAdditionalHSObject();
        void SetAdditionalTracePointMarker(string cHSObjectId);
        string GetAdditionalTracePointMarker();
        void SetAdditionalMarkerMoveHandle(string cHSObjectId);
        string GetAdditionalMarkerMoveHandle();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetEnableMarkerMoveHandleOnHover([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bEnableMarkerMoveHandleOnHover);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetEnableMarkerMoveHandleOnHover();
        void SetMarkerMoveHandleShowTime(int iMarkerMoveHandleShowTime);
        int GetMarkerMoveHandleShowTime();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetExternalMarkerMoveHandle(string cHSObjectId, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bVisible, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bStartFading);
        string GetActiveMarkerMoveHandle();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool HasActiveTimer();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool HasActiveMoveAction();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetLegendCurveUseOwnSymbol([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bLegendCurveUseOwnSymbol);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetLegendCurveUseOwnSymbol();
        void SetLegendDrawCurveOtherSymbol(string cSymbolResource);
        string GetLegendDrawCurveOtherSymbol();
        void SetLegendDrawCurveMode(global::DordeNia.CurveExportMode eCurveExportMode);
        global::DordeNia.CurveExportMode GetLegendDrawCurveMode();
        void SetDragIconSize(ref global::DordeNia.CQuantity qDragIconSize);
        global::DordeNia.CQuantity GetDragIconSize();
        void SetLegendBackgroundColor(ref global::DordeNia.CColor backgroundColor);
        global::DordeNia.CColor GetLegendBackgroundColor();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetUseScalingHelperRegions([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bUseScalingHelperRegions);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetUseScalingHelperRegions();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetScalingHelperRegions(ref global::DordeNia.CQuantity qLeft, ref global::DordeNia.CQuantity qTop, ref global::DordeNia.CQuantity qRight, ref global::DordeNia.CQuantity qBottom, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bMidRegionDoesPan);
        /// <summary>
        /// The four CQuantity values and bMidRegionDoesPan all come back through ref. The bool has
        /// no U1 attribute here, unlike the matching setter.
        /// </summary>
        void GetScalingHelperRegions(ref global::DordeNia.CQuantity qLeft, ref global::DordeNia.CQuantity qTop, ref global::DordeNia.CQuantity qRight, ref global::DordeNia.CQuantity qBottom, ref bool bMidRegionDoesPan);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetScalingHelperSections(double dSectionXMin, double dSectionXMax, double dSectionYMin, double dSectionYMax);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetScalingHelperSections(ref double dSectionXMin, ref double dSectionXMax, ref double dSectionYMin, ref double dSectionYMax);
        /// <summary>
        /// All results come back through ref: vCA, vPossibleTraces and pAlternateActiveObject. Pass
        /// the vPossibleTraces that comes back, unchanged, to TriggerContextAction, together with
        /// the chosen index.
        /// </summary>
        void GetPossibleContextActions(ref global::DordeNia.CPoint_float MousePos, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bIsInDropEvent, ref global::System.Collections.Generic.List<bool> vCA, ref global::System.Collections.Generic.List<string> vPossibleTraces, ref global::DordeNia.CSmartPtr_CBaseObject_IBaseObject pAlternateActiveObject);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool TriggerContextAction(global::DordeNia.ContextMenuActions eContextMenuAction, ref global::System.Collections.Generic.List<string> vPossibleTraces, int iTraceNumber);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetDragObjectsUseTextData([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bDragObjectsUseTextData);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetDragObjectsUseTextData();

        // keyboard interface
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetUseKeyboardFocus([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bUseKeyboardFocus);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetUseKeyboardFocus();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetKeyboardFocusObject(string pId, int iItemIdx);
        /// <summary>
        /// The focused object and its item index come back through ref as a pair, the same way
        /// GetActiveObject reports them.
        /// </summary>
        void GetKeyboardFocusObject(ref global::DordeNia.CSmartPtr_CBaseObject_IBaseObject spBaseObject, ref int iItemIdx);

        // object moving
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetObjectForPrepareMove(string pId, int iItemIdx, ref global::DordeNia.CPoint_float fPos);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetObjectForMove(string pId, int iItemIdx);
        /// <summary>
        /// Reports the object given to SetObjectForMove as a pointer plus item index through ref.
        /// Both must be read together.
        /// </summary>
        void GetObjectForMove(ref global::DordeNia.CSmartPtr_CBaseObject_IBaseObject spBaseObject, ref int iItemIdx);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool MoveObject(global::DordeNia.OperationState eOperationState, string cObjectId, int iItemIdx, float fPosX, float fPosY);

        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SelectObject(string cObjectId, int iItemIdx, int iSelectState);

        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool ZoomByRect(global::DordeNia.OperationState eOperationState, string cCoordSysId, float fPosX, float fPosY, global::DordeNia.ZoomDirection eZoomDirection);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool ScaleByPinchPan(global::DordeNia.OperationState eOperationState, string cCoordSysId, float fCenterX, float fCenterY, float fScaleFactor, global::DordeNia.ZoomDirection eZoomDirection, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bPreferModifyScales);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool ScaleByDragging(global::DordeNia.OperationState eOperationState, string cCoordSysId, float fPosX, float fPosY, global::DordeNia.ZoomDirection eZoomDirection, global::DordeNia.ScalingRegion eScalingRegion, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bPreferModifyScales);

        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool ModifyByIncrement(float fIncrementX, float fIncrementY);
    }

    /// <summary>
    /// Callback counterpart that is handed to
    /// IChartDisplaySupplier.SetIChartDisplaySupplierCallback. Its queries report success through
    /// the one-byte bool result, and their output values are only meaningful when that result is
    /// true.
    /// </summary>
    public interface IChartDisplaySupplierCallback
    {
        // standard methods
        void DoDisplayUpdate();
        /// <summary>
        /// Takes the display object by ref and passes the enable flag as a one-byte bool.
        /// </summary>
        void DoDisplayObjectEditEnable(ref global::DordeNia.CSmartPtr_CDisplayObject_IDisplayObject spDO, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bEnable);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetScaleLimits(string cCoordSys, int iScaleIdx, ref global::System.Collections.Generic.List<double> dScaleLimits);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetDisplayObjectLimits(string cDisplayObjectId, int iDisplayObjectIdx, int iScaleIdx, ref double dMin, ref double dMax);

        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool DecideRefTraceAssignment(global::DordeNia.CSmartPtr_CMarkerExt_IMarkerExt spMarker, int iItemIndex, ref global::System.Collections.Generic.List<string> vCandidateList);
    }

    /// <summary>
    /// A drawing surface with a pixel size that can be changed. Resize reports success as a
    /// one-byte bool, and Width and Height give the current size.
    /// </summary>
    public interface IChartDisplaySurface
    {
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool Resize(int iWidth, int iHeight);
        int Width();
        int Height();
        int GetResolution();

        /// <summary>
        /// The file name goes by ref, so the implementation may rewrite the caller's string. iScale
        /// is stored with it and is returned by GetOutputFilename.
        /// </summary>
        void SetOutputFilename(ref string sFilename, int iScale);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetOutputFilename(ref string sFilename, ref int iScale);
        /// <summary>
        /// The image bytes are typed as sbyte, so values above 127 read as negative. For example,
        /// 0xFF reads as -1 and 0x80 as -128. Cast to byte before doing arithmetic on channel
        /// values.
        /// </summary>
        void SetOutputImageData(ref global::System.Collections.Generic.List<sbyte> pImageData, int iScale);
    }

    /// <summary>
    /// Creates and releases surfaces and pools render fonts and other resources. Each CreateSurface
    /// is paired with a DestroySurface on the same instance.
    /// </summary>
    public interface IChartDisplaySurfaceManagement
    {
        /// <summary>
        /// The returned surface is released through DestroySurface below. The layer description
        /// goes by ref.
        /// </summary>
        global::DordeNia.IChartDisplaySurface CreateSurface(int iWidth, int iHeight, ref global::DordeNia.ILayerDescription pLayerDescription);
        /// <summary>
        /// The surface goes by ref, so the implementation may overwrite the caller's variable.
        /// </summary>
        void DestroySurface(ref global::DordeNia.IChartDisplaySurface pIChartDisplaySurface);

        int GetResolution(global::DordeNia.SurfaceType eSurfaceType);
        /// <summary>
        /// Returns a font from the pool for the given font resource. The MetricsOnly variant below
        /// has the same signature.
        /// </summary>
        global::DordeNia.CRenderFont GetPooledRenderFont(ref global::DordeNia.IFontResource pIFontResource);
        global::DordeNia.CRenderFont GetPooledRenderFontMetricsOnly(ref global::DordeNia.IFontResource pIFontResource);
        /// <summary>
        /// Both the maximum width and height come back through ref for the given surface type.
        /// </summary>
        void GetMaxSize(global::DordeNia.SurfaceType eSurfaceType, ref int iMaxWidth, ref int iMaxHeight);

        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetHasAlpha(global::DordeNia.SurfaceType eSurfaceType);

        /// <summary>
        /// Clears the whole pool. RemoveResourceFromPool below removes a single entry by its id.
        /// </summary>
        void ClearResourcePool();
        void RemoveResourceFromPool(string pResourceId);
        /// <summary>
        /// The window name and rectangle both come back through ref.
        /// </summary>
        void GetWindowName(ref string windowName, ref global::DordeNia.CRect_int windowRect);
    }

    /// <summary>
    /// Contract for a color legend: its bar, grid, tick lines, labels and unit label. The setters
    /// that take a resource id return a one-byte bool result, while the enum and quantity setters
    /// return nothing.
    /// </summary>
    public interface IColorLegend
    {
        // standard methods
        global::DordeNia.CSmartPtr_CBaseObject_IBaseObject BaseObject();
        global::DordeNia.CSmartPtr_CContextGroup_IContextGroup ContextGroup();
        global::DordeNia.CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();
        global::DordeNia.CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();

        // appearance and content
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetColorPalette(string pId);
        string GetColorPalette();

        void SetBarOrientation(global::DordeNia.LegendBarOrientation eLegendBarOrientation);
        global::DordeNia.LegendBarOrientation GetBarOrientation();
        void SetBarMinimumHeight(ref global::DordeNia.CQuantity minHeight);
        global::DordeNia.CQuantity GetBarMinimumHeight();

        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetBorderLineStyle(string pId);
        string GetBorderLineStyle();

        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetGridLineStyle(string pId);
        string GetGridLineStyle();

        void SetGridMode(global::DordeNia.LegendBarGridMode eLegendBarGridMode);
        global::DordeNia.LegendBarGridMode GetGridMode();
        /// <summary>
        /// Unsigned, so a negative division count cannot be passed; 0 is the smallest value that
        /// can be set.
        /// </summary>
        void SetGridDivisionCount(uint uGridDivisionCount);
        uint GetGridDivisionCount();
        void SetMinimumGridDivisionSpan(double dMinGridDivisionSpan);
        double GetMinimumGridDivisionSpan();
        void SetPreferredGridLineDistance(ref global::DordeNia.CQuantity prefLineDistance);
        global::DordeNia.CQuantity GetPreferredGridLineDistance();
        void SetMinimumGridLineDistance(ref global::DordeNia.CQuantity minLineDistance);
        global::DordeNia.CQuantity GetMinimumGridLineDistance();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetHideGridLinesWithoutLabel([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bHide);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetHideGridLinesWithoutLabel();

        void SetLabelPosition(global::DordeNia.LegendLabelPosition eLegendLabelPosition);
        global::DordeNia.LegendLabelPosition GetLabelPosition();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetLabelFormatter(string pId);
        string GetLabelFormatter();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetLabelFont(string pId);
        string GetLabelFont();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetLabelStyle(string pId);
        string GetLabelStyle();

        void SetLabelOrientation(global::DordeNia.LegendLabelOrientation eLegendLabelOrientation);
        global::DordeNia.LegendLabelOrientation GetLabelOrientation();
        /// <summary>
        /// The four background extents go by ref in both the setter and the getter. The getter
        /// returns all four through them.
        /// </summary>
        void SetLabelExtendedBackground(ref global::DordeNia.CQuantity left, ref global::DordeNia.CQuantity top, ref global::DordeNia.CQuantity right, ref global::DordeNia.CQuantity bottom);
        void GetLabelExtendedBackground(ref global::DordeNia.CQuantity left, ref global::DordeNia.CQuantity top, ref global::DordeNia.CQuantity right, ref global::DordeNia.CQuantity bottom);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetLabelsVisible([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bVisible);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetLabelsVisible();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetBoundaryLabelsVisible([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bVisible);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetBoundaryLabelsVisible();

        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetTickLinesVisible([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bVisible);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetTickLinesVisible();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetTickLineStyle(string pId);
        string GetTickLineStyle();
        void SetTickLineLength(ref global::DordeNia.CQuantity tickLineLength);
        global::DordeNia.CQuantity GetTickLineLength();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetHideTickLinesWithoutLabels([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bHide);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetHideTickLinesWithoutLabels();

        /// <summary>
        /// The text goes by ref, so the implementation may rewrite the caller's string.
        /// </summary>
        void SetUnitLabelText(ref string wsUnitLabelText);
        string GetUnitLabelText();

        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetUnitLabelVisible([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bVisible);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetUnitLabelVisible();
        void SetUnitLabelAlignment(global::DordeNia.LegendUnitLabelAlignment eUnitLabelAlignment);
        global::DordeNia.LegendUnitLabelAlignment GetUnitLabelAlignment();
        void SetUnitLabelPosition(global::DordeNia.LegendUnitLabelPosition eUnitLabelPosition);
        global::DordeNia.LegendUnitLabelPosition GetUnitLabelPosition();
        void SetUnitLabelOrientation(global::DordeNia.LegendLabelOrientation eUnitLabelOrientation);
        global::DordeNia.LegendLabelOrientation GetUnitLabelOrientation();
    }

    /// <summary>
    /// Contract for a color map that is built from X, Y and color measurement data and draws
    /// through a color palette chosen by id.
    /// </summary>
    public interface IColorMap
    {
        // standard methods
        global::DordeNia.CSmartPtr_CBaseObject_IBaseObject BaseObject();
        global::DordeNia.CSmartPtr_CContextGroup_IContextGroup ContextGroup();
        global::DordeNia.CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();
        global::DordeNia.CSmartPtr_CBufferDisplayObject_IBufferDisplayObject BufferDisplayObject();

        /// <summary>
        /// Unlike IColorLegend.SetColorPalette, this setter returns nothing, so a bad id gives no
        /// result to check.
        /// </summary>
        void SetColorPalette(string pId);
        string GetColorPalette();
        void SetDataReductionMode(global::DordeNia.DataReductionMode eDataReductionMode);
        global::DordeNia.DataReductionMode GetDataReductionMode();
        void SetDataInterpolationMode(global::DordeNia.DataInterpolationMode eDataInterpolationMode);
        global::DordeNia.DataInterpolationMode GetDataInterpolationMode();
        void SetDataInterpolationDotSize(int iDotSize);
        int GetDataInterpolationDotSize();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        void SetExtendAtEdges([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bExtendAtEdges);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetExtendAtEdges();

        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetXData(string pMeasDataId);
        string GetXData();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetYData(string pMeasDataId);
        string GetYData();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetColorData(string pMeasDataId);
        string GetColorData();
        void SetPerformanceOptimization(global::DordeNia.PerformanceOptimization ePerformanceOptimization);
        global::DordeNia.PerformanceOptimization GetPerformanceOptimization();
    }

    /// <summary>
    /// Contract for a color palette: its colors, color indices, physical values, boundaries and
    /// interpolation settings. The index-based queries use unsigned indices.
    /// </summary>
    public interface IColorPalette
    {
        // standard methods
        global::DordeNia.CSmartPtr_CBaseObject_IBaseObject BaseObject();

    	// NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetColorIndices(ref global::System.Collections.Generic.List<uint> colorIndices);
        /// <summary>
        /// The indices come back through the ref list, which may be replaced rather than filled in
        /// place.
        /// </summary>
        void GetColorIndices(ref global::System.Collections.Generic.List<uint> colorIndices);
    	// NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetColors(ref global::System.Collections.Generic.List<uint> colors);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetColors(ref global::System.Collections.Generic.List<global::DordeNia.WColor> colors);
        /// <summary>
        /// Overloaded on the list element type. Packed uint colors and WColor entries are two ways
        /// to access the colors.
        /// </summary>
        void GetColors(ref global::System.Collections.Generic.List<uint> colors);
        /// <summary>
        /// Same result as the uint overload, delivered as WColor entries.
        /// </summary>
        void GetColors(ref global::System.Collections.Generic.List<global::DordeNia.WColor> colors);
    	// NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetPhysicalValues(ref global::System.Collections.Generic.List<double> physValues);
        void GetPhysicalValues(ref global::System.Collections.Generic.List<double> physValues);
    	
        void SetIntervalPositionOfValues(global::DordeNia.IntervalPositionOfValues eIntervalPositionOfValues);
        global::DordeNia.IntervalPositionOfValues GetIntervalPositionOfValues();

        /// <summary>
        /// The minimum comes first and the maximum second. GetPhysicalBoundaryValues returns them
        /// in the same order.
        /// </summary>
        void SetPhysicalBoundaryValues(double dMin, double dMax);
        void GetPhysicalBoundaryValues(ref double dMin, ref double dMax);
        void SetPhysicalScaleType(global::DordeNia.PhysicalScaleType ePhysScaleType);
        global::DordeNia.PhysicalScaleType GetPhysicalScaleType();
        void SetOutOfPhysicalRangeBehavior(global::DordeNia.OutOfPhysicalRangeBehavior eOutOfRangeBehavior);
        global::DordeNia.OutOfPhysicalRangeBehavior GetOutOfPhysicalRangeBehavior();

    	// NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetInvalidColor(uint uInvalidColor);
    	// NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool SetInvalidColor(ref global::DordeNia.CColor uInvalidColor);
        /// <summary>
        /// Overloaded with the CColor getter below. This one returns the invalid color packed into
        /// a uint.
        /// </summary>
        uint GetInvalidColor();
        void GetInvalidColor(ref global::DordeNia.CColor invalidColor);
    
        void SetInterpolationGranularity(int iInterpolGranularity);
        int GetInterpolationGranularity();
        void SetInterpolationColorSpace(global::DordeNia.InterpolationColorSpace eInterpolColorSpace);
        global::DordeNia.InterpolationColorSpace GetInterpolationColorSpace();

        /// <summary>
        /// The index is unsigned, so a negative index cannot be passed.
        /// </summary>
        uint GetColorAsInt(uint uIndex);
        global::DordeNia.CColor GetColor(uint uIndex);
        /// <summary>
        /// The four channels come back through ref in the order alpha, red, green, blue.
        /// </summary>
        void GetColor(uint uIndex, ref byte cAlpha, ref byte cRed, ref byte cGreen, ref byte cBlue);
        double GetPhysicalValue(uint uIndex);
        /// <summary>
        /// Maps a physical value to an unsigned palette index. The out-of-range handling is set by
        /// SetOutOfPhysicalRangeBehavior.
        /// </summary>
        uint GetColorIndexFromPhysValue(double dPhysValue);
        uint GetColorAsIntFromPhysValue(double dPhysValue);

    	// NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetPhysicalLinearCoefficients(ref double dSlope, ref double dOffset);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetPhysicalLinearCoefficientsForced(ref double dSlope, ref double dOffset);
        /// <summary>
        /// Returns the effective minimum and maximum and their palette indices through ref, all
        /// four in one call.
        /// </summary>
        void GetEffectivePhysicalBoundaryValues(ref double dEffMin, ref double dEffMax, ref uint uIndexMin, ref uint uIndexMax);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetConvertedPhysicalColorPalette(global::DordeNia.ScaleType eDataScaleType, ref global::System.Collections.Generic.List<double> vPhysColorPalette, ref double dPhysMinBoundary, ref double dPhysMaxBoundary);
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetSemiTransparency();
        // NET-WORKAROUND: !Casting of unmanaged bool* to C# bool and vice versa fails with 'Cast is not valid'!
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)]
        bool GetTransparency();

        /// <summary>
        /// Unsigned counter. C# uint arithmetic wraps by default, so for example 4294967295 + 1
        /// becomes 0. Detect a change by comparing with != against the last value seen, not with
        /// &lt;.
        /// </summary>
        uint GetColorPaletteChangeCounter();
    }
}
