/*
 * Declares a bitmap's int width and height, set directly and read back through ref, along with its
 * bit depth.
 */
namespace DordeNia
{
  public interface IRenderBitmap
  {
    void SetBitmapSize(int iWidth,
                       int iHeight);

    void GetBitmapSize(ref int iWidth,
                       ref int iHeight);

    int GetBitmapBitDepth();
  }
}
