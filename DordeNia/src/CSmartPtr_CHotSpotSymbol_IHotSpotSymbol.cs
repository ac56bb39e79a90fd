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

    		/// <summary>
    		/// An empty smart pointer: no object until one is attached.
    		/// </summary>
    		public unsafe CSmartPtr_CHotSpotSymbol_IHotSpotSymbol()
    		{
    			Reference = null;
    		}

    		/// <summary>
    		/// Arg is the address of a native smart pointer (object pointer first), as the native side
    		/// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
    		/// </summary>
    		public unsafe CSmartPtr_CHotSpotSymbol_IHotSpotSymbol(System.IntPtr Arg)
    		{
    			AttachSmartPtr(Arg);
    		}

    		public unsafe CSmartPtr_CHotSpotSymbol_IHotSpotSymbol(CSmartPtr_CHotSpotSymbol_IHotSpotSymbol Arg)
    		{
    			AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
    		}

    		/// <summary>
    		/// Finds the object with the id pId in the chart display; empty when there is none.
    		/// </summary>
    		public unsafe CSmartPtr_CHotSpotSymbol_IHotSpotSymbol(string pId, CChartDisplay pChartDisplay)
    		{
    			object[] __Args = new object[] { pId, pChartDisplay };
    			TakeSmartPtr((CSmartPtr_CHotSpotSymbol_IHotSpotSymbol)CallNative(null, "Find", CSmartPtr_CHotSpotSymbol_IHotSpotSymbol0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotSymbol_IHotSpotSymbol), "CalteVik::CSmartPtr<CalteVik::CHotSpotSymbol,CalteVik::IHotSpotSymbol>", __Args));
    		}

    		/// <summary>
    		/// Creates an object of the class pClassName with the id pId in the chart display, or takes
    		/// the one that already has that id.
    		/// </summary>
    		public unsafe CSmartPtr_CHotSpotSymbol_IHotSpotSymbol(string pClassName, string pId, CChartDisplay pChartDisplay)
    		{
    			object[] __Args = new object[] { pClassName, pId, pChartDisplay };
    			TakeSmartPtr((CSmartPtr_CHotSpotSymbol_IHotSpotSymbol)CallNative(null, "Create", CSmartPtr_CHotSpotSymbol_IHotSpotSymbol1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotSymbol_IHotSpotSymbol), "CalteVik::CSmartPtr<CalteVik::CHotSpotSymbol,CalteVik::IHotSpotSymbol>", __Args));
    		}

    		public static CSmartPtr_CHotSpotSymbol_IHotSpotSymbol Create(string pClassName, string pId, CChartDisplay pChartDisplay)
    		{
    			return new CSmartPtr_CHotSpotSymbol_IHotSpotSymbol(pClassName, pId, pChartDisplay);
    		}

    		public static CSmartPtr_CHotSpotSymbol_IHotSpotSymbol Find(string pId, CChartDisplay pChartDisplay)
    		{
    			return new CSmartPtr_CHotSpotSymbol_IHotSpotSymbol(pId, pChartDisplay);
    		}

    		/// <summary>
    		/// The operator-> of the native smart pointer: the wrapped object, as its interface. The
    		/// object pointer is the one the smart pointer held when it was attached.
    		/// </summary>
    		[global::System.Runtime.CompilerServices.SpecialName]
    		public virtual unsafe IHotSpotSymbol op_MemberSelection()
    		{
    			return (CIHotSpotSymbol)ConvertReturn(typeof(CIHotSpotSymbol), "CalteVik::IHotSpotSymbol*", new System.IntPtr(base.Reference));
    		}

    		/// <summary>
    		/// Copies the native smart pointer at Arg into a block owned by this wrapper, points the
    		/// interface wrapper at the object it holds and hands the copy to IsValid, ClassName and IsA.
    		/// </summary>
    		private unsafe void AttachSmartPtr(System.IntPtr Arg)
    		{
    			ReleaseSmartPtr();
    			if (Arg == System.IntPtr.Zero)
    			{
    				base.Reference = null;
    				return;
    			}
    			int Size = sizeof(global::CalteVik.CSmartPtrBase);
    			System.IntPtr Copy = System.Runtime.InteropServices.Marshal.AllocHGlobal(Size);
    			System.Buffer.MemoryCopy(Arg.ToPointer(), Copy.ToPointer(), Size, Size);
    			Reference = (CalteVik.dc*)Copy.ToPointer();
    			base.Reference = (global::CalteVik.IHotSpotSymbol*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
    			SetSPBase(Reference);
    		}

    		/// <summary>
    		/// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
    		/// </summary>
    		private unsafe void TakeSmartPtr(CSmartPtr_CHotSpotSymbol_IHotSpotSymbol Other)
    		{
    			ReleaseSmartPtr();
    			if (Other == null)
    			{
    				base.Reference = null;
    				return;
    			}
    			Reference = Other.Reference;
    			base.Reference = ((CIHotSpotSymbol)Other).Reference;
    			Other.Reference = null;
    			Other.SetSPBase(null);
    			SetSPBase(Reference);
    		}

    		private unsafe void ReleaseSmartPtr()
    		{
    			if (Reference != null)
    			{
    				SetSPBase(null);
    				System.Runtime.InteropServices.Marshal.FreeHGlobal(new System.IntPtr(Reference));
    				Reference = null;
    			}
    		}

    		protected override unsafe void ReleaseUnmanaged()
    		{
    			ReleaseSmartPtr();
    			base.ReleaseUnmanaged();
    		}
	}
}
