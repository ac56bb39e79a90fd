/*
 * Declares the font resource contract: a base-object accessor, paired getters and setters for
 * family, fallback family, bold, italic and underline flags, size, minimum size, blur radius and
 * size scale factor, plus a read-only current pixel size.
 */
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// Interface IFontResource
    /// </summary>
    public interface IFontResource
    {
        /// <summary>
        /// Common base interface
        /// </summary>
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        string GetFamily();
        void SetFamily(ref string fontFamily);
        /// <summary>
        /// The bool crosses the native boundary as a single byte (U1), so the bold, italic and
        /// underline getters and setters keep this same attribute.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetBold();
        void SetBold([MarshalAs(UnmanagedType.U1)] bool bSet);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetItalic();
        void SetItalic([MarshalAs(UnmanagedType.U1)] bool bSet);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetUnderline();
        void SetUnderline([MarshalAs(UnmanagedType.U1)] bool bSet);
        CQuantity GetSize();
        void SetSize(ref CQuantity size);
        void SetMinSize(ref CQuantity MinSize);
        CQuantity GetMinSize();
        void SetBlurRadius(int iBlurRadius);
        int GetBlurRadius();
        string GetFallbackFamily();
        void SetFallbackFamily(ref string fontFamily);
        /// <summary>
        /// This interface has no matching setter, so the value can only be read.
        /// </summary>
        int GetCurrentPixelSize();
        void SetSizeScaleFactor(double dSizeScaleFactor);
        double GetSizeScaleFactor();
    }


}
