/*
 * Wraps a native focus control for managed callers. The IntPtr constructor gets a native pointer
 * from CopyObject and stores it in Reference. Every public method passes Reference to its
 * NativeMethods entry point. Each of these methods runs the same steps in order: ConvertArgs, the
 * native call, ReConvertArgs, then FreeMemory. The private _Signature methods each return native
 * parameter type names in call order.
 */
using System;
using System.Collections.Generic;
using System.Reflection;

namespace DordeNia
{
	public class CFocusControl : CWrapperHelper
	{
		/// <summary>
		/// Set once, in the constructor. It is the only argument of each NativeMethods call in this
		/// class.
		/// </summary>
		public unsafe CalteVik.CFocusControl* Reference;

		/// <summary>
		/// Arg is a native address. Its pointer and the size 0x118 go to CopyObject, and the result
		/// becomes Reference.
		/// </summary>
		public unsafe CFocusControl(System.IntPtr Arg)
		{
			// Flag becomes true only after the assignment completes, so the finally block can tell
			// success from a throw.
			bool Flag = false;
			try
			{
				this.Reference = (CalteVik.CFocusControl*)this.CopyObject(Arg.ToPointer(), 0x118);
				Flag = true;
			}
			finally
			{
				// If CopyObject threw, Flag is still false, so Dispose(true) runs before the
				// exception reaches the caller. On success nothing is disposed.
				if(!Flag)
				{
					Dispose(true);
				}
			}
		}

		/// <summary>
		/// A fresh list is built on each call. An empty list, as in the methods that follow, means
		/// no parameters.
		/// </summary>
		private List<string> CFocusControl0_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("char*");
			return Signature;
		}

		private List<string> GetClass1_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> BaseObject2_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> LayoutableObject3_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> SetLayerDescription4_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("char*");
			return Signature;
		}

		private List<string> GetLayerDescription5_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> SetFocus6_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("char*");
			return Signature;
		}

		private List<string> GetFocus7_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> ClearFocus8_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> AddReferencedStyleObjects9_Signature()
		{
			List<string> Signature = new List<string>();
			// The full template type name stays one string, so it counts as one parameter even
			// though it contains commas.
			Signature.Add("std::set<char const *,CalteVik::CBaseObject::ConstCharComparator,std::allocator<char const *> >");
			return Signature;
		}

		private List<string> GetContentSize10_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("int");
			Signature.Add("int");
			return Signature;
		}

		private List<string> UpdateFromTemplate11_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
			Signature.Add("bool");
			return Signature;
		}

		private List<string> IsDirty12_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> HasOnlyPositionChanged13_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> GetDrawGeometry14_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::IPainterManagement*");
			Signature.Add("bool");
			return Signature;
		}

		private List<string> GetDestinationGeometry15_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::IPainterManagement*");
			return Signature;
		}

		private List<string> PrepareDrawing16_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::IPainterManagement*");
			Signature.Add("CalteVik::CRect<int>");
			return Signature;
		}

		private List<string> DrawContent17_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::IPainterManagement*");
			Signature.Add("CalteVik::CRect<int>");
			return Signature;
		}

		private List<string> FinalizeDrawing18_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::CRect<int>");
			return Signature;
		}

		/// <summary>
		/// There are no managed arguments, so both helpers get empty lists. Types starts empty and
		/// is passed to both together with the reflected current method.
		/// </summary>
		public virtual unsafe void AdjustFocusLayerForChangedLayerDescription()
		{
			List<object> Objects;
			List<string> Types = new List<string>();
			Objects = this.ConvertArgs(new List<object> {  }, MethodInfo.GetCurrentMethod(), Types);
			// If this native call throws, ReConvertArgs and FreeMemory below are not reached.
			NativeMethods.FocusControl_AdjustFocusLayerForChangedLayerDescription(Reference);
			// Receives Objects from ConvertArgs along with the same empty argument list, pairing
			// conversion before and after the call.
			this.ReConvertArgs(new List<object> {  }, Objects, MethodInfo.GetCurrentMethod(), Types);
			this.FreeMemory();
		}

		private List<string> AdjustFocusLayerForChangedLayerDescription19_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> HasFocusLayerLayoutChanged20_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		/// <summary>
		/// Same four steps as AdjustFocusLayerForChangedLayerDescription; only the native entry
		/// point differs.
		/// </summary>
		public virtual unsafe void FocusLayerLayoutUpdated()
		{
			List<object> Objects;
			List<string> Types = new List<string>();
			Objects = this.ConvertArgs(new List<object> {  }, MethodInfo.GetCurrentMethod(), Types);
			NativeMethods.FocusControl_FocusLayerLayoutUpdated(Reference);
			this.ReConvertArgs(new List<object> {  }, Objects, MethodInfo.GetCurrentMethod(), Types);
			this.FreeMemory();
		}

		private List<string> FocusLayerLayoutUpdated21_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		/// <summary>
		/// Same four steps as AdjustFocusLayerForChangedLayerDescription; only the native entry
		/// point differs.
		/// </summary>
		public virtual unsafe void LayerDescriptionChanged()
		{
			List<object> Objects;
			List<string> Types = new List<string>();
			Objects = this.ConvertArgs(new List<object> {  }, MethodInfo.GetCurrentMethod(), Types);
			NativeMethods.FocusControl_LayerDescriptionChanged(Reference);
			this.ReConvertArgs(new List<object> {  }, Objects, MethodInfo.GetCurrentMethod(), Types);
			this.FreeMemory();
		}

		private List<string> LayerDescriptionChanged22_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		/// <summary>
		/// Same four steps again; here the native entry point is FocusControl_ReleaseFocusLayer.
		/// </summary>
		public virtual unsafe void ReleaseFocusLayer()
		{
			List<object> Objects;
			List<string> Types = new List<string>();
			Objects = this.ConvertArgs(new List<object> {  }, MethodInfo.GetCurrentMethod(), Types);
			NativeMethods.FocusControl_ReleaseFocusLayer(Reference);
			this.ReConvertArgs(new List<object> {  }, Objects, MethodInfo.GetCurrentMethod(), Types);
			this.FreeMemory();
		}

		private List<string> ReleaseFocusLayer23_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

	}
}
