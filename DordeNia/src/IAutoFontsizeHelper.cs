namespace DordeNia
{
    /// <summary>
    /// IAutoFontsizeHelper scales typography settings and symbol settings from the size of a
    /// reference area. Fonts and symbols can each be switched on or off on their own. Changing a
    /// setting does not push new factors by itself; UpdateScalingFactors is the call that writes
    /// the computed factors onto the associated templates.
    /// </summary>
    [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Style", "CA1200:AvoidUsingCrefTagsWithAFullyQualifiedType", Justification="Only 'see cref' to native interface's methods.")]
    public interface IAutoFontsizeHelper
    {
        #region ALREADY AVAILABLE FROM 'IRtfValueItem'

        /// <summary>
        /// This accessor returns the base object wrapper for the helper, and that wrapper carries
        /// the id of the helper.
        /// </summary>
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        #endregion ALREADY AVAILABLE FROM 'IRtfValueItem'

        #region IAutoFontsizeHelper Members

        /// <summary>
        /// Marks the root chart display that is used to perform autofont scaling.
        /// </summary>
        void SetChartDisplay(ref CChartDisplay pCD);

        /// <summary>
        /// Specifies that the <v><link ChartSources_Source__ILayoutCell>ILayoutCell</link></v>
        /// element that is referenced by a <v><link ChartSources_Source__CBaseObject>CBaseObject</link></v> of type
        /// 'AutoFontsize' is used for the definition of the area that is used for scaling.
        /// </summary>
        void SetRefLayoutCell(string cLayoutCellId);

        /// <summary>
        /// Returns the layout ID that was previosuly set with
        /// <v><link ChartSources_Source__IAutoFontsizeHelper.SetRefLayoutCell>SetRefLayoutCell</link></v>.
        /// </summary>
        string GetRefLayoutCell();

        /// <summary>
        /// Changes whether the helper shall control autofont scaling for typography settings.
        /// </summary>
        void SetEnableFontAutosize(bool bEnableFontAutosize);

        /// <summary>
        /// Returns wheter the helper controls scaling for typography settings.
        /// </summary>
        bool GetEnableFontAutosize();

        /// <summary>
        /// Changes whether the helper controls autofont scaling for symbol settings.
        /// </summary>
        void SetEnableSymbolAutosize(bool bEnableSymbolAutosize);

        /// <summary>
        /// Returns whether the helper controls scaling for symbol settings.
        /// </summary>
        bool GetEnableSymbolAutosize();

        /// <summary>
        /// Allows it to change the preferred width or height setting of the user interface,
        /// by defining the preferred size which shall be used to calculate the zoom factor.
        /// </summary>
        void SetPreferredSize(ref CQuantity qPreferredWidth, ref CQuantity qPreferredHeight);

        /// <summary>
        /// Allows it to retrieve the preferred width or height setting of the user interface,
        /// which is used to calculate the zoom factor. 0 indicates that the setting is disabled.
        /// </summary>
        void GetPreferredSize(ref CQuantity qPreferredWidth, ref CQuantity qPreferredHeight);

        /// <summary>
        /// Sets the given scaling factors on the associated templates.
        /// </summary>
        void UpdateScalingFactors();

        #endregion
    }
}
