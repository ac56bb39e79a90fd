namespace DordeNia{
	/// <summary>
	/// Holds the parameter lists for the native CSmartPtr&lt;CHotSpotSymbol,IHotSpotSymbol&gt;. The
	/// lists named after the class each describe one overload. Index 3 takes the same smart-pointer
	/// type, and index 4 takes nothing.
	/// </summary>
	public class CSmartPtr_CHotSpotSymbol_IHotSpotSymbol : CIHotSpotSymbol
	{
     		public unsafe CalteVik.dc* Reference;
    		private System.Collections.Generic.List<string> CSmartPtr_CHotSpotSymbol_IHotSpotSymbol0_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("char*");
    			Signature.Add("CalteVik::CChartDisplay*");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> CSmartPtr_CHotSpotSymbol_IHotSpotSymbol1_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("char*");
    			Signature.Add("char*");
    			Signature.Add("CalteVik::CChartDisplay*");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> CSmartPtr_CHotSpotSymbol_IHotSpotSymbol2_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::CPtr*");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> CSmartPtr_CHotSpotSymbol_IHotSpotSymbol3_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::CSmartPtr<CalteVik::CHotSpotSymbol,CalteVik::IHotSpotSymbol>");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> CSmartPtr_CHotSpotSymbol_IHotSpotSymbol4_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> Create5_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// Same parameter types as index 1: two char* names, then the chart display.
    			Signature.Add("char*");
    			Signature.Add("char*");
    			Signature.Add("CalteVik::CChartDisplay*");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> Find6_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// Same parameter types as index 0: one char* name, then the chart display.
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
