using System;
using System.Runtime.InteropServices;

namespace DordeNia
{

    /// <summary>
    /// Event in the FormatLabels event chain. There are two types:
    ///
    /// 1. one lable per request,
    /// 2. a list of labels per request.
    /// </summary>
    /// <remarks>
    /// <para> Case 1: This is the default. In this case: EventForList = false. The event is
    /// triggered once for every label which has to be formatted. </para>
    ///
    /// <para> Case 2: (mere performance issue why possibly using this) In this case
    /// EventChain.EventForList = true and the labels are stored in Value, Resolution and
    /// Label only for the first time the event is triggered. All further requests are
    /// for splitting the values to their corresponding list-components (value, resolution
    /// and label). </para>
    ///
    /// <para> Additional info: </para>
    /// <para> IsPerDivision = true, indicates, that the current event chain is a request
    /// for labels for a per divion axis. Then we have: IsSingleResolution = true as well.
    /// IsPerDivision = false means, the event deals with a label for a division rather than
    /// for a per division axis. Then we have: IsSingleResolution = false as well.
    /// </para>
    /// </remarks>
    public class FormatLabelArgs : EventArgs, IDisposable
    {
        /// <summary>
        /// Only the two constructor arguments are set here. The remaining fields are internal and,
        /// apart from Label, have no public setter, so only code in this assembly fills them.
        /// </summary>
        internal bool m_bEventForList;
        internal int m_iCookie;
        internal double m_dValue;
        internal double m_dResolution;
        internal string m_sLabel;
        internal bool m_bPerDivision;
        internal double[] m_vValueList;
        internal double[] m_vResolutionList;
        internal string[] m_vLabelList;

        /// <summary>
        /// Value and Resolution stay 0 and Label stays null until code in this assembly sets them.
        /// </summary>
        public FormatLabelArgs([MarshalAs(UnmanagedType.U1)] bool bEventForList, int iCookie)
        {
             m_bEventForList = bEventForList;

             m_iCookie = iCookie;

             // The three lists start null, so a handler must check for null before indexing
             // ValueList, ResolutionList or LabelList.
             m_vValueList = null;
             m_vResolutionList = null;
             m_vLabelList = null;
        }

        /// <summary>
        /// The class holds no managed resources of its own, so this is empty, but Dispose(true)
        /// still calls it.
        /// </summary>
        private void DisposeManagedResources()
        {
        }

        /// <summary>
        /// How this event will deliver, its information.
        /// </summary>
        /// <remarks>
        /// If this value is true, the information will be transfered as list.
        /// </remarks>
        public bool EventForList
        {
            // U1 marshals the bool as a single byte for native callers.
            [return: MarshalAs(UnmanagedType.U1)]
            get
            {
                return m_bEventForList;
            }
        }

        /// <summary>
        /// Identifier for formatters registered for multiple labels.
        /// </summary>
        /// <remarks>
        /// Not used for formatters registered for single labels.
        /// </remarks>
        public int Cookie
        {
            get
            {
                return m_iCookie;
            }
        }

        /// <summary>
        /// The value for which the label has to be formatted.
        /// </summary>
        public double Value
        {
            get
            {
                return m_dValue;
            }
        }

        /// <summary>
        /// The resolution-information for the value.
        /// </summary>
        public double Resolution
        {
            get
            {
                return m_dResolution;
            }
        }

        /// <summary>
        /// If the axis is a per-division type axis, this value is true.
        /// </summary>
        /// <remarks>
        /// For division type labels: if this value is false, the value to format the label
        /// is an offset to the guideline in the box. If the value is true, the value to format
        /// is an absolute value.
        ///
        /// For 2D, the values produced, are labels per axis at the x-axis. For 3D, the values
        /// produced are for the custom labels set at the z-axis.
        /// </remarks>
        public bool IsPerDivision
        {
            [return: MarshalAs(UnmanagedType.U1)]
            get
            {
                return m_bPerDivision;
            }
        }

        /// <summary>
        /// The formatted label for the value. Set the label in your Eventhandler or pass it
        /// by changing the contents of this variable.
        /// </summary>
        public string Label
        {
            get
            {
                return m_sLabel;
            }
            set
            {
                // A handler stores its formatted text here. The value is kept as given, including
                // null.
                m_sLabel = value;
            }
        }

        /// <summary>
        /// If EventForList is true you would like to use the Value-variable as list which keeps
        /// the values to every label to be formatted in the current pass.
        /// </summary>
        /// <remarks>
        /// <para> You can forward the values using one of the two methods: </para>
        /// <para> 1:Getting the values from the default labels; Value, Resolution and Label </para>
        /// <para> 2:From the ValueList array </para>
        /// Both options contain the same information. The number of labels of the current request
        /// is equal to the number of elements in the ValueList array.
        /// </remarks>
        public double[] ValueList
        {
            get
            {
                return m_vValueList;
            }
        }

        /// <summary>
        /// Using a list you will have to check for the resolutions indicator, this value
        /// checks if all the resolutions in the ResolutionList are the same.
        /// </summary>
        /// <remarks>
        /// You can use the ResolutionList array as is your resolutions are handeled as the same in
        /// the current request. For a resolutions-list with only one item, use
        /// ResolutionList(0) as the same resolution for every Value (or ValueList(n))) in the
        /// list.
        /// </remarks>
        public bool IsSingleResolution
        {
            [return: MarshalAs(UnmanagedType.U1)]
            get
            {
                // True when the list is still null, has fewer than two entries, or all entries
                // hold the same resolution.
                if(m_vResolutionList == null || m_vResolutionList.Length < 2)
                {
                    return true;
                }
                else
                {
                    return Array.TrueForAll(m_vResolutionList, r => r == m_vResolutionList[0]);
                }
            }
        }

        /// <summary>
        /// If EventFor list is set to true you may prefer to use this array which keeps
        /// the resolutions that may apply to every label in the current request.
        /// </summary>
        /// <remarks><para> For an array with one item use ResolutionList(0) as the same resolution
        /// to each value in the values list. </para><para> Each position in this list is held
        /// at the same position in each other list. For example: resolution list position 2
        /// holds the resolution for values list position 2 and formatted label array position 2
        /// at the request (one submition to the formatter-callback). If the array contains multiple
        /// entries you should PROOF WITH IsSingleResolution THOROUGHLY. (or use ResolutionList (0)
        /// as the one valid resolution to any value in the list.) </para></remarks>
        public double[] ResolutionList
        {
            get
            {
                return m_vResolutionList;
            }
        }

        /// <summary>
        /// If EventForList is true you may also prefere to use this variable to get the labels. Use in
        /// your array of labels the same calling offset as in the value and the resolution list.
        /// </summary>
        /// <remarks>
        /// Use this one instead of Label to transpond labels to the chart-package.
        /// </remarks>
        public string[] LabelList
        {
            get
            {
                return m_vLabelList;
            }
        }

        /// <summary>
        /// Dispose() passes true. The false path does nothing, because the only cleanup this class
        /// has is managed.
        /// </summary>
        protected virtual void Dispose([MarshalAs(UnmanagedType.U1)] Boolean A_0)
        {
            if(A_0)
            {
                DisposeManagedResources();
            }
        }

        public void Dispose()
        {
            Dispose(true);
            // Finalization is suppressed because Dispose(true) has already run all of this class's
            // cleanup.
            System.GC.SuppressFinalize(this);
        }
    }
}
