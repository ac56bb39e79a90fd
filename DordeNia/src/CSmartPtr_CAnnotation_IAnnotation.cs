using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Smart-pointer wrapper for annotations. Entries 0 to 4 are the native constructor overloads, and
/// the number suffix keeps overloads with the same name apart.
/// </summary>
public class CSmartPtr_CAnnotation_IAnnotation: CIAnnotation{
   		public unsafe dn * Reference;
 		 private List<string>  CSmartPtr_CAnnotation_IAnnotation0_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CAnnotation_IAnnotation1_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CAnnotation_IAnnotation2_Signature(){
            return new List<string>{
            "CalteVik::CPtr*"
            }
;

         }
         
 		 /// <summary>
 		 /// Overload 3 takes a smart pointer of the same pair of types, and overload 4 takes none.
 		 /// </summary>
 		 private List<string>  CSmartPtr_CAnnotation_IAnnotation3_Signature(){
            return new List<string>{
            "CalteVik::CSmartPtr<CalteVik::CAnnotation,CalteVik::IAnnotation>"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CAnnotation_IAnnotation4_Signature(){
            return new List<string>{
            }
;

         }
         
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
 		 public unsafe CSmartPtr_CAnnotation_IAnnotation()
 		 {
 		 	Reference = null;
 		 }

 		 /// <summary>
 		 /// Arg is the address of a native smart pointer (object pointer first), as the native side
 		 /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
 		 /// </summary>
 		 public unsafe CSmartPtr_CAnnotation_IAnnotation(System.IntPtr Arg)
 		 {
 		 	AttachSmartPtr(Arg);
 		 }

 		 public unsafe CSmartPtr_CAnnotation_IAnnotation(CSmartPtr_CAnnotation_IAnnotation Arg)
 		 {
 		 	AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
 		 }

 		 /// <summary>
 		 /// Finds the object with the id pId in the chart display; empty when there is none.
 		 /// </summary>
 		 public unsafe CSmartPtr_CAnnotation_IAnnotation(string pId, CChartDisplay pChartDisplay)
 		 {
 		 	object[] __Args = new object[] { pId, pChartDisplay };
 		 	TakeSmartPtr((CSmartPtr_CAnnotation_IAnnotation)CallNative(null, "Find", CSmartPtr_CAnnotation_IAnnotation0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CAnnotation_IAnnotation), "CalteVik::CSmartPtr<CalteVik::CAnnotation,CalteVik::IAnnotation>", __Args));
 		 }

 		 /// <summary>
 		 /// Creates an object of the class pClassName with the id pId in the chart display, or takes
 		 /// the one that already has that id.
 		 /// </summary>
 		 public unsafe CSmartPtr_CAnnotation_IAnnotation(string pClassName, string pId, CChartDisplay pChartDisplay)
 		 {
 		 	object[] __Args = new object[] { pClassName, pId, pChartDisplay };
 		 	TakeSmartPtr((CSmartPtr_CAnnotation_IAnnotation)CallNative(null, "Create", CSmartPtr_CAnnotation_IAnnotation1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CAnnotation_IAnnotation), "CalteVik::CSmartPtr<CalteVik::CAnnotation,CalteVik::IAnnotation>", __Args));
 		 }

 		 public static CSmartPtr_CAnnotation_IAnnotation Create(string pClassName, string pId, CChartDisplay pChartDisplay)
 		 {
 		 	return new CSmartPtr_CAnnotation_IAnnotation(pClassName, pId, pChartDisplay);
 		 }

 		 public static CSmartPtr_CAnnotation_IAnnotation Find(string pId, CChartDisplay pChartDisplay)
 		 {
 		 	return new CSmartPtr_CAnnotation_IAnnotation(pId, pChartDisplay);
 		 }

 		 /// <summary>
 		 /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
 		 /// object pointer is the one the smart pointer held when it was attached.
 		 /// </summary>
 		 [global::System.Runtime.CompilerServices.SpecialName]
 		 public virtual unsafe IAnnotation op_MemberSelection()
 		 {
 		 	return (CIAnnotation)ConvertReturn(typeof(CIAnnotation), "CalteVik::IAnnotation*", new System.IntPtr(base.Reference));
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
 		 	Reference = (dn *)Copy.ToPointer();
 		 	base.Reference = (global::CalteVik.IAnnotation*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
 		 	SetSPBase(Reference);
 		 }

 		 /// <summary>
 		 /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
 		 /// </summary>
 		 private unsafe void TakeSmartPtr(CSmartPtr_CAnnotation_IAnnotation Other)
 		 {
 		 	ReleaseSmartPtr();
 		 	if (Other == null)
 		 	{
 		 		base.Reference = null;
 		 		return;
 		 	}
 		 	Reference = Other.Reference;
 		 	base.Reference = ((CIAnnotation)Other).Reference;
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
