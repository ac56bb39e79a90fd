namespace DordeNia
{
	/// <summary>
	/// A chart item that shares axes (WAxis) and autoscale settings (WAutoscaleProps) with other
	/// charts. Those objects register the chart with AddChartReference and tell it about each
	/// change of their settings; the chart then has its display drawn again.
	/// </summary>
	public class WFacChart : WFacChartItem
	{
		public WFacChart()
			: base()
		{
		}

		/// <summary>
		/// Called by WAxis when the axis setting sPropertyName changed for the chart's axis
		/// iAxisIndex.
		/// </summary>
		internal virtual void UpdateAxisProperties(int iAxisIndex, string sPropertyName)
		{
			if (m_pWCD != null)
			{
				m_pWCD.SetChanged();
			}
		}

		/// <summary>
		/// Called by WAutoscaleProps when an autoscale setting of the chart's axis iAxisIndex
		/// changed.
		/// </summary>
		internal virtual void UpdateAutoscaleProperties(int iAxisIndex)
		{
			if (m_pWCD != null)
			{
				m_pWCD.SetChanged();
			}
		}
	}
}
