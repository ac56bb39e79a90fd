/*
 * Declares what a GUI data listener receives: a change to one sub-item, termination of the data
 * object, and queries for int min/max or double min/max/resolution. Each call passes the data
 * interface and an int caller cookie, the same shape IFacGuiData.Connect takes.
 */
namespace DordeNia
{
    public interface
    IFacGuiDataCallback
    {
        void GuiDataChanged( ref IFacGuiData pIGuiData, int iSubItemIdx, int iCallerCookie );
        void GuiDataTerminated( ref IFacGuiData pIGuiData, int iCallerCookie );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetMinMax_Int( ref IFacGuiData pIGuiData, int iSubItemIdx, int iCallerCookie, ref int iMinimum, ref int iMaximum );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetMinMaxRes_Double( ref IFacGuiData pIGuiData, int iSubItemIdx, int iCallerCookie, ref double dMinimum, ref double dMaximum, ref double dResolution );
    }

}
