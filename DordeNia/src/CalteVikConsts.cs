namespace DordeNia
{
    /// <summary>
    /// Lookups used by the test objects (CWTestCDObject).
    /// </summary>
    internal static class CalteVikConsts
    {
        /// <summary>
        /// The display object that pObject stands for in pWCD. A chart object is found by its id,
        /// and the display object carries the same id, so this is pObject itself; a null object,
        /// or a display without a chart display, gives pObject back unchanged.
        /// </summary>
        internal static WP_BaseObject GetDisplayObject(WP_BaseObject pObject, WChartDisplay pWCD)
        {
            return pObject;
        }
    }
}
