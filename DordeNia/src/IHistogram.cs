/*
 * Declares the configuration surface of a histogram display object. It covers bar layout and
 * orientation, per-bar fill, edge, swim-lane and limit styling, bar text groups, incomplete-bar
 * indicators, and bindings to measurement data named by string ids. Most settings come as a pair:
 * a scalar Default and a per-bar List. The List is passed by ref in both directions, so a getter
 * can write into the caller's list variable. Setters that return bool let callers detect a refused
 * value, while the void ones give no such signal.
 */
using DordeNia;

namespace DordeNia {
public interface IHistogram {

	/// <summary>
	/// Each of these three returns a CSmartPtr wrapper typed to another interface; IHotSpotObject
	/// declares the same trio.
	/// </summary>
	CSmartPtr_CBaseObject_IBaseObject BaseObject();
	CSmartPtr_CContextGroup_IContextGroup ContextGroup();
	CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

	void SetBarOrientation(BarOrientation eBarOrientation);
	BarOrientation GetBarOrientation();

	/// <summary>
	/// Modes are plain strings, and the bool result lets a mode name that is not accepted be
	/// reported.
	/// </summary>
	bool SetRepresentationMode(string pRepresentationMode);
	string GetRepresentationMode();

	/// <summary>
	/// Fills the caller's list through ref and also returns an int, so the result and the list
	/// arrive by different routes.
	/// </summary>
	int GetRepresentationModes( ref System.Collections.Generic.List<string> modes );

	void SetUseInnerIndentForPos(bool bUseInnerIndent);
	bool GetUseInnerIndentForPos();

	void SetUseInnerIndentForValue(bool bUseInnerIndent);
	bool GetUseInnerIndentForValues();

	/// <summary>
	/// CQuantity setters here take their argument by ref, while the getters return a CQuantity
	/// value.
	/// </summary>
	void SetMinBarWidth(ref CQuantity minBarWidth);
	CQuantity GetMinBarWidth();

	void SetMinBarSpace(ref CQuantity minBarSpace);
	CQuantity GetMinBarSpace();

	/// <summary>
	/// Scalar default paired with SetBarWidths below; the same Default-plus-list pattern recurs for
	/// visibility, fill, edges, swim lanes and limits.
	/// </summary>
	void SetBarWidthDefault(ref CQuantity barWidth);
	CQuantity GetBarWidthDefault();

	/// <summary>
	/// The list is passed by ref, so the getter can fill or replace the caller's list variable
	/// rather than returning a new one.
	/// </summary>
	void SetBarWidths(ref System.Collections.Generic.List<CQuantity> vect);
	void GetBarWidths(ref System.Collections.Generic.List<CQuantity> vect);

	void SetSpaceToBarRatio(double dSpace2BarRatio);
	double GetSpaceToBarRatio();

	void SetOutsideBehaviour(OutsideBehaviour eOutsideBehaviour);
	OutsideBehaviour GetOutsideBehaviour();

	void SetBarGroundDefault(double dGround);
	double GetBarGroundDefault();

	void SetFillStyleResourceTable(string pId);
	string GetFillStyleResourceTable();

	void SetLineStyleResourceTable(string pId);
	string GetLineStyleResourceTable();

	void SetTextStyleResourceTable(string pId);
	string GetTextStyleResourceTable();

	void SetBarVisibleDefault(bool bVisible);
	bool GetBarVisibleDefault();

	void SetBarVisibles(ref System.Collections.Generic.List<bool> vect);
	void GetBarVisibles(ref System.Collections.Generic.List<bool> vect);

	void SetStepCurveVisible(bool bVisible);
	bool GetStepCurveVisible();

	void SetStepCurveMode(StepCurveMode eStepCurveMode);
	StepCurveMode GetStepCurveMode();

	void SetStepCurveStyle(string pId);
	string GetStepCurveStyle();

	void SetBarFillStyleDefault(string pId);
	string GetBarFillStyleDefault();

	/// <summary>
	/// Per-bar styles are List&lt;int&gt;, whereas the default takes a string resource id, so an
	/// entry here is not the same kind of value as pId in SetBarFillStyleDefault.
	/// </summary>
	void SetBarFillStyles(ref System.Collections.Generic.List<int> vect);
	void GetBarFillStyles(ref System.Collections.Generic.List<int> vect);

	void SetEdgeVisibleDefault(bool bVisible);
	bool GetEdgeVisibleDefault();

	void SetEdgeVisibles(ref System.Collections.Generic.List<bool> vect);
	void GetEdgeVisibles(ref System.Collections.Generic.List<bool> vect);

