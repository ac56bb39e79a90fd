using System;
using System.Linq;
using System.Runtime.ExceptionServices;

namespace DordeNia
{
    /// <summary>
    /// Class to hold X-Y-Z data as float or short or double arrays
    /// </summary>
    public partial class CWIFacTripleData : CWrapperHelper, WIFacTripleData
    {
        /// <summary>
        /// Reference to the native interface
        /// </summary>
        internal unsafe CalteVik.IFacTripleData* Reference;

        /// <summary>
        /// Constructor to create a new instance of the class.
        /// </summary>
        public unsafe CWIFacTripleData()
        {
            // The flag is set only as the last step of the try block, so the finally block
            // disposes the base only if that block did not run to the end.
            bool deallocateMemory = false;
            try
            {
                // A new instance has no native interface, so every data call on it returns false
                // until SetIFReference supplies one.
                Reference = null;
                deallocateMemory = true;
            }
            finally
            {
                // Disposing here releases the base state of a half-built instance, because a
                // throwing constructor leaves no object for the caller to dispose.
                if (!deallocateMemory) base.Dispose( true);
            }
        }

        /// <summary>
        /// Constructor required for internal usage. Creates an instance of
        /// the class around the given native interface reference.
        /// </summary>
        /// <param name="pIFacTripleData">Reference to the native interface</param>
        public unsafe CWIFacTripleData(CalteVik.IFacTripleData* pIFacTripleData)
        {
            // The pointer is stored as given and may be null, in which case data calls report the
            // object as not initialized.
            Reference = pIFacTripleData;
        }
        /// <summary>
        /// Sets the data for the specified axes from a portion (defined by length) of the given array,
        /// starting at the specified offset.
        /// If there is already data for the given axes these data will be replaced.
        /// </summary>
        /// <param name="eTripleDataAxes">The enumerator that defines to which axes the data belong.</param>
        /// <param name="DataArray">The data given as array.  The supported types are short[], float[] and double[]</param>
        /// <param name="uOffset">The offset in the given array from where the data should be read.</param>
        /// <returns>Returns true if data have been taken over, otherwise false.</returns>
        public virtual unsafe bool SetData(FacTripleDataAxes eTripleDataAxes, System.Array DataArray, UInt32 uOffset)
        {
            try
            {
                // A missing native interface is reported and returns false rather than throwing,
                // which keeps the boolean result contract.
                if (this.Reference == null)
                {
                    ChartDisplayTools.PrintMessage0(CErrors.DisplayObjectNotInitialized);
                    return false;
                }
                // The order of checks fixes the dispatch: double[] first, then float[], then
                // short[]. Any other array type, such as int[], is reported as unsupported.
                if (typeof(double[]).IsAssignableFrom(DataArray.GetType())) return SetDoubleData(eTripleDataAxes, DataArray, uOffset, false);
                // The last argument false selects replace mode, so existing data for the axes are
                // overwritten.
                if (typeof(float[]).IsAssignableFrom(DataArray.GetType())) return SetFloatData(eTripleDataAxes, DataArray, uOffset, false);
                if (typeof(Int16[]).IsAssignableFrom(DataArray.GetType())) return SetShortData(eTripleDataAxes, DataArray, uOffset, false);
                ChartDisplayTools.PrintMessage0(CErrors.UnsupportedArrayType);
                return false;
            }
            catch (System.Exception)
            {
                // Any exception, including a null DataArray that fails on GetType, is reported as
                // an internal error and turned into false.
                ChartDisplayTools.PrintMessage0(CErrors.InternalError);
                return false;
            }
        }
        /// <summary>
        /// Sets the data for the specified axes from a portion of the given array, starting at position 0.
        /// If there is already data for the given axes these data will be replaced.
        /// </summary>
        /// <param name="eTripleDataAxes">The enumerator that defines to which axes the data belong.</param>
        /// <param name="DataArray">The data given as array.  The supported types are short[], float[] and double[]</param>
        /// <returns>Returns true if data have been taken over, otherwise false.</returns>
        public virtual unsafe bool SetData(FacTripleDataAxes eTripleDataAxes, System.Array DataArray)
        {
            try
            {
                if (this.Reference == null)
                {
                    ChartDisplayTools.PrintMessage0(CErrors.DisplayObjectNotInitialized);
                    return false;
                }
                // Same as the offset overload with the offset fixed at 0, so the whole array is
                // read from its start.
                if (typeof(double[]).IsAssignableFrom(DataArray.GetType())) return SetDoubleData(eTripleDataAxes, DataArray, 0, false);
                if (typeof(float[]).IsAssignableFrom(DataArray.GetType())) return SetFloatData(eTripleDataAxes, DataArray, 0, false);
                if (typeof(Int16[]).IsAssignableFrom(DataArray.GetType())) return SetShortData(eTripleDataAxes, DataArray, 0, false);
                ChartDisplayTools.PrintMessage0(CErrors.UnsupportedArrayType);
                return false;
            }
            catch (System.Exception)
            {
                ChartDisplayTools.PrintMessage0(CErrors.InternalError);
                return false;
            }
        }
        /// <summary>
        /// Appends data to data that are already available for the specified axis.
        /// The appended data are taken over from the provided array from position 0.
        /// </summary>
        /// <param name="eTripleDataAxes">The enumerator that defines to which axes the data belong</param>
        /// <param name="DataArray">The data given as array.  The supported types are short[], float[] and double[].</param>
        /// <returns>Returns true if data have been taken over, otherwise false.</returns>
        public virtual unsafe bool AppendData(FacTripleDataAxes eTripleDataAxes, System.Array DataArray)
        {
            // Unlike the SetData overloads, this method has no try/catch, so a null DataArray or
            // an exception from the typed setters reaches the caller.
            if (Reference == null)
            {
                ChartDisplayTools.PrintMessage0(CErrors.DisplayObjectNotInitialized);
                return false;
            }
            // The last argument true selects append mode, so new values follow the data already
            // stored for the axis.
            if (typeof(double[]).IsAssignableFrom(DataArray.GetType())) return SetDoubleData(eTripleDataAxes, DataArray, 0, true);
            if (typeof(float[]).IsAssignableFrom(DataArray.GetType())) return SetFloatData(eTripleDataAxes, DataArray, 0, true);
            if (typeof(Int16[]).IsAssignableFrom(DataArray.GetType())) return SetShortData(eTripleDataAxes, DataArray, 0, true);
            ChartDisplayTools.PrintMessage0(CErrors.UnsupportedArrayType);
            return false;
        }
        /// <summary>
        /// Update the C++ Dll interface
        /// </summary>
        /// <param name="pIFacTripleData">Reference to C++ interface</param>
        internal unsafe void SetIFReference(CalteVik.IFacTripleData* pIFacTripleData)
        {
            // The pointer is replaced without releasing the previous one, so the caller keeps
            // ownership of both the old and the new native object.
            Reference = pIFacTripleData;
        }
        /// <summary>
        /// Clean up of the instance of the class.
        /// Caution: The method must only be called from within the Dispose(bool) method.
        /// </summary>
        private unsafe void CleanUp()
        {
            {
                // Clears the reference to the interface, set reference to null
                Reference = null;
            }
        }
        /// <summary>
        /// Overridden method to release any resources in a controlled way.
        /// </summary>
        /// <param name="bDispose">True if the object is disposed by earlier call of Dispose() method,
        /// otherwise false.</param>
        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose(bool bDispose)
        {
            // Managed cleanup runs only on an explicit Dispose call, since other managed objects
            // may already be finalized during finalization.
            if (bDispose)
            {
                try
                {
                    CleanUp();
                }
                finally
                {
                    // The finally block still disposes the base if CleanUp throws.
                    base.Dispose(true);
                }
            }
            else
            {
                // When finalizing, only the base class is asked to release its resources.
                base.Dispose(false);
            }
        }
    }
}
