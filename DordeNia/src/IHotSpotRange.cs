/*
 * Declares appearance settings for a hot-spot range: fill and line styles, border and cross-notch
 * factors, an optional cross, four indents, a per-direction outside behaviour, and an int hit id.
 */
using DordeNia;

namespace DordeNia {
public interface IHotSpotRange {
	
	CSmartPtr_CBaseObject_IBaseObject BaseObject();
	CSmartPtr_CContextGroup_IContextGroup ContextGroup();

	bool SetFillStyle(string pStyleId);
	string GetFillStyle();

	bool SetLineStyle(string pStyleId);
	string GetLineStyle();

	void SetBorderFactor(double dFactor);
	double GetBorderFactor();

	void SetDrawCross(bool bDrawCross);
	bool GetDrawCross();

	void SetCrossNotchFactor(double dFactor);
	double GetCrossNotchFactor();

	/// <summary>
	/// Indents use the same left, top, right, bottom order as the annotation padding, all passed by
	/// ref.
	/// </summary>
	void SetIndents(
		ref CQuantity left, 
		ref CQuantity top, 
		ref CQuantity right, 
		ref CQuantity bottom
	);
	void GetIndents(
		ref CQuantity left, 
		ref CQuantity top, 
		ref CQuantity right, 
		ref CQuantity bottom
	);

	/// <summary>
	/// Behaviour is stored per MoveDirection, so each direction is set and read separately.
	/// </summary>
	void SetOutsideBehaviour(MoveDirection eDirection,HotSpotOutsideBehaviour eOutsideBehaviour);
	HotSpotOutsideBehaviour GetOutsideBehaviour(MoveDirection eDirection);

	void SetHitId(int iHitId);
	int GetHitId();
}
}