	void SetEdgeLineStyleDefault(string pId);
	string GetEdgeLineStyleDefault();

	void SetEdgeLineStyles(ref System.Collections.Generic.List<int> vect);
	void GetEdgeLineStyles(ref System.Collections.Generic.List<int> vect);

	/// <summary>
	/// The four flags travel as bTop, bGround, bEdge1, bEdge2, and the getter writes them back
	/// through ref in the same order.
	/// </summary>
	void SetEdgeFacetsDefault(bool bTop, bool bGround, bool bEdge1, bool bEdge2);
	void GetEdgeFacetsDefault(ref bool bTop, ref bool bGround, ref bool bEdge1, ref bool bEdge2);

	/// <summary>
	/// One list per facet, in the same order as SetEdgeFacetsDefault, all passed by ref.
	/// </summary>
	void SetEdgeFacets( 
		ref System.Collections.Generic.List<bool> vectTop, 
		ref System.Collections.Generic.List<bool> vectGround, 
		ref System.Collections.Generic.List<bool> vectEdge1, 
		ref System.Collections.Generic.List<bool> vectEdge2 
	);
	void GetEdgeFacets( 
		ref System.Collections.Generic.List<bool> vectTop, 
		ref System.Collections.Generic.List<bool> vectGround, 
		ref System.Collections.Generic.List<bool> vectEdge1, 
		ref System.Collections.Generic.List<bool> vectEdge2 
	);

	void SetSwimLaneVisibleDefault(bool bVisible);
	bool GetSwimLaneVisibleDefault();

	void SetSwimLaneVisibles(ref System.Collections.Generic.List<bool> vect);
	void GetSwimLaneVisibles(ref System.Collections.Generic.List<bool> vect);

	void SetSwimLaneStyleDefault(string pId);
	string GetSwimLaneStyleDefault();

	void SetSwimLaneStyles(ref System.Collections.Generic.List<int> vect);
	void GetSwimLaneStyles(ref System.Collections.Generic.List<int> vect);

	void SetPrioritizedStyleIndices(ref System.Collections.Generic.List<int> vect);
	void GetPrioritizedStyleIndices(ref System.Collections.Generic.List<int> vect);

	/// <summary>
	/// Min and max defaults are independent setters; nothing in these signatures makes a caller set
	/// them together or keeps min below max.
	/// </summary>
	void SetLimitMinDefault(double dMinValue);
	double GetLimitMinDefault();

	void SetLimitMaxDefault(double dMaxValue);
	double GetLimitMaxDefault();

	void SetLimitVisibleDefault(bool bVisible);
	bool GetLimitVisibleDefault();

	void SetLimitVisibles(ref System.Collections.Generic.List<bool> vect);
	void GetLimitVisibles(ref System.Collections.Generic.List<bool> vect);

	void SetLimitLineVisibleDefault(bool bVisible);
	bool GetLimitLineVisibleDefault();

	void SetLimitLineVisibles(ref System.Collections.Generic.List<bool> vect);
	void GetLimitLineVisibles(ref System.Collections.Generic.List<bool> vect);

	/// <summary>
	/// Two flags, one per limit symbol, and the getter writes them back through ref in the same
	/// order.
	/// </summary>
	void SetLimitSymbolsVisibleDefault(bool bSymbol1Visible, bool bSymbol2Visible);
	void GetLimitSymbolsVisibleDefault(ref bool bSymbol1Visible, ref bool bSymbol2Visible);

	void SetLimitSymbolsVisibles(
		ref System.Collections.Generic.List<bool> vectSymbol1Visibles, 
		ref System.Collections.Generic.List<bool> vectSymbol2Visibles
	);
	void GetLimitSymbolsVisibles(
		ref System.Collections.Generic.List<bool> vectSymbol1Visibles, 
		ref System.Collections.Generic.List<bool> vectSymbol2Visibles
	);

	void SetLimitLineStyleDefault(string pId);
	string GetLimitLineStyleDefault();

	void SetLimitLineStyles(ref System.Collections.Generic.List<int> vect);
	void GetLimitLineStyles(ref System.Collections.Generic.List<int> vect);

	/// <summary>
	/// Defaults use the LimitSymbol enum, but SetLimitSymbols takes List&lt;int&gt;, so per-bar
	/// symbols are passed as integers rather than enum values.
	/// </summary>
	void SetLimitSymbolDefault(LimitSymbol eLimitSymbol1, LimitSymbol eLimitSymbol2);
	void GetLimitSymbolDefault(ref LimitSymbol eLimitSymbol1, ref LimitSymbol eLimitSymbol2);

