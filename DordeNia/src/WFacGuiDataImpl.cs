/*
 * Base target for WFacGuiDataCallback forwarding: each Impl method is an internal virtual hook
 * that here ignores its arguments. The two range queries return false without writing their ref
 * parameters, so callers keep their incoming values unless an overriding type does otherwise.
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public class WFacGuiDataImpl : IDisposable
    {
        /// <summary>
        /// The internal constructor limits creation and subclassing to this assembly.
        /// </summary>
        internal WFacGuiDataImpl()
        {
        }

        internal virtual void GuiDataChangedImpl(WIFacGuiData A_0, GuiDataSubItem A_1, int A_2)
        {
        }

        internal virtual void GuiDataTerminatedImpl(WIFacGuiData A_0, int A_1)
        {
        }

        [return: MarshalAs(UnmanagedType.U1)]
        internal virtual bool GetMinMax_IntImpl(WIFacGuiData A_0, GuiDataSubItem A_1, int A_2, ref int A_3, 
            ref int A_4)
        {
            return false;
        }

        [return: MarshalAs(UnmanagedType.U1)]
        internal virtual bool GetMinMaxRes_DoubleImpl(WIFacGuiData A_0, GuiDataSubItem A_1, int A_2, 
            ref double A_3, ref double A_4, ref double A_5)
        {
            return false;
        }

        protected virtual void Dispose(
            [MarshalAs(UnmanagedType.U1)]
            bool A_0)
        {
        }

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
    }
}
