namespace DordeNia
{
    public partial class CWTestCDObject
    {
        /// <summary>
        /// The test object for the object sId of pWCD, or null when pWCD holds no display object
        /// of that id. Name and class come from the chart, the data count and the current
        /// position (index 0) from the display object.
        /// </summary>
        internal static CWTestCDObject GetTestObject(string sId, WChartDisplay pWCD)
        {
            if (pWCD == null || string.IsNullOrEmpty(sId))
                return null;

            WP_BaseObject xIF = pWCD.FindObject(sId);
            xIF = CalteVikConsts.GetDisplayObject(xIF, pWCD);
            if (xIF == null || !xIF.IsValid() || !xIF.IsA("CDisplayObject"))
                return null;

            CWTestCDObject pTestObject = new CWTestCDObject(sId, xIF.ClassName());
            pTestObject.m_pWCD = pWCD;

            WP_DisplayObject yIF = new WP_DisplayObject(xIF);
            int iCount = yIF.GetValueIndexCount();
            pTestObject.DataCount = iCount;
            if (iCount > 0)
            {
                double x = 0, y = 0, z = 0;
                yIF.GetPhysicalHotSpotPosition3D(0, ref x, ref y, ref z);
                pTestObject.CurrentX = x;
                pTestObject.CurrentY = y;
                pTestObject.CurrentZ = z;
            }
            return pTestObject;
        }
    }
}