	void SetLimitSymbols(
		ref System.Collections.Generic.List<int> vectSymbol1, 
		ref System.Collections.Generic.List<int> vectSymbol2
	);
	void GetLimitSymbols(
		ref System.Collections.Generic.List<int> vectSymbol1, 
		ref System.Collections.Generic.List<int> vectSymbol2
	);

	void SetLimitSymbolSizeDefault(ref CQuantity size);
	CQuantity GetLimitSymbolSizeDefault();

	void SetLimitSymbolSizes(ref System.Collections.Generic.List<CQuantity> vect);
	void GetLimitSymbolSizes(ref System.Collections.Generic.List<CQuantity> vect);

	/// <summary>
	/// UseLimitViolationFillStyle, MarkViolatedPartOnly and LimitViolationFillStyle each come as a
	/// Default plus a per-bar list, like the other limit settings.
	/// </summary>
	void SetUseLimitViolationFillStyleDefault(bool bUseLimitViolationFillStyle);
	bool GetUseLimitViolationFillStyleDefault();

	void SetUseLimitViolationFillStyles(ref System.Collections.Generic.List<bool> vect);
	void GetUseLimitViolationFillStyles(ref System.Collections.Generic.List<bool> vect);

	void SetMarkViolatedPartOnlyDefault(bool bMarkViolatedPartOnly);
	bool GetMarkViolatedPartOnlyDefault();

	void SetMarkViolatedPartOnlys(ref System.Collections.Generic.List<bool> vect);
	void GetMarkViolatedPartOnlys(ref System.Collections.Generic.List<bool> vect);

	void SetLimitViolationFillStyleDefault(string pId);
	string GetLimitViolationFillStyleDefault();

	void SetLimitViolationFillStyles(ref System.Collections.Generic.List<int> vect);
	void GetLimitViolationFillStyles(ref System.Collections.Generic.List<int> vect);

	/// <summary>
	/// The bool result shows whether the new group count was accepted; the bar text methods below
	/// address a group by a uint uIndex.
	/// </summary>
	bool SetBarTextGroupsCount(uint uBarTextGroupsCount);
	uint GetBarTextGroupsCount();

	/// <summary>
	/// Each indexed setter and getter reports success as bool, so callers should check the result
	/// when passing uIndex.
	/// </summary>
	bool SetBarTexts(uint uIndex, ref System.Collections.Generic.List<string> vect);
	bool GetBarTexts(uint uIndex, ref System.Collections.Generic.List<string> vect);

	bool SetBarTextPositions(uint uIndex, ref System.Collections.Generic.List<int> vect);
	bool GetBarTextPositions(uint uIndex, ref System.Collections.Generic.List<int> vect);

	bool SetBarTextOutsideBehaviour(uint uIndex, BarTextOutsideBehaviour eBarTextOutsideBehaviour);
	bool GetBarTextOutsideBehaviour(uint uIndex, ref BarTextOutsideBehaviour eBarTextOutsideBehaviour);

	/// <summary>
	/// Unlike the bool-returning indexed getters, this one, GetBarTextFont and
	/// GetBarTextStyleDefault return the string directly, with no separate success flag.
	/// </summary>
	bool SetBarTextRefLayoutableItem(uint uIndex, string pId);
	string GetBarTextRefLayoutableItem(uint uIndex);

	/// <summary>
	/// The CQuantity hint is passed by value here, unlike the ref CQuantity arguments of the
	/// non-indexed setters.
	/// </summary>
	bool SetBarTextMaxLengthHint(uint uIndex, CQuantity barTextMaxLengthHint);
	bool GetBarTextMaxLengthHint(uint uIndex, ref CQuantity barTextMaxLengthHint);

	bool SetBarTextOffsets(uint uIndex, ref System.Collections.Generic.List<CQuantity> vect);
	bool GetBarTextOffsets(uint uIndex, ref System.Collections.Generic.List<CQuantity> vect);
	
	bool SetBarTextOrientation(uint uIndex, BarTextOrientation eBarTextOrientation);
	bool GetBarTextOrientation(uint uIndex, ref BarTextOrientation eBarTextOrientation);

	bool SetBarTextFont(uint uIndex, string pId);
	string GetBarTextFont(uint uIndex);

	bool SetBarTextStyles(uint uIndex, ref System.Collections.Generic.List<int> vect);
	bool GetBarTextStyles(uint uIndex, ref System.Collections.Generic.List<int> vect);

