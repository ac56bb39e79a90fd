using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// A test object.
    /// </summary>
    /// <remarks>
    /// The CWTestCDObject can keep information to a test case. A CWTestCDObject object can
    /// hold information of the object created by a WP_ObjectFactory.CreateObject function.
    /// Use GetTestCDObjectCollection to build a number of CWTestCDObject objects for several
    /// output objects of a dashboard object.
    /// </remarks>
    public partial class CWTestCDObject
    {
        /// <summary>
        /// The WChartDisplay object of the test case.
        /// </summary>
        internal WChartDisplay m_pWCD;

        /// <summary>
        /// The properties below only store and return values. Nothing here reads them from the
        /// chart.
        /// </summary>
        string m_Name;
        string m_ClassName;

        bool m_Visible;

        int m_DataCount;

        double m_dCurrentX;
        double m_dCurrentY;
        double m_dCurrentZ;

        string m_ScaleRanges;

        string m_ViewRanges;

        /// <summary>
        /// Constructs a CWTestCDObject based on the name and the name of a
        /// object class in the associated WChartDisplay object.
        ///
        /// <para>Name and ClassName: you can get the object identifier and the
        /// classname for example from the Output-PlotManger-Tag of the particular
        /// dashboard object. For example: Trace1 identifier and Two3DXYPlot the
        /// classname of a 3D XY-plot trace.</para>
        /// </summary>
        /// <param name="Name">The identifier of the trace.</param>
        /// <param name="ClassName">The classname of the trace.</param>
        public CWTestCDObject(string Name, string ClassName)
        {
             m_pWCD = null;
             m_Name = Name;
             m_ClassName = ClassName;
             m_Visible = false;
             m_DataCount = 0;
             m_dCurrentX = 0;
             m_dCurrentY = 0;
             m_dCurrentZ = 0;
             // The range strings start empty rather than null, so callers can read them without a
             // null check.
             string empty_string = "";
             m_ScaleRanges = empty_string;
             m_ViewRanges = empty_string;
        }

        /// <summary>
        /// The name (identifier) of an object.
        /// </summary>
        /// <returns>Returns the name of an object.</returns>
        public string Name
        {
            get
            {
                return m_Name;
            }
            set
            {
                m_Name = value;
            }
        }

        /// <summary>
        /// The class name of the object.
        /// </summary>
        /// <returns>Returns the class name.</returns>
        public string ClassName
        {
            get
            {
                return m_ClassName;
            }
            set
            {
                m_ClassName = value;
            }
        }

        /// <summary>
        /// If the object is visible.
        /// </summary>
        /// <returns>True if the object is visible.</returns>
        public bool Visible
        {
            [return: MarshalAs(UnmanagedType.U1)]
            get
            {
                return m_Visible;
            }
            [param: MarshalAs(UnmanagedType.U1)]
            set
            {
                m_Visible = value;
            }
        }

        /// <summary>
        /// The number of data items of the object.
        /// </summary>
        /// <returns>The number of data items.</returns>
        public int DataCount
        {
            get
            {
                return m_DataCount;
            }
            set
            {
                m_DataCount = value;
            }
        }

        /// <summary>
        /// The current x-axis value.
        /// </summary>
        /// <returns>The current x- value.</returns>
        public double CurrentX
        {
            get
            {
                return m_dCurrentX;
            }
            set
            {
                m_dCurrentX = value;
            }
        }

        /// <summary>
        /// The current y-axis value.
        /// </summary>
        /// <returns>The current y- value.</returns>
        public double CurrentY
        {
            get
            {
                return m_dCurrentY;
            }
            set
            {
                m_dCurrentY = value;
            }
        }

        /// <summary>
        /// The current z-axis value.
        /// </summary>
        /// <returns>The current z- value.</returns>
        public double CurrentZ
        {
            get
            {
                return m_dCurrentZ;
            }
            set
            {
                m_dCurrentZ = value;
            }
        }

        /// <summary>
        /// The list of scale ranges as a string.
        /// </summary>
        /// <returns>Returns the list of scale ranges.</returns>
        public string ScaleRanges
        {
            get
            {
                return m_ScaleRanges;
            }
            set
            {
                m_ScaleRanges = value;
            }
        }

        /// <summary>
        /// The list of view ranges as a string.
        /// </summary>
        /// <returns>Returns the list of view ranges.</returns>
        public string ViewRanges
        {
            get
            {
                return m_ViewRanges;
            }
            set
            {
                m_ViewRanges = value;
            }
        }

        /// <summary>
        /// Get the value of the point at the index.
        /// </summary>
        /// <param name="iIndex">index position of the data point</param>
        /// <param name="iScaleIndex">scale of the data point (0 = x-scale, 1 = y-scale, 2 = z-scale)</param>
        /// <returns>Returns the value of the data point.\ \ Returns NaN (Not-a-Number),
        /// if unsuccessfull.  The operation may fail, if the object was reset since the last ->SetTestCase
        /// or if the object does not exist any more (dashboard was changed/recycled).
        /// <para>Checking the result with double.IsNaN is recommended. </para>
        /// </returns>
        public double GetTraceValueAtIndex(int iIndex, int iScaleIndex)
        {
            // m_pWCD is null until code in this assembly sets it, so a freshly constructed object
            // always returns NaN here.
            if(m_pWCD == null)
            return double.NaN;

            // The object is looked up by name on every call. A reset or removed object then yields
            // NaN rather than a value kept from earlier.
            WP_BaseObject xIF = new WP_BaseObject(m_Name, m_pWCD.m_pChartDisplayWrapper);
            // The checks below apply to the object this returns, not to the one built by name.
            xIF = CalteVikConsts.GetDisplayObject(xIF, m_pWCD);

            double z = 0;
            double y = 0;
            double x = 0;

            // IsA is checked before the object is wrapped as WP_DisplayObject, so only display
            // objects are asked for point positions.
            if(xIF.IsValid() && xIF.IsA("CDisplayObject"))
            {
                WP_DisplayObject yIF = new WP_DisplayObject(xIF);
                // One call fills all three coordinates. Only the one chosen by iScaleIndex is
                // returned.
                yIF.GetPhysicalHotSpotPosition3D(iIndex, ref x, ref y, ref z);

                double dRetVal;

                // Any index other than 0 or 1 selects z, so 2, 5 and -1 all return the z value.
                if(iScaleIndex == 0)
                {
                    dRetVal = x;
                }
                else if(iScaleIndex == 1)
                {
                    dRetVal = y;
                }
                else
                {
                    dRetVal = z;
                }

                return dRetVal;
            }
            else
            {
                return double.NaN;
            }
        }

        /// <summary>
        /// Builds a collection of CWTestCDObject objects for all output objects it
        /// loads from a WChartDisplay object.
        /// </summary>
        /// <param name="pWCD">The WChartDisplay object to load the output objects from.</param>
        /// <returns>Returns a collection of all output objects of a given WChartDisplay object.
        /// The collection contains the part of the test-information of objects.</returns>
        public static Collection<CWTestCDObject> GetTestCDObjectCollection(WChartDisplay pWCD)
        {

            // A null chart gives null rather than an empty collection. A chart with no objects
            // gives an empty collection.
            if(pWCD == null)
            return null;

            List<string> vdwAllObjectIDs = new List<string>();

            // The chart fills the passed list in place.
            pWCD.GetAllObjectIds(vdwAllObjectIDs);

            CWTestCDObject wpCWTestCDObject;
            Collection<CWTestCDObject> wpCWTestCDObjectCollection = new Collection<CWTestCDObject>();

            for(int jdwIndex = 0; jdwIndex < vdwAllObjectIDs.Count; ++jdwIndex)
            {
                // Ids for which GetTestObject returns null are skipped. The collection can
                // therefore hold fewer entries than there are ids.
                wpCWTestCDObject = GetTestObject(vdwAllObjectIDs[jdwIndex], pWCD);

                if(wpCWTestCDObject != null)
                {
                    wpCWTestCDObjectCollection.Add(wpCWTestCDObject);
                }
            }

            // When the chart reports no ids, this is an empty collection.
            return wpCWTestCDObjectCollection;
        }
    }
}
