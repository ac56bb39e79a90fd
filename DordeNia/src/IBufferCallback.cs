/*
 * Single-method callback; four flags say why a buffer needs data.
 */
namespace DordeNia
{
    public interface IBufferCallback
    {
        #region IBufferCallback Members

        void NewDataNeeded(bool bResize, bool bScaleChange, bool bZoom, bool bNewBuffer);

        #endregion
    }
}
