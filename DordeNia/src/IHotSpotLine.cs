/*
 * Declares settings for a hot-spot line: its line style, a background band with extent and style,
 * an alignment, and an int hit id.
 */
using DordeNia;

namespace DordeNia {
public interface IHotSpotLine {
	
	CSmartPtr_CBaseObject_IBaseObject BaseObject();
	CSmartPtr_CContextGroup_IContextGroup ContextGroup();

	/// <summary>
	/// Style setters return bool, whereas the extent, alignment and hit id setters are void.
	/// </summary>
	bool SetLineStyle(string pStyleId);
	string GetLineStyle();

	void SetBackgroundExtent(ref CQuantity Extent);
	CQuantity GetBackgroundExtent();

	bool SetBackgroundStyle(string pStyleResourceId);
	string GetBackgroundStyle();

	void SetLineAlignment(HotSpotLineAlignment eAlignment);
	HotSpotLineAlignment GetLineAlignment();

	void SetHitId(int iHitId);
	int GetHitId();
}
}
