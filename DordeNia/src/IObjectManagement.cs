/*
 * Declares management of objects addressed by string id. Objects can be added or moved relative to
 * a reference id and a ZPosition, sent to front or back, removed, listed fully or by filter,
 * counted and sorted. It also supports hit testing at a point and looking up a layer by id.
 */
using System.Runtime.InteropServices;
using System.Collections.Generic;

namespace DordeNia
{
  public interface IObjectManagement
  {
    [return: MarshalAs(UnmanagedType.U1)]
    bool AddObject(string pId,
                   string pRefId,
                   ZPosition eZPosition);

    [return: MarshalAs(UnmanagedType.U1)]
    bool ToFront(string pId);

    [return: MarshalAs(UnmanagedType.U1)]
    bool ToBack(string pId);

    [return: MarshalAs(UnmanagedType.U1)]
    bool MoveTo(string pId,
                string pRefId,
                ZPosition eZPosition);

    [return: MarshalAs(UnmanagedType.U1)]
    bool Remove(string pId);

    void GetAllObjectIds(ref List<string> objectIdVector);

    void GetFilteredObjectIds(string pFilterString,
                              FilterMethod eFilterMethod,
                              ref List<string> objectIdVector);

    int GetObjectCount();

    void Sort(string pId);

    [return: MarshalAs(UnmanagedType.U1)]
    bool SortByObjectManagement(string pId);

    /// <summary>
    /// GetHitList takes the point, a HitSort value and an int capture distance. It returns an int
    /// and fills the caller's WHitInfo list passed by ref.
    /// </summary>
    int GetHitList(int x,
                   int y,
                   ref List<WHitInfo> hitInfo,
                   HitSort eSort,
                   int nCaptureDistance);

    ILayer GetLayer(string pLayerId);
  }
}
