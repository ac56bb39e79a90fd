using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Smart-pointer wrapper for 3D diagram areas. Entries 0 to 4 are constructor overloads, and
/// Create, Find and operator__ref follow as 5 to 7.
/// </summary>
public class CSmartPtr_C3DDiagramArea_I3DDiagramArea: CI3DDiagramArea{
   		public unsafe dq * Reference;
 		 private List<string>  CSmartPtr_C3DDiagramArea_I3DDiagramArea0_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DDiagramArea_I3DDiagramArea1_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 /// <summary>
 		 /// Overload 2 takes a CPtr pointer instead of a name string and chart display.
 		 /// </summary>
 		 private List<string>  CSmartPtr_C3DDiagramArea_I3DDiagramArea2_Signature(){
            return new List<string>{
            "CalteVik::CPtr*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DDiagramArea_I3DDiagramArea3_Signature(){
            return new List<string>{
            "CalteVik::CSmartPtr<CalteVik::C3DDiagramArea,CalteVik::I3DDiagramArea>"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DDiagramArea_I3DDiagramArea4_Signature(){
            return new List<string>{
            }
;

         }
         
 		 /// <summary>
 		 /// Same parameter list as overload 1. Find6 below repeats overload 0.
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
 		 public unsafe CSmartPtr_C3DDiagramArea_I3DDiagramArea()
 		 {
 		 	Reference = null;
 		 }

 		 /// <summary>
 		 /// Arg is the address of a native smart pointer (object pointer first), as the native side
 		 /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
 		 /// </summary>
 		 public unsafe CSmartPtr_C3DDiagramArea_I3DDiagramArea(System.IntPtr Arg)
 		 {
 		 	AttachSmartPtr(Arg);
 		 }

 		 public unsafe CSmartPtr_C3DDiagramArea_I3DDiagramArea(CSmartPtr_C3DDiagramArea_I3DDiagramArea Arg)
 		 {
 		 	AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
 		 }

 		 /// <summary>
 		 /// Finds the object with the id pId in the chart display; empty when there is none.
 		 /// </summary>
 		 public unsafe CSmartPtr_C3DDiagramArea_I3DDiagramArea(string pId, CChartDisplay pChartDisplay)
 		 {
 		 	object[] __Args = new object[] { pId, pChartDisplay };
 		 	TakeSmartPtr((CSmartPtr_C3DDiagramArea_I3DDiagramArea)CallNative(null, "Find", CSmartPtr_C3DDiagramArea_I3DDiagramArea0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DDiagramArea_I3DDiagramArea), "CalteVik::CSmartPtr<CalteVik::C3DDiagramArea,CalteVik::I3DDiagramArea>", __Args));
 		 }

 		 /// <summary>
 		 /// Creates an object of the class pClassName with the id pId in the chart display, or takes
 		 /// the one that already has that id.
 		 /// </summary>
 		 public unsafe CSmartPtr_C3DDiagramArea_I3DDiagramArea(string pClassName, string pId, CChartDisplay pChartDisplay)
 		 {
 		 	object[] __Args = new object[] { pClassName, pId, pChartDisplay };
 		 	TakeSmartPtr((CSmartPtr_C3DDiagramArea_I3DDiagramArea)CallNative(null, "Create", CSmartPtr_C3DDiagramArea_I3DDiagramArea1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DDiagramArea_I3DDiagramArea), "CalteVik::CSmartPtr<CalteVik::C3DDiagramArea,CalteVik::I3DDiagramArea>", __Args));
 		 }

 		 public static CSmartPtr_C3DDiagramArea_I3DDiagramArea Create(string pClassName, string pId, CChartDisplay pChartDisplay)
 		 {
 		 	return new CSmartPtr_C3DDiagramArea_I3DDiagramArea(pClassName, pId, pChartDisplay);
 		 }

 		 public static CSmartPtr_C3DDiagramArea_I3DDiagramArea Find(string pId, CChartDisplay pChartDisplay)
 		 {
 		 	return new CSmartPtr_C3DDiagramArea_I3DDiagramArea(pId, pChartDisplay);
 		 }

 		 /// <summary>
 		 /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
 		 /// object pointer is the one the smart pointer held when it was attached.
 		 /// </summary>
 		 [global::System.Runtime.CompilerServices.SpecialName]
 		 public virtual unsafe I3DDiagramArea op_MemberSelection()
 		 {
 		 	return (CI3DDiagramArea)ConvertReturn(typeof(CI3DDiagramArea), "CalteVik::I3DDiagramArea*", new System.IntPtr(base.Reference));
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
 		 	Reference = (dq *)Copy.ToPointer();
 		 	base.Reference = (global::CalteVik.I3DDiagramArea*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
 		 	SetSPBase(Reference);
 		 }

 		 /// <summary>
 		 /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
 		 /// </summary>
 		 private unsafe void TakeSmartPtr(CSmartPtr_C3DDiagramArea_I3DDiagramArea Other)
 		 {
 		 	ReleaseSmartPtr();
 		 	if (Other == null)
 		 	{
 		 		base.Reference = null;
 		 		return;
 		 	}
 		 	Reference = Other.Reference;
 		 	base.Reference = ((CI3DDiagramArea)Other).Reference;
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
