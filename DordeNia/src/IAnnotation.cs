using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// IAnnotation ties an annotation to measurement data and to a reference index inside that
    /// data, and from these it derives the position where the annotation is drawn. The data
    /// distance mode then decides how many array indexes around that reference point are shown, and
    /// on which side of it they fall. A second coordinate system only matters for float annotations
    /// that span two horizontal or two vertical coordinate systems.
    /// </summary>
    [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Style", "CA1200:AvoidUsingCrefTagsWithAFullyQualifiedType", Justification="Only 'see cref' to native interface's methods.")]
    public interface IAnnotation
    {
        #region ALREADY AVAILABLE FROM 'I2DGraph'

        /// <summary>
        /// This accessor repeats a member of the graph base and returns the shared base object
        /// wrapper. Template handling and fixed properties for the annotation are managed through
        /// that wrapper.
        /// </summary>
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        #endregion ALREADY AVAILABLE FROM 'I2DGraph'


        #region ALREADY AVAILABLE FROM 'CRtfNamedItem'

        /// <summary>
        /// This accessor returns the context group in which measurement data ids and coordinate
        /// system ids are looked up for this annotation.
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


        #region ALREADY AVAILABLE FROM 'IDataSplitterCallback'

        /// <summary>
        /// This accessor returns the hot spot object wrapper, which gives the annotation the
        /// interactive behaviour it inherits from its data splitter callback base.
        /// </summary>
        CSmartPtr_CHotSpotObject_IHotSpotObject HotSpotObject();

        #endregion ALREADY AVAILABLE FROM 'IDataSplitterCallback'


        #region IAnnotation Members

        /// <summary>
        /// Sets the used measurement data at the data distance position of the annnotation.
        /// </summary>
        bool SetUsedMeasData(AnnotationMeasDataUsage eMeasDataUsage, string pMeasDataId);

        /// <summary>
        /// Removes previously set used measurement data.
        /// </summary>
        void RemoveUsedMeasData();

        /// <summary>
        /// Gets the display item name of the already set measurement data.
        /// </summary>
        string GetUsedMeasData(AnnotationMeasDataUsage eMeasDataUsage);

        /// <summary>
        /// Gets the display item names of the already set measurement data.
        /// </summary>
        void GetUsedMeasDataList(ref List<string> measDataVector);

        /// <summary>
        /// Specifies a value index of a measurement that determines the position of the
        /// annotation that acts as a reference point.
        /// </summary>
        void SetMeasDataIndex(uint uObjectIndex, int iDataIndex);

        /// <summary>
        /// Returns the data index used for reference point.
        /// </summary>
        int GetMeasDataIndex(uint uObjectIndex);

        /// <summary>
        /// Specifies data distance mode: How many measurement array indexes should be
        /// displayed relative to the reference point and on which side of the reference
        /// index.
        /// </summary>
        void SetDataDistanceMode(AnnotationDataDistanceMode eDataDistanceMode);

        /// <summary>
        /// Returns the data distance mode.
        /// </summary>
        AnnotationDataDistanceMode GetDataDistanceMode();

        /// <summary>
        /// Sets the coordinate system used in case of float annotations that uses two horizontal
        /// or vertical coordinate systems.
        /// </summary>
        bool SetSecondCoordinateSystem(string pCoordId);

        /// <summary>
        /// Returns the coordinate system used if first annotation coordinate systems is float 
        /// as well.
        /// </summary>
        string GetSecondCoordinateSystem();
        #endregion
    }
}
