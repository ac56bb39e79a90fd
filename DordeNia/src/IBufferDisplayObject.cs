namespace DordeNia
{
    /// <summary>
    /// IBufferDisplayObject accumulates drawn lines in a buffer and asks a registered callback for
    /// data whenever the view changes. A typical update callback calls DrawToBuffer and then
    /// FinalizeDrawToBuffer. ClearBuffer takes effect only at the start of the next draw step, not
    /// at once. Freeze stops buffer processing entirely, while DecayFreeze keeps adding data but
    /// holds the start index still.
    /// </summary>
    [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Style", "CA1200:AvoidUsingCrefTagsWithAFullyQualifiedType", Justification="Only 'see cref' to native interface's methods.")]
    public interface IBufferDisplayObject
    {
        #region ALREADY AVAILABLE FROM 'CRtfValueItem'

        /// <summary>
        /// This accessor returns the base object wrapper for the buffer display.
        /// </summary>
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        #endregion ALREADY AVAILABLE FROM 'CRtfValueItem'


        #region ALREADY AVAILABLE FROM 'CRtfNamedItem'

        /// <summary>
        /// This accessor returns the context group that the buffer display belongs to.
        /// </summary>
        CSmartPtr_CContextGroup_IContextGroup ContextGroup();

        #endregion ALREADY AVAILABLE FROM 'CRtfNamedItem'


        #region ALREADY AVAILABLE FROM 'CRtfLogicalItem'

        /// <summary>
        /// This accessor returns the display object wrapper, which holds the behaviour shared by
        /// every display item.
        /// </summary>
        CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

        #endregion ALREADY AVAILABLE FROM 'CRtfLogicalItem'


        #region IBufferDisplayObject Members

        /// <summary>
        /// Sets the buffer object behaviour in case of view changes ( i.e. scroll, zoom, resize ).
        /// </summary>
        void SetViewChangeAction(ViewChangeAction eViewChangeAction);

        /// <summary>
        /// Returns the current buffer object behaviour in case of view changes.
        /// </summary>
        ViewChangeAction GetViewChangeAction();

        /// <summary>
        /// Freezes decay of the buffer. New data is added, the buffer start index however remains constant.
        /// </summary>
        void SetDecayFreeze(bool bFreeze);

        /// <summary>
        /// Returns whether decay freeze is applied.
        /// </summary>
        bool GetDecayFreeze();

        /// <summary>
        /// Stops the buffer processing. May be used to scan the written buffer contents
        /// for analysis purposes.
        /// </summary>
        void SetFreeze(bool bFreeze);

        /// <summary>
        /// Returns whether freeze is applied.
        /// </summary>
        bool GetFreeze();

        /// <summary>
        /// Adds one update step as new line. Usually called from the update callback
        /// to add new data. Should be used alone.
        /// </summary>
        void DrawToBuffer();

        /// <summary>
        /// Adds one update step as new line. Usually called from the update callback
        /// to add new data. Should be used alone.
        /// Should be called after DrawToBuffer() to complete the update callback.
        /// </summary>
        void FinalizeDrawToBuffer();

        /// <summary>
        /// Clears the content of the buffer. Clearing is done at the start of the next draw step.
        /// </summary>
        void ClearBuffer();

        /// <summary>
        /// Triggers scale update of the color axis independent of the colour axis scales usual
        /// update conditions.
        /// </summary>
        void TriggerColorAutoscale();

        /// <summary>
        /// Enables the buffer to query for new data as soon as new data is needed or displayed content is 
        /// changed (scroll, zoom, resize).
        /// </summary>
        bool RegisterCallback(ref IBufferCallback pBufferCallback);

        /// <summary>
        /// Removes buffer control from the callback that was registered with RegisterCallback.
        /// </summary>
        bool UnregisterCallback(ref IBufferCallback pBufferCallback);
        #endregion
    }
}
