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



	}
}
