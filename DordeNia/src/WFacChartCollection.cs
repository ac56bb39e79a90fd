namespace DordeNia
{
	/// <summary>
	/// Zusammenfassung für WFacChartCollection.
	/// </summary>
	public class WFacChartCollection:WFacChartItem
	{
		public WFacChartCollection()
		{
			Name="WFacChartCollection";
		}
		/// <summary>
		/// Tears down this collection's charts through the inherited DoDestroyItem.
		/// </summary>
		public void DestroyCharts()
		{
			DoDestroyItem();
		}
		/// <summary>
		/// Links this collection and its charts to pWCD, in the chart ChartId the caller made there
		/// (for example with WP_FacChartCartesian), so that they create their chart objects.
		/// </summary>
		public void CreateCharts(WChartDisplay pWCD, string ChartId)
		{
			SetWChartDisplayReference(pWCD, ChartId);
		}



	}
}