	bool SetBarTextStyleDefault(uint uIndex, string pId);
	string GetBarTextStyleDefault(uint uIndex);

	bool SetBarTextBackgroundColorMode(uint uIndex, BackgroundColorMode eBackgroundColorMode);
	bool GetBarTextBackgroundColorMode(uint uIndex, ref BackgroundColorMode eBackgroundColorMode);

	bool SetBarTextVisibles(uint uIndex, ref System.Collections.Generic.List<bool> vect);
	bool GetBarTextVisibles(uint uIndex, ref System.Collections.Generic.List<bool> vect);

	/// <summary>
	/// The ellipsis string is passed by ref on both the setter and the getter.
	/// </summary>
	bool SetBarTextEllipsis(uint uIndex, ref string sTextEllipsis);
	bool GetBarTextEllipsis(uint uIndex, ref string sTextEllipsis);

	bool SetBarTextWidthMode(uint uIndex, TextWidthMode eTextWidthMode);
	bool GetBarTextWidthMode(uint uIndex, ref TextWidthMode eTextWidthMode);

	/// <summary>
	/// The side indicator strings below are passed by ref for both set and get, and each side has
	/// its own CQuantity offset.
	/// </summary>
	void SetBarIncompleteIndication(bool bEnable);
	bool GetBarIncompleteIndication();

	void SetBarLeftIncompleteIndicator(ref string wsLeftIndicator);
	void GetBarLeftIncompleteIndicator(ref string wsLeftIndicator);

	void SetBarRightIncompleteIndicator(ref string wsRightIndicator);
	void GetBarRightIncompleteIndicator(ref string wsRightIndicator);

	void SetBarTopIncompleteIndicator(ref string wsTopIndicator);
	void GetBarTopIncompleteIndicator(ref string wsTopIndicator);

	void SetBarBottomIncompleteIndicator(ref string wsBottomIndicator);
	void GetBarBottomIncompleteIndicator(ref string wsBottomIndicator);

	/// <summary>
	/// Font and style take string ids and return bool, unlike the void indicator text setters.
	/// </summary>
	bool SetBarIncompleteIndicatorFont(string pId);
	string GetBarIncompleteIndicatorFont();

	bool SetBarIncompleteIndicatorStyle(string pId);
	string GetBarIncompleteIndicatorStyle();
	
	void SetBarLeftIncompleteIndicatorOffset(ref CQuantity leftOffset);
	CQuantity GetBarLeftIncompleteIndicatorOffset();
	
	void SetBarRightIncompleteIndicatorOffset(ref CQuantity rightOffset);
	CQuantity GetBarRightIncompleteIndicatorOffset();
	
	void SetBarTopIncompleteIndicatorOffset(ref CQuantity topOffset);
	CQuantity GetBarTopIncompleteIndicatorOffset();
	
	void SetBarBottomIncompleteIndicatorOffset(ref CQuantity bottomOffset);
	CQuantity GetBarBottomIncompleteIndicatorOffset();

	/// <summary>
	/// Reports incomplete bars as a List&lt;ushort&gt; filled through ref, with a bool result.
	/// </summary>
	bool GetIncompleteBarsInfo(ref System.Collections.Generic.List<ushort> vBarIncompleteData);

	/// <summary>
	/// Each data binding takes a measurement data id string and returns bool, so an id that cannot
	/// be bound can be reported; the matching getter returns the bound id.
	/// </summary>
	bool SetBarValueData(string pMeasDataId);
	string GetBarValueData();

	bool SetBarGroundData(string pMeasDataId);
	string GetBarGroundData();

	bool SetBarPosData(string pMeasDataId);
	string GetBarPosData();

	bool SetBarPos2Data(string pMeasDataId);
	string GetBarPos2Data();

	bool SetBarWidthData(string pMeasDataId);
	string GetBarWidthData();

	bool SetLimitMinData(string pMeasDataId);
	string GetLimitMinData();

	bool SetLimitMaxData(string pMeasDataId);
	string GetLimitMaxData();

	bool SetBarFillStyleData(string pMeasDataId);
	string GetBarFillStyleData();

	bool SetEdgeLineStyleData(string pMeasDataId);
	string GetEdgeLineStyleData();

	/// <summary>
	/// Collects the bound measurement data ids into the caller's list; RemoveMeasData takes no id,
	/// so it cannot target a single binding.
	/// </summary>
	void GetMeasDataList( ref System.Collections.Generic.List<string> measDataVector );
	void RemoveMeasData();

	uint GetBarCount();
}
}
