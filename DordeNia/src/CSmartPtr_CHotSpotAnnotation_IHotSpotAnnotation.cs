using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Hot-spot counterpart of the annotation smart pointer, with the same eight entries in the same
/// order.
/// </summary>
public class CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation: CIHotSpotAnnotation{
   		public unsafe dp * Reference;
 		 private List<string>  CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation0_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation1_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation2_Signature(){
            return new List<string>{
            "CalteVik::CPtr*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation3_Signature(){
            return new List<string>{
            "CalteVik::CSmartPtr<CalteVik::CHotSpotAnnotation,CalteVik::IHotSpotAnnotation>"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation4_Signature(){
            return new List<string>{
            }
;

         }
         
 		 /// <summary>
 		 /// Create5 has the same parameters as overload 1. Find6 has the same parameters as
 		 /// overload 0, with one char* fewer than Create.
 		 /// </summary>
 		 private List<string>  Create5_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  Find6_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  operator__ref7_Signature(){
            return new List<string>{
            }
;

         }

 		 /// <summary>
 		 /// An empty smart pointer: no object until one is attached.
 		 /// </summary>
 		 public unsafe CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation()
 		 {
 		 	Reference = null;
 		 }

 		 /// <summary>
 		 /// Arg is the address of a native smart pointer (object pointer first), as the native side
 		 /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
 		 /// </summary>
 		 public unsafe CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation(System.IntPtr Arg)
 		 {
 		 	AttachSmartPtr(Arg);
 		 }

 		 public unsafe CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation(CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation Arg)
 		 {
 		 	AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
 		 }

 		 /// <summary>
 		 /// Finds the object with the id pId in the chart display; empty when there is none.
 		 /// </summary>
 		 public unsafe CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation(string pId, CChartDisplay pChartDisplay)
 		 {
 		 	object[] __Args = new object[] { pId, pChartDisplay };
 		 	TakeSmartPtr((CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation)CallNative(null, "Find", CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation), "CalteVik::CSmartPtr<CalteVik::CHotSpotAnnotation,CalteVik::IHotSpotAnnotation>", __Args));
 		 }

 		 /// <summary>
 		 /// Creates an object of the class pClassName with the id pId in the chart display, or takes
 		 /// the one that already has that id.
 		 /// </summary>
 		 public unsafe CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation(string pClassName, string pId, CChartDisplay pChartDisplay)
 		 {
 		 	object[] __Args = new object[] { pClassName, pId, pChartDisplay };
 		 	TakeSmartPtr((CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation)CallNative(null, "Create", CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation), "CalteVik::CSmartPtr<CalteVik::CHotSpotAnnotation,CalteVik::IHotSpotAnnotation>", __Args));
 		 }

 		 public static CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation Create(string pClassName, string pId, CChartDisplay pChartDisplay)
 		 {
 		 	return new CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation(pClassName, pId, pChartDisplay);
 		 }

 		 public static CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation Find(string pId, CChartDisplay pChartDisplay)
 		 {
 		 	return new CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation(pId, pChartDisplay);
 		 }

 		 /// <summary>
 		 /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
 		 /// object pointer is the one the smart pointer held when it was attached.
 		 /// </summary>
 		 [global::System.Runtime.CompilerServices.SpecialName]
 		 public virtual unsafe IHotSpotAnnotation op_MemberSelection()
 		 {
 		 	return (CIHotSpotAnnotation)ConvertReturn(typeof(CIHotSpotAnnotation), "CalteVik::IHotSpotAnnotation*", new System.IntPtr(base.Reference));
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
 		 	Reference = (dp *)Copy.ToPointer();
 		 	base.Reference = (global::CalteVik.IHotSpotAnnotation*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
 		 	SetSPBase(Reference);
 		 }

 		 /// <summary>
 		 /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
 		 /// </summary>
 		 private unsafe void TakeSmartPtr(CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation Other)
 		 {
 		 	ReleaseSmartPtr();
 		 	if (Other == null)
 		 	{
 		 		base.Reference = null;
 		 		return;
 		 	}
 		 	Reference = Other.Reference;
 		 	base.Reference = ((CIHotSpotAnnotation)Other).Reference;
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
