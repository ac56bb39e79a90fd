/*
 * Receives GUI data notifications and range queries through WIFacGuiDataCallback and forwards each
 * to the WFacGuiDataImpl it was built with. Each method reads the stored target once, calls the
 * matching Impl method when the target is set, and otherwise does nothing or returns false.
 * Dispose(true) clears the target through _ctor, so from then on every call takes that empty
 * branch.
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public class WFacGuiDataCallback : WIFacGuiDataCallback, IDisposable
    {
        private WFacGuiDataImpl        m_pFacGuiDataImpl;

        /// <summary>
        /// Constructors are internal, so only code in this assembly creates callbacks; the
        /// parameterless one leaves the object without a target.
        /// </summary>
        internal WFacGuiDataCallback()
        {
            m_pFacGuiDataImpl = null;
        }

        internal WFacGuiDataCallback(WFacGuiDataImpl pParentGuiDataImpl)
        {
            m_pFacGuiDataImpl = pParentGuiDataImpl;
        }

        void _ctor()
        {
            m_pFacGuiDataImpl = null;
        }

        public virtual void GuiDataChanged(WIFacGuiData pIGuiData, 
            GuiDataSubItem eSubItem, int iCallerCookie)
        {
            // Copying the field into a local means the null check and the call use the same
            // reference, even if Dispose clears the field in between.
            WFacGuiDataImpl interfaceObject = m_pFacGuiDataImpl;
            if (interfaceObject != null)
                interfaceObject.GuiDataChangedImpl(pIGuiData, eSubItem, iCallerCookie);
        }

        public virtual void GuiDataTerminated(WIFacGuiData pIGuiData, int iCallerCookie)
        {
            WFacGuiDataImpl interfaceObject = m_pFacGuiDataImpl;
            if (interfaceObject != null)
                interfaceObject.GuiDataTerminatedImpl(pIGuiData, iCallerCookie);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool GetMinMax_Int(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, 
            int iCallerCookie, ref int piMinimum, ref int piMaximum)
        {
            WFacGuiDataImpl interfaceObject = m_pFacGuiDataImpl;
            // Without a target the method returns false and leaves piMinimum and piMaximum as the
            // caller passed them.
            if (interfaceObject != null)
                return interfaceObject.GetMinMax_IntImpl(pIGuiData, eSubItem, iCallerCookie, 
                    ref piMinimum, ref piMaximum);
            else return false;
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool GetMinMaxRes_Double(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, 
            int iCallerCookie, ref double pdMinimum, ref double pdMaximum, 
            ref double pdResolution)
        {
            WFacGuiDataImpl interfaceObject = m_pFacGuiDataImpl;
            if (interfaceObject != null)
                return interfaceObject.GetMinMaxRes_DoubleImpl(pIGuiData, eSubItem, iCallerCookie, 
                    ref pdMinimum, ref pdMaximum, ref pdResolution);
            else return false;
        }

        protected virtual void Dispose(
            [MarshalAs(UnmanagedType.U1)]
            bool A_0)
        {
            if (A_0)
            {
                _ctor();
            }
        }

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
    }
}
