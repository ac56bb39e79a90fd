/*
 * Declares offset and box-arrangement settings. Horizontal and vertical delta offsets are set as a
 * pair. Arrange order, added offset and wrap mode each have standalone setters and can also be set
 * per int group through SetBoxArrangeProperties and GetBoxArrangeProperties. Special group ids are
 * listed or removed in bulk through int lists passed by ref.
 */
using System.Runtime.InteropServices;
using System.Collections.Generic;

namespace DordeNia
{
  public interface IOffsetManager
  {
    CSmartPtr_CBaseObject_IBaseObject BaseObject();

    void SetDeltaOffsets(ref CQuantity qDeltaOffsetHorizontal,
                         ref CQuantity qDeltaOffsetVertical);

    void GetDeltaOffsets(ref CQuantity qDeltaOffsetHorizontal,
                         ref CQuantity qDeltaOffsetVertical);

    void SetBoxArrangeOrder(BoxArrangeOrder eBoxArrangeOrder);

    BoxArrangeOrder GetBoxArrangeOrder();

    void SetBoxArrangeAddOffset(ref CQuantity Offset);

    CQuantity GetBoxArrangeAddOffset();

    void SetBoxArrangeWrapMode(BoxArrangeWrapMode eBoxArrangeWrapMode);

    BoxArrangeWrapMode GetBoxArrangeWrapMode();

    void SetBoxArrangeProperties(int                iBoxArrangeGroup,
                                 BoxArrangeOrder    eBoxArrangeOrder,
                                 ref CQuantity      Offset,
                                 BoxArrangeWrapMode eBoxArrangeWrapMode);

    /// <summary>
    /// The per-group getter returns a one-byte bool and writes order, offset and wrap mode through
    /// ref, so all three must be initialized variables before the call.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetBoxArrangeProperties(int                    iBoxArrangeGroup,
                                 ref BoxArrangeOrder    eBoxArrangeOrder,
                                 ref CQuantity          Offset,
                                 ref BoxArrangeWrapMode eBoxArrangeWrapMode);

    void GetBoxArrangeSpecialGroupIds(ref List<int> vGroupIds);

    void RemoveBoxArrangeSpecialGroupIds(ref List<int> vGroupIds);
  }
}
