using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// Interface IFocusControl
    /// </summary>
    public interface IFocusControl
    {
        /// <summary>
        /// Common base interface
        /// </summary>
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        /// <summary>
        /// Representing ILayoutableObject object
        /// </summary>
        CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();

        // Will not look into nested ILayerDescription
        // Call this once before creating the plot system: DordeNia.CalteVik.CreatePlotSystem()
        // The pId is fixed "CLayerDescription"
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetLayerDescription(string pId);

        // Queries the object
        // The pId is fixed "CLayerDescription"
        string GetLayerDescription();

        // Will look into nested ILayerDescription and System/Diagram
        // May be called after setting up the plot system: DordeNia.CalteVik.CreatePlotSystem()
        // The pId is a dynamic potentially nested name object structure cf. "PlotObject and Structures"
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetFocus(string pId);

        // Queries the object
        // The pId is a dynamic potentially nested name object structure cf. "PlotObject and Structures" or
        // On success "NONE" on failure : an empty string
        string GetFocus();

        // Will set focus to no object
        void ClearFocus();
    }


}
