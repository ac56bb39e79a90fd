using CalteVik;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Runtime.ExceptionServices;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>provides hooks for setting data on a dynamic data object with FacDynamicData extension .</summary>
    /// <remarks><para><see cref="CWIFacData"/> offers a managed wrapper for the IFacData interface, speciality is its
    /// capability sweep state data and data otherwise predefined than double and single. Use it in consequence
    /// wherever you find a need for special formats in regards to performance or data is otherwise unhandleble with
    /// double[].
    /// </para></remarks>
    public partial class CWIFacData : CWrapperHelper, WIFacData
    {
        /// <summary>Pointer to the referenced ChartDisplay object.</summary>
        internal unsafe CalteVik.IFacData * Reference;

        /// <summary>
        /// Every public setter checks Reference first and returns false while it is null. This
        /// constructor leaves it null until SetIFReference is called.
        /// </summary>
        public unsafe CWIFacData()
        {
            Reference = null;
        }

        /// <summary>Creates a new instance of an WIFacData object and attaches the object to the referenced C/C++ equivalent.</summary>
        /// <param name="pIFacData"><para>Pass a The reference to the IFacData Interface.</para></param>
        public unsafe CWIFacData(CalteVik.IFacData * pIFacData)
        {
            // The pointer is stored as given. Passing null gives the same state as the default
            // constructor.
            Reference = pIFacData;
        }

        private unsafe void ReleaseReference()
        {
            // Only the managed pointer is cleared. No call is made on the native object here.
            Reference = null;
        }

        /// <summary>Sets all supportet axes of the data-object for the next pass.</summary>
        /// <param name="eTupleDataAxes">Axes the data is built for</param>
        /// <param name="DataArray">Array containing the value to be set.</param>
        /// <param name="uDestOffset">Index where to start in the dynamic data object.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks><para>
        /// <see cref="WIFacData.SetData(FacTupleDataAxes, Array, UInt32)"/>  sets all supportet axes of the data-object for the next pass.
        ///</para></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool SetData(FacTupleDataAxes eTupleDataAxes, Array DataArray, UInt32 uDestOffset)
        {
            // The null check on Reference comes before DataArray is touched. Past it, DataArray
            // must not be null, since GetType on a null reference throws NullReferenceException.
            if(Reference == null)
            {
                return false;
            }

            // IsAssignableFrom on these array types matches the exact element type, because array
            // covariance applies only to reference-type elements. An int[], a long[] or a
            // double[,] therefore matches none of the three branches.
            if(typeof(double[]).IsAssignableFrom(DataArray.GetType()))
            {
                // The last three arguments are the append flag, the source offset and the count. A
                // plain set passes false, 0, 0, while AppendData passes true with its own offset
                // and count.
                return SetDoubleData(eTupleDataAxes, DataArray, uDestOffset, false, 0, 0);
            }
            else if(typeof(float[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetFloatData(eTupleDataAxes, DataArray, uDestOffset, false, 0, 0);
            }
            else if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetShortData(eTupleDataAxes, DataArray, uDestOffset, false, 0, 0);
            }

            // Any other element type returns false rather than throwing.
            return false;
        }

        /// <summary>SetData sets one axis of the object-data ,to the dynamic data object, for the next pass.</summary>
        /// <param name="eDataAxis">The axis of the parameter to be set.</param>
        /// <param name="DataArray">Array containing the value to be set.</param>
        /// <param name="uDestOffset">Index where to start in the dynamic data object.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks><para>
        ///  <see cref="WIFacData.SetData(FacDataAxis, Array, UInt32)"/> Sets one axis of the object-data ,to the dynamic data object, for the next pass.
        ///</para></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool SetData(FacDataAxis eDataAxis, Array DataArray, UInt32 uDestOffset)
        {
            if(Reference == null)
            {
                return false;
            }

            // Same type dispatch as the tuple overload, limited to the one axis given.
            if(typeof(double[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetDoubleData(eDataAxis, DataArray, uDestOffset, false, 0, 0);
            }
            else if(typeof(float[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetFloatData(eDataAxis, DataArray, uDestOffset, false, 0, 0);
            }
            else if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetShortData(eDataAxis, DataArray, uDestOffset, false, 0, 0);
            }

            return false;
        }

        /// <summary>Sets all supportet axes of the data-object for the next pass when copying whole data array.</summary>
        /// <param name="eTupleDataAxes">Axes the data is built for</param>
        /// <param name="DataArray">Array containing the value to be set.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks><seealso cref="WIFacData.SetData(FacTupleDataAxes, Array, UInt32)"/></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool SetData(FacTupleDataAxes eTupleDataAxes, Array DataArray)
        {
            if(Reference == null)
            {
                return false;
            }

            if(typeof(double[]).IsAssignableFrom(DataArray.GetType()))
            {
                // Same as the offset overload with uDestOffset 0, so the copy starts at the first
                // entry of the data object.
                return SetDoubleData(eTupleDataAxes, DataArray, 0, false, 0, 0);
            }
            else if(typeof(float[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetFloatData(eTupleDataAxes, DataArray, 0, false, 0, 0);
            }
            else if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetShortData(eTupleDataAxes, DataArray, 0, false, 0, 0);
            }

            return false;
        }

        /// <summary>
        /// Sets one axis of the object-data for the next pass when copying whole data array.
        /// </summary>
        /// <param name="eDataAxis">The axis of the parameter to be set.</param>
        /// <param name="DataArray">Array containing the value to be set.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks> <seealso cref="WIFacData.SetData(FacDataAxis, Array, UInt32)"/></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool SetData(FacDataAxis eDataAxis, Array DataArray)
        {
            if(Reference == null)
            {
                return false;
            }

            if(typeof(double[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetDoubleData(eDataAxis, DataArray, 0, false, 0, 0);
            }
            else if(typeof(float[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetFloatData(eDataAxis, DataArray, 0, false, 0, 0);
            }
            else if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetShortData(eDataAxis, DataArray, 0, false, 0, 0);
            }

            return false;
        }

        /// <summary>Overwrite all supportet axes of the data-object for the next pass, sets all between into part of tuple, from array into part of tuple of data-object reduce Destination-tuple in size.</summary>
        /// <param name="eTupleDataAxes">Axes the data is built for</param>
        /// <param name="DataArray">Array containing the value to be set.</param>
        /// <param name="uSrcOffset">Index where to start in the provided source array.</param>
        /// <param name="uDestOffset">Index where to start in the dynamic data object.</param>
        /// <param name="uCountToCopy">Number of entries to be copied into tuple, if you require only a part of your array content to be copied.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks> <seealso cref="WIFacData.OverwriteData(FacTupleDataAxes, Array, UInt32, UInt32, UInt32)"/></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool OverwriteData(FacTupleDataAxes eTupleDataAxes, Array DataArray, UInt32 uSrcOffset, UInt32 uDestOffset, UInt32 uCountToCopy)
        {
            if(Reference == null)
            {
                return false;
            }

            if(typeof(double[]).IsAssignableFrom(DataArray.GetType()))
            {
                // Overwrite goes to its own helpers. They take the source offset, destination
                // offset and count separately, and none of them is fixed here.
                return OverwriteDoubleData(eTupleDataAxes, DataArray, uSrcOffset, uDestOffset, uCountToCopy);
            }
            else if(typeof(float[]).IsAssignableFrom(DataArray.GetType()))
            {
                return OverwriteFloatData(eTupleDataAxes, DataArray, uSrcOffset, uDestOffset, uCountToCopy);
            }
            else if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                return OverwriteShortData(eTupleDataAxes, DataArray, uSrcOffset, uDestOffset, uCountToCopy);
            }

            return false;
        }

        /// <summary>Overwrite one axis of the object-data for the next pass, sets all between into part of tuple, from array into part of tuple.</summary>
        /// <param name="eDataAxis">Axes the data is build for</param>
        /// <param name="DataArray">Array containing the value to be set.</param>
        /// <param name="uSrcOffset">Index where to start in the provided source array.</param>
        /// <param name="uDestOffset">Index where to start in the dynamic data object.</param>
        /// <param name="uCountToCopy">Number of entries to be copied into tuple, if you require only a part of your array content to be copied.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks> <seealso cref="WIFacData.OverwriteData(FacDataAxis, Array, UInt32, UInt32, UInt32)"/></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool OverwriteData(FacDataAxis eDataAxis, Array DataArray, UInt32 uSrcOffset, UInt32 uDestOffset, UInt32 uCountToCopy)
        {
            if(Reference == null)
            {
                return false;
            }

            // Same dispatch as the tuple overwrite, for a single axis. The offsets and count are
            // passed through unchanged.
            if(typeof(double[]).IsAssignableFrom(DataArray.GetType()))
            {
                return OverwriteDoubleData(eDataAxis, DataArray, uSrcOffset, uDestOffset, uCountToCopy);
            }
            else if(typeof(float[]).IsAssignableFrom(DataArray.GetType()))
            {
                return OverwriteFloatData(eDataAxis, DataArray, uSrcOffset, uDestOffset, uCountToCopy);
            }
            else if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                return OverwriteShortData(eDataAxis, DataArray, uSrcOffset, uDestOffset, uCountToCopy);
            }

            return false;
        }

        /// <summary>Appends at the end of all supportet axes of the data object.</summary>
        /// <param name="eTupleDataAxes">Axes the data is build for</param>
        /// <param name="DataArray">Array containing the value to be set.</param>
        /// <param name="uSrcOffset">Index where to start in the provided source array.</param>
        /// <param name="uCountToCopy">Number of entries to be copied into tuple, if you require only a part of your array content to be copied.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks> <seealso cref="WIFacData.AppendData(FacTupleDataAxes, Array, UInt32, UInt32)"/></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool AppendData(FacTupleDataAxes eTupleDataAxes, Array DataArray, UInt32 uSrcOffset, UInt32 uCountToCopy)
        {
            if(Reference == null)
            {
                return false;
            }

            if(typeof(double[]).IsAssignableFrom(DataArray.GetType()))
            {
                // Append reuses the set helpers with the append flag true and a destination offset
                // of 0. The caller's source offset and count are passed through.
                return SetDoubleData(eTupleDataAxes, DataArray, 0, true, uSrcOffset, uCountToCopy);
            }
            else if(typeof(float[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetFloatData(eTupleDataAxes, DataArray, 0, true, uSrcOffset, uCountToCopy);
            }
            else if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetShortData(eTupleDataAxes, DataArray, 0, true, uSrcOffset, uCountToCopy);
            }

            return false;
        }

        /// <summary>Appends the end of all supportet axes of the data object, whole data array.</summary>
        /// <param name="eTupleDataAxes">Axes the data is built for</param>
        /// <param name="DataArray">Array containing the value to be set.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks><para>
        /// <see cref="WIFacData.AppendData(FacTupleDataAxes, Array)"/>  Appends the end of all supportet axes of the data object, whole data array.
        ///</para></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool AppendData(FacTupleDataAxes eTupleDataAxes, Array DataArray)
        {
            if(Reference == null)
            {
                return false;
            }

            if(typeof(double[]).IsAssignableFrom(DataArray.GetType()))
            {
                // Whole-array append passes 0 for both source offset and count, the same pair the
                // plain set overloads pass.
                return SetDoubleData(eTupleDataAxes, DataArray, 0, true, 0, 0);
            }
            else if(typeof(float[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetFloatData(eTupleDataAxes, DataArray, 0, true, 0, 0);
            }
            else if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetShortData(eTupleDataAxes, DataArray, 0, true, 0, 0);
            }

            return false;
        }

        /// <summary>Appends at the end of one axis of the object-data.</summary>
        /// <param name="eDataAxis">The axis of the parameter to be set.</param>
        /// <param name="DataArray">Array containing the value to be set.</param>
        /// <param name="uSrcOffset">Index where to start in the provided source array.</param>
        /// <param name="uCountToCopy">Number of entries to be copied into tuple, if you require only a part of your array content to be copied.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks><para>
        ///  <see cref="WIFacData.AppendData(FacDataAxis, Array, UInt32, UInt32)"/> Appends at the end of one axis of the object-data.
        ///</para></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool AppendData(FacDataAxis eDataAxis, Array DataArray, UInt32 uSrcOffset, UInt32 uCountToCopy)
        {
            if(Reference == null)
            {
                return false;
            }

            if(typeof(double[]).IsAssignableFrom(DataArray.GetType()))
            {
                // Single-axis append follows the same pattern as the tuple version, with the
                // append flag true and destination offset 0.
                return SetDoubleData(eDataAxis, DataArray, 0, true, uSrcOffset, uCountToCopy);
            }
            else if(typeof(float[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetFloatData(eDataAxis, DataArray, 0, true, uSrcOffset, uCountToCopy);
            }
            else if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetShortData(eDataAxis, DataArray, 0, true, uSrcOffset, uCountToCopy);
            }

            return false;
        }

        /// <summary>Append at the end of one axis of the object-data.</summary>
        /// <param name="eDataAxis">The axis of the parameter to be set.</param>
        /// <param name="DataArray">Array containing the value to be set.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks>seealso cref="WIFacData.AppendData(FacDataAxis, Array"/></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool AppendData(FacDataAxis eDataAxis, Array DataArray)
        {
            if(Reference == null)
            {
                return false;
            }

            if(typeof(double[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetDoubleData(eDataAxis, DataArray, 0, true, 0, 0);
            }
            else if(typeof(float[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetFloatData(eDataAxis, DataArray, 0, true, 0, 0);
            }
            else if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                return SetShortData(eDataAxis, DataArray, 0, true, 0, 0);
            }

            return false;
        }

        /// <summary>Set a part of the data of  the sweep or state axis for the next pass.</summary>
        /// <param name="eStateDataTarget">The data axis.</param>
        /// <param name="DataArray">Array/IList to be set.</param>
        /// <param name="uDestOffset">Index where to start in the dynamic data object.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks> <para> <see cref="WIFacData.SetStateData(FacStateDataTarget, Array, UInt32)"/> Set a part of the data of  the sweep or state axis for the next pass. </para>
        /// Important: the parameter DataArray only accept any short[]
        ///</remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool SetStateData(FacStateDataTarget eStateDataTarget, Array DataArray, UInt32 uDestOffset)
        {
            if(Reference == null)
            {
                return false;
            }

            // This overload accepts only short[]. Double, float and int data is converted only by
            // the IEnumerable overload.
            if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                return DoSetStateData(eStateDataTarget, DataArray, uDestOffset, false, 0, 0);
            }

            return false;
        }

        /// <summary>Set a part of the data of  the sweep or state axis for the next pass.</summary>
        /// <param name="eStateDataTarget">The data axis.</param>
        /// <param name="Data">Array/IEnumerable to be set.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool SetStateData(FacStateDataTarget eStateDataTarget, IEnumerable Data)
        {
            // An argument whose static type is double[], float[] or int[] binds to the Array
            // overload, which accepts only short[]. This overload is reached when the argument is
            // typed as IEnumerable or as a list.
            if(Reference == null)
            {
                return false;
            }

            // Arrays are tested before the IList<T> branches because a T[] also implements
            // IList<T>. A short[] therefore goes to DoSetStateData rather than SetStateShortList.
            if(typeof(short[]).IsAssignableFrom(Data.GetType()))
            {
                return DoSetStateData(eStateDataTarget, Data, 0, false, 0, 0);
            }
            else if(typeof(double[]).IsAssignableFrom(Data.GetType()))
            {
                return SetStateDoubleArray(Data, eStateDataTarget);
            }
            else if(typeof(float[]).IsAssignableFrom(Data.GetType()))
            {
                return SetStateFloatArray(Data, eStateDataTarget);
            }
            else if(typeof(int[]).IsAssignableFrom(Data.GetType()))
            {
                return SetStateIntArray(Data, eStateDataTarget);
            }
            else if(Data is IList<double>)
            {
                return SetStateDoubleList(Data, eStateDataTarget);
            }
            else if(Data is IList<float>)
            {
                return SetStateFloatList(Data, eStateDataTarget);
            }
            else if(Data is IList<int>)
            {
                return SetStateIntList(Data, eStateDataTarget);
            }
            else if(Data is IList<short>)
            {
                return SetStateShortList(Data, eStateDataTarget);
            }
            else
            {
                // Any other sequence, such as a List<long> or an iterator, ends up here. A null
                // Data has already thrown at GetType above.
                return SetStateCollection(Data, eStateDataTarget);
            }
        }

        /// <summary>Set a part of the data of  the sweep or state axis for the next pass.</summary>
        /// <param name="eStateDataTarget">The data axis.</param>
        /// <param name="DataArray">Array to be set.</param>
        /// <returns>Returns <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks>seealso cref="WIFacData.SetStateData(FacStateDataTarget, Array)"/></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool SetStateData(FacStateDataTarget eStateDataTarget, Array DataArray)
        {
            if(Reference == null)
            {
                return false;
            }

            if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                // Same as the offset overload with uDestOffset 0.
                return DoSetStateData(eStateDataTarget, DataArray, 0, false, 0, 0);
            }

            return false;
        }

        /// <summary>Overwrite a part of the data of the sweep or state axis for the next pass, only available with FAC-Vectors as target.</summary>
        /// <param name="eStateDataTarget">The state-data-axis.</param>
        /// <param name="DataArray">Array to be set.</param>
        /// <param name="uSrcOffset">Index where to start in the provided source array.</param>
        /// <param name="uDestOffset">Index where to start in the dynamic data object.</param>
        /// <param name="uCountToCopy">Number of entries to copy of the array.</param>
        /// <returns>TReturn the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks>seealso cref="WIFacData.OverwriteStateData(FacStateDataTarget, Array, UInt32, UInt32, UInt32)"/></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool OverwriteStateData(FacStateDataTarget eStateDataTarget, Array DataArray, UInt32 uSrcOffset, UInt32 uDestOffset, UInt32 uCountToCopy)
        {
            if(Reference == null)
            {
                return false;
            }

            // Only short[] is overwritten here. Any other element type returns false.
            if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                return DoOverwriteStateData(eStateDataTarget, DataArray, uSrcOffset, uDestOffset, uCountToCopy);
            }

            return false;
        }

        /// <summary>Append a part of the data of the sweep or state axis for the next pass, only available with FAC-Vectors as target.</summary>
        /// <param name="eStateDataTarget">The data axis.</param>
        /// <param name="DataArray">Array to be set.</param>
        /// <param name="uSrcOffset">Index where to start in the provided source array.</param>
        /// <param name="uCountToCopy">Number of entries to copy of the array.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks>seealso cref="WIFacData.AppendStateData(FacStateDataTarget, Array, UInt32, UInt32)"/></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool AppendStateData(FacStateDataTarget eStateDataTarget, Array DataArray, UInt32 uSrcOffset, UInt32 uCountToCopy)
        {
            if(Reference == null)
            {
                return false;
            }

            if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                // State append uses the set helper with the append flag true, just as AppendData
                // does for value axes.
                return DoSetStateData(eStateDataTarget, DataArray, 0, true, uSrcOffset, uCountToCopy);
            }

            return false;
        }

        /// <summary>Appends a part of the data of the sweep or state axis for the next pass, only available with FAC-Vectors as target.</summary>
        /// <param name="eStateDataTarget">The state-data-axis.</param>
        /// <param name="DataArray">Array to be set.</param>
        /// <returns>Return the result <see cref="WIFacData"/> as <see cref="Boolean"/></returns>
        /// <remarks>seealso cref="WIFacData.AppendStateData(FacStateDataTarget, Array)"/></remarks>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual unsafe bool AppendStateData(FacStateDataTarget eStateDataTarget, Array DataArray)
        {
            if(Reference == null)
            {
                return false;
            }

            if(typeof(short[]).IsAssignableFrom(DataArray.GetType()))
            {
                // Whole-array state append passes 0 for source offset and count.
                return DoSetStateData(eStateDataTarget, DataArray, 0, true, 0, 0);
            }

            return false;
        }

        /// <summary>Set a new interface reference.</summary>
        /// <param name="pIFacData">Interface reference.</param>
        internal unsafe void SetIFReference(CalteVik.IFacData * pIFacData)
        {
            // The previous pointer is replaced without any call on it.
            Reference = pIFacData;
        }

        /// <summary>
        /// The attribute extends this method's exception handling to corrupted-state exceptions,
        /// which .NET 4 otherwise keeps from managed handlers.
        /// </summary>
        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] Boolean A_0)
        {
            if(A_0)
            {
                // The try/finally makes base.Dispose(true) run even if releasing the reference
                // throws.
                try
                {
                    ReleaseReference();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // When called with false, Reference is left as it is and only the base cleanup
                // runs.
                base.Dispose(false);
            }
        }
    }
}
