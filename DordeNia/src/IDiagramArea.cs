/*
 * Declares a diagram area's base and layoutable object accessors and its integer width and height.
 */
namespace DordeNia
{
    public interface IDiagramArea
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();
        int GetWidth();
        int GetHeight();
    }
}
