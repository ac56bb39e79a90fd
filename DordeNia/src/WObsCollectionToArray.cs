using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;

namespace DordeNia
{
    /// <summary>
    /// Keeps a chart item's data in step with an observable collection (WFacCurve, WFacHistogram).
    /// Each change of the collection sends the collection's whole content again, as an array,
    /// through the item's WIDataSetArray: value data through SetGenericArray, state data through
    /// SetStateArrayOfShorts. Reset stops the observation; a reset observer sends nothing more.
    /// </summary>
    public abstract class WObsCollectionToArray
    {
        protected WIDataSetArray m_pTarget;
        protected bool m_bTupleData;
        /// <summary>
        /// The data axis for value data, the FacStateDataTarget for state data.
        /// </summary>
        protected int m_iDataAxis;
        protected bool m_bStateData;
        private INotifyCollectionChanged m_pObserved;

        protected WObsCollectionToArray(INotifyCollectionChanged pObserved, WIDataSetArray pTarget, bool bTupleData, int iDataAxis, bool bStateData)
        {
            m_pTarget = pTarget;
            m_bTupleData = bTupleData;
            m_iDataAxis = iDataAxis;
            m_bStateData = bStateData;
            m_pObserved = pObserved;
            if (m_pObserved != null)
            {
                m_pObserved.CollectionChanged += OnCollectionChanged;
            }
        }

        /// <summary>
        /// Stops observing the collection. Safe to call more than once.
        /// </summary>
        public virtual void Reset()
        {
            if (m_pObserved != null)
            {
                m_pObserved.CollectionChanged -= OnCollectionChanged;
                m_pObserved = null;
            }
            m_pTarget = null;
        }

        /// <summary>
        /// Resets pCollArray when there is one; a null observer is ignored.
        /// </summary>
        public static void Reset(WObsCollectionToArray pCollArray)
        {
            if (pCollArray != null)
            {
                pCollArray.Reset();
            }
        }

        private void OnCollectionChanged(object sender, NotifyCollectionChangedEventArgs e)
        {
            SendData();
        }

        /// <summary>
        /// Sends the collection's current content to the chart item.
        /// </summary>
        protected void SendData()
        {
            WIDataSetArray pTarget = m_pTarget;
            if (pTarget == null)
            {
                return;
            }
            Array Data = ToArray();
            if (Data == null)
            {
                return;
            }
            if (m_bStateData)
            {
                pTarget.SetStateArrayOfShorts(Data, m_iDataAxis, Data.Length);
            }
            else
            {
                pTarget.SetGenericArray(Data, m_bTupleData, m_iDataAxis, Data.Length);
            }
        }

        /// <summary>
        /// A copy of the collection's content as a typed array (double[], float[] or short[]).
        /// </summary>
        protected abstract Array ToArray();
    }

    /// <summary>
    /// WObsCollectionToArray for an observable IList&lt;T&gt;; T is double, float or short. The
    /// current content is sent once when the observer is made, and again on every change.
    /// </summary>
    public class WObsCollectionToTypedArray<T> : WObsCollectionToArray
    {
        private IList<T> m_pList;

        public WObsCollectionToTypedArray(IList<T> pList, WIDataSetArray pTarget, bool bTupleData, int iDataAxis, bool bStateData)
            : base(pList as INotifyCollectionChanged, pTarget, bTupleData, iDataAxis, bStateData)
        {
            m_pList = pList;
            SendData();
        }

        public override void Reset()
        {
            base.Reset();
            m_pList = null;
        }

        protected override Array ToArray()
        {
            IList<T> pList = m_pList;
            if (pList == null)
            {
                return null;
            }
            T[] Data = new T[pList.Count];
            pList.CopyTo(Data, 0);
            return Data;
        }
    }
}
