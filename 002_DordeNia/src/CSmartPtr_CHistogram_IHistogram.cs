namespace DordeNia{
	/// <summary>
	/// Holds the parameter lists for the native CSmartPtr&lt;CHistogram,IHistogram&gt;. The lists
	/// named after the class each describe one overload. Index 3 takes the same smart-pointer type,
	/// and index 4 takes nothing.
	/// </summary>
	public class CSmartPtr_CHistogram_IHistogram : CIHistogram
	{
     		public unsafe CalteVik.db* Reference;
    		private System.Collections.Generic.List<string> CSmartPtr_CHistogram_IHistogram0_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("char*");
    			Signature.Add("CalteVik::CChartDisplay*");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> CSmartPtr_CHistogram_IHistogram1_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("char*");
    			Signature.Add("char*");
    			Signature.Add("CalteVik::CChartDisplay*");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> CSmartPtr_CHistogram_IHistogram2_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::CPtr*");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> CSmartPtr_CHistogram_IHistogram3_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::CSmartPtr<CalteVik::CHistogram,CalteVik::IHistogram>");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> CSmartPtr_CHistogram_IHistogram4_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> Create5_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// Same parameter types as index 1: two char* names followed by the chart display.
    			Signature.Add("char*");
    			Signature.Add("char*");
    			Signature.Add("CalteVik::CChartDisplay*");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> Find6_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// Same parameter types as index 0: one char* name and the chart display.
    			Signature.Add("char*");
    			Signature.Add("CalteVik::CChartDisplay*");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> operator__ref7_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
	}
}
