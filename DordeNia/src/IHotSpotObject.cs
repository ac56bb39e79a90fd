/*
 * Declares how a hot-spot object collects sub-elements by string id and binds measurement and
 * range data by uint slot index, each with its own list and clear call.
 */
using DordeNia;

namespace DordeNia {
public interface IHotSpotObject {

	CSmartPtr_CBaseObject_IBaseObject BaseObject();
	CSmartPtr_CContextGroup_IContextGroup ContextGroup();
	CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

	bool AddSubElement(string pSubElementId);
	void RemoveSubElements();
	
	void GetSubElementList( ref System.Collections.Generic.List<string> subElementVector );
	/// <summary>
	/// Overload that adds an int hit id argument to the listing.
	/// </summary>
	void GetSubElementList( ref System.Collections.Generic.List<string> subElementVector, int iHitId );

	/// <summary>
	/// Binds by uint slot and returns bool; RemoveMeasData and RemoveRangeData take no index.
	/// </summary>
	bool SetMeasData(uint uIndex, string pMeasDataId);
	void RemoveMeasData();

	void GetMeasDataList( ref System.Collections.Generic.List<string> measDataVector );

	bool SetRangeData(uint uIndex, string pMeasDataId);
	void RemoveRangeData();
	
	void GetRangeDataList( ref System.Collections.Generic.List<string> measDataVector );
	
}
}
