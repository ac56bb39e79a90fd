// Facade classes WP_*: constructors, Id and the release of the holder block. A WP_ object names a chart
// object by its string id: (className, id, display) creates it (or takes the existing one of that id),
// (id, display) finds it, (object[, display]) takes the object another wrapper holds. The holder
// (pSPReference) is a native smart pointer to the object; fac pairs (WP_FacMarker/WP_FacDataMarker, ...)
// each hold one to the same object, and their release methods drop it.
using System;
using System.Runtime.ExceptionServices;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// The holder block of a WP_ object: a native smart pointer (object address first) from the engine.
    /// </summary>
    internal static unsafe class WP_Holder
    {
        internal static void* Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            void* pHolder = NativeMethods.@new(16);
            NativeMethods.SmartPtrCreate(pHolder, pClassName, pId, pChartDisplay == null ? null : pChartDisplay.Reference);
            return pHolder;
        }

        internal static void* Find(string pId, CChartDisplay pChartDisplay)
        {
            void* pHolder = NativeMethods.@new(16);
            NativeMethods.SmartPtrFind(pHolder, pId, pChartDisplay == null ? null : pChartDisplay.Reference);
            return pHolder;
        }

        /// <summary>
        /// A holder for the object another wrapper holds: its smart pointer (WP_ and CSmartPtr_ wrappers)
        /// or, without one, the object address it names.
        /// </summary>
        internal static void* Copy(CWrapperHelper pObject, void* pObjectAddress)
        {
            void* pHolder = NativeMethods.@new(16);
            void* pTarget = pObjectAddress;
            if (pObject != null && pObject.SPBase != null)
            {
                pTarget = pObject.SPBase->m_pObject.ToPointer();
            }
            NativeMethods.SmartPtrSet(pHolder, pTarget);
            return pHolder;
        }

        internal static void* Object(void* pHolder)
        {
            return pHolder == null ? null : ((CalteVik.CSmartPtrBase*)pHolder)->m_pObject.ToPointer();
        }

        internal static string Id(void* pHolder)
        {
            return pHolder == null ? "" : (NativeMethods.ObjectId(pHolder) ?? "");
        }

        internal static void Release(void* pHolder)
        {
            if (pHolder != null)
            {
                NativeMethods.SmartPtrRelease(pHolder);
                NativeMethods.delete(pHolder, 16);
            }
        }

        /// <summary>
        /// The object address a wrapper of any kind holds (its smart pointer first, else its Reference).
        /// </summary>
        internal static void* AddressOf(object pObject)
        {
            CWrapperHelper pHelper = pObject as CWrapperHelper;
            if (pHelper == null) return null;
            if (pHelper.SPBase != null) return pHelper.SPBase->m_pObject.ToPointer();
            // The most-derived "Reference" field; read by CWrapperHelper, since Mono's boxing of
            // pointer fields (Pointer.Unbox) gives the pointed-to value instead of the address.
            try
            {
                return CWrapperHelper.ReferenceAddress(pObject, null).ToPointer();
            }
            catch (MissingFieldException)
            {
                return null;
            }
        }
    }

    public partial class WP_1DMeasDataInfo
    {
        public unsafe WP_1DMeasDataInfo()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_1DMeasDataInfo(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_1DMeasDataInfo(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_1DMeasDataInfo(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_1DMeasDataInfo(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ez*)pHolder;
            Reference = (CalteVik.I1DMeasDataInfo*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_2DMeasDataInfo
    {
        public unsafe WP_2DMeasDataInfo()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_2DMeasDataInfo(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_2DMeasDataInfo(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_2DMeasDataInfo(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_2DMeasDataInfo(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fa*)pHolder;
            Reference = (CalteVik.I2DMeasDataInfo*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DAxisLabel
    {
        public unsafe WP_3DAxisLabel()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DAxisLabel(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DAxisLabel(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DAxisLabel(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DAxisLabel(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fn*)pHolder;
            Reference = (CalteVik.I3DAxisLabel*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DChartDisplaySupplier
    {
        public unsafe WP_3DChartDisplaySupplier()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DChartDisplaySupplier(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DChartDisplaySupplier(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DChartDisplaySupplier(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DChartDisplaySupplier(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fw*)pHolder;
            Reference = (CalteVik.I3DChartDisplaySupplier*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DCoordinateSystem
    {
        public unsafe WP_3DCoordinateSystem()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DCoordinateSystem(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DCoordinateSystem(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DCoordinateSystem(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DCoordinateSystem(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.cr*)pHolder;
            Reference = (CalteVik.I3DCoordinateSystem*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DCoordinateSystemCartesian
    {
        public unsafe WP_3DCoordinateSystemCartesian()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DCoordinateSystemCartesian(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DCoordinateSystemCartesian(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DCoordinateSystemCartesian(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DCoordinateSystemCartesian(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ee*)pHolder;
            Reference = (CalteVik.I3DCoordinateSystemCartesian*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DCoordinateSystemCylindrical
    {
        public unsafe WP_3DCoordinateSystemCylindrical()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DCoordinateSystemCylindrical(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DCoordinateSystemCylindrical(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DCoordinateSystemCylindrical(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DCoordinateSystemCylindrical(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dr*)pHolder;
            Reference = (CalteVik.I3DCoordinateSystemCylindrical*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DCoordinateSystemSpherical
    {
        public unsafe WP_3DCoordinateSystemSpherical()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DCoordinateSystemSpherical(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DCoordinateSystemSpherical(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DCoordinateSystemSpherical(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DCoordinateSystemSpherical(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ed*)pHolder;
            Reference = (CalteVik.I3DCoordinateSystemSpherical*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DCurve
    {
        public unsafe WP_3DCurve()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DCurve(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DCurve(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DCurve(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DCurve(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ec*)pHolder;
            Reference = (CalteVik.I3DCurve*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DDiagramArea
    {
        public unsafe WP_3DDiagramArea()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DDiagramArea(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DDiagramArea(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DDiagramArea(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DDiagramArea(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dq*)pHolder;
            Reference = (CalteVik.I3DDiagramArea*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DGridCartesian
    {
        public unsafe WP_3DGridCartesian()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DGridCartesian(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DGridCartesian(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DGridCartesian(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DGridCartesian(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ds*)pHolder;
            Reference = (CalteVik.I3DGridCartesian*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DHotSpotLine
    {
        public unsafe WP_3DHotSpotLine()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DHotSpotLine(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DHotSpotLine(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DHotSpotLine(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DHotSpotLine(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dz*)pHolder;
            Reference = (CalteVik.I3DHotSpotLine*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DHotSpotObject
    {
        public unsafe WP_3DHotSpotObject()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DHotSpotObject(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DHotSpotObject(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DHotSpotObject(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DHotSpotObject(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.du*)pHolder;
            Reference = (CalteVik.I3DHotSpotObject*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DHotSpotPlane
    {
        public unsafe WP_3DHotSpotPlane()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DHotSpotPlane(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DHotSpotPlane(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DHotSpotPlane(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DHotSpotPlane(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ea*)pHolder;
            Reference = (CalteVik.I3DHotSpotPlane*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DHotSpotSymbol
    {
        public unsafe WP_3DHotSpotSymbol()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DHotSpotSymbol(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DHotSpotSymbol(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DHotSpotSymbol(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DHotSpotSymbol(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dw*)pHolder;
            Reference = (CalteVik.I3DHotSpotSymbol*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DHotSpotText
    {
        public unsafe WP_3DHotSpotText()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DHotSpotText(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DHotSpotText(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DHotSpotText(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DHotSpotText(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.eb*)pHolder;
            Reference = (CalteVik.I3DHotSpotText*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DMarkerExt
    {
        public unsafe WP_3DMarkerExt()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DMarkerExt(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DMarkerExt(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DMarkerExt(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DMarkerExt(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dv*)pHolder;
            Reference = (CalteVik.I3DMarkerExt*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DShapeGeometrical
    {
        public unsafe WP_3DShapeGeometrical()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DShapeGeometrical(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DShapeGeometrical(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DShapeGeometrical(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DShapeGeometrical(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fo*)pHolder;
            Reference = (CalteVik.I3DShapeGeometrical*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DShapeUserDefined
    {
        public unsafe WP_3DShapeUserDefined()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DShapeUserDefined(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DShapeUserDefined(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DShapeUserDefined(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DShapeUserDefined(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fp*)pHolder;
            Reference = (CalteVik.I3DShapeUserDefined*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_3DSurface
    {
        public unsafe WP_3DSurface()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_3DSurface(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_3DSurface(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_3DSurface(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_3DSurface(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dt*)pHolder;
            Reference = (CalteVik.I3DSurface*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_Annotation
    {
        public unsafe WP_Annotation()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Annotation(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Annotation(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Annotation(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Annotation(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dn*)pHolder;
            Reference = (CalteVik.IAnnotation*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_AutoFontsizeHelper
    {
        public unsafe WP_AutoFontsizeHelper()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_AutoFontsizeHelper(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_AutoFontsizeHelper(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_AutoFontsizeHelper(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_AutoFontsizeHelper(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fi*)pHolder;
            Reference = (CalteVik.IAutoFontsizeHelper*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_AutoScaleHelper
    {
        public unsafe WP_AutoScaleHelper()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_AutoScaleHelper(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_AutoScaleHelper(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_AutoScaleHelper(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_AutoScaleHelper(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fj*)pHolder;
            Reference = (CalteVik.IAutoScaleHelper*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_AxisLabel
    {
        public unsafe WP_AxisLabel()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_AxisLabel(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_AxisLabel(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_AxisLabel(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_AxisLabel(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ct*)pHolder;
            Reference = (CalteVik.IAxisLabel*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_BaseObject
    {
        public unsafe WP_BaseObject()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_BaseObject(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_BaseObject(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_BaseObject(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_BaseObject(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.au*)pHolder;
            Reference = (CalteVik.IBaseObject*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_BufferDisplayObject
    {
        public unsafe WP_BufferDisplayObject()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_BufferDisplayObject(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_BufferDisplayObject(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_BufferDisplayObject(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_BufferDisplayObject(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.bk*)pHolder;
            Reference = (CalteVik.IBufferDisplayObject*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_ChartDisplaySupplier
    {
        public unsafe WP_ChartDisplaySupplier()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_ChartDisplaySupplier(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_ChartDisplaySupplier(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_ChartDisplaySupplier(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_ChartDisplaySupplier(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ef*)pHolder;
            Reference = (CalteVik.IChartDisplaySupplier*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_ColorLegend
    {
        public unsafe WP_ColorLegend()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_ColorLegend(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_ColorLegend(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_ColorLegend(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_ColorLegend(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ej*)pHolder;
            Reference = (CalteVik.IColorLegend*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_ColorMap
    {
        public unsafe WP_ColorMap()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_ColorMap(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_ColorMap(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_ColorMap(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_ColorMap(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dj*)pHolder;
            Reference = (CalteVik.IColorMap*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_ColorPalette
    {
        public unsafe WP_ColorPalette()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_ColorPalette(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_ColorPalette(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_ColorPalette(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_ColorPalette(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.cz*)pHolder;
            Reference = (CalteVik.IColorPalette*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_ContextGroup
    {
        public unsafe WP_ContextGroup()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_ContextGroup(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_ContextGroup(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_ContextGroup(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_ContextGroup(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.bb*)pHolder;
            Reference = (CalteVik.IContextGroup*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_CoordinateSystem
    {
        public unsafe WP_CoordinateSystem()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_CoordinateSystem(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_CoordinateSystem(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_CoordinateSystem(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_CoordinateSystem(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.cl*)pHolder;
            Reference = (CalteVik.ICoordinateSystem*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_CoordinateSystemCartesian
    {
        public unsafe WP_CoordinateSystemCartesian()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_CoordinateSystemCartesian(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_CoordinateSystemCartesian(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_CoordinateSystemCartesian(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_CoordinateSystemCartesian(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dg*)pHolder;
            Reference = (CalteVik.ICoordinateSystemCartesian*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_CoordinateSystemPolar
    {
        public unsafe WP_CoordinateSystemPolar()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_CoordinateSystemPolar(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_CoordinateSystemPolar(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_CoordinateSystemPolar(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_CoordinateSystemPolar(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.cn*)pHolder;
            Reference = (CalteVik.ICoordinateSystemPolar*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_CoordinateSystemSmith
    {
        public unsafe WP_CoordinateSystemSmith()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_CoordinateSystemSmith(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_CoordinateSystemSmith(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_CoordinateSystemSmith(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_CoordinateSystemSmith(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dk*)pHolder;
            Reference = (CalteVik.ICoordinateSystemSmith*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_CurveCartesian
    {
        public unsafe WP_CurveCartesian()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_CurveCartesian(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_CurveCartesian(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_CurveCartesian(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_CurveCartesian(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.cy*)pHolder;
            Reference = (CalteVik.ICurveCartesian*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_Data2DimArrayD
    {
        public unsafe WP_Data2DimArrayD()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Data2DimArrayD(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Data2DimArrayD(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Data2DimArrayD(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Data2DimArrayD(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.el*)pHolder;
            Reference = (CalteVik.bq*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_Data2DimArrayF
    {
        public unsafe WP_Data2DimArrayF()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Data2DimArrayF(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Data2DimArrayF(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Data2DimArrayF(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Data2DimArrayF(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.em*)pHolder;
            Reference = (CalteVik.IData2DimArray_float*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_Data2DimArrayS
    {
        public unsafe WP_Data2DimArrayS()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Data2DimArrayS(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Data2DimArrayS(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Data2DimArrayS(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Data2DimArrayS(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.en*)pHolder;
            Reference = (CalteVik.bo*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DataArrayD
    {
        public unsafe WP_DataArrayD()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DataArrayD(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DataArrayD(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DataArrayD(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DataArrayD(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.eo*)pHolder;
            Reference = (CalteVik.IDataArray_double*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DataArrayF
    {
        public unsafe WP_DataArrayF()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DataArrayF(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DataArrayF(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DataArrayF(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DataArrayF(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ep*)pHolder;
            Reference = (CalteVik.IDataArray_float*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DataArrayS
    {
        public unsafe WP_DataArrayS()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DataArrayS(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DataArrayS(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DataArrayS(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DataArrayS(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.eq*)pHolder;
            Reference = (CalteVik.bi*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DataEquidistantD
    {
        public unsafe WP_DataEquidistantD()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DataEquidistantD(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DataEquidistantD(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DataEquidistantD(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DataEquidistantD(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.er*)pHolder;
            Reference = (CalteVik.IDataEquidistant_double*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DataTripleArrayD
    {
        public unsafe WP_DataTripleArrayD()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DataTripleArrayD(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DataTripleArrayD(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DataTripleArrayD(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DataTripleArrayD(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ew*)pHolder;
            Reference = (CalteVik.IDataTripleArray_double*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DataTripleArrayF
    {
        public unsafe WP_DataTripleArrayF()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DataTripleArrayF(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DataTripleArrayF(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DataTripleArrayF(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DataTripleArrayF(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ex*)pHolder;
            Reference = (CalteVik.IDataTripleArray_float*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DataTripleArrayS
    {
        public unsafe WP_DataTripleArrayS()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DataTripleArrayS(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DataTripleArrayS(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DataTripleArrayS(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DataTripleArrayS(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ey*)pHolder;
            Reference = (CalteVik.bn*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DataTripleD
    {
        public unsafe WP_DataTripleD()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DataTripleD(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DataTripleD(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DataTripleD(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DataTripleD(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.es*)pHolder;
            Reference = (CalteVik.bl*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DataTupleArrayD
    {
        public unsafe WP_DataTupleArrayD()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DataTupleArrayD(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DataTupleArrayD(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DataTupleArrayD(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DataTupleArrayD(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.et*)pHolder;
            Reference = (CalteVik.IDataTupleArray_double*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DataTupleArrayF
    {
        public unsafe WP_DataTupleArrayF()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DataTupleArrayF(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DataTupleArrayF(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DataTupleArrayF(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DataTupleArrayF(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.eu*)pHolder;
            Reference = (CalteVik.bs*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DataTupleArrayS
    {
        public unsafe WP_DataTupleArrayS()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DataTupleArrayS(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DataTupleArrayS(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DataTupleArrayS(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DataTupleArrayS(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ev*)pHolder;
            Reference = (CalteVik.bu*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DiagramArea
    {
        public unsafe WP_DiagramArea()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DiagramArea(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DiagramArea(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DiagramArea(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DiagramArea(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.co*)pHolder;
            Reference = (CalteVik.IDiagramArea*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_DisplayObject
    {
        public unsafe WP_DisplayObject()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_DisplayObject(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_DisplayObject(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_DisplayObject(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_DisplayObject(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.bj*)pHolder;
            Reference = (CalteVik.IDisplayObject*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_Fac3DChartCartesian
    {
        public unsafe WP_Fac3DChartCartesian()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Fac3DChartCartesian(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Fac3DChartCartesian(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Fac3DChartCartesian(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Fac3DChartCartesian(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ft*)pHolder;
            Reference = (CalteVik.IFac3DChartCartesian*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_Fac3DChartCylindrical
    {
        public unsafe WP_Fac3DChartCylindrical()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Fac3DChartCylindrical(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Fac3DChartCylindrical(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Fac3DChartCylindrical(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Fac3DChartCylindrical(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fv*)pHolder;
            Reference = (CalteVik.IFac3DChartCylindrical*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_Fac3DChartSpherical
    {
        public unsafe WP_Fac3DChartSpherical()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Fac3DChartSpherical(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Fac3DChartSpherical(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Fac3DChartSpherical(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Fac3DChartSpherical(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fu*)pHolder;
            Reference = (CalteVik.IFac3DChartSpherical*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_Fac3DCurve
    {
        public unsafe WP_Fac3DCurve()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Fac3DCurve(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Fac3DCurve(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Fac3DCurve(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Fac3DCurve(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.sg*)pHolder;
            Reference = (CalteVik.IFac3DCurve*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void CleanUp()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_Fac3DMarker
    {
        public unsafe WP_Fac3DMarker()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Fac3DMarker(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Fac3DMarker(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Fac3DMarker(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Fac3DMarker(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.si*)pHolder;
            Reference = (CalteVik.IFac3DMarker*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void ReleaseMarker()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_Fac3DSurface
    {
        public unsafe WP_Fac3DSurface()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Fac3DSurface(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Fac3DSurface(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Fac3DSurface(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Fac3DSurface(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.sj*)pHolder;
            Reference = (CalteVik.IFac3DSurface*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void CleanUp()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_FacAnnotation
    {
        public unsafe WP_FacAnnotation()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacAnnotation(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacAnnotation(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacAnnotation(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacAnnotation(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.sk*)pHolder;
            Reference = (CalteVik.IFacAnnotation*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void CleanUp()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_FacChartCartesian
    {
        public unsafe WP_FacChartCartesian()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacChartCartesian(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacChartCartesian(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacChartCartesian(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacChartCartesian(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fq*)pHolder;
            Reference = (CalteVik.IFacChartCartesian*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_FacChartPolar
    {
        public unsafe WP_FacChartPolar()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacChartPolar(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacChartPolar(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacChartPolar(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacChartPolar(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fr*)pHolder;
            Reference = (CalteVik.IFacChartPolar*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_FacChartSmith
    {
        public unsafe WP_FacChartSmith()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacChartSmith(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacChartSmith(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacChartSmith(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacChartSmith(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fs*)pHolder;
            Reference = (CalteVik.IFacChartSmith*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_FacCurve : CIFacCurve
    {
        public unsafe CalteVik.CSmartPtrBase* pSPReference;
        public CIFacCurve m_Object;
        public unsafe WP_FacCurve()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacCurve(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacCurve(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacCurve(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacCurve(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.CSmartPtrBase*)pHolder;
            Reference = (CalteVik.IFacCurve*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_FacData2Dim3DSurface
    {
        public unsafe WP_FacData2Dim3DSurface()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacData2Dim3DSurface(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacData2Dim3DSurface(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacData2Dim3DSurface(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacData2Dim3DSurface(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.sj*)pHolder;
            Reference = (CalteVik.IFacData2Dim*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void CleanUp()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_FacData3DCurve
    {
        public unsafe WP_FacData3DCurve()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacData3DCurve(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacData3DCurve(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacData3DCurve(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacData3DCurve(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.sg*)pHolder;
            Reference = (CalteVik.IFacData*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void CleanUp()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_FacData3DMarker
    {
        public unsafe WP_FacData3DMarker()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacData3DMarker(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacData3DMarker(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacData3DMarker(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacData3DMarker(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.si*)pHolder;
            Reference = (CalteVik.IFacData*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void ReleaseMarkerData()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_FacData3DSurface
    {
        public unsafe WP_FacData3DSurface()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacData3DSurface(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacData3DSurface(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacData3DSurface(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacData3DSurface(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.sj*)pHolder;
            Reference = (CalteVik.IFacData*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void CleanUp()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_FacDataAnnotation
    {
        public unsafe WP_FacDataAnnotation()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacDataAnnotation(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacDataAnnotation(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacDataAnnotation(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacDataAnnotation(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.sk*)pHolder;
            Reference = (CalteVik.IFacData*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void CleanUp()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_FacDataCurve : CWIFacData
    {
        public unsafe CalteVik.CSmartPtrBase* pSPReference;
        public CWIFacData m_Object;
        public unsafe WP_FacDataCurve()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacDataCurve(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacDataCurve(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacDataCurve(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacDataCurve(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.CSmartPtrBase*)pHolder;
            Reference = (CalteVik.IFacData*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_FacDataHistogram
    {
        public unsafe WP_FacDataHistogram()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacDataHistogram(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacDataHistogram(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacDataHistogram(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacDataHistogram(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ma*)pHolder;
            Reference = (CalteVik.IFacData*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void CleanUp()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_FacDataMarker
    {
        public unsafe WP_FacDataMarker()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacDataMarker(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacDataMarker(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacDataMarker(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacDataMarker(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.lz*)pHolder;
            Reference = (CalteVik.IFacData*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void CleanUp()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_FacHistogram
    {
        public unsafe WP_FacHistogram()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacHistogram(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacHistogram(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacHistogram(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacHistogram(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ma*)pHolder;
            Reference = (CalteVik.IFacHistogram*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void CleanUp()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_FacLegend : CIFacLegend
    {
        public unsafe CalteVik.CSmartPtrBase* pSPReference;
        public CIFacLegend m_Object;
        public unsafe WP_FacLegend()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacLegend(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacLegend(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacLegend(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacLegend(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.CSmartPtrBase*)pHolder;
            Reference = (CalteVik.IFacLegend*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_FacMarker
    {
        public unsafe WP_FacMarker()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacMarker(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacMarker(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacMarker(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacMarker(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.lz*)pHolder;
            Reference = (CalteVik.IFacMarker*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void CleanUp()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_FacTripleData3DCurve
    {
        public unsafe WP_FacTripleData3DCurve()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FacTripleData3DCurve(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FacTripleData3DCurve(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FacTripleData3DCurve(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FacTripleData3DCurve(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.sg*)pHolder;
            Reference = (CalteVik.IFacTripleData*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        /// <summary>Releases the holder (Dispose).</summary>
        private void CleanUp()
        {
            ReleaseHolder();
        }
    }

    public partial class WP_FocusControl
    {
        public unsafe WP_FocusControl()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FocusControl(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FocusControl(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FocusControl(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FocusControl(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fb*)pHolder;
            Reference = (CalteVik.IFocusControl*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_FontResource
    {
        public unsafe WP_FontResource()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FontResource(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FontResource(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FontResource(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FontResource(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.cv*)pHolder;
            Reference = (CalteVik.IFontResource*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_FontResourceSet
    {
        public unsafe WP_FontResourceSet()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_FontResourceSet(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_FontResourceSet(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_FontResourceSet(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_FontResourceSet(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fk*)pHolder;
            Reference = (CalteVik.IFontResourceSet*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_GridCartesian
    {
        public unsafe WP_GridCartesian()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_GridCartesian(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_GridCartesian(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_GridCartesian(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_GridCartesian(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.cs*)pHolder;
            Reference = (CalteVik.IGridCartesian*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_GridPolar
    {
        public unsafe WP_GridPolar()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_GridPolar(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_GridPolar(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_GridPolar(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_GridPolar(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dm*)pHolder;
            Reference = (CalteVik.IGridPolar*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_GridSmith
    {
        public unsafe WP_GridSmith()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_GridSmith(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_GridSmith(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_GridSmith(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_GridSmith(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dl*)pHolder;
            Reference = (CalteVik.IGridSmith*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_Histogram
    {
        public unsafe WP_Histogram()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Histogram(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Histogram(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Histogram(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Histogram(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.db*)pHolder;
            Reference = (CalteVik.IHistogram*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_HotSpotAnnotation
    {
        public unsafe WP_HotSpotAnnotation()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_HotSpotAnnotation(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_HotSpotAnnotation(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_HotSpotAnnotation(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_HotSpotAnnotation(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dp*)pHolder;
            Reference = (CalteVik.IHotSpotAnnotation*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_HotSpotLine
    {
        public unsafe WP_HotSpotLine()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_HotSpotLine(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_HotSpotLine(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_HotSpotLine(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_HotSpotLine(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dd*)pHolder;
            Reference = (CalteVik.IHotSpotLine*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_HotSpotObject
    {
        public unsafe WP_HotSpotObject()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_HotSpotObject(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_HotSpotObject(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_HotSpotObject(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_HotSpotObject(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.bt*)pHolder;
            Reference = (CalteVik.IHotSpotObject*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_HotSpotRange
    {
        public unsafe WP_HotSpotRange()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_HotSpotRange(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_HotSpotRange(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_HotSpotRange(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_HotSpotRange(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.de*)pHolder;
            Reference = (CalteVik.IHotSpotRange*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_HotSpotSymbol
    {
        public unsafe WP_HotSpotSymbol()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_HotSpotSymbol(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_HotSpotSymbol(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_HotSpotSymbol(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_HotSpotSymbol(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dc*)pHolder;
            Reference = (CalteVik.IHotSpotSymbol*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_HotSpotText
    {
        public unsafe WP_HotSpotText()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_HotSpotText(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_HotSpotText(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_HotSpotText(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_HotSpotText(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.cd*)pHolder;
            Reference = (CalteVik.IHotSpotText*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_Image
    {
        public unsafe WP_Image()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Image(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Image(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Image(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Image(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fc*)pHolder;
            Reference = (CalteVik.IImage*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_ImageData
    {
        public unsafe WP_ImageData()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_ImageData(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_ImageData(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_ImageData(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_ImageData(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ck*)pHolder;
            Reference = (CalteVik.IImageData*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_LabelFormatter
    {
        public unsafe WP_LabelFormatter()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_LabelFormatter(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_LabelFormatter(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_LabelFormatter(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_LabelFormatter(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.dh*)pHolder;
            Reference = (CalteVik.ILabelFormatter*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_LabelFormatterBase
    {
        public unsafe WP_LabelFormatterBase()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_LabelFormatterBase(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_LabelFormatterBase(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_LabelFormatterBase(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_LabelFormatterBase(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.bh*)pHolder;
            Reference = (CalteVik.ILabelFormatterBase*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_LabelFormatterDayTime
    {
        public unsafe WP_LabelFormatterDayTime()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_LabelFormatterDayTime(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_LabelFormatterDayTime(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_LabelFormatterDayTime(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_LabelFormatterDayTime(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ei*)pHolder;
            Reference = (CalteVik.ILabelFormatterDayTime*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_LayerDescription
    {
        public unsafe WP_LayerDescription()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_LayerDescription(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_LayerDescription(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_LayerDescription(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_LayerDescription(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.eg*)pHolder;
            Reference = (CalteVik.ILayerDescription*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_LayoutCell
    {
        public unsafe WP_LayoutCell()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_LayoutCell(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_LayoutCell(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_LayoutCell(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_LayoutCell(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.cw*)pHolder;
            Reference = (CalteVik.ILayoutCell*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_LayoutableItem
    {
        public unsafe WP_LayoutableItem()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_LayoutableItem(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_LayoutableItem(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_LayoutableItem(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_LayoutableItem(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fd*)pHolder;
            Reference = (CalteVik.ILayoutableItem*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_LayoutableObject
    {
        public unsafe WP_LayoutableObject()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_LayoutableObject(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_LayoutableObject(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_LayoutableObject(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_LayoutableObject(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.be*)pHolder;
            Reference = (CalteVik.ILayoutableObject*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_Legend
    {
        public unsafe WP_Legend()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_Legend(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_Legend(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_Legend(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_Legend(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.df*)pHolder;
            Reference = (CalteVik.ILegend*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_MarkerExt
    {
        public unsafe WP_MarkerExt()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_MarkerExt(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_MarkerExt(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_MarkerExt(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_MarkerExt(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.cx*)pHolder;
            Reference = (CalteVik.IMarkerExt*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_OffsetManager
    {
        public unsafe WP_OffsetManager()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_OffsetManager(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_OffsetManager(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_OffsetManager(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_OffsetManager(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fe*)pHolder;
            Reference = (CalteVik.IOffsetManager*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_PieChart
    {
        public unsafe WP_PieChart()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_PieChart(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_PieChart(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_PieChart(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_PieChart(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.ff*)pHolder;
            Reference = (CalteVik.IPieChart*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_PolygonList
    {
        public unsafe WP_PolygonList()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_PolygonList(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_PolygonList(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_PolygonList(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_PolygonList(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.fg*)pHolder;
            Reference = (CalteVik.IPolygonList*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_PolygonShape
    {
        public unsafe WP_PolygonShape()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_PolygonShape(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_PolygonShape(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_PolygonShape(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_PolygonShape(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.eh*)pHolder;
            Reference = (CalteVik.IPolygonShape*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_StyleResource : CIStyleResource
    {
        public unsafe CalteVik.CSmartPtrBase* pSPReference;
        public CIStyleResource m_Object;
        public unsafe WP_StyleResource()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_StyleResource(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_StyleResource(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_StyleResource(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_StyleResource(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.CSmartPtrBase*)pHolder;
            Reference = (CalteVik.IStyleResource*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_SymbolResource : CISymbolResource
    {
        public unsafe CalteVik.CSmartPtrBase* pSPReference;
        public CISymbolResource m_Object;
        public unsafe WP_SymbolResource()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_SymbolResource(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_SymbolResource(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_SymbolResource(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_SymbolResource(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.CSmartPtrBase*)pHolder;
            Reference = (CalteVik.ISymbolResource*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

    public partial class WP_ZoomRect : CIZoomRect
    {
        public unsafe CalteVik.CSmartPtrBase* pSPReference;
        public CIZoomRect m_Object;
        public unsafe WP_ZoomRect()
        {
            pSPReference = null;
            m_Object = this;
        }

        /// <summary>Creates the object of class pClassName with the id pId (or takes the existing one).</summary>
        public unsafe WP_ZoomRect(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Create(pClassName, pId, pChartDisplay));
        }

        /// <summary>Finds the object with the id pId; IsValid() tells whether there is one.</summary>
        public unsafe WP_ZoomRect(string pId, CChartDisplay pChartDisplay)
        {
            AttachHolder(WP_Holder.Find(pId, pChartDisplay));
        }

        /// <summary>Takes the object another wrapper holds.</summary>
        public unsafe WP_ZoomRect(CWrapperHelper pObject)
        {
            AttachHolder(WP_Holder.Copy(pObject, WP_Holder.AddressOf(pObject)));
        }

        public unsafe WP_ZoomRect(CWrapperHelper pObject, CChartDisplay pChartDisplay) : this(pObject)
        {
        }

        private unsafe void AttachHolder(void* pHolder)
        {
            pSPReference = (CalteVik.CSmartPtrBase*)pHolder;
            Reference = (CalteVik.IZoomRect*)WP_Holder.Object(pHolder);
            SetSPBase(pHolder);
            m_Object = this;
        }

        /// <summary>The id of the object.</summary>
        public unsafe string Id()
        {
            return WP_Holder.Id(pSPReference);
        }

        private unsafe void ReleaseHolder()
        {
            void* pHolder = pSPReference;
            pSPReference = null;
            SetSPBase(null);
            Reference = null;
            m_Object = null;
            WP_Holder.Release(pHolder);
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The holder is native memory only, so the finalizer releases it as well.
                try
                {
                    ReleaseHolder();
                }
                finally
                {
                    base.Dispose(false);
                }
            }
        }
    }

}


/// <summary>
/// Id() for every wrapper that names a chart object (CSmartPtr_* returns such as GetSPMarkerExt(),
/// GetSPCurveCartesian(), GetSPAxisLabel(..)): the id of the object it holds, "" for none. A wrapper
/// with its own Id() member uses that one. In the global namespace, so that callers without
/// "Imports DordeNia" (RSMeasurementChart.Traces.vb) see it as well.
/// </summary>
public static class WP_ObjectId
{
    public static unsafe string Id(this CWrapperHelper pObject)
    {
        void* pAddress = DordeNia.WP_Holder.AddressOf(pObject);
        return pAddress == null ? "" : (NativeMethods.ObjectId(pAddress) ?? "");
    }
}
