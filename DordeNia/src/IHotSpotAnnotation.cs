/*
 * Declares styling and placement settings for a hot-spot annotation. These cover the text
 * rectangle's line and fill styles, padding and edges, distance direction and preferred side, the
 * arrow's style, form, size and position tolerance, and an anchor range.
 */
using DordeNia;

namespace DordeNia {
public interface IHotSpotAnnotation {

	CSmartPtr_CBaseObject_IBaseObject BaseObject();
	CSmartPtr_CContextGroup_IContextGroup ContextGroup();
	CSmartPtr_CHotSpotText_IHotSpotText HotSpotText();

	/// <summary>
	/// Style setters take a style id and return bool, while the enum, flag and CQuantity setters
	/// are void.
	/// </summary>
	bool SetTextRectLineStyle(string pStyleId);
	string GetTextRectLineStyle();

	bool SetTextRectFillStyle(string pStyleId);
	string GetTextRectFillStyle();

	/// <summary>
	/// Padding order is left, top, right, bottom, for both set and get through ref.
	/// </summary>
	void SetPadding(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);
	void GetPadding(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

	/// <summary>
	/// Typed as System.ValueType, so any boxed value type compiles here; the signature does not fix
	/// which one the edges value must be.
	/// </summary>
	void SetTextRectEdges(System.ValueType uTextRectEdges);
	System.ValueType GetTextRectEdges();

	void SetDistanceDirection(AnnotationDistanceDirection eDistanceDirection);
	AnnotationDistanceDirection GetDistanceDirection();

	void SetPreferredSide(AnnotationPreferredSide ePreferredSide);
	AnnotationPreferredSide GetPreferredSide();

	void SetAddDistanceSpace(ref CQuantity qAddSpace);
	CQuantity GetAddDistanceSpace();

	bool SetArrowLineStyle(string pStyleId);
	string GetArrowLineStyle();

	void SetArrowForm(AnnotationArrowForm eArrowForm);
	AnnotationArrowForm GetArrowForm();

	void SetArrowSize(ref CQuantity qArrowSize);
	CQuantity GetArrowSize();

	void SetArrowPosTolerance(ref CQuantity qArrowPosTolerance);
	CQuantity GetArrowPosTolerance();

	void SetAnchorRange(ref CRect_float rRange);
	CRect_float GetAnchorRange();

	void SetAvoidPointInTextRect(bool bAvoidPointInTextRect);
	bool GetAvoidPointInTextRect();

	bool SetAdditionalLineStyle(string pStyleId);
	string GetAdditionalLineStyle();

	bool SetInnerDistanceLineStyle(string pStyleId);
	string GetInnerDistanceLineStyle();
}
}
