using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// Interface IFontResourceSet
    /// </summary>
    public interface IFontResourceSet
    {
        /// <summary>
        /// Common base interface
        /// </summary>
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        /// <summary>
        /// Represents a controllable subtype of CFontResource depending on where it will be instantiated
        /// Axis labels:   CAxis : CAxisLabel : CFontResource
        /// Grid labels:   CCoordinateSystem : CQuadraticGridLabelResource : CFontResource
        /// Touchstone tables:  CPlot : CPlotSmithTableReadout : CFontResource
        /// Waterfall: CVector*SymbolSeriesGroup* : CSymbolSeriesGroup : CSymbolResource : CFontResource
        /// All depends wether the label is a number, a string or a combination of both.
        /// The assigned size typically depends on the label position.
        /// </summary>
        CSmartPtr_CFontResource_IFontResource FontResource();

        // Set / Get number of multidimensional table fonts in table uI0Count x uI1Count
        // In the waterfall GUI control e.g. 2 x 5
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetTableSize(uint uI0Count, uint uI1Count);
        // Get the number of multidimensional table fonts in table uI0Count x uI1Count
        // In the waterfall GUI control e.g. 2 x 5
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetTableSize(ref uint uI0Count, ref uint uI1Count);

        // Store a font set at indices  0 <= uI0 < uI0Count
        //                              0 <= uI1 < uI1Count
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetFontDefinition(ref WFontDefinition fontDefinition, uint uI0, uint uI1);
        // Retrieve a font set at indices  0 <= uI0 < uI0Count
        //                                 0 <= uI1 < uI1Count
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetFontDefinition(ref WFontDefinition fontDefinition, uint uI0, uint uI1);

        // Assigns the current font set at indices 0 <= uI0 < uI0Count, 0 <= uI1 < uI1Count
        // This allows swapping table fonts
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCurrentIndex(uint uI0, uint uI1);
        // Retrieves the indices of the current font set 0 <= uI0 < uI0Count, 0 <= uI1 < uI1Count
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetCurrentIndex(ref uint uI0, ref uint uI1);
    }


}
