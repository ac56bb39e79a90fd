namespace DordeNia
{
    /// <summary>
    /// IAutoScaleHelper recalculates scales across several chart displays. The displays it uses
    /// come from the callback passed to SetChartDisplaySupplierCallback, so that supplier has to be
    /// set before CalculateAutoScale is called for the result to cover them.
    /// </summary>
    [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Style", "CA1200:AvoidUsingCrefTagsWithAFullyQualifiedType", Justification="Only 'see cref' to native interface's methods.")]
    public interface IAutoScaleHelper
    {
        #region ALREADY AVAILABLE FROM 'IRtfValueItem'

        /// <summary>
        /// This accessor returns the base object wrapper, which carries the id of the helper.
        /// </summary>
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        #endregion ALREADY AVAILABLE FROM 'IRtfValueItem'
        #region IAutoScaleHelper Members

        /// <summary>
        /// Starts the scale update process.
        /// </summary>
        void CalculateAutoScale();

        /// <summary>
        /// Sets a callback class that is able to return chart displays that shall
        /// be used for scale calculation.
        /// </summary>
        void SetChartDisplaySupplierCallback(ref IChartDisplaySupplierCallback pChartDisplaySupplierCallback);

        #endregion
    }
}
