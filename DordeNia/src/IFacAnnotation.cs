/*
 * Declares the members of an annotation. It has a type, a drag mode, chart binding and visibility.
 * Referenced objects are addressed by an unsigned object index, and each index carries both an id
 * and a data index. Further members cover two-axis scale types, text with position alignment,
 * alignment and orientation, indexed offsets, per-edge outside behaviour and a flag for additional
 * lines. Getters return values or fill ref parameters, several with a one-byte bool result, and
 * two smart-pointer getters expose the annotation and its hotspot.
 */
using System.Runtime.InteropServices;



namespace DordeNia
{
    public interface IFacAnnotation
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        IFacData Data();

        // annotation type
        void SetAnnotationType(FacAnnotationType eFacAnnotationType);
        FacAnnotationType GetAnnotationType();

        // public methods
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetChartId(string pId);
        string GetChartId();
        void SetVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetVisible();
        [return: MarshalAs(UnmanagedType.U1)]
        bool IsVisible();

        // annotation drag mode
        void SetAnnotationDragMode(FacDragMode eFacDragMode);
        FacDragMode GetAnnotationDragMode();

        // refed object id
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetReferencedObjectId(uint uObjectIndex, string pId);
        /// <summary>
        /// The id and the data index are both keyed by the same uObjectIndex, so describing one
        /// referenced object means calling both setters with the same index.
        /// </summary>
        string GetReferencedObjectId(uint uObjectIndex);

        // refed object data index
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetReferencedObjectIndex(uint uObjectIndex, int iIndex);
        /// <summary>
        /// The data index is a signed int, so negative values are representable, while the object
        /// index that selects it is unsigned.
        /// </summary>
        int GetReferencedObjectIndex(uint uObjectIndex);

        // coordinate type
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAxisTypes(FacCoordinateType eCoordinateType);
        FacCoordinateType GetAxisTypes();

        // scaling type
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleTypes(FacScaleType eFacScaleType0, FacScaleType eFacScaleType1);

        /// <summary>
        /// Only two scale types here, indexed 0 and 1, against three for the 3D elements.
        /// </summary>
        void GetScaleTypes(ref FacScaleType eFacScaleType0, ref FacScaleType eFacScaleType1);

        // SP
        CSmartPtr_CAnnotation_IAnnotation GetSPAnnotation();
        CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation GetSPHotSpotAnnotation();

        // text
        void SetText(ref string wsText);

        /// <summary>
        /// The text comes back through the ref string; the return value is a one-byte bool, not the
        /// text.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetText(ref string wsText);

        // text position alignment
        void SetTextAlignmentPosition(FacTextHorizontalAlignment eTextHorizontalAlignment, FacTextVerticalAlignment eTextVerticalAlignment);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetTextAlignmentPosition(ref FacTextHorizontalAlignment eTextHorizontalAlignment, ref FacTextVerticalAlignment eTextVerticalAlignment);

        // text alignment
        void SetTextAlignment(FacTextAlignment eTextAlignment);
        FacTextAlignment GetTextAlignment();

        // text orientation
        void SetTextOrientation(FacBarTextOrientation eTextOrientation);
        FacBarTextOrientation GetTextOrientation();

        // offsets
        void SetOffset(int iIndex, ref CQuantity Offset);
        /// <summary>
        /// Offsets are keyed by a signed int index; the setter takes the CQuantity by ref while the
        /// getter returns it by value.
        /// </summary>
        CQuantity GetOffset(int iIndex);

        // behaviour regarding black border
        void SetOutsideBehaviour(FacOutsideBehaviour eOutsideBehaviourLeft, FacOutsideBehaviour eOutsideBehaviourRight, FacOutsideBehaviour eOutsideBehaviourTop, FacOutsideBehaviour eOutsideBehaviourBottom);

        /// <summary>
        /// Outside behaviour is given per edge in left, right, top, bottom order, the same in the
        /// setter and in the getter's ref arguments.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetOutsideBehaviour(ref FacOutsideBehaviour eOutsideBehaviourLeft, ref FacOutsideBehaviour eOutsideBehaviourRight, ref FacOutsideBehaviour eOutsideBehaviourTop, ref FacOutsideBehaviour eOutsideBehaviourBottom);

        // additional lines visible
        void SetAdditionalLinesVisible([MarshalAs(UnmanagedType.U1)] bool bAdditionalLinesVisible);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetAdditionalLinesVisible();
    }
}
